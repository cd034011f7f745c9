''' <summary>
''' Lets the user pick a 6-degree or 3-degree longitude zone number, or type a longitude, and shows
''' that zone's central meridian in degrees. Typing a longitude works out the zone number, writes it
''' into the matching ComboBox and shows the meridian.
''' </summary>
Public Class FrmDHJS
    '关闭窗体
    Private Sub Btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Close.Click
        Me.Close()
    End Sub
    Private Sub FrmDHJS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim a As Int16
        a = 12
        ' Incrementing before each Add fills ComboBox1 with zones 13 through 24; the second loop
        ' likewise adds 24 through 47.
        Do
            a = a + 1
            Me.ComboBox1.Items.Add(a)
        Loop Until a = 24
        Dim b As Int16
        b = 23
        Do
            b = b + 1
            Me.ComboBox2.Items.Add(b)
        Loop Until b = 47
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Central meridian of 6-degree zone n is 6n - 3, e.g. zone 20 gives 117°.
        Me.TextBoxoutBox6L0.Text = Val(Me.ComboBox1.Text) * 6 - 3 & "°"
    End Sub
    Private Sub ComboBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.Click
        ' Clearing raises TxtBox6L_TextChanged, which leaves the chosen zone alone because it
        ' returns at once on empty text.
        Me.TxtBox6L.Text = ""
        Me.TextBoxoutBox6L0.Text = Val(Me.ComboBox1.Text) * 6 - 3 & "°"
    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        Me.TextBoxoutBox3L0.Text = Val(Me.ComboBox2.Text) * 3 & "°"
    End Sub
    Private Sub ComboBox2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox2.Click
        Me.TxtBox3L.Text = ""
        Me.TextBoxoutBox3L0.Text = Val(Me.ComboBox2.Text) * 3 & "°"
    End Sub

    Private Sub TxtBox6L_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtBox6L.TextChanged
        On Error GoTo 1
        If Me.TxtBox6L.Text = "" Then Exit Sub
        Dim w6, w As Single
        w6 = PackedDmsToDegrees(Val(Me.TxtBox6L.Text))
        If Int(w6) > 360 Then GoTo 1
        ' Example: 117.5 gives 120.5 / 6 = 20.08, so zone 20; at exactly 120, 20.5 rounds to even,
        ' giving 20.
        w = Math.Round((w6 + 3) / 6)
        Me.ComboBox1.Text = w
        Me.TextBoxoutBox6L0.Text = w * 6 - 3 & "°"
        Exit Sub
1:
        ' Reached on any error or a value over 360, and blanks both outputs.
        Me.ComboBox1.Text = ""
        Me.TextBoxoutBox6L0.Text = ""
    End Sub

    Private Sub TxtBox3L_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtBox3L.TextChanged
        On Error GoTo 1
        If Me.TxtBox3L.Text = "" Then Exit Sub
        Dim w3, w As Single
        w3 = PackedDmsToDegrees(Val(Me.TxtBox3L.Text))
        If Int(w3) > 360 Then GoTo 1
        ' Example: 117.5 / 3 = 39.17, so zone 39, meridian 117°.
        w = Math.Round(w3 / 3)
        Me.ComboBox2.Text = w
        Me.TextBoxoutBox3L0.Text = w * 3 & "°"
        Exit Sub
1:
        Me.ComboBox2.Text = ""
        Me.TextBoxoutBox3L0.Text = ""
    End Sub

End Class
