Public Class FrmJZDJSTests
    <Fact>
    Public Sub 界址点坐标计算()
        Dim file = TestFiles.Write("jzd.txt", "ZD01", "张三", "3", "A1,3381234.567,501234.567,100.000,1.500", "K1,3381284.567,501321.170",
                                   "J1,45.3000,88.1525,100.000,1.500", "J2,120.1530,91.3000,85.432,1.500", "J3,270.0000,90.0000,50.000,2.000")
        Dim f As New FrmJZDJS
        f.Show()
        Using d As New Dialogs(file)
            f.ButtonOpen.PerformClick()
            f.ButtonJiSuan.PerformClick()
        End Using
        Dim report = IO.File.ReadAllLines(Path.Combine(Path.GetDirectoryName(file), "ZD01.TXT"))
        Assert.Contains("1     J1        3381207.855    501330.885      103.042", report)
        Assert.Contains("2     J2        3381149.165    501234.182       97.764", report)
        ' A level sight keeps instrument height minus prism height: 100 + 1.5 - 2.0.
        Assert.Contains("3     J3        3381277.868    501209.567       99.500", report)
        f.Close()
    End Sub
End Class
