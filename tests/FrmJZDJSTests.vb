Public Class FrmJZDJSTests
    ''' <summary>Opens a parcel file (its first line the parcel number), computes, and returns the report's lines.</summary>
    Private Shared Function Report(ParamArray lines() As String) As String()
        Dim file = TestFiles.Write("jzd.txt", lines)
        Dim f As New FrmJZDJS
        f.Show()
        Using d As New Dialogs(file)
            f.ButtonOpen.PerformClick()
            f.ButtonJiSuan.PerformClick()
        End Using
        f.Close()
        Return IO.File.ReadAllLines(Path.Combine(Path.GetDirectoryName(file), lines(0) & ".TXT"))
    End Function

    <Fact>
    Public Sub 界址点坐标计算()
        Dim rep = Report("ZD01", "张三", "3", "A1,3381234.567,501234.567,100.000,1.500", "K1,3381284.567,501321.170",
                         "J1,45.3000,88.1525,100.000,1.500", "J2,120.1530,91.3000,85.432,1.500", "J3,270.0000,90.0000,50.000,2.000")
        Assert.Contains("1     J1        3381207.855    501330.885      103.042", rep)
        Assert.Contains("2     J2        3381149.165    501234.182       97.764", rep)
        ' A level sight keeps instrument height minus prism height: 100 + 1.5 - 2.0.
        Assert.Contains("3     J3        3381277.868    501209.567       99.500", rep)
    End Sub

    <Fact>
    Public Sub 整分的角度按原值换算()
        Dim rep = Report("ZD207", "李四", "5", "T5,2545010.120,436120.450,52.318,1.450", "T6,2544890.330,436300.870",
                         "P1,10.1500,92.1500,60.250,1.300", "P2,200.0000,85.3000,45.100,2.000", "P3,300.3030,270.3000,30.000,1.450",
                         "P4,359.5959,-1.3000,25.000,1.450", "P5,300.3000,90.0000,40.000,1.450")
        Assert.Contains("2     P2        2545046.301    436093.758       55.307", rep)
        Assert.Contains("3     P3        2545023.228    436147.434       52.580", rep)
        Assert.Contains("5     P5        2545027.603    436156.427       52.318", rep)
    End Sub
End Class
