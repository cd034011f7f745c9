Public Class FrmGPSWorkTests
    <Fact>
    Public Sub GPS控制网设计()
        Dim f As New FrmGPSWork
        f.Show()
        f.TxtGPSPoints.Text = "10"
        f.TxtStatN.Text = "2"
        f.TxtGPSN.Text = "4"
        f.Btn_JiSuan.PerformClick()
        Assert.Equal({"5", "30", "15", "9", "6"}, {f.TxtC.Text, f.TxtJzong.Text, f.TxtJduli.Text, f.TxtJbiyao.Text, f.TxtJduoyu.Text})
        ' 5 points on 2 receivers need 3 sessions, not 2.5 rounded to 2.
        f.TxtGPSPoints.Text = "5"
        f.TxtStatN.Text = "1"
        f.TxtGPSN.Text = "2"
        f.Btn_JiSuan.PerformClick()
        Assert.Equal("3", f.TxtC.Text)
        f.Close()
    End Sub
End Class
