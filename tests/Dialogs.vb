Imports System.Reflection

''' <summary>
''' Answers the modal dialogs that a click opens, from a timer started before the click (under Mono
''' both are managed forms): a file dialog gets the next queued file name, or is cancelled when none
''' is left; a message box is closed with the button named in MessageButton (the first when empty),
''' and its text is kept in Messages.
''' </summary>
Friend Class Dialogs
    Implements IDisposable

    Public ReadOnly Messages As New List(Of String)
    Public MessageButton As String = ""
    Private ReadOnly files As New Queue(Of String)
    Private WithEvents Timer As New Timer With {.Interval = 50}

    Public Sub New(ParamArray fileNames() As String)
        For Each f As String In fileNames
            files.Enqueue(f)
        Next
        Timer.Start()
    End Sub

    Private Sub Timer_Tick(sender As Object, e As EventArgs) Handles Timer.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Not f.Visible OrElse Not f.Modal Then Continue For
            Select Case f.GetType().Name
                Case "MessageBoxForm"
                    Messages.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f)))
                    Dim buttons = AllControls(f).OfType(Of Button)().ToList()
                    Dim pick = buttons.FirstOrDefault(Function(b) MessageButton <> "" AndAlso b.Text.Replace("&", "") = MessageButton)
                    If pick Is Nothing Then pick = buttons.First()
                    pick.PerformClick()
                Case "DialogForm"
                    Dim name = AllControls(f).OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown AndAlso c.GetType() Is GetType(ComboBox))
                    If files.Count = 0 Then
                        f.CancelButton.PerformClick()
                    Else
                        name.Text = files.Dequeue()
                        CType(f.AcceptButton, Button).PerformClick()
                    End If
            End Select
        Next
    End Sub

    Private Shared Function AllControls(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(x) {x}.Concat(AllControls(x)))
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Timer.Dispose()
    End Sub
End Class
