<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MDIForm
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MDIForm))
        Me.MainMenuStrip = New System.Windows.Forms.MenuStrip
        Me.系统SToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.退出EToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.坐标计算CToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.坐标正反算ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.三角形交会计算ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.坐标转换ZToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.平面坐标转换PToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.高斯投影换带TToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator
        Me.大地坐标与平面坐标相互换算ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.大地坐标与空间直角坐标相互换算BToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator
        Me.平均高程面独立坐标改化计算ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator
        Me.坐标兼容性检验ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripSeparator
        Me.GPS辅助处理ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripSeparator
        Me.RTK手簿观测数据坐标转换RToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripSeparator
        Me.DXF文件ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DXF文件三维坐标转换YToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DXF文件高斯投影换带ZToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.导线测量DToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.导线平差ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripSeparator
        Me.三角高差平差ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem15 = New System.Windows.Forms.ToolStripSeparator
        Me.拓普康SSS导线观测数据整理FToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.水准测量VToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.水准平差计算ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.水准网间接平差ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.I角检验程序IToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.电子水准仪观测数据ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.工程测量YToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.圆曲线测设元素计算ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.切线支距法元素计算ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem12 = New System.Windows.Forms.ToolStripSeparator
        Me.道路中桩计算ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.碎部测量UToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.碎部点观测数据坐标计算ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem14 = New System.Windows.Forms.ToolStripSeparator
        Me.拓普康SSS坐标数据转换SToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.徕卡TC系列全站仪观测数据提取ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.地籍测量EToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.界址点坐标计算ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.解析面积计算MToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.辅助工具TToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.记事本PToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.计算器ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem17 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.角度换算器ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.带号计算器DToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.图廓元素计算ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.定向参数计算ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.概略气压与气象参数计算QToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.GPS控制网ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GPS周与年积日计算ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.平面坐标边长精度检查ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.帮助HToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.帮助内容HToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.关于AToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripSeparator
        Me.日积月累ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripSeparator
        Me.自述文件ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.MainMenuStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainMenuStrip
        '
        Me.MainMenuStrip.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MainMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.系统SToolStripMenuItem, Me.坐标计算CToolStripMenuItem, Me.坐标转换ZToolStripMenuItem, Me.导线测量DToolStripMenuItem, Me.水准测量VToolStripMenuItem, Me.工程测量YToolStripMenuItem, Me.碎部测量UToolStripMenuItem, Me.地籍测量EToolStripMenuItem, Me.辅助工具TToolStripMenuItem, Me.帮助HToolStripMenuItem})
        Me.MainMenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MainMenuStrip.Name = "MainMenuStrip"
        Me.MainMenuStrip.Padding = New System.Windows.Forms.Padding(3, 2, 0, 2)
        Me.MainMenuStrip.Size = New System.Drawing.Size(1036, 25)
        Me.MainMenuStrip.TabIndex = 1
        Me.MainMenuStrip.Text = "MenuStrip1"
        '
        '系统SToolStripMenuItem
        '
        Me.系统SToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.退出EToolStripMenuItem})
        Me.系统SToolStripMenuItem.Name = "系统SToolStripMenuItem"
        Me.系统SToolStripMenuItem.Size = New System.Drawing.Size(59, 21)
        Me.系统SToolStripMenuItem.Text = "系统[&S]"
        '
        '退出EToolStripMenuItem
        '
        Me.退出EToolStripMenuItem.Image = CType(resources.GetObject("退出EToolStripMenuItem.Image"), System.Drawing.Image)
        Me.退出EToolStripMenuItem.Name = "退出EToolStripMenuItem"
        Me.退出EToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F4), System.Windows.Forms.Keys)
        Me.退出EToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.退出EToolStripMenuItem.Text = "退出[&E]"
        '
        '坐标计算CToolStripMenuItem
        '
        Me.坐标计算CToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.坐标正反算ToolStripMenuItem, Me.ToolStripMenuItem1, Me.三角形交会计算ToolStripMenuItem})
        Me.坐标计算CToolStripMenuItem.Name = "坐标计算CToolStripMenuItem"
        Me.坐标计算CToolStripMenuItem.Size = New System.Drawing.Size(84, 21)
        Me.坐标计算CToolStripMenuItem.Text = "坐标计算[&C]"
        '
        '坐标正反算ToolStripMenuItem
        '
        Me.坐标正反算ToolStripMenuItem.Image = CType(resources.GetObject("坐标正反算ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.坐标正反算ToolStripMenuItem.Name = "坐标正反算ToolStripMenuItem"
        Me.坐标正反算ToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.坐标正反算ToolStripMenuItem.Text = "坐标正反算[&Z]"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(174, 6)
        '
        '三角形交会计算ToolStripMenuItem
        '
        Me.三角形交会计算ToolStripMenuItem.Image = CType(resources.GetObject("三角形交会计算ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.三角形交会计算ToolStripMenuItem.Name = "三角形交会计算ToolStripMenuItem"
        Me.三角形交会计算ToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.三角形交会计算ToolStripMenuItem.Text = "三角形交会计算[&G]"
        '
        '坐标转换ZToolStripMenuItem
        '
        Me.坐标转换ZToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.平面坐标转换PToolStripMenuItem, Me.高斯投影换带TToolStripMenuItem, Me.ToolStripMenuItem2, Me.大地坐标与平面坐标相互换算ToolStripMenuItem, Me.大地坐标与空间直角坐标相互换算BToolStripMenuItem, Me.ToolStripMenuItem3, Me.平均高程面独立坐标改化计算ToolStripMenuItem, Me.ToolStripMenuItem4, Me.坐标兼容性检验ToolStripMenuItem, Me.ToolStripMenuItem5, Me.GPS辅助处理ToolStripMenuItem, Me.ToolStripMenuItem7, Me.RTK手簿观测数据坐标转换RToolStripMenuItem, Me.ToolStripMenuItem8, Me.DXF文件ToolStripMenuItem, Me.DXF文件三维坐标转换YToolStripMenuItem, Me.DXF文件高斯投影换带ZToolStripMenuItem})
        Me.坐标转换ZToolStripMenuItem.Name = "坐标转换ZToolStripMenuItem"
        Me.坐标转换ZToolStripMenuItem.Size = New System.Drawing.Size(83, 21)
        Me.坐标转换ZToolStripMenuItem.Text = "坐标转换[&Z]"
        '
        '平面坐标转换PToolStripMenuItem
        '
        Me.平面坐标转换PToolStripMenuItem.Image = CType(resources.GetObject("平面坐标转换PToolStripMenuItem.Image"), System.Drawing.Image)
        Me.平面坐标转换PToolStripMenuItem.Name = "平面坐标转换PToolStripMenuItem"
        Me.平面坐标转换PToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F3
        Me.平面坐标转换PToolStripMenuItem.Size = New System.Drawing.Size(272, 22)
        Me.平面坐标转换PToolStripMenuItem.Text = "平面坐标转换[&P]"
        '
        '高斯投影换带TToolStripMenuItem
        '
        Me.高斯投影换带TToolStripMenuItem.Image = CType(resources.GetObject("高斯投影换带TToolStripMenuItem.Image"), System.Drawing.Image)
        Me.高斯投影换带TToolStripMenuItem.Name = "高斯投影换带TToolStripMenuItem"
        Me.高斯投影换带TToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F4
        Me.高斯投影换带TToolStripMenuItem.Size = New System.Drawing.Size(272, 22)
        Me.高斯投影换带TToolStripMenuItem.Text = "高斯投影换带[T]"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(269, 6)
        '
        '大地坐标与平面坐标相互换算ToolStripMenuItem
        '
        Me.大地坐标与平面坐标相互换算ToolStripMenuItem.Image = CType(resources.GetObject("大地坐标与平面坐标相互换算ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.大地坐标与平面坐标相互换算ToolStripMenuItem.Name = "大地坐标与平面坐标相互换算ToolStripMenuItem"
        Me.大地坐标与平面坐标相互换算ToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.大地坐标与平面坐标相互换算ToolStripMenuItem.Size = New System.Drawing.Size(272, 22)
        Me.大地坐标与平面坐标相互换算ToolStripMenuItem.Text = "大地坐标与平面坐标相互换算[&D]"
        '
        '大地坐标与空间直角坐标相互换算BToolStripMenuItem
        '
        Me.大地坐标与空间直角坐标相互换算BToolStripMenuItem.Image = CType(resources.GetObject("大地坐标与空间直角坐标相互换算BToolStripMenuItem.Image"), System.Drawing.Image)
        Me.大地坐标与空间直角坐标相互换算BToolStripMenuItem.Name = "大地坐标与空间直角坐标相互换算BToolStripMenuItem"
        Me.大地坐标与空间直角坐标相互换算BToolStripMenuItem.Size = New System.Drawing.Size(272, 22)
        Me.大地坐标与空间直角坐标相互换算BToolStripMenuItem.Text = "大地坐标与空间直角坐标相互换算[&B]"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(269, 6)
        '
        '平均高程面独立坐标改化计算ToolStripMenuItem
        '
        Me.平均高程面独立坐标改化计算ToolStripMenuItem.Image = CType(resources.GetObject("平均高程面独立坐标改化计算ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.平均高程面独立坐标改化计算ToolStripMenuItem.Name = "平均高程面独立坐标改化计算ToolStripMenuItem"
        Me.平均高程面独立坐标改化计算ToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F8
        Me.平均高程面独立坐标改化计算ToolStripMenuItem.Size = New System.Drawing.Size(272, 22)
        Me.平均高程面独立坐标改化计算ToolStripMenuItem.Text = "平均高程面独立坐标改化计算[&P]"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(269, 6)
        '
        '坐标兼容性检验ToolStripMenuItem
        '
        Me.坐标兼容性检验ToolStripMenuItem.Image = CType(resources.GetObject("坐标兼容性检验ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.坐标兼容性检验ToolStripMenuItem.Name = "坐标兼容性检验ToolStripMenuItem"
        Me.坐标兼容性检验ToolStripMenuItem.Size = New System.Drawing.Size(272, 22)
        Me.坐标兼容性检验ToolStripMenuItem.Text = "坐标兼容性检验[&J]"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(269, 6)
        '
        'GPS辅助处理ToolStripMenuItem
        '
        Me.GPS辅助处理ToolStripMenuItem.Image = CType(resources.GetObject("GPS辅助处理ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.GPS辅助处理ToolStripMenuItem.Name = "GPS辅助处理ToolStripMenuItem"
        Me.GPS辅助处理ToolStripMenuItem.Size = New System.Drawing.Size(272, 22)
        Me.GPS辅助处理ToolStripMenuItem.Text = "GPS辅助处理"
        Me.GPS辅助处理ToolStripMenuItem.Visible = False
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(269, 6)
        Me.ToolStripMenuItem7.Visible = False
        '
        'RTK手簿观测数据坐标转换RToolStripMenuItem
        '
        Me.RTK手簿观测数据坐标转换RToolStripMenuItem.Image = CType(resources.GetObject("RTK手簿观测数据坐标转换RToolStripMenuItem.Image"), System.Drawing.Image)
        Me.RTK手簿观测数据坐标转换RToolStripMenuItem.Name = "RTK手簿观测数据坐标转换RToolStripMenuItem"
        Me.RTK手簿观测数据坐标转换RToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F6
        Me.RTK手簿观测数据坐标转换RToolStripMenuItem.Size = New System.Drawing.Size(272, 22)
        Me.RTK手簿观测数据坐标转换RToolStripMenuItem.Text = "RTK 手簿观测数据坐标转换[&R]"
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(269, 6)
        '
        'DXF文件ToolStripMenuItem
        '
        Me.DXF文件ToolStripMenuItem.Image = CType(resources.GetObject("DXF文件ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DXF文件ToolStripMenuItem.Name = "DXF文件ToolStripMenuItem"
        Me.DXF文件ToolStripMenuItem.Size = New System.Drawing.Size(272, 22)
        Me.DXF文件ToolStripMenuItem.Text = "DXF 文件二维坐标转换[&X]"
        '
        'DXF文件三维坐标转换YToolStripMenuItem
        '
        Me.DXF文件三维坐标转换YToolStripMenuItem.Image = CType(resources.GetObject("DXF文件三维坐标转换YToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DXF文件三维坐标转换YToolStripMenuItem.Name = "DXF文件三维坐标转换YToolStripMenuItem"
        Me.DXF文件三维坐标转换YToolStripMenuItem.Size = New System.Drawing.Size(272, 22)
        Me.DXF文件三维坐标转换YToolStripMenuItem.Text = "DXF 文件三维坐标转换[&Y]"
        '
        'DXF文件高斯投影换带ZToolStripMenuItem
        '
        Me.DXF文件高斯投影换带ZToolStripMenuItem.Image = CType(resources.GetObject("DXF文件高斯投影换带ZToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DXF文件高斯投影换带ZToolStripMenuItem.Name = "DXF文件高斯投影换带ZToolStripMenuItem"
        Me.DXF文件高斯投影换带ZToolStripMenuItem.Size = New System.Drawing.Size(272, 22)
        Me.DXF文件高斯投影换带ZToolStripMenuItem.Text = "DXF 文件高斯投影换带[&Z]"
        '
        '导线测量DToolStripMenuItem
        '
        Me.导线测量DToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.导线平差ToolStripMenuItem, Me.ToolStripMenuItem11, Me.三角高差平差ToolStripMenuItem, Me.ToolStripMenuItem15, Me.拓普康SSS导线观测数据整理FToolStripMenuItem})
        Me.导线测量DToolStripMenuItem.Name = "导线测量DToolStripMenuItem"
        Me.导线测量DToolStripMenuItem.Size = New System.Drawing.Size(85, 21)
        Me.导线测量DToolStripMenuItem.Text = "导线测量[&D]"
        '
        '导线平差ToolStripMenuItem
        '
        Me.导线平差ToolStripMenuItem.Image = CType(resources.GetObject("导线平差ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.导线平差ToolStripMenuItem.Name = "导线平差ToolStripMenuItem"
        Me.导线平差ToolStripMenuItem.Size = New System.Drawing.Size(245, 22)
        Me.导线平差ToolStripMenuItem.Text = "导线平差计算[&Z]"
        '
        'ToolStripMenuItem11
        '
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        Me.ToolStripMenuItem11.Size = New System.Drawing.Size(242, 6)
        '
        '三角高差平差ToolStripMenuItem
        '
        Me.三角高差平差ToolStripMenuItem.Image = CType(resources.GetObject("三角高差平差ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.三角高差平差ToolStripMenuItem.Name = "三角高差平差ToolStripMenuItem"
        Me.三角高差平差ToolStripMenuItem.Size = New System.Drawing.Size(245, 22)
        Me.三角高差平差ToolStripMenuItem.Text = "三角高程平差计算[&S]"
        '
        'ToolStripMenuItem15
        '
        Me.ToolStripMenuItem15.Name = "ToolStripMenuItem15"
        Me.ToolStripMenuItem15.Size = New System.Drawing.Size(242, 6)
        '
        '拓普康SSS导线观测数据整理FToolStripMenuItem
        '
        Me.拓普康SSS导线观测数据整理FToolStripMenuItem.Image = CType(resources.GetObject("拓普康SSS导线观测数据整理FToolStripMenuItem.Image"), System.Drawing.Image)
        Me.拓普康SSS导线观测数据整理FToolStripMenuItem.Name = "拓普康SSS导线观测数据整理FToolStripMenuItem"
        Me.拓普康SSS导线观测数据整理FToolStripMenuItem.Size = New System.Drawing.Size(245, 22)
        Me.拓普康SSS导线观测数据整理FToolStripMenuItem.Text = "拓普康GTS文件导线数据整理[&F]"
        '
        '水准测量VToolStripMenuItem
        '
        Me.水准测量VToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.水准平差计算ToolStripMenuItem, Me.ToolStripSeparator2, Me.水准网间接平差ToolStripMenuItem, Me.ToolStripSeparator3, Me.I角检验程序IToolStripMenuItem, Me.ToolStripSeparator4, Me.电子水准仪观测数据ToolStripMenuItem})
        Me.水准测量VToolStripMenuItem.Name = "水准测量VToolStripMenuItem"
        Me.水准测量VToolStripMenuItem.Size = New System.Drawing.Size(84, 21)
        Me.水准测量VToolStripMenuItem.Text = "水准测量[&V]"
        '
        '水准平差计算ToolStripMenuItem
        '
        Me.水准平差计算ToolStripMenuItem.Image = CType(resources.GetObject("水准平差计算ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.水准平差计算ToolStripMenuItem.Name = "水准平差计算ToolStripMenuItem"
        Me.水准平差计算ToolStripMenuItem.Size = New System.Drawing.Size(329, 22)
        Me.水准平差计算ToolStripMenuItem.Text = "水准平差计算[&V]"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(326, 6)
        '
        '水准网间接平差ToolStripMenuItem
        '
        Me.水准网间接平差ToolStripMenuItem.Image = CType(resources.GetObject("水准网间接平差ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.水准网间接平差ToolStripMenuItem.Name = "水准网间接平差ToolStripMenuItem"
        Me.水准网间接平差ToolStripMenuItem.Size = New System.Drawing.Size(329, 22)
        Me.水准网间接平差ToolStripMenuItem.Text = "水准网间接平差[&W]"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(326, 6)
        '
        'I角检验程序IToolStripMenuItem
        '
        Me.I角检验程序IToolStripMenuItem.Image = CType(resources.GetObject("I角检验程序IToolStripMenuItem.Image"), System.Drawing.Image)
        Me.I角检验程序IToolStripMenuItem.Name = "I角检验程序IToolStripMenuItem"
        Me.I角检验程序IToolStripMenuItem.Size = New System.Drawing.Size(329, 22)
        Me.I角检验程序IToolStripMenuItem.Text = "i 角检验程序[&I]"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(326, 6)
        '
        '电子水准仪观测数据ToolStripMenuItem
        '
        Me.电子水准仪观测数据ToolStripMenuItem.Image = CType(resources.GetObject("电子水准仪观测数据ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.电子水准仪观测数据ToolStripMenuItem.Name = "电子水准仪观测数据ToolStripMenuItem"
        Me.电子水准仪观测数据ToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F7
        Me.电子水准仪观测数据ToolStripMenuItem.Size = New System.Drawing.Size(329, 22)
        Me.电子水准仪观测数据ToolStripMenuItem.Text = "电子水准仪观测数据质量检查与手簿整理[&X]"
        '
        '工程测量YToolStripMenuItem
        '
        Me.工程测量YToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.圆曲线测设元素计算ToolStripMenuItem, Me.切线支距法元素计算ToolStripMenuItem, Me.ToolStripMenuItem12, Me.道路中桩计算ToolStripMenuItem})
        Me.工程测量YToolStripMenuItem.Name = "工程测量YToolStripMenuItem"
        Me.工程测量YToolStripMenuItem.Size = New System.Drawing.Size(83, 21)
        Me.工程测量YToolStripMenuItem.Text = "工程测量[&Y]"
        '
        '圆曲线测设元素计算ToolStripMenuItem
        '
        Me.圆曲线测设元素计算ToolStripMenuItem.Image = CType(resources.GetObject("圆曲线测设元素计算ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.圆曲线测设元素计算ToolStripMenuItem.Name = "圆曲线测设元素计算ToolStripMenuItem"
        Me.圆曲线测设元素计算ToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.圆曲线测设元素计算ToolStripMenuItem.Text = "圆曲线测设元素计算"
        '
        '切线支距法元素计算ToolStripMenuItem
        '
        Me.切线支距法元素计算ToolStripMenuItem.Image = CType(resources.GetObject("切线支距法元素计算ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.切线支距法元素计算ToolStripMenuItem.Name = "切线支距法元素计算ToolStripMenuItem"
        Me.切线支距法元素计算ToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.切线支距法元素计算ToolStripMenuItem.Text = "切线支距法元素计算"
        '
        'ToolStripMenuItem12
        '
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        Me.ToolStripMenuItem12.Size = New System.Drawing.Size(181, 6)
        '
        '道路中桩计算ToolStripMenuItem
        '
        Me.道路中桩计算ToolStripMenuItem.Image = CType(resources.GetObject("道路中桩计算ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.道路中桩计算ToolStripMenuItem.Name = "道路中桩计算ToolStripMenuItem"
        Me.道路中桩计算ToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.道路中桩计算ToolStripMenuItem.Text = "道路中桩计算"
        '
        '碎部测量UToolStripMenuItem
        '
        Me.碎部测量UToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.碎部点观测数据坐标计算ToolStripMenuItem, Me.ToolStripMenuItem14, Me.拓普康SSS坐标数据转换SToolStripMenuItem, Me.徕卡TC系列全站仪观测数据提取ToolStripMenuItem})
        Me.碎部测量UToolStripMenuItem.Name = "碎部测量UToolStripMenuItem"
        Me.碎部测量UToolStripMenuItem.Size = New System.Drawing.Size(85, 21)
        Me.碎部测量UToolStripMenuItem.Text = "碎部测量[&U]"
        '
        '碎部点观测数据坐标计算ToolStripMenuItem
        '
        Me.碎部点观测数据坐标计算ToolStripMenuItem.Image = CType(resources.GetObject("碎部点观测数据坐标计算ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.碎部点观测数据坐标计算ToolStripMenuItem.Name = "碎部点观测数据坐标计算ToolStripMenuItem"
        Me.碎部点观测数据坐标计算ToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.碎部点观测数据坐标计算ToolStripMenuItem.Size = New System.Drawing.Size(294, 22)
        Me.碎部点观测数据坐标计算ToolStripMenuItem.Text = "碎部点观测数据坐标计算[&Z]"
        '
        'ToolStripMenuItem14
        '
        Me.ToolStripMenuItem14.Name = "ToolStripMenuItem14"
        Me.ToolStripMenuItem14.Size = New System.Drawing.Size(291, 6)
        '
        '拓普康SSS坐标数据转换SToolStripMenuItem
        '
        Me.拓普康SSS坐标数据转换SToolStripMenuItem.Image = CType(resources.GetObject("拓普康SSS坐标数据转换SToolStripMenuItem.Image"), System.Drawing.Image)
        Me.拓普康SSS坐标数据转换SToolStripMenuItem.Name = "拓普康SSS坐标数据转换SToolStripMenuItem"
        Me.拓普康SSS坐标数据转换SToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F11
        Me.拓普康SSS坐标数据转换SToolStripMenuItem.Size = New System.Drawing.Size(294, 22)
        Me.拓普康SSS坐标数据转换SToolStripMenuItem.Text = "拓普康GTS文件(SSS→ORG)转换[&S]"
        '
        '徕卡TC系列全站仪观测数据提取ToolStripMenuItem
        '
        Me.徕卡TC系列全站仪观测数据提取ToolStripMenuItem.Image = CType(resources.GetObject("徕卡TC系列全站仪观测数据提取ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.徕卡TC系列全站仪观测数据提取ToolStripMenuItem.Name = "徕卡TC系列全站仪观测数据提取ToolStripMenuItem"
        Me.徕卡TC系列全站仪观测数据提取ToolStripMenuItem.Size = New System.Drawing.Size(294, 22)
        Me.徕卡TC系列全站仪观测数据提取ToolStripMenuItem.Text = "徕卡TC系列全站仪观测数据提取[&T]"
        '
        '地籍测量EToolStripMenuItem
        '
        Me.地籍测量EToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.界址点坐标计算ToolStripMenuItem, Me.解析面积计算MToolStripMenuItem})
        Me.地籍测量EToolStripMenuItem.Name = "地籍测量EToolStripMenuItem"
        Me.地籍测量EToolStripMenuItem.Size = New System.Drawing.Size(83, 21)
        Me.地籍测量EToolStripMenuItem.Text = "地籍测量[&E]"
        '
        '界址点坐标计算ToolStripMenuItem
        '
        Me.界址点坐标计算ToolStripMenuItem.Image = CType(resources.GetObject("界址点坐标计算ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.界址点坐标计算ToolStripMenuItem.Name = "界址点坐标计算ToolStripMenuItem"
        Me.界址点坐标计算ToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.界址点坐标计算ToolStripMenuItem.Text = "界址点坐标计算[&J]"
        '
        '解析面积计算MToolStripMenuItem
        '
        Me.解析面积计算MToolStripMenuItem.Image = CType(resources.GetObject("解析面积计算MToolStripMenuItem.Image"), System.Drawing.Image)
        Me.解析面积计算MToolStripMenuItem.Name = "解析面积计算MToolStripMenuItem"
        Me.解析面积计算MToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F12
        Me.解析面积计算MToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.解析面积计算MToolStripMenuItem.Text = "解析面积计算[&M]"
        '
        '辅助工具TToolStripMenuItem
        '
        Me.辅助工具TToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.记事本PToolStripMenuItem, Me.计算器ToolStripMenuItem, Me.ToolStripSeparator6, Me.ToolStripMenuItem17, Me.ToolStripSeparator1, Me.角度换算器ToolStripMenuItem, Me.带号计算器DToolStripMenuItem, Me.ToolStripSeparator7, Me.图廓元素计算ToolStripMenuItem, Me.ToolStripSeparator8, Me.定向参数计算ToolStripMenuItem, Me.概略气压与气象参数计算QToolStripMenuItem, Me.ToolStripSeparator9, Me.GPS控制网ToolStripMenuItem, Me.GPS周与年积日计算ToolStripMenuItem, Me.ToolStripSeparator10, Me.平面坐标边长精度检查ToolStripMenuItem})
        Me.辅助工具TToolStripMenuItem.Name = "辅助工具TToolStripMenuItem"
        Me.辅助工具TToolStripMenuItem.Size = New System.Drawing.Size(83, 21)
        Me.辅助工具TToolStripMenuItem.Text = "辅助工具[&T]"
        '
        '记事本PToolStripMenuItem
        '
        Me.记事本PToolStripMenuItem.Image = CType(resources.GetObject("记事本PToolStripMenuItem.Image"), System.Drawing.Image)
        Me.记事本PToolStripMenuItem.Name = "记事本PToolStripMenuItem"
        Me.记事本PToolStripMenuItem.Size = New System.Drawing.Size(240, 22)
        Me.记事本PToolStripMenuItem.Text = "记事本[&P]"
        '
        '计算器ToolStripMenuItem
        '
        Me.计算器ToolStripMenuItem.Image = CType(resources.GetObject("计算器ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.计算器ToolStripMenuItem.Name = "计算器ToolStripMenuItem"
        Me.计算器ToolStripMenuItem.Size = New System.Drawing.Size(240, 22)
        Me.计算器ToolStripMenuItem.Text = "计算器[&S]"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(237, 6)
        '
        'ToolStripMenuItem17
        '
        Me.ToolStripMenuItem17.Image = CType(resources.GetObject("ToolStripMenuItem17.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem17.Name = "ToolStripMenuItem17"
        Me.ToolStripMenuItem17.Size = New System.Drawing.Size(240, 22)
        Me.ToolStripMenuItem17.Text = "数据编辑器"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(237, 6)
        '
        '角度换算器ToolStripMenuItem
        '
        Me.角度换算器ToolStripMenuItem.Image = CType(resources.GetObject("角度换算器ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.角度换算器ToolStripMenuItem.Name = "角度换算器ToolStripMenuItem"
        Me.角度换算器ToolStripMenuItem.Size = New System.Drawing.Size(240, 22)
        Me.角度换算器ToolStripMenuItem.Text = "角度换算器[&H]"
        '
        '带号计算器DToolStripMenuItem
        '
        Me.带号计算器DToolStripMenuItem.Image = CType(resources.GetObject("带号计算器DToolStripMenuItem.Image"), System.Drawing.Image)
        Me.带号计算器DToolStripMenuItem.Name = "带号计算器DToolStripMenuItem"
        Me.带号计算器DToolStripMenuItem.Size = New System.Drawing.Size(240, 22)
        Me.带号计算器DToolStripMenuItem.Text = "带号计算器[&D]"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(237, 6)
        '
        '图廓元素计算ToolStripMenuItem
        '
        Me.图廓元素计算ToolStripMenuItem.Image = CType(resources.GetObject("图廓元素计算ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.图廓元素计算ToolStripMenuItem.Name = "图廓元素计算ToolStripMenuItem"
        Me.图廓元素计算ToolStripMenuItem.Size = New System.Drawing.Size(240, 22)
        Me.图廓元素计算ToolStripMenuItem.Text = "图廓元素计算[&T]"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(237, 6)
        '
        '定向参数计算ToolStripMenuItem
        '
        Me.定向参数计算ToolStripMenuItem.Image = CType(resources.GetObject("定向参数计算ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.定向参数计算ToolStripMenuItem.Name = "定向参数计算ToolStripMenuItem"
        Me.定向参数计算ToolStripMenuItem.Size = New System.Drawing.Size(240, 22)
        Me.定向参数计算ToolStripMenuItem.Text = "定向参数计算[&C]"
        '
        '概略气压与气象参数计算QToolStripMenuItem
        '
        Me.概略气压与气象参数计算QToolStripMenuItem.Image = CType(resources.GetObject("概略气压与气象参数计算QToolStripMenuItem.Image"), System.Drawing.Image)
        Me.概略气压与气象参数计算QToolStripMenuItem.Name = "概略气压与气象参数计算QToolStripMenuItem"
        Me.概略气压与气象参数计算QToolStripMenuItem.Size = New System.Drawing.Size(240, 22)
        Me.概略气压与气象参数计算QToolStripMenuItem.Text = "概略气压与气象参数计算[&Q]"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(237, 6)
        '
        'GPS控制网ToolStripMenuItem
        '
        Me.GPS控制网ToolStripMenuItem.Image = CType(resources.GetObject("GPS控制网ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.GPS控制网ToolStripMenuItem.Name = "GPS控制网ToolStripMenuItem"
        Me.GPS控制网ToolStripMenuItem.Size = New System.Drawing.Size(240, 22)
        Me.GPS控制网ToolStripMenuItem.Text = "GPS控制网设计[&W]"
        '
        'GPS周与年积日计算ToolStripMenuItem
        '
        Me.GPS周与年积日计算ToolStripMenuItem.Image = CType(resources.GetObject("GPS周与年积日计算ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.GPS周与年积日计算ToolStripMenuItem.Name = "GPS周与年积日计算ToolStripMenuItem"
        Me.GPS周与年积日计算ToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F9
        Me.GPS周与年积日计算ToolStripMenuItem.Size = New System.Drawing.Size(240, 22)
        Me.GPS周与年积日计算ToolStripMenuItem.Text = "GPS周与年积日计算[&G]"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(237, 6)
        '
        '平面坐标边长精度检查ToolStripMenuItem
        '
        Me.平面坐标边长精度检查ToolStripMenuItem.Image = CType(resources.GetObject("平面坐标边长精度检查ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.平面坐标边长精度检查ToolStripMenuItem.Name = "平面坐标边长精度检查ToolStripMenuItem"
        Me.平面坐标边长精度检查ToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F10
        Me.平面坐标边长精度检查ToolStripMenuItem.Size = New System.Drawing.Size(240, 22)
        Me.平面坐标边长精度检查ToolStripMenuItem.Text = "坐标边长高程精度检查[&K]"
        '
        '帮助HToolStripMenuItem
        '
        Me.帮助HToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.帮助内容HToolStripMenuItem, Me.关于AToolStripMenuItem, Me.ToolStripMenuItem9, Me.日积月累ToolStripMenuItem, Me.ToolStripMenuItem10, Me.自述文件ToolStripMenuItem})
        Me.帮助HToolStripMenuItem.Name = "帮助HToolStripMenuItem"
        Me.帮助HToolStripMenuItem.Size = New System.Drawing.Size(61, 21)
        Me.帮助HToolStripMenuItem.Text = "帮助[&H]"
        '
        '帮助内容HToolStripMenuItem
        '
        Me.帮助内容HToolStripMenuItem.Image = CType(resources.GetObject("帮助内容HToolStripMenuItem.Image"), System.Drawing.Image)
        Me.帮助内容HToolStripMenuItem.Name = "帮助内容HToolStripMenuItem"
        Me.帮助内容HToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.帮助内容HToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.帮助内容HToolStripMenuItem.Text = "帮助内容[&H]"
        '
        '关于AToolStripMenuItem
        '
        Me.关于AToolStripMenuItem.Image = CType(resources.GetObject("关于AToolStripMenuItem.Image"), System.Drawing.Image)
        Me.关于AToolStripMenuItem.Name = "关于AToolStripMenuItem"
        Me.关于AToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.关于AToolStripMenuItem.Text = "关于[&A]"
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(159, 6)
        '
        '日积月累ToolStripMenuItem
        '
        Me.日积月累ToolStripMenuItem.Image = CType(resources.GetObject("日积月累ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.日积月累ToolStripMenuItem.Name = "日积月累ToolStripMenuItem"
        Me.日积月累ToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.日积月累ToolStripMenuItem.Text = "日积月累[&T]"
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(159, 6)
        '
        '自述文件ToolStripMenuItem
        '
        Me.自述文件ToolStripMenuItem.Image = CType(resources.GetObject("自述文件ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.自述文件ToolStripMenuItem.Name = "自述文件ToolStripMenuItem"
        Me.自述文件ToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.自述文件ToolStripMenuItem.Text = "自述文件[&F]"
        '
        'Timer1
        '
        Me.Timer1.Interval = 60000
        '
        'MDIForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1036, 750)
        Me.Controls.Add(Me.MainMenuStrip)
        Me.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "MDIForm"
        Me.Text = "常用测量计算系统 - 试用版"
        Me.MainMenuStrip.ResumeLayout(False)
        Me.MainMenuStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MainMenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents 系统SToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 退出EToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 坐标转换ZToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 平面坐标转换PToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 高斯投影换带TToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 大地坐标与平面坐标相互换算ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 大地坐标与空间直角坐标相互换算BToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 平均高程面独立坐标改化计算ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 坐标兼容性检验ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents GPS辅助处理ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents RTK手簿观测数据坐标转换RToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DXF文件ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DXF文件三维坐标转换YToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DXF文件高斯投影换带ZToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 导线测量DToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 导线平差ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 三角高差平差ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 水准测量VToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 工程测量YToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 圆曲线测设元素计算ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 切线支距法元素计算ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 道路中桩计算ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 碎部测量UToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 地籍测量EToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 辅助工具TToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 帮助HToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 帮助内容HToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 关于AToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 日积月累ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 自述文件ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 水准平差计算ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 水准网间接平差ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents I角检验程序IToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 电子水准仪观测数据ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 碎部点观测数据坐标计算ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 界址点坐标计算ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 解析面积计算MToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 记事本PToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 计算器ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 角度换算器ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 带号计算器DToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 图廓元素计算ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 定向参数计算ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 概略气压与气象参数计算QToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents GPS控制网ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GPS周与年积日计算ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 平面坐标边长精度检查ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 坐标计算CToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 坐标正反算ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 三角形交会计算ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 拓普康SSS导线观测数据整理FToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 拓普康SSS坐标数据转换SToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem17 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents 徕卡TC系列全站仪观测数据提取ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
