''' <summary>
''' Turns a typed height and temperature into approximate standard-atmosphere pressure in hPa and
''' mmHg, and a distance correction. The other two buttons clear every box and close the form.
''' </summary>
Public Class FrmQiYaQiXiangCS
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        On Error GoTo END1
        Dim H, t, P As Double
        ' Val gives 0 for non-numeric text, so an empty height box yields 1013.25 hPa.
        H = Val(TxtBoxH.Text)
        t = Val(TxtBoxT.Text)
        ' 标准大气的概略气压（hPa），1 hPa = 0.750062 mmHg
        P = 1013.25 * (1 - 0.0065 * H / 288.15) ^ 5.2553
        TxtBoxP.Text = Format(P, "0.00")
        TxtBoxMmHg.Text = Format(P * 0.750062, "0.00")
        ' 测距气象改正（ppm）
        TxtBoxDS.Text = Format(279.67 - 79.535 * P / (273.15 + t), "0.0")
        Exit Sub
' Any runtime error ends here silently, leaving boxes already written as they are.
END1:  '错误处理
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        TxtBoxH.Text = ""
        TxtBoxT.Text = ""
        TxtBoxP.Text = ""
        TxtBoxMmHg.Text = ""
        TxtBoxDS.Text = ""
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Close()
    End Sub
End Class
