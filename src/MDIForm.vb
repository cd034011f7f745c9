''' <summary>
''' Acts as the MDI container window of a surveying calculation program. Most menu handlers attach a
''' calculation form's default instance as a child and show it; others start Notepad, Calculator or
''' UltraEdit as separate processes, or only show a notice. Closing the window asks for confirmation
''' and ends the process on Yes, while the Exit menu item asks the same question and calls End
''' itself. Load sets the size to 1500 by 1000, and Resize keeps the window from shrinking below
''' that. On each tick, a timer compares a value from ShieldPC with one from Lock32_Function and
''' ends the program on a mismatch or on any error.
''' </summary>
Public Class MDIForm

    '******************退出主程序*******************
    Private Sub 退出EToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 退出EToolStripMenuItem.Click
        ' End stops the process at once without raising FormClosing, so this prompt is the only
        ' one shown on this path; No simply returns and leaves the window open.
        Dim myResp As DialogResult
        myResp = MessageBox.Show(Me, "  确定要退出本系统吗？", "常用测量计算系统", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If myResp = Windows.Forms.DialogResult.Yes Then End
    End Sub

    Private Sub 角度换算器ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 角度换算器ToolStripMenuItem.Click
        ' AngleConverterForm is the VB default instance, so repeated clicks re-show one window
        ' until it is disposed; MdiParent must be set before Show so the form opens inside this
        ' container.
        AngleConverterForm.MdiParent = Me
        AngleConverterForm.Show()

    End Sub


    Private Sub MDIForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' IsMdiContainer must be True before any child assigns MdiParent = Me, otherwise that
        ' assignment throws; children are only attached later from menu clicks.
        Me.IsMdiContainer = True
        ' This size equals the minimum enforced in MDIForm_Resize and is set before ResizeInit and
        ' CenterForm run, so both calls see 1500 by 1000.
        Me.Width = 1500
        Me.Height = 1000
        Call Module2.ResizeInit(Me)
        Call Module2.CenterForm(Me)

    End Sub

    Private Sub 概略气压与气象参数计算QToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 概略气压与气象参数计算QToolStripMenuItem.Click
        FrmQiYaQiXiangCS.MdiParent = Me
        FrmQiYaQiXiangCS.Show()
    End Sub

    Private Sub 记事本PToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 记事本PToolStripMenuItem.Click
        Dim retval As Integer
        ' Style 1 is AppWinStyle.NormalFocus, giving a normal, focused window; Shell returns the
        ' new process ID, which lands in retval.
        retval = Shell("notepad.exe", 1)
    End Sub

    Private Sub 计算器ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 计算器ToolStripMenuItem.Click
        Dim retval As Integer
        retval = Shell("calc.exe", 1)
    End Sub

    Private Sub 带号计算器DToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 带号计算器DToolStripMenuItem.Click
        FrmDHJS.MdiParent = Me
        FrmDHJS.Show()
    End Sub


    Private Sub GPS控制网ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GPS控制网ToolStripMenuItem.Click
        ' Only a notice is shown for this item; no form is created or attached.
        MsgBox("试用版中GPS控制网设计不可用！", MsgBoxStyle.Exclamation, "温馨提示")
    End Sub

    Private Sub MDIForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim myResp As DialogResult
        myResp = MessageBox.Show(Me, "  确定要退出本系统吗？", "常用测量计算系统", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        ' Yes ends the process with End, so no later closing events run; No cancels the close and
        ' the window stays open.
        If myResp = Windows.Forms.DialogResult.Yes Then
            End
        Else
            e.Cancel = True ' 取消关闭
        End If
    End Sub

    Private Sub GPS周与年积日计算ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GPS周与年积日计算ToolStripMenuItem.Click
        MsgBox("试用版中GPS周与年积日计算不可用！", MsgBoxStyle.Exclamation, "温馨提示")
    End Sub


    Private Sub MDIForm_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        '窗体不容许变的过小！
        If Me.Width < 1500 Then Me.Width = 1500
        ' Assigning Width or Height raises Resize again, but that second pass finds the value
        ' already at the minimum and changes nothing, so it goes only one level deep.
        If Me.Height < 1000 Then Me.Height = 1000
        Me.Refresh()
    End Sub

    Private Sub 坐标正反算ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 坐标正反算ToolStripMenuItem.Click
        FrmZBZFS.MdiParent = Me
        FrmZBZFS.Show()
    End Sub

    Private Sub 关于AToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 关于AToolStripMenuItem.Click
        FrmAboutBox.MdiParent = Me
        FrmAboutBox.Show()
    End Sub

    Private Sub 定向参数计算ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 定向参数计算ToolStripMenuItem.Click
        FrmDXCSJS.MdiParent = Me
        FrmDXCSJS.Show()
    End Sub

    ''' <summary>
    ''' The Handles clause, not the method name, binds this handler to 三角形交会计算ToolStripMenuItem.
    ''' </summary>
    Private Sub 单三角形ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 三角形交会计算ToolStripMenuItem.Click
        CalculationForm.MdiParent = Me
        CalculationForm.Show()
    End Sub

    Private Sub 图廓元素计算ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 图廓元素计算ToolStripMenuItem.Click
        MapFrameCalculator.MdiParent = Me
        MapFrameCalculator.Show()
    End Sub

    Private Sub 切线支距法元素计算ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 切线支距法元素计算ToolStripMenuItem.Click
        FrmDLZZJS.MdiParent = Me
        FrmDLZZJS.Show()
    End Sub

    Private Sub 圆曲线测设元素计算ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 圆曲线测设元素计算ToolStripMenuItem.Click
        FrmYQXCSYSJS.MdiParent = Me
        FrmYQXCSYSJS.Show()
    End Sub

    Private Sub 道路中桩计算ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 道路中桩计算ToolStripMenuItem.Click
        ' This opens the same FrmDLZZJS default instance as the 切线支距法 item, so both menu entries
        ' share one window.
        FrmDLZZJS.MdiParent = Me
        FrmDLZZJS.Show()
    End Sub

    Private Sub 解析面积计算MToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 解析面积计算MToolStripMenuItem.Click
        AreaCalculatorForm.MdiParent = Me
        AreaCalculatorForm.Show()
    End Sub

    Private Sub 界址点坐标计算ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 界址点坐标计算ToolStripMenuItem.Click
        FrmJZDJS.MdiParent = Me
        FrmJZDJS.Show()
    End Sub

    Private Sub 导线平差ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 导线平差ToolStripMenuItem.Click
        TraverseAdjustForm.MdiParent = Me
        TraverseAdjustForm.Show()
    End Sub

    Private Sub 三角高差平差ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 三角高差平差ToolStripMenuItem.Click
        TrigHeightForm.MdiParent = Me
        TrigHeightForm.Show()
    End Sub

    Private Sub 拓普康SSS导线观测数据整理FToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 拓普康SSS导线观测数据整理FToolStripMenuItem.Click
        FrmSSSDXZL.MdiParent = Me
        FrmSSSDXZL.Show()
    End Sub

    Private Sub I角检验程序IToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles I角检验程序IToolStripMenuItem.Click
        CollimationForm.MdiParent = Me
        CollimationForm.Show()
    End Sub

    Private Sub 水准平差计算ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 水准平差计算ToolStripMenuItem.Click
        FrmFHSZJS.MdiParent = Me
        FrmFHSZJS.Show()
    End Sub

    Private Sub 水准网间接平差ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 水准网间接平差ToolStripMenuItem.Click
        MsgBox("    试用版：【水准网间接平差计算】不可用，如果正常使用本功能，请与作者联系。", MsgBoxStyle.Exclamation, "温馨提示")
    End Sub

    Private Sub ToolStripMenuItem17_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem17.Click
        ' Any exception from Process.Start, such as the executable not being found, jumps to L0.
        On Error GoTo L0 ' 表示要跳的行
        Dim ppp1 As System.Diagnostics.Process
        ppp1 = New System.Diagnostics.Process()
        ppp1.StartInfo.FileName = "UltraEdit.exe"
        ppp1.Start()
        ' Exit Sub keeps the success path from falling through into the warning under L0.
        Exit Sub
