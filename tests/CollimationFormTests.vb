''' <summary>
''' Check fills the inputs every case shares, varies only the second pair of readings, and returns
''' the form for the caller to inspect and close.
''' </summary>
Public Class CollimationFormTests
    Private Shared Function Check(a2 As String, b2 As String) As CollimationForm
        Dim f As New CollimationForm
        f.Show()
        f.TextBoxD1.Text = "10" : f.TextBoxD2.Text = "30"
        f.TextBoxa1.Text = "1520" : f.TextBoxb1.Text = "1410"
        f.TextBoxa2.Text = a2 : f.TextBoxb2.Text = b2
        ' The Dialogs object closes any message box the click raises, so the click cannot hang;
        ' its messages are not checked.
        Using d As New Dialogs()
            f.ButtonJiSuan.PerformClick()
        End Using
        Return f
    End Function

    <Fact>
    Public Sub I角检验()
        Dim f = Check("1630", "1518")
        Assert.Equal({"110", "112", "1.0 毫米", "10.3 秒", "1628.5", "1517.5"}, {f.LabelH1.Text, f.LabelH2.Text, f.LabelDH.Text, f.Labeli.Text, f.Labela.Text, f.Labelb.Text})
        Assert.StartsWith("符合要求", f.LabelJG.Text)
        f.Close()
        ' The second pair of readings moves the result out of tolerance, so the verdict changes
        ' and is shown in red.
        f = Check("1636", "1520")
        Assert.Equal({"3.0 毫米", "30.9 秒"}, {f.LabelDH.Text, f.Labeli.Text})
        Assert.StartsWith("i 角超限", f.LabelJG.Text)
        Assert.Equal(Color.Red, f.LabelJG.ForeColor)
        f.Close()
    End Sub
End Class
