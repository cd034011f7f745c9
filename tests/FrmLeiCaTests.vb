Public Class FrmLeiCaTests
    <Fact>
    Public Sub 徕卡TC系列全站仪观测数据提取()
        Dim file = TestFiles.Write("tc.txt", "[INSTRUMENTS]", "1 ""TCRA1102"",""634960"",""1"",""TPS1000"";",
                                   "1, 101, 0, 45.3000, 88.0000, 100.000, 1.500, JD, 0, 0, 00000000;")
        Dim f As New FrmLeiCa
        f.Show()
        Using d As New Dialogs(file)
            f.ButtonOpen.PerformClick()
        End Using
        Assert.Equal({"TCRA1102", "TPS1000"}, {f.TextBoxYiQiName.Text, f.TextBoxYiQiType.Text})
        f.ButtonZhuanHuan.PerformClick()
        Assert.Equal({"101, 45.3000, 88.0000, 100.000, 1.500,"}, IO.File.ReadAllLines(Path.ChangeExtension(file, "HVS")))
        f.Close()
    End Sub
End Class
