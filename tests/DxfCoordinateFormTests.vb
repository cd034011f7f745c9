''' <summary>
''' Fits a three-dimensional conversion from three common points, each given as local X, Y, H and
''' target X, Y, H. It then converts one typed point and the POINT entity of a DXF file, and both
''' results must agree.
''' </summary>
Public Class DxfCoordinateFormTests
    <Fact>
    Public Sub DXF文件三维坐标转换()
        Dim pts = TestFiles.Write("k.txt", "K1,2000.000,3000.000,25.000,3520001.028,497999.249,25.253", "K2,2850.000,4100.000,31.200,3520851.396,499098.942,31.448",
            "K3,1700.000,4600.000,28.400,3519701.589,499599.331,28.652")
        Dim dxf = TestFiles.Write("a.dxf", "  0", "SECTION", "  2", "ENTITIES", "  0", "POINT", " 10", "3800.0", " 20", "2500.0", " 30", "30.0", "  0", "ENDSEC", "  0", "EOF")
        Dim f As New DxfCoordinateForm
        f.Show()
        ' A file that another program holds open is reported.
        Using lock = File.Open(pts, FileMode.Open, FileAccess.Read, FileShare.None), d As New Dialogs(pts)
            f.ButtonOpen.PerformClick()
            Assert.Equal({"打开转换公共点文件错误，请检查文件是否正确！"}, d.Messages)
        End Using
        Using d As New Dialogs(pts)
            f.ButtonOpen.PerformClick()
        End Using
        f.ButtonJS4CS.PerformClick()
        Dim g = f.DataGridView1
        ' The height offsets of the points are 0.253, 0.248 and 0.252, with a mean dh of 0.251.
        ' Column 10 holds each offset minus the mean: 0.002, -0.003 and 0.001.
        Assert.Equal({"0.251", "0.0020", "-0.0030", "0.0010", "±0.002"}, {f.TextBoxdh.Text, g(10, 0).Value, g(10, 1).Value, g(10, 2).Value, f.TextBoxMdh.Text})
        f.TextBoxX1.Text = "2500"
        f.TextBoxY1.Text = "3800"
        f.TextBoxH1.Text = "30"
        f.Button3ZBZH.PerformClick()
        ' The converted height is 30 + 0.251.
        Assert.Equal({"3520501.2984", "498799.0658", "30.2510"}, {f.TextBoxX2.Text, f.TextBoxY2.Text, f.TextBoxH2.Text})
        ' The group is enabled directly so that PerformClick on its buttons takes effect.
        f.GroupBox5.Enabled = True
        Using d As New Dialogs(dxf)
            f.ButtonDXFLL.PerformClick()
            f.Button3DXFZH.PerformClick()
        End Using
        Dim lines = File.ReadAllLines(Path.ChangeExtension(dxf, Nothing) & "_New.dxf")
        ' The output file is the input path without its extension plus _New.dxf. Group 10 (3800)
        ' comes out as the form's Y result and group 20 (2500) as its X result, matching the typed
        ' X=2500, Y=3800.
        Assert.Equal({" 10", " 498799.065774979", " 20", " 3520501.29842932", " 30", " 30.251"}, lines.Skip(6).Take(6))
        f.Close()
    End Sub
End Class
