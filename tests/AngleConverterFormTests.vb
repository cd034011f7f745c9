''' <summary>
''' Typing into an input box is enough to fill the outputs, with no button clicked: 45.3015 read as
''' 45°30′15″ gives 45.50416666667 degrees and 0.79419753171 radians, and the boxes after
''' RadioButton2 convert the other way.
''' </summary>
Public Class AngleConverterFormTests
    <Fact>
    Public Sub 角度换算器()
        Dim f As New AngleConverterForm
        f.Show()
        f.TextBoxINputBox1.Text = "45.3015"
        Assert.Equal({"45.50416666667", "0.79419753171"}, {f.TextBoxoutputBox1.Text, f.TextBoxoutputBox2.Text})
        f.RadioButton2.Checked = True
        f.TextBoxINputBox1.Text = "45.50416667"
        Assert.Equal(" 45°30′15.00001″", f.TextBoxoutputBox1.Text)
        f.TextBoxINputBox2.Text = "1"
        Assert.Equal({" 57°17′44.80625″", "57.29577951308"}, {f.TextBoxoutputBox3.Text, f.TextBoxoutputBox4.Text})
        f.Close()
    End Sub
End Class
