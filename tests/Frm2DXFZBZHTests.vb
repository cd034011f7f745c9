''' <summary>
''' Fits a plane conversion from common points given as local X, Y and target X, Y. The form shows
''' shifts Dx and Dy, a scale K and an angle A. The conversion is then applied to a typed point and
''' to a DXF POINT, as in the three-dimensional test.
''' </summary>
Public Class Frm2DXFZBZHTests
    <Fact>
    Public Sub DXF文件二维坐标转换()
        Dim pts = TestFiles.Write("k.txt", "K1,2000.000,3000.000,3520001.028,497999.249", "K2,2850.000,4100.000,3520851.396,499098.942", "K3,1700.000,4600.000,3519701.589,499599.331")
        Dim dxf = TestFiles.Write("a.dxf", "  0", "SECTION", "  2", "ENTITIES", "  0", "POINT", "  8", "0", " 10", "3800.0", " 20", "2500.0", "  0", "ENDSEC", "  0", "EOF")
        Dim f As New Frm2DXFZBZH
        f.Show()
        Using d As New Dialogs(pts)
            f.ButtonOpen.PerformClick()
        End Using
        f.ButtonJS4CS.PerformClick()
        Assert.Equal({"3518000.018621850000", "494999.986881397000", "0.999985527080861", "359.980155172536"}, {f.TextBoxDx.Text, f.TextBoxDy.Text, f.TextBoxK.Text, f.TextBoxA.Text})
        f.TextBoxX1.Text = "2500"
        f.TextBoxY1.Text = "3800"
        f.Button2ZBZH.PerformClick()
        Assert.Equal({"3520501.2984", "498799.0658"}, {f.TextBoxX2.Text, f.TextBoxY2.Text})
        f.GroupBox5.Enabled = True
        Using d As New Dialogs(dxf)
            f.ButtonDXFLL.PerformClick()
            f.Button2DXFZH.PerformClick()
        End Using
        Dim lines = File.ReadAllLines(Path.ChangeExtension(dxf, Nothing) & "_New.dxf")
        ' Skip(8) reaches the coordinates because the layer group (8) comes before them in this
        ' file.
        Assert.Equal({" 10", " 498799.065774979", " 20", " 3520501.29842932", "  0"}, lines.Skip(8).Take(5))
        ' Two points turned by 180 degrees, the file ending in a blank line.
        Using d As New Dialogs(TestFiles.Write("k2.txt", "K1,1000,1000,5000,5000", "K2,1100,1000,4900,5000", ""))
            f.ButtonOpen.PerformClick()
        End Using
        f.ButtonJS4CS.PerformClick()
        f.TextBoxX1.Text = "1050"
        f.TextBoxY1.Text = "1020"
        f.Button2ZBZH.PerformClick()
        ' K1 (1000,1000) maps to (5000,5000) and K2 lies 100 further in X but maps 100 lower,
        ' giving an angle of 180 and a scale of 1. The point (1050,1020) is offset (50,20) from
        ' K1, which turns to (-50,-20) and gives (4950,4980).
        Assert.Equal({"180.000000000000", "4950.0000", "4980.0000"}, {f.TextBoxA.Text, f.TextBoxX2.Text, f.TextBoxY2.Text})
        f.Close()
    End Sub
End Class
