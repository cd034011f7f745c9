Public Class FrmTIPTests
    <Fact>
    Public Sub 日积月累()
        Dim f As New FrmTIP
        f.Show()
        f.ButtonNextTip.PerformClick()
        Dim lines = IO.File.ReadAllLines(Path.Combine(Application.StartupPath, "TIPOFDAY.txt"), TestFiles.Gb2312)
        Assert.Equal("欢迎使用【常用测量计算系统】", lines(0))
        Assert.Equal(String.Join(vbCrLf, lines) & vbCrLf, f.TextBoxTIP.Text)
        f.Close()
    End Sub
End Class
