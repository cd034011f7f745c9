''' <summary>
''' A longitude typed as degrees.minutes-seconds gives zone numbers and central meridians on its
''' own. For example, 112.4530 is about 112.758°, which falls in 6° zone 19 (centre 111°) and 3°
''' zone 38 (centre 114°).
''' </summary>
Public Class FrmDHJSTests
    <Fact>
    Public Sub 带号计算器()
        Dim f As New FrmDHJS
        f.Show()
        For Each c In {({"117.3000", "20", "117°", "39", "117°"}), ({"112.4530", "19", "111°", "38", "114°"})}
            f.TxtBox6L.Text = c(0)
            f.TxtBox3L.Text = c(0)
            Assert.Equal({c(1), c(2), c(3), c(4)}, {f.ComboBox1.Text, f.TextBoxoutBox6L0.Text, f.ComboBox2.Text, f.TextBoxoutBox3L0.Text})
        Next
        f.Close()
    End Sub
End Class
