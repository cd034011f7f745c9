Public Class FrmGSTYHDTests
    <Fact>
    Public Sub 高斯投影换带()
        Dim input = TestFiles.Write("hd.txt", "54,114,117", "K1,3820000.123,612345.678", "K2,3750000.000,640000.000")
        Dim file2000 = TestFiles.Write("hd.txt", "2000,114,117", "K1,3820000.123,612345.678")
        Dim report = Path.Combine(Path.GetDirectoryName(input), "cg.txt")
        Dim f As New FrmGSTYHD
        f.Show()
        Using d As New Dialogs(input, report)
            f.ButtonOpen.PerformClick()
            f.ButtonTYHD.PerformClick()
            f.ButtonSaveCG.PerformClick()
        End Using
        Dim result = Function(r As Integer) f.DataGridView1.Item(4, r).Value & " " & f.DataGridView1.Item(5, r).Value
        Assert.Equal("3820754.2359 336812.3760", result(0))
        Assert.Equal("3749965.0143 362397.5010", result(1))
        Assert.Contains(" K2            3750000.0000    640000.0000    3749965.0143    362397.5010", File.ReadAllText(report))
        Using d As New Dialogs(file2000)
            f.ButtonOpen.PerformClick()
            f.ButtonTYHD.PerformClick()
        End Using
        Assert.True(f.RadioButton4.Checked)
        Assert.Equal("3820754.1492 336819.0082", result(0))
        f.Close()
    End Sub
End Class
