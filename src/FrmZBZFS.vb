''' <summary>
''' Solves the two basic surveying coordinate problems on one form. The forward panel reads station
''' C, a distance S and an azimuth. It converts the azimuth with PackedDmsToDegrees and then to
''' radians, and writes point D with X taken along the cosine and Y along the sine. The inverse
''' panel reads stations E and F, places the azimuth in its quadrant from the coordinate
''' differences, and writes it together with the distance. Each panel has one button that locks its
''' station fields, one that unlocks and clears all its fields, and one that clears only the target
''' fields.
''' </summary>
Public Class FrmZBZFS

    '**********换站
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Locking the station fields lets several target points be computed from the same station,
        ' and Button2 is the only shown way to make them editable again.
        TxtBoxCN.ReadOnly = True
        TxtBoxCX.ReadOnly = True
        TxtBoxCY.ReadOnly = True
        TxtBoxCN.BackColor = Color.AntiqueWhite
        TxtBoxCX.BackColor = Color.AntiqueWhite
        TxtBoxCY.BackColor = Color.AntiqueWhite
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        TxtBoxCN.ReadOnly = False
        TxtBoxCX.ReadOnly = False
        TxtBoxCY.ReadOnly = False
        TxtBoxCN.BackColor = Color.White
        TxtBoxCX.BackColor = Color.White
        TxtBoxCY.BackColor = Color.White
        TxtBoxAlph.Text = ""
        TxtBoxCS.Text = ""
        TxtBoxCN.Text = ""
        TxtBoxCX.Text = ""
        TxtBoxCY.Text = ""
        TxtBoxDN.Text = ""
        TxtBoxDX.Text = ""
        TxtBoxDY.Text = ""
    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        '**********坐标正算
        Dim Cx, Cy As Double
        Dim Dx, Dy As Double
        Dim S, Alph, zh As Double
        Try
            ' Val returns 0 for blank or non-numeric text instead of throwing, so an empty field
            ' is computed as zero.
            Cx = Val(TxtBoxCX.Text)
            Cy = Val(TxtBoxCY.Text)
            S = Val(TxtBoxCS.Text)
            Alph = Val(TxtBoxAlph.Text)
            zh = PackedDmsToDegrees(Alph)
            zh = zh * 3.14159265358979 / 180
            ' Example: C=(100, 200), S=50 and an azimuth of 90 degrees give D=(100.000, 250.000).
            Dx = Cx + S * Math.Cos(zh)
            Dy = Cy + S * Math.Sin(zh)
            TxtBoxDX.Text = Format(Dx, "#########.000")
            TxtBoxDY.Text = Format(Dy, "#########.000")
        Catch
            MessageBox.Show(Me, "输入数据有误！", "错误提示", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        TxtBoxAlph.Text = ""
        TxtBoxCS.Text = ""
        TxtBoxDN.Text = ""
        TxtBoxDX.Text = ""
        TxtBoxDY.Text = ""
    End Sub

    '*************换站
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        TxtBoxEN.ReadOnly = True
        TxtBoxEX.ReadOnly = True
        TxtBoxEY.ReadOnly = True
        TxtBoxEN.BackColor = Color.AntiqueWhite
        TxtBoxEX.BackColor = Color.AntiqueWhite
        TxtBoxEY.BackColor = Color.AntiqueWhite
    End Sub
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        TxtBoxEN.ReadOnly = False
        TxtBoxEX.ReadOnly = False
        TxtBoxEY.ReadOnly = False
        TxtBoxEN.BackColor = Color.White
        TxtBoxEX.BackColor = Color.White
        TxtBoxEY.BackColor = Color.White
        TxtBoxEN.Text = ""
        TxtBoxEX.Text = ""
        TxtBoxEY.Text = ""
        TxtBoxFN.Text = ""
        TxtBoxFX.Text = ""
        TxtBoxFY.Text = ""
        TxtBoxFalph.Text = ""
        TxtBoxFs.Text = ""
    End Sub
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        '***************坐标反算
        Dim dx, dy, S, Alph, zh As Double
        Dim Ex, Ey, Fx, Fy As Double

        Try
            '*************已知值*************
            Ex = Val(TxtBoxEX.Text)
            Ey = Val(TxtBoxEY.Text)
            Fx = Val(TxtBoxFX.Text)
            Fy = Val(TxtBoxFY.Text)
            '*************方位角计算*************
            dx = Fx - Ex
            dy = Fy - Ey
            ' The absolute values give an angle between 0 and 90 degrees, and the lines below move
            ' it into its quadrant. Example: dx=-3 and dy=4 give 53.13, then 180-53.13=126.87, and
            ' S=5.
            zh = Math.Atan(Math.Abs(dy) / Math.Abs(dx)) * 180 / 3.14159265358979

            ' With dx>0 and dy=0 no rule applies, so the azimuth stays 0. With dx=0 the division
            ' gives infinity, whose arctangent is already 90.
            If dx > 0 And dy > 0 Then zh = zh
            If dx < 0 And dy > 0 Then zh = 180 - zh
            If dx < 0 And dy < 0 Then zh = 180 + zh
            If dx > 0 And dy < 0 Then zh = 360 - zh
            If dy = 0 And dx < 0 Then zh = 180
            If dx = 0 And dy > 0 Then zh = 90
            If dx = 0 And dy < 0 Then zh = 270

            S = Math.Sqrt(dx * dx + dy * dy)
            TxtBoxFalph.Text = FormatDmsString(DegreesToPackedDmsTruncated(zh))
            TxtBoxFs.Text = Format(S, "#####.000")
        Catch exc As Exception
            MessageBox.Show(exc.Message, "错误提示", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Clears only point F and the results, so station E stays in place for the next target.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        TxtBoxFN.Text = ""
        TxtBoxFX.Text = ""
        TxtBoxFY.Text = ""
        TxtBoxFalph.Text = ""
        TxtBoxFs.Text = ""
    End Sub
    Private Sub Btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Close.Click
        Me.Close()
    End Sub
End Class
