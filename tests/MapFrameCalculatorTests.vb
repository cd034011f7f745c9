Public Class MapFrameCalculatorTests
    ' Datum (RadioButton1 1954, 2 1980, 3 2000), scale, the four boxes, 计算; returns TxtBoxOut.
    Private Function 计算(scale As String, s As String, n As String, w As String, e As String, Optional datum As Integer = 1) As String
        Dim f As New MapFrameCalculator
        f.Show()
        CType(f.Controls.Find("RadioButton" & datum, True)(0), RadioButton).Checked = True
        f.ComboBox1.Text = scale
        f.SouthLatitudeBox.Text = s
        f.NorthLatitudeBox.Text = n
        f.WestLongitudeBox.Text = w
        f.TxtBoxEL.Text = e
        f.Button1.PerformClick()
        计算 = f.TxtBoxOut.Text
        f.Close()
    End Function

    <Fact>
    Public Sub 二十五万图幅编号()
        Dim o = 计算("250000", "34", "35", "115.3", "117")
        Assert.Contains(Space(15) & "I" & vbTab & "50" & vbTab & "C" & vbTab & "002" & vbTab & "002" & vbCrLf & Space(15) & "I-50-6" & vbCrLf, o)
        Assert.Contains("x=   " & vbTab & "3875689.901", o)
        Assert.Contains(vbTab & "363060.052", o)
        Assert.Contains("x=   " & vbTab & "3874661.604", o)
        Assert.Contains(vbTab & "500000.000", o)
        Assert.Contains("x=   " & vbTab & "3763728.210", o)
        ' The second sheet's east edge is the central meridian 117°: the sheets after it must not repeat.
        o = 计算("250000", "34", "35", "114", "120")
        ' Every sheet of the range is listed, the first one too.
        Assert.Contains(Space(15) & "I" & vbTab & "50" & vbTab & "C" & vbTab & "002" & vbTab & "001" & vbCrLf & Space(15) & "I-50-5" & vbCrLf, o)
        Assert.Contains(Space(15) & "I" & vbTab & "50" & vbTab & "C" & vbTab & "002" & vbTab & "004" & vbCrLf & Space(15) & "I-50-8" & vbCrLf, o)
        Assert.Contains("x=   " & vbTab & "3875689.901", o)
        Assert.Contains(vbTab & "636939.948", o)
        Assert.Contains("x=   " & vbTab & "3767788.641", o)
        Assert.Contains(vbTab & "777206.828", o)
        ' The 2000 datum projects on its own ellipsoid: 35°, 115°30′ gives x 3875621.182, y 363062.349.
        o = 计算("250000", "34", "35", "115.3", "117", 3)
        Assert.Contains("x=   " & vbTab & "3875621.182", o)
        Assert.Contains(vbTab & "363062.349", o)
    End Sub

    <Fact>
    Public Sub 大比例尺旧图号()
        Dim o = 计算("10000", "34.5730", "35", "116.3", "116.3345")
        Assert.Contains(Space(15) & "I" & vbTab & "50" & vbTab & "G" & vbTab & "025" & vbTab & "041" & vbCrLf & Space(15) & "I-50-42-1" & vbCrLf, o)
        ' 1:5000: the 1:10000 part of the old number counts 8 sheets a row.
        o = 计算("5000", "34.5615", "34.5730", "116.3", "116.3152")
        Assert.Contains(Space(15) & "I" & vbTab & "50" & vbTab & "H" & vbTab & "051" & vbTab & "081" & vbCrLf & Space(15) & "I-50-42-9-1" & vbCrLf, o)
    End Sub
End Class
