' A tip dialog that shows a fixed welcome text when TIPOFDAY.txt next to the executable is
' missing, and loads that whole file into the text box when the next-tip button is clicked.
Imports System.IO
Public Class FrmTIP
    Dim TipFile As String
    Private Sub FrmTIP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any error jumps to L0, so the rest of the load step is skipped.
        On Error GoTo L0
        CenterForm(Me)
        TipFile = Application.StartupPath + "\TIPOFDAY.txt"
        If Not File.Exists(TipFile) Then
            TextBoxTIP.Text = "欢迎使用" & Chr(13) & Chr(10) & Chr(13) & Chr(10) & "【常用测量计算系统】"
        End If
L0:
    End Sub

    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
        Close()
    End Sub

    Private Sub ButtonNextTip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonNextTip.Click
        Dim LineStr As String
        ' TipFile is set during Load, so when the file is missing the click leaves the text
        ' unchanged.
        If Not File.Exists(TipFile) Then Exit Sub
        TextBoxTIP.Text = ""
        ' The file is decoded as GB2312.
        Dim Sr As New IO.StreamReader(TipFile, System.Text.Encoding.GetEncoding("gb2312"))
        Do While Not Sr.EndOfStream
            LineStr = Sr.ReadLine()
            ' A CR LF pair is appended after each line, so the box ends with a trailing line
            ' break.
            TextBoxTIP.Text = TextBoxTIP.Text + LineStr + Chr(13) + Chr(10)
        Loop
        Sr.Close()
    End Sub

End Class
