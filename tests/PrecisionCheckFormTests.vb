''' <summary>
''' Drives the three tabs of the precision-check form: coordinate differences, distance ratios and
''' height differences. Each tab is loaded from a file, computed into a flex grid, summarised in the
''' report box and exported to a dated sheet. The test reads that sheet back and compares it with
''' the grid.
''' </summary>
Public Class PrecisionCheckFormTests
    ''' <summary>The rows of an exported sheet (tab-separated GB2312 text from the Excel stand-in).</summary>
    Private Shared Function Sheet(folder As String, name As String) As String()
        ' The sheet name carries today's long date, so the export and this read must happen on the
        ' same day.
        Return File.ReadAllLines(Path.Combine(folder, name & "(" & FormatDateTime(Now, DateFormat.LongDate) & ").XLS"), TestFiles.Gb2312)
    End Function

    Private Shared Function Cells(g As AxMSFlexGridLib.AxMSFlexGrid, r As Integer) As String
        ' Column 0 is joined too, matching the sheet's first field, which is empty on the header
        ' line.
        Return String.Join(vbTab, Enumerable.Range(0, g.Cols).Select(Function(c) g.TextMatrix(r, c).Trim()))
    End Function

    <Fact>
    Public Sub 坐标检查()
        Dim o = TestFiles.Write("o.txt", "P1,3381234.567,38501234.567", "P2,3381300,38501300", "P3,3381400,38501200")
        Dim c = TestFiles.Write("c.txt", "P1,3381234.570,38501234.563", "P2,3381300.012,38501299.991", "P3,3381399.975,38501200.020")
        Dim report = Path.Combine(Path.GetDirectoryName(c), "report.txt")
        Dim f As New PrecisionCheckForm
        f.Show()
        Using d As New Dialogs(o, c)
            f.ButtonOpen1.PerformClick()
            f.ButtonOpen2.PerformClick()
        End Using
        f.ButtonJSVxy.PerformClick()
        Dim g = f.AxMSFlexGrid1
        ' Column 9 is √(Δx²+Δy²). P1 (0.003, −0.004) gives 0.005, and P3 (−0.025, 0.020) gives
        ' 0.032.
        Assert.Equal({"0.005", "0.015", "0.032"}, {g.TextMatrix(1, 9), g.TextMatrix(2, 9), g.TextMatrix(3, 9)})
        ' 检查报告, then 保存报告 on the report tab
        f.ButtonOutBG.PerformClick()
        ' The mean of 0.005, 0.015 and 0.032 is 0.0173, and √((0.005²+0.015²+0.032²)/3) is 0.0206.
        Assert.Contains("平均值 S＝0.0173 米", f.TextBoxBaoGao.Text)
        Assert.Contains("中误差 M＝±0.0206 米", f.TextBoxBaoGao.Text)
        Using d As New Dialogs(report)
            f.ButtonSaveBaoGao.PerformClick()
        End Using
        Assert.Equal(f.TextBoxBaoGao.Text, File.ReadAllText(report))
        ' 导出EXCEL: header at sheet row 5, the three points below it
        f.TabControl1.SelectTab(0)
        Using d As New Dialogs()
            f.ButtonOutEXCELPMZB.PerformClick()
        End Using
        Dim rows = Sheet(Path.GetDirectoryName(c), "坐标检查表")
        Assert.Equal("平面坐标检查表", rows(0).Trim())
        Assert.Equal(vbTab & "原点名" & vbTab & "原坐标 x" & vbTab & "原坐标 y" & vbTab & "检查点名" & vbTab & "检查坐标 x" & vbTab & "检查坐标 y" & vbTab & "Δx" & vbTab & "Δy" & vbTab & "ΔS", rows(4))
        For r = 1 To 3
            Assert.Equal(Cells(g, r), rows(4 + r))
        Next
        f.Close()
    End Sub

    <Fact>
    Public Sub 边长检查()
        ' Each line is the start, the end, the computed distance and the checked distance.
        Dim file = TestFiles.Write("d.txt", "P1,P2,500.0000,500.0100", "P2,P3,400.0000,399.9950", "P3,P1,300.0000,300.0100")
        Dim f As New PrecisionCheckForm
        f.Show()
        f.TabControl1.SelectTab(1)
        Using d As New Dialogs(file)
            f.ButtonDistOpen.PerformClick()
        End Using
        f.ButtonJSDist.PerformClick()
        Dim g = f.AxMSFlexGrid2
        ' The ratio is the computed distance over |ΔD|: 500/0.01 = 50000, 400/0.005 = 80000 and
        ' 300/0.01 = 30000.
        Assert.Equal({"1 / 50000", "1 / 80000", "1 / 30000"}, {g.TextMatrix(1, 6), g.TextMatrix(2, 6), g.TextMatrix(3, 6)})
        ' Only 1/30000 is flagged, so the limit lies between 30000 and 50000. The flagged row is
        ' also tinted pink.
        Assert.Equal({"", "", "  边长改化超限"}, {g.TextMatrix(1, 7), g.TextMatrix(2, 7), g.TextMatrix(3, 7)})
        ' Setting Row chooses the row whose CellBackColor is read next.
        g.Row = 3
        Assert.Equal(Color.Pink, g.CellBackColor)
        f.ButtonOutDistBG.PerformClick()
        Assert.Contains("检查边共计 3 条", f.TextBoxBaoGao.Text)
        f.TabControl1.SelectTab(1)
        Using d As New Dialogs()
            f.ButtonOutEXCELDist.PerformClick()
        End Using
        Dim rows = Sheet(Path.GetDirectoryName(file), "边长检查表")
        Assert.Equal(vbTab & "起点" & vbTab & "终点" & vbTab & "反算边长" & vbTab & "检查边长" & vbTab & "ΔD" & vbTab & "边长改化比例" & vbTab & "附  注", rows(3))
        Assert.Equal("3" & vbTab & "P3" & vbTab & "P1" & vbTab & "300.0000" & vbTab & "300.0100" & vbTab & "+0.0100" & vbTab & "1 / 30000" & vbTab & "  边长改化超限", rows(6))
        f.Close()
    End Sub

    <Fact>
    Public Sub 高程检查()
        ' Each line is the point name, the known height and the checked height.
        Dim file = TestFiles.Write("h.txt", "BM1,100.0000,100.0150", "BM2,105.5000,105.4800", "BM3,98.2000,98.6000")
        Dim f As New PrecisionCheckForm
        f.Show()
        f.TabControl1.SelectTab(2)
        Using d As New Dialogs(file)
            f.ButtonHeightOpen.PerformClick()
        End Using
        f.ButtonJSHeight.PerformClick()
        Dim g = f.AxMSFlexGrid3
        Assert.Equal({"+0.0150", "-0.0200", "+0.4000"}, {g.TextMatrix(1, 4), g.TextMatrix(2, 4), g.TextMatrix(3, 4)})
        ' Only the 0.4 m difference passes the 0.3 m limit; 0.015 and 0.020 stay unflagged.
        Assert.Equal({"", "", "    高程差值大于 0.3M"}, {g.TextMatrix(1, 5), g.TextMatrix(2, 5), g.TextMatrix(3, 5)})
        g.Row = 3
        Assert.Equal(Color.Pink, g.CellBackColor)
        f.ButtonOutHeightBG.PerformClick()
        Assert.Contains("检查高程共计 3 点", f.TextBoxBaoGao.Text)
        f.TabControl1.SelectTab(2)
        Using d As New Dialogs()
            f.ButtonOutEXCELHeight.PerformClick()
        End Using
        Dim rows = Sheet(Path.GetDirectoryName(file), "高程检查表")
        Assert.Equal(vbTab & "点名" & vbTab & "已知高程" & vbTab & "检查高程" & vbTab & "ΔH" & vbTab & "附    注", rows(3))
        ' The sheet line carries the grid's row number, both heights, the signed ΔH and the flag
        ' text.
        Assert.Equal("3" & vbTab & "BM3" & vbTab & "98.2000" & vbTab & "98.6000" & vbTab & "+0.4000" & vbTab & "    高程差值大于 0.3M", rows(6))
        f.Close()
    End Sub
End Class
