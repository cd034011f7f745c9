''' <summary>
''' Computes the parameters P, Q, K and A from common points, transforms two points, and saves the
''' parameters. It repeats the transform with parameters reloaded from that file, then solves a
''' two-point case.
''' </summary>
Public Class PlaneCoordinateFormTests
    <Fact>
    Public Sub 平面坐标转换()
        ' Each common-point line is the name, the source x and y, then the target x and y.
        Dim common = TestFiles.Write("gg.txt", "A1,3381234.5670,502345.6780,3381252.1974,502364.9959",
            "A2,3385678.9010,508765.4320,3385695.6523,508785.4845", "A3,3379012.3450,511111.1110,3379028.6602,511130.2371")
        Dim points = TestFiles.Write("zh.txt", "T1,3382000.0000,505000.0000", "T2,3384500.2500,510250.7500")
        Dim cs = Path.Combine(Path.GetDirectoryName(points), "cs.txt"), cg = Path.Combine(Path.GetDirectoryName(points), "cg.txt")
        Dim f As New PlaneCoordinateForm
        f.Show()
        ' The three paths serve the common-point open, the point open and the parameter save, in
        ' click order.
        Using d As New Dialogs(common, points, cs)
            f.ButtonOpen1.PerformClick()
            f.ButtonJs4CS.PerformClick()
            f.ButtonOpen2.PerformClick()
            f.ButtonSaveCS.PerformClick()
        End Using
        Assert.Equal({"41.9203812450505", "-480.3786454664150", "1.000014462641400", "0.008344327066"},
                     {f.TextBoxP.Text, f.TextBoxQ.Text, f.TextBoxK.Text, f.TextBoxA.Text})
        Assert.Equal({"±0.0036", "±0.0043"}, {f.TextBoxMdx.Text, f.TextBoxMdy.Text})
        f.ButtonZBZH.PerformClick()
        Dim result = Function() String.Join(" ", From r In {0, 1} From c In {4, 5} Select f.DataGridView2.Item(c, r).Value)
        Assert.Equal("3382017.2499 505019.4676 3384516.7714 510270.6577", result())
        ' Blanking P and one result cell means the matching values below can only come from the
        ' reloaded parameter file.
        f.DataGridView2.Item(4, 0).Value = "" : f.TextBoxP.Text = ""
        Using d As New Dialogs(cs, cg)
            f.ButtonInCS.PerformClick()
            f.ButtonZBZH.PerformClick()
            f.ButtonSaveZHCG.PerformClick()
        End Using
        Assert.Equal("3382017.2499 505019.4676 3384516.7714 510270.6577", result())
        Assert.Contains("  T2         3384500.2500   510250.7500   3384516.7714    510270.6577", File.ReadAllText(cg))
        ' Two common points turned by 180 degrees, the file ending in a blank line.
        Using d As New Dialogs(TestFiles.Write("g2.txt", "A1,1000,1000,5000,5000", "A2,1100,1000,4900,5000", ""))
            f.ButtonOpen1.PerformClick()
        End Using
        f.ButtonJs4CS.PerformClick()
        f.ButtonZBZH.PerformClick()
        ' A1→A2 is +100 in x on the source and −100 on the target. That is a 180° turn with scale
        ' 1, so x′ = 6000 − x and T1 gives −3376000.
        Assert.Equal("-3376000.0000 -499000.0000 -3378500.2500 -504250.7500", result())
        f.Close()
    End Sub
End Class
