''' <summary>
''' Checks the about box's title, name and version labels, and that clicking OK disposes the form.
''' </summary>
Public Class FrmAboutBoxTests
    <Fact>
    Public Sub 关于()
        Dim f As New FrmAboutBox
        f.Show()
        Assert.Equal("关于", f.Text)
        Assert.Equal("常用测量计算系统", f.LabelName.Text)
        Assert.Equal("V2.0 试用版", f.LabelVersion.Text)
        f.ButtonOK.PerformClick()
        Assert.True(f.IsDisposed)
    End Sub
End Class
