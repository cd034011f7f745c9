''' <summary>
''' Sets radius, packed-DMS angle and chainage on the circular-curve form, clicks Button1 and checks
''' the rounded elements. A second click after only the angle changes must refresh them.
''' </summary>
Public Class FrmYQXCSYSJSTests
    <Fact>
    Public Sub 圆曲线测设元素计算()
        Dim f As New FrmYQXCSYSJS
        f.Show()
        f.TxtBoxR.Text = "500"
        f.TxtBoxA.Text = "30.0000"
        f.TxtBoxLC.Text = "456.789"
        f.Button1.PerformClick()
        ' With R 500 and 30°, T = 500·tan15° = 133.975. Boxes 42 to 45 hold chainage − T, then +
        ' L, then − L/2, then + D/2.
        Assert.Equal("133.975", f.TxtBoxT.Text)
        Assert.Equal("261.799", f.TxtBoxL.Text)
        Assert.Equal("17.638", f.TxtBoxE.Text)
        Assert.Equal("6.150", f.TxtBoxD.Text)
        Assert.Equal("322.814", f.TxtBox42.Text)
        Assert.Equal("584.614", f.TxtBox43.Text)
        Assert.Equal("453.714", f.TxtBox44.Text)
        Assert.Equal("456.789", f.TxtBox45.Text)
        f.TxtBoxA.Text = "25.3600"
        f.Button1.PerformClick()
        Assert.Equal({"113.597", "223.402", "12.742", "3.792"}, {f.TxtBoxT.Text, f.TxtBoxL.Text, f.TxtBoxE.Text, f.TxtBoxD.Text})
        f.Close()
    End Sub
End Class
