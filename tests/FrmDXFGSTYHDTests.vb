Public Class FrmDXFGSTYHDTests
    <Fact>
    Public Sub DXF文件高斯投影换带()
        Dim dxf = TestFiles.Write("a.dxf", "  0", "SECTION", "  2", "ENTITIES", "  0", "POINT", " 10", "612345.678", " 20", "3512345.678", "  0", "ENDSEC", "  0", "EOF")
        Dim f As New FrmDXFGSTYHD
        f.Show()
        f.ComboBox1.Text = "117"
        f.ComboBox2.Text = "120"
        f.TextBoxX1.Text = "3512345.678"
        f.TextBoxY1.Text = "612345.678"
        f.ButtonTYHD.PerformClick()
        Assert.Equal({"3513167.0310", "328010.7055"}, {f.TextBoxX2.Text, f.TextBoxY2.Text})
        f.GroupBox5.Enabled = True
        Using d As New Dialogs(dxf)
            f.ButtonDXFLL.PerformClick()
            f.ButtonDXFGSTYHD.PerformClick()
        End Using
        Dim lines = File.ReadAllLines(Path.ChangeExtension(dxf, Nothing) & "_New.dxf")
        Assert.Equal({" 10", "328010.705503209", " 20", "3513167.03095586", "  0"}, lines.Skip(6).Take(5))
        f.Close()
    End Sub
End Class
