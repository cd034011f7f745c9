''' <summary>
''' Computes circular curve elements from the radius in TxtBoxR and the angle in TxtBoxA, shows
''' them, then derives the chainages of the main points from the chainage in TxtBoxLC. Button2
''' blanks every input and output box, and Button3 closes the form.
''' </summary>
Public Class FrmYQXCSYSJS
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Any runtime error jumps to END1 and leaves the sub silently, so boxes already written
        ' keep their new values.
        On Error GoTo END1
        Dim r, A, T, L, Ew, D As Double
        r = Val(TxtBoxR.Text)
        A = PackedDmsToDegrees(Val(TxtBoxA.Text))
        ' A must be in radians for Math.Tan and Math.Cos and for the arc length r*A.
        A = A * 3.14159265358979 / 180
        ' Example with r=100 and 90°: T=100, L=157.080, E=41.421, D=42.920.
        T = r * Math.Tan(A / 2)
        L = r * A
        Ew = r / Math.Cos(A / 2) - r
        D = (2 * T - L) '切曲差
        TxtBoxT.Text = Format(T, "#####.000")
        TxtBoxL.Text = Format(L, "#####.000")
        TxtBoxE.Text = Format(Ew, "#####.000")
        TxtBoxD.Text = Format(D, "#####.000")
        TxtBox51.Text = Format(T, "#####.000")
        TxtBox52.Text = Format(L, "#####.000")
        TxtBox53.Text = Format(L / 2, "#####.000")
        TxtBox54.Text = Format(D / 2, "#####.000")
        TxtBoxJD1.Text = TxtBoxJD.Text
        TxtBoxJD2.Text = TxtBoxJD.Text
        TxtBoxJD3.Text = TxtBoxJD.Text
        TxtBoxJD4.Text = TxtBoxJD.Text
        TxtBoxJD5.Text = TxtBoxJD.Text
        TxtBox41.Text = TxtBoxLC.Text
        Dim temp41, temp42, temp43, temp44 As Double
        temp41 = Val((TxtBox41.Text))
        ' Each point is chained from the previous one: 1000 gives 900, then 1057.08, 978.54, and
        ' finally 1000 again, which checks the result.
        temp42 = temp41 - T
        TxtBox42.Text = Format(temp42, "#####.###")
        temp43 = temp42 + L
        TxtBox43.Text = Format(temp43, "#####.###")
        temp44 = temp43 - L / 2
        TxtBox44.Text = Format(temp44, "#####.###")
        temp41 = temp44 + D / 2
        TxtBox45.Text = Format(temp41, "#####.###")
        Exit Sub
END1:  '错误处理
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        TxtBoxJD.Text = ""
        TxtBoxLC.Text = ""
        TxtBoxR.Text = ""
        TxtBoxA.Text = ""
        TxtBoxT.Text = ""
        TxtBoxL.Text = ""
        TxtBoxE.Text = ""
        TxtBoxD.Text = ""
        TxtBoxJD1.Text = ""
        TxtBoxJD2.Text = ""
        TxtBoxJD3.Text = ""
        TxtBoxJD4.Text = ""
        TxtBoxJD5.Text = ""
        TxtBox41.Text = ""
        TxtBox42.Text = ""
        TxtBox43.Text = ""
        TxtBox44.Text = ""
        TxtBox45.Text = ""
        TxtBox51.Text = ""
        TxtBox52.Text = ""
        TxtBox53.Text = ""
        TxtBox54.Text = ""
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Close()
    End Sub
End Class
