Public Class FrmFHSZJSTests
    Private Shared Function Report(tab As Integer, ParamArray obs() As String) As String
        Dim file = TestFiles.Write("sz.txt", {"L" & tab, "张三", "4,20", "BM1,45.123", "BM2,48.456"}.Concat(obs).Concat({"BM2"}).ToArray())
        Dim f As New FrmFHSZJS
        f.Show()
        f.TabControl1.SelectedIndex = tab - 1
        Using d As New Dialogs(file)
            If tab = 1 Then f.Button1Open.PerformClick() : f.Button1JiSuan.PerformClick()
            If tab = 2 Then f.Button2Open.PerformClick() : f.Button2JiSuan.PerformClick()
            Assert.Contains("试用版最多计算5个点", d.Messages.Single())
        End Using
        f.Close()
        Return IO.File.ReadAllText(Path.Combine(Path.GetDirectoryName(file), "L" & tab & ".TXT"))
    End Function

    <Fact>
    Public Sub 单程附合水准平差()
        Dim rep = Report(1, "BM1,1.2,1.045", "P1,0.8,-0.512", "P2,1.5,2.134", "P3,1.0,0.660")
        For Each s In {"等级: 四等水准", "hw = -6.00 mm", "fh =±42.43 mm", "+1.60       45.1230", "+1.07       46.1696", "+2.00       45.6587", "+1.33       47.7947", "BM2 ", "48.4560"}
            Assert.Contains(s, rep)
        Next
    End Sub

    <Fact>
    Public Sub 往返附合水准平差()
        Dim rep = Report(2, "BM1,1.2,1.0450,-1.0440", "P1,0.8,-0.5120,0.5130", "P2,1.5,2.1340,-2.1325", "P3,1.0,0.6600,-0.6590")
        For Each s In {"+1.0445", "-0.5125", "+2.1333", "+0.6595", "hw = -8.25 mm", "fh =±42.43 mm", "46.1697", "45.6587", "47.7947"}
            Assert.Contains(s, rep)
        Next
    End Sub
End Class
