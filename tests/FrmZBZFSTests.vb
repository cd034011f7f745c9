''' <summary>
''' Runs the forward solution twice from one point, then feeds the first result to the inverse tab
''' to get the azimuth and distance back.
''' </summary>
Public Class FrmZBZFSTests
    <Fact>
    Public Sub 坐标正反算()
        Dim f As New FrmZBZFS
        f.Show()
        f.TxtBoxCX.Text = "3378456.123"
        f.TxtBoxCY.Text = "512345.678"
        f.TxtBoxAlph.Text = "126.5212"
        f.TxtBoxCS.Text = "345.678"
        f.Button3.PerformClick()
        ' 126.5212 is 126°52′12″, and 345.678·cos of that angle gives Δx −207.407.
        Assert.Equal({"3378248.716", "512622.220"}, {f.TxtBoxDX.Text, f.TxtBoxDY.Text})
        f.TxtBoxAlph.Text = "45.3000"
        f.TxtBoxCS.Text = "100"
        f.Button3.PerformClick()
        Assert.Equal({"3378526.214", "512417.003"}, {f.TxtBoxDX.Text, f.TxtBoxDY.Text})
        f.TabControl1.SelectedTab = f.TabPage2
        f.TxtBoxEX.Text = "3378456.123"
        f.TxtBoxEY.Text = "512345.678"
        f.TxtBoxFX.Text = "3378248.716"
        f.TxtBoxFY.Text = "512622.220"
        f.Button7.PerformClick()
        ' Rounding the forward result to millimetres brings the azimuth back as 11.87020″ rather
        ' than 12″.
        Assert.Equal({"126°52′11.87020″", "345.678"}, {f.TxtBoxFalph.Text, f.TxtBoxFs.Text})
        f.Close()
    End Sub
End Class
