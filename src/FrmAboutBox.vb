''' <summary>
''' A form whose only code closes it when OK is clicked.
''' </summary>
Public Class FrmAboutBox
    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
        Close()
    End Sub
End Class