L0:     ' 表示不存在这个程序的时候报出提示！
        MsgBox("程序【UltraEdit.exe】不存在！  ", MsgBoxStyle.Exclamation, "警告信息")

    End Sub

    Private Sub 碎部点观测数据坐标计算ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 碎部点观测数据坐标计算ToolStripMenuItem.Click
        FrmSBDZBJS.MdiParent = Me
        FrmSBDZBJS.Show()
    End Sub

    Private Sub 拓普康SSS坐标数据转换SToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 拓普康SSS坐标数据转换SToolStripMenuItem.Click
        FrmGTS6_ORG.MdiParent = Me
        FrmGTS6_ORG.Show()
    End Sub

    Private Sub 平面坐标边长精度检查ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 平面坐标边长精度检查ToolStripMenuItem.Click
        PrecisionCheckForm.MdiParent = Me
        PrecisionCheckForm.Show()
    End Sub

    Private Sub 电子水准仪观测数据ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 电子水准仪观测数据ToolStripMenuItem.Click
        FrmTrsLevel1234.MdiParent = Me
        FrmTrsLevel1234.Show()
    End Sub

    Private Sub 平面坐标转换PToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 平面坐标转换PToolStripMenuItem.Click
        PlaneCoordinateForm.MdiParent = Me
        PlaneCoordinateForm.Show()
    End Sub

    Private Sub 高斯投影换带TToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 高斯投影换带TToolStripMenuItem.Click
        FrmGSTYHD.MdiParent = Me
        FrmGSTYHD.Show()
    End Sub

    Private Sub 大地坐标与平面坐标相互换算ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 大地坐标与平面坐标相互换算ToolStripMenuItem.Click
        FrmBLXY.MdiParent = Me
        FrmBLXY.Show()
    End Sub

    Private Sub 大地坐标与空间直角坐标相互换算BToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 大地坐标与空间直角坐标相互换算BToolStripMenuItem.Click
        CoordinateConverterForm.MdiParent = Me
        CoordinateConverterForm.Show()
    End Sub

    Private Sub 平均高程面独立坐标改化计算ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 平均高程面独立坐标改化计算ToolStripMenuItem.Click
        MsgBox("  试用版：【平均高程面独立坐标改化计算】功能不可用，如果要正常使用本功能，请与作者联系。", MsgBoxStyle.Exclamation, "温馨提示")
    End Sub

    Private Sub 坐标兼容性检验ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 坐标兼容性检验ToolStripMenuItem.Click
        CoordinateCompatibilityForm.MdiParent = Me
        CoordinateCompatibilityForm.Show()
    End Sub

    Private Sub RTK手簿观测数据坐标转换RToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RTK手簿观测数据坐标转换RToolStripMenuItem.Click
        FrmRTKZBZH.MdiParent = Me
        FrmRTKZBZH.Show()
    End Sub

    Private Sub DXF文件ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DXF文件ToolStripMenuItem.Click
        Frm2DXFZBZH.MdiParent = Me
        Frm2DXFZBZH.Show()
    End Sub

    Private Sub DXF文件三维坐标转换YToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DXF文件三维坐标转换YToolStripMenuItem.Click
        DxfCoordinateForm.MdiParent = Me
        DxfCoordinateForm.Show()
    End Sub

    Private Sub DXF文件高斯投影换带ZToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DXF文件高斯投影换带ZToolStripMenuItem.Click
        FrmDXFGSTYHD.MdiParent = Me
        FrmDXFGSTYHD.Show()
    End Sub

    Private Sub GPS辅助处理ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GPS辅助处理ToolStripMenuItem.Click
        FrmPinnacleFZCL.MdiParent = Me
        FrmPinnacleFZCL.Show()
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Dim xd15 As Long
        Dim xd3 As Long
        Dim xd9 As Long
        Dim xd7 As Long
        Dim xd5 As Long
        Dim xdf
        Dim xdb As Boolean

        ' Any runtime error below, including one raised inside ShieldPC or Lock32_Function, jumps
        ' to L0 and ends the program.
        On Error GoTo L0 ' 表示要跳的行
        xd15 = 54040
        xd3 = 53605
        xd9 = 37505
        xd7 = 20270

        Randomize()
        ' Rnd returns a value in [0, 1), so after conversion to Long the seed lies between 1 and
        ' 20090917; for example, Rnd = 0.5 gives 10045458 + 1 = 10045459. Randomize reseeds from
        ' the system timer, so each tick uses a new seed.
        xd5 = Rnd() * 20090916 + 1

        ' ShieldPC receives the seed and the four fixed values; masking with &H7FFFFFFF keeps only
        ' the low 31 bits, so a result of -1 becomes 2147483647 and the comparison ignores the
        ' sign.
        xd9 = ShieldPC(xd5, xd15, xd3, xd9, xd7)
        xd9 = xd9 And &H7FFFFFFF

        ' Lock32_Function receives the same seed xd5 along with SerialOK, and xdf is masked the
        ' same way so the two values are compared on equal terms.
        xdb = Lock32_Function(xd5, xdf, SerialOK)
        xdf = xdf And &H7FFFFFFF

        ' The window is hidden and the timer disabled before the modal message, so no further tick
        ' can run while the box is open; End then terminates the process.
        If xdf <> xd9 Then
            Me.Hide()
            Timer1.Enabled = False
            MsgBox(" 软件锁已被拔出！ ", MsgBoxStyle.Critical)
            End
        End If
        Exit Sub

L0:     '加密锁不存在
        ChDir(Application.StartupPath)   '此语句为防止第一次运行，函数不指向正确的路径
        ' Every error trapped by On Error leads here, so the same message appears whichever call
        ' failed.
        MsgBox(" 没有找到指定的软件锁！ ", MsgBoxStyle.Critical)
        End
    End Sub

    Private Sub 日积月累ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 日积月累ToolStripMenuItem.Click
        ' FrmTIP is a default instance too, so repeated clicks show the same tips window.
        FrmTIP.MdiParent = Me
        FrmTIP.Show()
    End Sub

    Private Sub 徕卡TC系列全站仪观测数据提取ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 徕卡TC系列全站仪观测数据提取ToolStripMenuItem.Click
        ' Like the other tool forms, FrmLeiCa opens as a child of this container; closing it
        ' disposes the default instance, and the next click creates a fresh one.
        FrmLeiCa.MdiParent = Me
        FrmLeiCa.Show()
    End Sub
End Class
