Partial Class FrmTrsLevel1234
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmTrsLevel1234))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.TxtHeightDiffTotal = New System.Windows.Forms.TextBox()
        Me.TxtDSC = New System.Windows.Forms.TextBox()
        Me.TxtActualMileage = New System.Windows.Forms.TextBox()
        Me.TxtPlannedLength = New System.Windows.Forms.TextBox()
        Me.TxtSightLength = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ButtonOpen = New System.Windows.Forms.Button()
        Me.ButtonSaveEXCEL = New System.Windows.Forms.Button()
        Me.ButtonSaveGaoCha = New System.Windows.Forms.Button()
        Me.ButtonQCCheck = New System.Windows.Forms.Button()
        Me.ButtonClose = New System.Windows.Forms.Button()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.TxtBiaoChiNum = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TxtInstrumentNumber = New System.Windows.Forms.TextBox()
        Me.TxtInstrumentGrade = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TxtYQType = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.TxtSUNFangXiang = New System.Windows.Forms.TextBox()
        Me.TxtFengXiang = New System.Windows.Forms.TextBox()
        Me.TxtFengLi = New System.Windows.Forms.TextBox()
        Me.TxtChengXiang = New System.Windows.Forms.TextBox()
        Me.TxtTianQi = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TxtWendu = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TxtDate = New System.Windows.Forms.TextBox()
        Me.TxtEndTime = New System.Windows.Forms.TextBox()
        Me.TxtCezhanSum = New System.Windows.Forms.TextBox()
        Me.TxtStarTime = New System.Windows.Forms.TextBox()
        Me.TxtObserver = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TxtFangXiang = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabelFile = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusProgressBarBFB = New System.Windows.Forms.ToolStripProgressBar()
        Me.ToolStripStatusLabelINS = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabelCAPS = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabelNUM = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabelYMD = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabelHHMM = New System.Windows.Forms.ToolStripStatusLabel()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.GroupBoxGRID = New System.Windows.Forms.GroupBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.LabelBFB = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.MyMSFlexGrid = New AxMSFlexGridLib.AxMSFlexGrid()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.GroupBoxGRID.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MyMSFlexGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ComboBox3)
        Me.GroupBox1.Controls.Add(Me.ComboBox2)
        Me.GroupBox1.Controls.Add(Me.ComboBox1)
        Me.GroupBox1.Controls.Add(Me.RadioButton4)
        Me.GroupBox1.Controls.Add(Me.RadioButton3)
        Me.GroupBox1.Controls.Add(Me.RadioButton2)
        Me.GroupBox1.Controls.Add(Me.RadioButton1)
        Me.GroupBox1.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(16, 12)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Size = New System.Drawing.Size(190, 140)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "仪器类型（试用版）"
        '
        'ComboBox3
        '
        Me.ComboBox3.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Items.AddRange(New Object() {"DL1 格式", "TXT 格式"})
        Me.ComboBox3.Location = New System.Drawing.Point(104, 109)
        Me.ComboBox3.Margin = New System.Windows.Forms.Padding(2)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(80, 20)
        Me.ComboBox3.TabIndex = 6
        '
        'ComboBox2
        '
        Me.ComboBox2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"CSV1 格式", "CSV2 格式"})
        Me.ComboBox2.Location = New System.Drawing.Point(104, 80)
        Me.ComboBox2.Margin = New System.Windows.Forms.Padding(2)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(80, 20)
        Me.ComboBox2.TabIndex = 4
        '
        'ComboBox1
        '
        Me.ComboBox1.BackColor = System.Drawing.Color.White
        Me.ComboBox1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"GSI 格式", "MDT 格式"})
        Me.ComboBox1.Location = New System.Drawing.Point(104, 51)
        Me.ComboBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(80, 20)
        Me.ComboBox1.TabIndex = 2
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.RadioButton4.Location = New System.Drawing.Point(17, 107)
        Me.RadioButton4.Margin = New System.Windows.Forms.Padding(2)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(88, 21)
        Me.RadioButton4.TabIndex = 5
        Me.RadioButton4.Text = "拓普康 DL1"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.RadioButton3.Location = New System.Drawing.Point(17, 79)
        Me.RadioButton3.Margin = New System.Windows.Forms.Padding(2)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(84, 21)
        Me.RadioButton3.TabIndex = 3
        Me.RadioButton3.Text = "索  佳 SDL"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.RadioButton2.Location = New System.Drawing.Point(17, 51)
        Me.RadioButton2.Margin = New System.Windows.Forms.Padding(2)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(89, 21)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.Text = "徕  卡 DNA"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.RadioButton1.Location = New System.Drawing.Point(17, 24)
        Me.RadioButton1.Margin = New System.Windows.Forms.Padding(2)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(101, 21)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "天  宝 DiNi03"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ComboBox4)
        Me.GroupBox2.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(212, 12)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox2.Size = New System.Drawing.Size(130, 61)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "水准等级"
        '
        'ComboBox4
        '
        Me.ComboBox4.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Items.AddRange(New Object() {"一等 （Ⅰ等）", "二等 （Ⅱ等）", "三等 （Ⅲ等）", "四等 （Ⅳ等）"})
        Me.ComboBox4.Location = New System.Drawing.Point(14, 26)
        Me.ComboBox4.Margin = New System.Windows.Forms.Padding(2)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(100, 20)
        Me.ComboBox4.TabIndex = 7
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(212, 79)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox3.Size = New System.Drawing.Size(130, 73)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "观测方式"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(7, 48)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(114, 17)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "往返测偶数站 FBBF"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(7, 23)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(114, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "往返测奇数站 BFFB"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.TxtHeightDiffTotal)
        Me.GroupBox4.Controls.Add(Me.TxtDSC)
        Me.GroupBox4.Controls.Add(Me.TxtActualMileage)
        Me.GroupBox4.Controls.Add(Me.TxtPlannedLength)
        Me.GroupBox4.Controls.Add(Me.TxtSightLength)
        Me.GroupBox4.Controls.Add(Me.Label5)
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Controls.Add(Me.Label7)
        Me.GroupBox4.Controls.Add(Me.Label6)
        Me.GroupBox4.Controls.Add(Me.Label3)
        Me.GroupBox4.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(16, 165)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox4.Size = New System.Drawing.Size(326, 90)
        Me.GroupBox4.TabIndex = 3
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "限差参数"
        '
        'TxtHeightDiffTotal
        '
        Me.TxtHeightDiffTotal.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtHeightDiffTotal.Location = New System.Drawing.Point(286, 60)
        Me.TxtHeightDiffTotal.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtHeightDiffTotal.MaxLength = 4
        Me.TxtHeightDiffTotal.Name = "TxtHeightDiffTotal"
        Me.TxtHeightDiffTotal.Size = New System.Drawing.Size(35, 21)
        Me.TxtHeightDiffTotal.TabIndex = 12
        Me.TxtHeightDiffTotal.Text = "0.6"
        Me.TxtHeightDiffTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtDSC
        '
        Me.TxtDSC.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtDSC.Location = New System.Drawing.Point(128, 60)
        Me.TxtDSC.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtDSC.MaxLength = 4
        Me.TxtDSC.Name = "TxtDSC"
        Me.TxtDSC.Size = New System.Drawing.Size(35, 21)
        Me.TxtDSC.TabIndex = 11
        Me.TxtDSC.Text = "0.4"
        Me.TxtDSC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtActualMileage
        '
        Me.TxtActualMileage.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtActualMileage.Location = New System.Drawing.Point(294, 28)
        Me.TxtActualMileage.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtActualMileage.MaxLength = 4
        Me.TxtActualMileage.Name = "TxtActualMileage"
        Me.TxtActualMileage.Size = New System.Drawing.Size(27, 21)
        Me.TxtActualMileage.TabIndex = 10
        Me.TxtActualMileage.Text = "6"
        Me.TxtActualMileage.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtPlannedLength
        '
        Me.TxtPlannedLength.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtPlannedLength.Location = New System.Drawing.Point(183, 28)
        Me.TxtPlannedLength.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtPlannedLength.MaxLength = 4
        Me.TxtPlannedLength.Name = "TxtPlannedLength"
        Me.TxtPlannedLength.Size = New System.Drawing.Size(28, 21)
        Me.TxtPlannedLength.TabIndex = 9
        Me.TxtPlannedLength.Text = "1.5"
        Me.TxtPlannedLength.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtSightLength
        '
        Me.TxtSightLength.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtSightLength.Location = New System.Drawing.Point(75, 28)
        Me.TxtSightLength.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtSightLength.MaxLength = 4
        Me.TxtSightLength.Name = "TxtSightLength"
        Me.TxtSightLength.Size = New System.Drawing.Size(27, 21)
        Me.TxtSightLength.TabIndex = 8
        Me.TxtSightLength.Text = "30"
        Me.TxtSightLength.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label5.Location = New System.Drawing.Point(214, 30)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(83, 12)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "视距累计差(M)"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label4.Location = New System.Drawing.Point(104, 30)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(83, 12)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "前后视距差(M)"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label7.Location = New System.Drawing.Point(164, 62)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(125, 12)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "基辅分划高差之差(mm)"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label6.Location = New System.Drawing.Point(6, 62)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(125, 12)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "基辅分划读数之差(mm)"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label3.Location = New System.Drawing.Point(6, 30)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(71, 12)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "视线长度(M)"
        '
        'ButtonOpen
        '
        Me.ButtonOpen.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ButtonOpen.Location = New System.Drawing.Point(16, 264)
        Me.ButtonOpen.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonOpen.Name = "ButtonOpen"
        Me.ButtonOpen.Size = New System.Drawing.Size(158, 35)
        Me.ButtonOpen.TabIndex = 13
        Me.ButtonOpen.Text = "打开原始观测文件"
        Me.ButtonOpen.UseVisualStyleBackColor = True
        '
        'ButtonSaveEXCEL
        '
        Me.ButtonSaveEXCEL.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ButtonSaveEXCEL.Location = New System.Drawing.Point(184, 264)
        Me.ButtonSaveEXCEL.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonSaveEXCEL.Name = "ButtonSaveEXCEL"
        Me.ButtonSaveEXCEL.Size = New System.Drawing.Size(158, 35)
        Me.ButtonSaveEXCEL.TabIndex = 14
        Me.ButtonSaveEXCEL.Text = "保存手簿数据到 EXCEL"
        Me.ButtonSaveEXCEL.UseVisualStyleBackColor = True
        '
        'ButtonSaveGaoCha
        '
        Me.ButtonSaveGaoCha.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ButtonSaveGaoCha.Location = New System.Drawing.Point(16, 309)
        Me.ButtonSaveGaoCha.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonSaveGaoCha.Name = "ButtonSaveGaoCha"
        Me.ButtonSaveGaoCha.Size = New System.Drawing.Size(158, 35)
        Me.ButtonSaveGaoCha.TabIndex = 15
        Me.ButtonSaveGaoCha.Text = "保存测段距离与高差"
        Me.ButtonSaveGaoCha.UseVisualStyleBackColor = True
        '
        'ButtonQCCheck
        '
        Me.ButtonQCCheck.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ButtonQCCheck.Location = New System.Drawing.Point(184, 309)
        Me.ButtonQCCheck.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonQCCheck.Name = "ButtonQCCheck"
        Me.ButtonQCCheck.Size = New System.Drawing.Size(75, 35)
        Me.ButtonQCCheck.TabIndex = 16
        Me.ButtonQCCheck.Text = "超限检查"
        Me.ButtonQCCheck.UseVisualStyleBackColor = True
        '
        'ButtonClose
        '
        Me.ButtonClose.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ButtonClose.Location = New System.Drawing.Point(267, 309)
        Me.ButtonClose.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonClose.Name = "ButtonClose"
        Me.ButtonClose.Size = New System.Drawing.Size(75, 35)
        Me.ButtonClose.TabIndex = 17
        Me.ButtonClose.Text = "关 闭"
        Me.ButtonClose.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.ListBox1)
        Me.GroupBox5.Controls.Add(Me.Label8)
        Me.GroupBox5.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(16, 358)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox5.Size = New System.Drawing.Size(210, 170)
        Me.GroupBox5.TabIndex = 6
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "测段路线"
        '
        'ListBox1
        '
        Me.ListBox1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 12
        Me.ListBox1.Location = New System.Drawing.Point(8, 38)
        Me.ListBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(195, 124)
        Me.ListBox1.TabIndex = 18
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label8.Location = New System.Drawing.Point(8, 23)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(173, 12)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "路线     等级   起点    终点"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.TxtBiaoChiNum)
        Me.GroupBox6.Controls.Add(Me.Label11)
        Me.GroupBox6.Controls.Add(Me.TxtInstrumentNumber)
        Me.GroupBox6.Controls.Add(Me.TxtInstrumentGrade)
        Me.GroupBox6.Controls.Add(Me.Label10)
        Me.GroupBox6.Controls.Add(Me.TxtYQType)
        Me.GroupBox6.Controls.Add(Me.Label9)
        Me.GroupBox6.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(225, 358)
        Me.GroupBox6.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox6.Size = New System.Drawing.Size(118, 170)
        Me.GroupBox6.TabIndex = 7
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "仪器 标尺"
        '
        'TxtBiaoChiNum
        '
        Me.TxtBiaoChiNum.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtBiaoChiNum.Location = New System.Drawing.Point(9, 138)
        Me.TxtBiaoChiNum.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtBiaoChiNum.MaxLength = 16
        Me.TxtBiaoChiNum.Name = "TxtBiaoChiNum"
        Me.TxtBiaoChiNum.Size = New System.Drawing.Size(102, 21)
        Me.TxtBiaoChiNum.TabIndex = 22
        Me.TxtBiaoChiNum.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label11.Location = New System.Drawing.Point(31, 119)
        Me.Label11.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(56, 17)
        Me.Label11.TabIndex = 4
        Me.Label11.Text = "标尺编号"
        '
        'TxtInstrumentNumber
        '
        Me.TxtInstrumentNumber.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtInstrumentNumber.Location = New System.Drawing.Point(64, 88)
        Me.TxtInstrumentNumber.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtInstrumentNumber.MaxLength = 8
        Me.TxtInstrumentNumber.Name = "TxtInstrumentNumber"
        Me.TxtInstrumentNumber.Size = New System.Drawing.Size(46, 21)
        Me.TxtInstrumentNumber.TabIndex = 21
        Me.TxtInstrumentNumber.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtInstrumentGrade
        '
        Me.TxtInstrumentGrade.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtInstrumentGrade.Location = New System.Drawing.Point(9, 88)
        Me.TxtInstrumentGrade.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtInstrumentGrade.MaxLength = 8
        Me.TxtInstrumentGrade.Name = "TxtInstrumentGrade"
        Me.TxtInstrumentGrade.Size = New System.Drawing.Size(46, 21)
        Me.TxtInstrumentGrade.TabIndex = 20
        Me.TxtInstrumentGrade.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label10.Location = New System.Drawing.Point(18, 70)
        Me.Label10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(84, 17)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "等级       编号"
        '
        'TxtYQType
        '
        Me.TxtYQType.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtYQType.Location = New System.Drawing.Point(9, 38)
        Me.TxtYQType.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtYQType.MaxLength = 16
        Me.TxtYQType.Name = "TxtYQType"
        Me.TxtYQType.Size = New System.Drawing.Size(102, 21)
        Me.TxtYQType.TabIndex = 19
        Me.TxtYQType.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label9.Location = New System.Drawing.Point(31, 22)
        Me.Label9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(56, 17)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "仪器型号"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.TxtSUNFangXiang)
        Me.GroupBox7.Controls.Add(Me.TxtFengXiang)
        Me.GroupBox7.Controls.Add(Me.TxtFengLi)
        Me.GroupBox7.Controls.Add(Me.TxtChengXiang)
        Me.GroupBox7.Controls.Add(Me.TxtTianQi)
        Me.GroupBox7.Controls.Add(Me.Label23)
        Me.GroupBox7.Controls.Add(Me.TxtWendu)
        Me.GroupBox7.Controls.Add(Me.Label21)
        Me.GroupBox7.Controls.Add(Me.Label22)
        Me.GroupBox7.Controls.Add(Me.Label19)
        Me.GroupBox7.Controls.Add(Me.Label20)
        Me.GroupBox7.Controls.Add(Me.Label18)
        Me.GroupBox7.Controls.Add(Me.TxtDate)
        Me.GroupBox7.Controls.Add(Me.TxtEndTime)
        Me.GroupBox7.Controls.Add(Me.TxtCezhanSum)
        Me.GroupBox7.Controls.Add(Me.TxtStarTime)
        Me.GroupBox7.Controls.Add(Me.TxtObserver)
        Me.GroupBox7.Controls.Add(Me.Label17)
        Me.GroupBox7.Controls.Add(Me.TxtFangXiang)
        Me.GroupBox7.Controls.Add(Me.Label15)
        Me.GroupBox7.Controls.Add(Me.Label16)
        Me.GroupBox7.Controls.Add(Me.Label13)
        Me.GroupBox7.Controls.Add(Me.Label14)
        Me.GroupBox7.Controls.Add(Me.Label12)
        Me.GroupBox7.Location = New System.Drawing.Point(16, 532)
        Me.GroupBox7.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox7.Size = New System.Drawing.Size(327, 180)
        Me.GroupBox7.TabIndex = 11
        Me.GroupBox7.TabStop = False
        '
        'TxtSUNFangXiang
        '
        Me.TxtSUNFangXiang.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtSUNFangXiang.Location = New System.Drawing.Point(68, 148)
        Me.TxtSUNFangXiang.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtSUNFangXiang.MaxLength = 8
        Me.TxtSUNFangXiang.Name = "TxtSUNFangXiang"
        Me.TxtSUNFangXiang.Size = New System.Drawing.Size(70, 21)
        Me.TxtSUNFangXiang.TabIndex = 32
        Me.TxtSUNFangXiang.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtFengXiang
        '
        Me.TxtFengXiang.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtFengXiang.Location = New System.Drawing.Point(268, 148)
        Me.TxtFengXiang.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtFengXiang.MaxLength = 6
        Me.TxtFengXiang.Name = "TxtFengXiang"
        Me.TxtFengXiang.Size = New System.Drawing.Size(48, 21)
        Me.TxtFengXiang.TabIndex = 34
        Me.TxtFengXiang.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtFengLi
        '
        Me.TxtFengLi.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtFengLi.Location = New System.Drawing.Point(268, 116)
        Me.TxtFengLi.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtFengLi.MaxLength = 6
        Me.TxtFengLi.Name = "TxtFengLi"
        Me.TxtFengLi.Size = New System.Drawing.Size(48, 21)
        Me.TxtFengLi.TabIndex = 31
        Me.TxtFengLi.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtChengXiang
        '
        Me.TxtChengXiang.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtChengXiang.Location = New System.Drawing.Point(176, 148)
        Me.TxtChengXiang.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtChengXiang.MaxLength = 6
        Me.TxtChengXiang.Name = "TxtChengXiang"
        Me.TxtChengXiang.Size = New System.Drawing.Size(48, 21)
        Me.TxtChengXiang.TabIndex = 33
        Me.TxtChengXiang.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtTianQi
        '
        Me.TxtTianQi.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtTianQi.Location = New System.Drawing.Point(176, 116)
        Me.TxtTianQi.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtTianQi.MaxLength = 6
        Me.TxtTianQi.Name = "TxtTianQi"
        Me.TxtTianQi.Size = New System.Drawing.Size(48, 21)
        Me.TxtTianQi.TabIndex = 30
        Me.TxtTianQi.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label23.Location = New System.Drawing.Point(236, 151)
        Me.Label23.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(32, 17)
        Me.Label23.TabIndex = 3
        Me.Label23.Text = "风向"
        '
        'TxtWendu
        '
        Me.TxtWendu.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtWendu.Location = New System.Drawing.Point(68, 116)
        Me.TxtWendu.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtWendu.MaxLength = 8
        Me.TxtWendu.Name = "TxtWendu"
        Me.TxtWendu.Size = New System.Drawing.Size(70, 21)
        Me.TxtWendu.TabIndex = 29
        Me.TxtWendu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label21.Location = New System.Drawing.Point(236, 118)
        Me.Label21.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(32, 17)
        Me.Label21.TabIndex = 3
        Me.Label21.Text = "风力"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label22.Location = New System.Drawing.Point(145, 151)
        Me.Label22.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(32, 17)
        Me.Label22.TabIndex = 3
        Me.Label22.Text = "成像"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label19.Location = New System.Drawing.Point(11, 151)
        Me.Label19.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(56, 17)
        Me.Label19.TabIndex = 3
        Me.Label19.Text = "太阳方向"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label20.Location = New System.Drawing.Point(145, 118)
        Me.Label20.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(32, 17)
        Me.Label20.TabIndex = 3
        Me.Label20.Text = "天气"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label18.Location = New System.Drawing.Point(34, 118)
        Me.Label18.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(32, 17)
        Me.Label18.TabIndex = 3
        Me.Label18.Text = "温度"
        '
        'TxtDate
        '
        Me.TxtDate.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtDate.Location = New System.Drawing.Point(206, 19)
        Me.TxtDate.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtDate.MaxLength = 14
        Me.TxtDate.Name = "TxtDate"
        Me.TxtDate.Size = New System.Drawing.Size(109, 21)
        Me.TxtDate.TabIndex = 26
        Me.TxtDate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtEndTime
        '
        Me.TxtEndTime.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtEndTime.Location = New System.Drawing.Point(226, 84)
        Me.TxtEndTime.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtEndTime.MaxLength = 8
        Me.TxtEndTime.Name = "TxtEndTime"
        Me.TxtEndTime.Size = New System.Drawing.Size(89, 21)
        Me.TxtEndTime.TabIndex = 28
        Me.TxtEndTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtCezhanSum
        '
        Me.TxtCezhanSum.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TxtCezhanSum.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtCezhanSum.Location = New System.Drawing.Point(68, 84)
        Me.TxtCezhanSum.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtCezhanSum.Name = "TxtCezhanSum"
        Me.TxtCezhanSum.ReadOnly = True
        Me.TxtCezhanSum.Size = New System.Drawing.Size(70, 21)
        Me.TxtCezhanSum.TabIndex = 25
        Me.TxtCezhanSum.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtStarTime
        '
        Me.TxtStarTime.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtStarTime.Location = New System.Drawing.Point(226, 51)
        Me.TxtStarTime.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtStarTime.MaxLength = 8
        Me.TxtStarTime.Name = "TxtStarTime"
        Me.TxtStarTime.Size = New System.Drawing.Size(89, 21)
        Me.TxtStarTime.TabIndex = 27
        Me.TxtStarTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtObserver
        '
        Me.TxtObserver.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtObserver.Location = New System.Drawing.Point(68, 51)
        Me.TxtObserver.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtObserver.MaxLength = 8
        Me.TxtObserver.Name = "TxtObserver"
        Me.TxtObserver.Size = New System.Drawing.Size(70, 21)
        Me.TxtObserver.TabIndex = 24
        Me.TxtObserver.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label17.Location = New System.Drawing.Point(145, 89)
        Me.Label17.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(80, 17)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "结束观测时间"
        '
        'TxtFangXiang
        '
        Me.TxtFangXiang.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtFangXiang.Location = New System.Drawing.Point(68, 19)
        Me.TxtFangXiang.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtFangXiang.MaxLength = 8
        Me.TxtFangXiang.Name = "TxtFangXiang"
        Me.TxtFangXiang.Size = New System.Drawing.Size(70, 21)
        Me.TxtFangXiang.TabIndex = 23
        Me.TxtFangXiang.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label15.Location = New System.Drawing.Point(145, 54)
        Me.Label15.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(80, 17)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "开始观测时间"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label16.Location = New System.Drawing.Point(22, 87)
        Me.Label16.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(44, 17)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "测站数"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label13.Location = New System.Drawing.Point(147, 22)
        Me.Label13.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(56, 17)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "观测日期"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label14.Location = New System.Drawing.Point(22, 54)
        Me.Label14.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(44, 17)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "观测员"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label12.Location = New System.Drawing.Point(11, 22)
        Me.Label12.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(56, 17)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "观测方向"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.AutoSize = False
        Me.StatusStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabelFile, Me.ToolStripStatusProgressBarBFB, Me.ToolStripStatusLabelINS, Me.ToolStripStatusLabelCAPS, Me.ToolStripStatusLabelNUM, Me.ToolStripStatusLabelYMD, Me.ToolStripStatusLabelHHMM})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 718)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Padding = New System.Windows.Forms.Padding(1, 0, 10, 0)
        Me.StatusStrip1.Size = New System.Drawing.Size(1164, 24)
        Me.StatusStrip1.TabIndex = 12
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabelFile
        '
        Me.ToolStripStatusLabelFile.AutoSize = False
        Me.ToolStripStatusLabelFile.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.ToolStripStatusLabelFile.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.ToolStripStatusLabelFile.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ToolStripStatusLabelFile.Name = "ToolStripStatusLabelFile"
        Me.ToolStripStatusLabelFile.Size = New System.Drawing.Size(500, 19)
        Me.ToolStripStatusLabelFile.Text = "打开的文件路径"
        Me.ToolStripStatusLabelFile.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripStatusProgressBarBFB
        '
        Me.ToolStripStatusProgressBarBFB.AutoSize = False
        Me.ToolStripStatusProgressBarBFB.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ToolStripStatusProgressBarBFB.Name = "ToolStripStatusProgressBarBFB"
        Me.ToolStripStatusProgressBarBFB.Size = New System.Drawing.Size(340, 18)
        Me.ToolStripStatusProgressBarBFB.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ToolStripStatusLabelINS
        '
        Me.ToolStripStatusLabelINS.AutoSize = False
        Me.ToolStripStatusLabelINS.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.ToolStripStatusLabelINS.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.ToolStripStatusLabelINS.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ToolStripStatusLabelINS.Name = "ToolStripStatusLabelINS"
        Me.ToolStripStatusLabelINS.Size = New System.Drawing.Size(50, 19)
        Me.ToolStripStatusLabelINS.Text = "INS"
        '
        'ToolStripStatusLabelCAPS
        '
        Me.ToolStripStatusLabelCAPS.AutoSize = False
        Me.ToolStripStatusLabelCAPS.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.ToolStripStatusLabelCAPS.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.ToolStripStatusLabelCAPS.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ToolStripStatusLabelCAPS.Name = "ToolStripStatusLabelCAPS"
        Me.ToolStripStatusLabelCAPS.Size = New System.Drawing.Size(50, 19)
        Me.ToolStripStatusLabelCAPS.Text = "CAPS"
        '
        'ToolStripStatusLabelNUM
        '
        Me.ToolStripStatusLabelNUM.AutoSize = False
        Me.ToolStripStatusLabelNUM.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.ToolStripStatusLabelNUM.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.ToolStripStatusLabelNUM.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ToolStripStatusLabelNUM.Name = "ToolStripStatusLabelNUM"
        Me.ToolStripStatusLabelNUM.Size = New System.Drawing.Size(50, 19)
        Me.ToolStripStatusLabelNUM.Text = "NUM"
        '
        'ToolStripStatusLabelYMD
        '
        Me.ToolStripStatusLabelYMD.AutoSize = False
        Me.ToolStripStatusLabelYMD.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.ToolStripStatusLabelYMD.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.ToolStripStatusLabelYMD.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ToolStripStatusLabelYMD.Name = "ToolStripStatusLabelYMD"
        Me.ToolStripStatusLabelYMD.Size = New System.Drawing.Size(100, 19)
        Me.ToolStripStatusLabelYMD.Text = "2020/02/07"
        '
        'ToolStripStatusLabelHHMM
        '
        Me.ToolStripStatusLabelHHMM.AutoSize = False
        Me.ToolStripStatusLabelHHMM.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.ToolStripStatusLabelHHMM.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.ToolStripStatusLabelHHMM.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ToolStripStatusLabelHHMM.Name = "ToolStripStatusLabelHHMM"
        Me.ToolStripStatusLabelHHMM.Size = New System.Drawing.Size(50, 19)
        Me.ToolStripStatusLabelHHMM.Text = "19:00"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'GroupBoxGRID
        '
        Me.GroupBoxGRID.Controls.Add(Me.MyMSFlexGrid)
        Me.GroupBoxGRID.Controls.Add(Me.PictureBox3)
        Me.GroupBoxGRID.Controls.Add(Me.PictureBox2)
        Me.GroupBoxGRID.Controls.Add(Me.PictureBox1)
        Me.GroupBoxGRID.Controls.Add(Me.LabelBFB)
        Me.GroupBoxGRID.Controls.Add(Me.Label24)
        Me.GroupBoxGRID.Location = New System.Drawing.Point(349, 12)
        Me.GroupBoxGRID.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBoxGRID.Name = "GroupBoxGRID"
        Me.GroupBoxGRID.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBoxGRID.Size = New System.Drawing.Size(800, 700)
        Me.GroupBoxGRID.TabIndex = 14
        Me.GroupBoxGRID.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(117, 661)
        Me.PictureBox3.Margin = New System.Windows.Forms.Padding(2)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(674, 20)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 5
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(15, 602)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(2)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(80, 80)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 4
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(11, 18)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(780, 568)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 3
        Me.PictureBox1.TabStop = False
        '
        'LabelBFB
        '
        Me.LabelBFB.Font = New System.Drawing.Font("微软雅黑", 16.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LabelBFB.ForeColor = System.Drawing.Color.Red
        Me.LabelBFB.Location = New System.Drawing.Point(708, 610)
        Me.LabelBFB.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelBFB.Name = "LabelBFB"
        Me.LabelBFB.Size = New System.Drawing.Size(83, 28)
        Me.LabelBFB.TabIndex = 2
        Me.LabelBFB.Text = "100%"
        Me.LabelBFB.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("微软雅黑", 16.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Blue
        Me.Label24.Location = New System.Drawing.Point(112, 610)
        Me.Label24.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(537, 30)
        Me.Label24.TabIndex = 0
        Me.Label24.Text = "正在导入水准观测数据并进行水准手簿整理，请稍候..."
        '
        'MyMSFlexGrid
        '
        Me.MyMSFlexGrid.Location = New System.Drawing.Point(11, 13)
        Me.MyMSFlexGrid.Name = "MyMSFlexGrid"
        Me.MyMSFlexGrid.OcxState = CType(resources.GetObject("MyMSFlexGrid.OcxState"), System.Windows.Forms.AxHost.State)
        Me.MyMSFlexGrid.Size = New System.Drawing.Size(784, 156)
        Me.MyMSFlexGrid.TabIndex = 6
        '
        'FrmTrsLevel1234
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(1164, 742)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.ButtonClose)
        Me.Controls.Add(Me.ButtonQCCheck)
        Me.Controls.Add(Me.ButtonSaveEXCEL)
        Me.Controls.Add(Me.ButtonSaveGaoCha)
        Me.Controls.Add(Me.ButtonOpen)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBoxGRID)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.MaximizeBox = False
        Me.Name = "FrmTrsLevel1234"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "电子水准仪观测数据质量检查与手簿整理"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.GroupBoxGRID.ResumeLayout(False)
        Me.GroupBoxGRID.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MyMSFlexGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
