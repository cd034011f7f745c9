''' <summary>
''' Clicks every listed menu item on the MDI parent and checks that a child of the expected form
''' type appears. It then checks the exit prompt, both from the exit item and from Close.
''' </summary>
Public Class MDIFormTests
    <Fact>
    Public Sub 菜单打开窗体()
        Dim m As New MDIForm
        m.Show()
        Dim items As New Dictionary(Of ToolStripMenuItem, Type) From {
            {m.角度换算器ToolStripMenuItem, GetType(AngleConverterForm)}, {m.三角形交会计算ToolStripMenuItem, GetType(CalculationForm)},
            {m.平面坐标转换PToolStripMenuItem, GetType(PlaneCoordinateForm)}, {m.大地坐标与空间直角坐标相互换算BToolStripMenuItem, GetType(CoordinateConverterForm)},
            {m.坐标兼容性检验ToolStripMenuItem, GetType(CoordinateCompatibilityForm)}, {m.DXF文件三维坐标转换YToolStripMenuItem, GetType(DxfCoordinateForm)},
            {m.导线平差ToolStripMenuItem, GetType(TraverseAdjustForm)}, {m.三角高差平差ToolStripMenuItem, GetType(TrigHeightForm)},
            {m.I角检验程序IToolStripMenuItem, GetType(CollimationForm)}, {m.解析面积计算MToolStripMenuItem, GetType(AreaCalculatorForm)},
            {m.平面坐标边长精度检查ToolStripMenuItem, GetType(PrecisionCheckForm)}, {m.切线支距法元素计算ToolStripMenuItem, GetType(FrmDLZZJS)},
            {m.图廓元素计算ToolStripMenuItem, GetType(MapFrameCalculator)}, {m.关于AToolStripMenuItem, GetType(FrmAboutBox)},
            {m.概略气压与气象参数计算QToolStripMenuItem, GetType(FrmQiYaQiXiangCS)}}
        ' Messages must stay empty through the notepad and calculator items, and afterwards hold
        ' one prompt per exit attempt.
        Using d As New Dialogs()
            For Each item In items
                item.Key.PerformClick()
                ' Matching is by exact type, so a child of a derived form would not count.
                Assert.Contains(m.MdiChildren, Function(c) c.GetType() Is item.Value)
            Next
            m.记事本PToolStripMenuItem.PerformClick()
            m.计算器ToolStripMenuItem.PerformClick()
            Assert.Empty(d.Messages)
            ' Answering No to both prompts keeps the parent open. Visible therefore stays true,
            ' and the children still need closing before Dispose.
            d.MessageButton = "No"
            m.退出EToolStripMenuItem.PerformClick()
            m.Close()
            Assert.Equal({"  确定要退出本系统吗？", "  确定要退出本系统吗？"}, d.Messages)
            Assert.True(m.Visible)
            For Each c In m.MdiChildren
                c.Close()
            Next
            m.Dispose()
        End Using
    End Sub
End Class
