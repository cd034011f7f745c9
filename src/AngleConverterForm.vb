''' <summary>
''' Converts angle text on every keystroke. The first input box is read with Val and, depending on
''' which radio button is checked, passed through the packed-DMS, degree and radian helpers to fill
''' two output boxes. The second input box is taken as radians and converted to DMS and
''' decimal-degree text. A negative input is negated, converted, and shown with a minus sign in
''' front. Any runtime error leaves the outputs as they were.
''' </summary>
Public Class AngleConverterForm

	Private Sub Btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Close.Click
		Me.Close()
	End Sub

	Private Sub Frmjdhs_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

	End Sub

	Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
		' Clearing the input raises its TextChanged handler, which then blanks both outputs.
		TextBoxINputBox1.Text = ""
		Label1.Text = "  度分秒值"
	End Sub

	Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
		TextBoxINputBox1.Text = ""
		Label1.Text = "角度十进制"
	End Sub
	''' <summary>
	''' Each handler assigns these before reading them, so they carry no value from one call to the
	''' next.
	''' </summary>
	Dim a1, a11, a12, b1, b11 As Double
	Private Sub TxtBoxInput1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxINputBox1.TextChanged
		On Error GoTo L0
		If RadioButton1.Checked = True Then
			' A negative value is converted as its magnitude and shown with a "-" prefix, so -30
			' shows as "-" followed by the result for 30.
			If Val(TextBoxINputBox1.Text) < 0 Then
				a1 = -Val(TextBoxINputBox1.Text)
				a12 = DegreesToRadians(PackedDmsToDegrees(a1))
				TextBoxoutputBox1.Text = "-" & Format(PackedDmsToDegrees(a1), "##0.###########")
				TextBoxoutputBox2.Text = "-" & Format(a12, "##0.###########")
			Else
				a1 = Val(TextBoxINputBox1.Text)
				a12 = DegreesToRadians(PackedDmsToDegrees(a1))
				TextBoxoutputBox1.Text = Format(PackedDmsToDegrees(a1), "##0.###########")
				TextBoxoutputBox2.Text = Format(a12, "##0.###########")
			End If
		ElseIf RadioButton2.Checked = True Then
			If Val(TextBoxINputBox1.Text) < 0 Then
				b1 = -Val(TextBoxINputBox1.Text)
				TextBoxoutputBox1.Text = "-" & FormatDmsString(DegreesToPackedDmsTruncated(b1))
				' This output comes from the negated magnitude, so it carries its own sign instead
				' of taking a prefix.
				TextBoxoutputBox2.Text = Format(DegreesToRadians(-b1), "##0.###########")
			Else
				b1 = Val(TextBoxINputBox1.Text)
				TextBoxoutputBox1.Text = FormatDmsString(DegreesToPackedDmsTruncated(b1))
				TextBoxoutputBox2.Text = Format(DegreesToRadians(b1), "##0.###########")
			End If
		End If
		' Val("") returns 0, so without this check an empty box would show zero results.
		If TextBoxINputBox1.Text = "" Then
			TextBoxoutputBox1.Text = ""
			TextBoxoutputBox2.Text = ""
		End If
		Exit Sub
' An error ends the handler silently, keeping the previous outputs.
L0:
	End Sub

	Private Sub TxtBoxInput2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxINputBox2.TextChanged
		On Error GoTo L0
		If Val(TextBoxINputBox2.Text) < 0 Then
			a11 = -Val(TextBoxINputBox2.Text)
			TextBoxoutputBox3.Text = "-" & FormatDmsString(DegreesToPackedDmsTruncated(RadiansToDegrees(a11)))
			TextBoxoutputBox4.Text = "-" & Format(RadiansToDegrees(a11), "##0.###########")
		Else
			a11 = Val(TextBoxINputBox2.Text)
			TextBoxoutputBox3.Text = FormatDmsString(DegreesToPackedDmsTruncated(RadiansToDegrees(a11)))
			TextBoxoutputBox4.Text = Format(RadiansToDegrees(a11), "##0.###########")
		End If
		If TextBoxINputBox2.Text = "" Then
			TextBoxoutputBox3.Text = ""
			TextBoxoutputBox4.Text = ""
		End If
		Exit Sub
L0:
	End Sub
End Class
