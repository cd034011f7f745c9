Partial Class CalculationForm
    Inherits System.Windows.Forms.Form

    'Windows 窗体设计器所必需的
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CalculationForm))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Btn_Cls1 = New System.Windows.Forms.Button()
        Me.Btn_JS1 = New System.Windows.Forms.Button()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.TxtBox1SB = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.TxtBox1SA = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.TxtBox1BP = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.TxtBox1AP = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.TxtBox1PY = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.TxtBox1PX = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.TxtBox1dW = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.TxtBox1Pa = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.TxtBox1BA = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.TxtBox1AA = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.TxtBox1BY = New System.Windows.Forms.TextBox()
        Me.SectionOneBXTextBox = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.TxtBox1AY = New System.Windows.Forms.TextBox()
        Me.TxtBox1AX = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.TxtBox2SB = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TxtBox2SA = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.TxtBox2BP = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TxtBox2AP = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.TxtBox2PY = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TxtBox2PX = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Btn_Cls2 = New System.Windows.Forms.Button()
        Me.Btn_JS2 = New System.Windows.Forms.Button()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.TxtBox2Ba = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TxtBox2Aa = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.TxtBox2BY = New System.Windows.Forms.TextBox()
        Me.Section2BxBox = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.TxtBox2AY = New System.Windows.Forms.TextBox()
        Me.TxtBox2AX = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.TxtBox3SB = New System.Windows.Forms.TextBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.TxtBox3SA = New System.Windows.Forms.TextBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.TxtBox3BP = New System.Windows.Forms.TextBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.TxtBox3AP = New System.Windows.Forms.TextBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.TxtBox3PY = New System.Windows.Forms.TextBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.TxtBox3PX = New System.Windows.Forms.TextBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Btn_Cls3 = New System.Windows.Forms.Button()
        Me.Btn_JS3 = New System.Windows.Forms.Button()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.TxtBox3Ba = New System.Windows.Forms.TextBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.TxtBox3Aa = New System.Windows.Forms.TextBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.TxtBox3BY = New System.Windows.Forms.TextBox()
        Me.SectionThreeBXTextBox = New System.Windows.Forms.TextBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.TxtBox3AY = New System.Windows.Forms.TextBox()
        Me.TxtBox3AX = New System.Windows.Forms.TextBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Btn_Cls4 = New System.Windows.Forms.Button()
        Me.Btn_JS4 = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.TxtBox4SC = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TxtBox4SB = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TxtBox4SA = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.TxtBox4CP = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TxtBox4BP = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TxtBox4AP = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TxtBox4PY = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TxtBox4PX = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TxtBox4Ca = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TxtBox4CY = New System.Windows.Forms.TextBox()
        Me.TxtBox4CX = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TxtBox4Ba = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TxtBox4Aa = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TxtBox4BY = New System.Windows.Forms.TextBox()
        Me.Section4BxBox = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TxtBox4AY = New System.Windows.Forms.TextBox()
        Me.TxtBox4AX = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Btn_Close = New System.Windows.Forms.Button()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox8.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox16.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Location = New System.Drawing.Point(16, 16)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(730, 500)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage1.Controls.Add(Me.Btn_Cls1)
        Me.TabPage1.Controls.Add(Me.Btn_JS1)
        Me.TabPage1.Controls.Add(Me.GroupBox9)
        Me.TabPage1.Controls.Add(Me.PictureBox3)
        Me.TabPage1.Controls.Add(Me.GroupBox10)
        Me.TabPage1.Controls.Add(Me.GroupBox11)
        Me.TabPage1.Controls.Add(Me.GroupBox12)
        Me.TabPage1.Location = New System.Drawing.Point(4, 24)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(722, 472)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = " 单三角形交会计算 "
        '
        'Btn_Cls1
        '
        Me.Btn_Cls1.Font = New System.Drawing.Font("微软雅黑", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Btn_Cls1.Location = New System.Drawing.Point(258, 358)
        Me.Btn_Cls1.Name = "Btn_Cls1"
        Me.Btn_Cls1.Size = New System.Drawing.Size(168, 40)
        Me.Btn_Cls1.TabIndex = 19
        Me.Btn_Cls1.Text = "清除"
        Me.Btn_Cls1.UseVisualStyleBackColor = True
        '
        'Btn_JS1
        '
        Me.Btn_JS1.Font = New System.Drawing.Font("微软雅黑", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Btn_JS1.Location = New System.Drawing.Point(31, 358)
        Me.Btn_JS1.Name = "Btn_JS1"
        Me.Btn_JS1.Size = New System.Drawing.Size(168, 40)
        Me.Btn_JS1.TabIndex = 18
        Me.Btn_JS1.Text = "计算"
        Me.Btn_JS1.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.TxtBox1SB)
        Me.GroupBox9.Controls.Add(Me.Label35)
        Me.GroupBox9.Controls.Add(Me.TxtBox1SA)
        Me.GroupBox9.Controls.Add(Me.Label36)
        Me.GroupBox9.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox9.Location = New System.Drawing.Point(444, 289)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(270, 109)
        Me.GroupBox9.TabIndex = 17
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "两点间边长"
        '
        'TxtBox1SB
        '
        Me.TxtBox1SB.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtBox1SB.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtBox1SB.Location = New System.Drawing.Point(108, 64)
        Me.TxtBox1SB.MaxLength = 12
        Me.TxtBox1SB.Name = "TxtBox1SB"
        Me.TxtBox1SB.ReadOnly = True
        Me.TxtBox1SB.Size = New System.Drawing.Size(140, 26)
        Me.TxtBox1SB.TabIndex = 7
        Me.TxtBox1SB.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label35.Location = New System.Drawing.Point(49, 69)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(35, 14)
        Me.Label35.TabIndex = 6
        Me.Label35.Text = "S_BP"
        '
        'TxtBox1SA
        '
        Me.TxtBox1SA.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtBox1SA.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtBox1SA.Location = New System.Drawing.Point(108, 22)
        Me.TxtBox1SA.MaxLength = 12
        Me.TxtBox1SA.Name = "TxtBox1SA"
        Me.TxtBox1SA.ReadOnly = True
        Me.TxtBox1SA.Size = New System.Drawing.Size(140, 26)
        Me.TxtBox1SA.TabIndex = 5
        Me.TxtBox1SA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label36.Location = New System.Drawing.Point(49, 27)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(35, 14)
        Me.Label36.TabIndex = 1
        Me.Label36.Text = "S_AP"
        '
        'PictureBox3
        '
        Me.PictureBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(444, 6)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(270, 270)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 16
        Me.PictureBox3.TabStop = False
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.TxtBox1BP)
        Me.GroupBox10.Controls.Add(Me.Label37)
        Me.GroupBox10.Controls.Add(Me.TxtBox1AP)
        Me.GroupBox10.Controls.Add(Me.Label38)
        Me.GroupBox10.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox10.Location = New System.Drawing.Point(258, 216)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(168, 120)
        Me.GroupBox10.TabIndex = 15
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "方位角"
        '
        'TxtBox1BP
        '
        Me.TxtBox1BP.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtBox1BP.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtBox1BP.Location = New System.Drawing.Point(57, 73)
        Me.TxtBox1BP.MaxLength = 12
        Me.TxtBox1BP.Name = "TxtBox1BP"
        Me.TxtBox1BP.ReadOnly = True
        Me.TxtBox1BP.Size = New System.Drawing.Size(100, 26)
        Me.TxtBox1BP.TabIndex = 7
        Me.TxtBox1BP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label37.Location = New System.Drawing.Point(15, 78)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(35, 14)
        Me.Label37.TabIndex = 6
        Me.Label37.Text = "B->P"
        '
        'TxtBox1AP
        '
        Me.TxtBox1AP.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtBox1AP.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtBox1AP.Location = New System.Drawing.Point(57, 30)
        Me.TxtBox1AP.MaxLength = 12
        Me.TxtBox1AP.Name = "TxtBox1AP"
        Me.TxtBox1AP.ReadOnly = True
        Me.TxtBox1AP.Size = New System.Drawing.Size(100, 26)
        Me.TxtBox1AP.TabIndex = 5
        Me.TxtBox1AP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label38.Location = New System.Drawing.Point(15, 35)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(35, 14)
        Me.Label38.TabIndex = 1
        Me.Label38.Text = "A->P"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.TxtBox1PY)
        Me.GroupBox11.Controls.Add(Me.Label39)
        Me.GroupBox11.Controls.Add(Me.TxtBox1PX)
        Me.GroupBox11.Controls.Add(Me.Label40)
        Me.GroupBox11.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox11.Location = New System.Drawing.Point(6, 216)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(232, 120)
        Me.GroupBox11.TabIndex = 14
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "P点坐标"
        '
        'TxtBox1PY
        '
        Me.TxtBox1PY.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtBox1PY.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtBox1PY.Location = New System.Drawing.Point(103, 73)
        Me.TxtBox1PY.MaxLength = 12
        Me.TxtBox1PY.Name = "TxtBox1PY"
        Me.TxtBox1PY.ReadOnly = True
        Me.TxtBox1PY.Size = New System.Drawing.Size(117, 26)
        Me.TxtBox1PY.TabIndex = 7
        Me.TxtBox1PY.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label39.Location = New System.Drawing.Point(31, 78)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(49, 14)
        Me.Label39.TabIndex = 6
        Me.Label39.Text = "Y 坐标"
        '
        'TxtBox1PX
        '
        Me.TxtBox1PX.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtBox1PX.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtBox1PX.Location = New System.Drawing.Point(103, 30)
        Me.TxtBox1PX.MaxLength = 12
        Me.TxtBox1PX.Name = "TxtBox1PX"
        Me.TxtBox1PX.ReadOnly = True
        Me.TxtBox1PX.Size = New System.Drawing.Size(117, 26)
        Me.TxtBox1PX.TabIndex = 5
        Me.TxtBox1PX.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label40.Location = New System.Drawing.Point(31, 35)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(49, 14)
        Me.Label40.TabIndex = 1
        Me.Label40.Text = "X 坐标"
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.TxtBox1dW)
        Me.GroupBox12.Controls.Add(Me.Label41)
        Me.GroupBox12.Controls.Add(Me.TxtBox1Pa)
        Me.GroupBox12.Controls.Add(Me.Label42)
        Me.GroupBox12.Controls.Add(Me.TxtBox1BA)
        Me.GroupBox12.Controls.Add(Me.Label43)
        Me.GroupBox12.Controls.Add(Me.TxtBox1AA)
        Me.GroupBox12.Controls.Add(Me.Label44)
        Me.GroupBox12.Controls.Add(Me.TxtBox1BY)
        Me.GroupBox12.Controls.Add(Me.SectionOneBXTextBox)
        Me.GroupBox12.Controls.Add(Me.Label45)
        Me.GroupBox12.Controls.Add(Me.Label46)
        Me.GroupBox12.Controls.Add(Me.TxtBox1AY)
        Me.GroupBox12.Controls.Add(Me.TxtBox1AX)
        Me.GroupBox12.Controls.Add(Me.Label47)
        Me.GroupBox12.Controls.Add(Me.Label48)
        Me.GroupBox12.Controls.Add(Me.Label49)
        Me.GroupBox12.Controls.Add(Me.Label50)
        Me.GroupBox12.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox12.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(420, 190)
        Me.GroupBox12.TabIndex = 13
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "已知坐标"
        '
        'TxtBox1dW
        '
        Me.TxtBox1dW.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtBox1dW.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtBox1dW.Location = New System.Drawing.Point(299, 141)
        Me.TxtBox1dW.MaxLength = 12
        Me.TxtBox1dW.Name = "TxtBox1dW"
        Me.TxtBox1dW.ReadOnly = True
        Me.TxtBox1dW.Size = New System.Drawing.Size(98, 26)
        Me.TxtBox1dW.TabIndex = 17
        Me.TxtBox1dW.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label41.Location = New System.Drawing.Point(258, 153)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(35, 14)
        Me.Label41.TabIndex = 16
        Me.Label41.Text = "△W="
        '
        'TxtBox1Pa
        '
        Me.TxtBox1Pa.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtBox1Pa.Location = New System.Drawing.Point(280, 105)
        Me.TxtBox1Pa.MaxLength = 12
        Me.TxtBox1Pa.Name = "TxtBox1Pa"
        Me.TxtBox1Pa.Size = New System.Drawing.Size(117, 26)
        Me.TxtBox1Pa.TabIndex = 15
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label42.Location = New System.Drawing.Point(259, 114)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(21, 14)
        Me.Label42.TabIndex = 14
        Me.Label42.Text = "γ"
        '
        'TxtBox1BA
        '
        Me.TxtBox1BA.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtBox1BA.Location = New System.Drawing.Point(280, 62)
        Me.TxtBox1BA.MaxLength = 12
        Me.TxtBox1BA.Name = "TxtBox1BA"
        Me.TxtBox1BA.Size = New System.Drawing.Size(117, 26)
        Me.TxtBox1BA.TabIndex = 13
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label43.Location = New System.Drawing.Point(259, 67)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(21, 14)
        Me.Label43.TabIndex = 12
        Me.Label43.Text = "β"
        '
        'TxtBox1AA
        '
        Me.TxtBox1AA.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtBox1AA.Location = New System.Drawing.Point(280, 26)
        Me.TxtBox1AA.MaxLength = 12
        Me.TxtBox1AA.Name = "TxtBox1AA"
        Me.TxtBox1AA.Size = New System.Drawing.Size(117, 26)
        Me.TxtBox1AA.TabIndex = 11
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label44.Location = New System.Drawing.Point(259, 35)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(21, 14)
        Me.Label44.TabIndex = 10
        Me.Label44.Text = "α"
        '
        'TxtBox1BY
        '
        Me.TxtBox1BY.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtBox1BY.Location = New System.Drawing.Point(129, 141)
        Me.TxtBox1BY.MaxLength = 12
        Me.TxtBox1BY.Name = "TxtBox1BY"
        Me.TxtBox1BY.Size = New System.Drawing.Size(117, 26)
        Me.TxtBox1BY.TabIndex = 9
        '
        'SectionOneBXTextBox
        '
        Me.SectionOneBXTextBox.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.SectionOneBXTextBox.Location = New System.Drawing.Point(129, 105)
        Me.SectionOneBXTextBox.MaxLength = 12
        Me.SectionOneBXTextBox.Name = "SectionOneBXTextBox"
        Me.SectionOneBXTextBox.Size = New System.Drawing.Size(117, 26)
        Me.SectionOneBXTextBox.TabIndex = 8
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label45.Location = New System.Drawing.Point(106, 146)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(14, 14)
        Me.Label45.TabIndex = 7
        Me.Label45.Text = "Y"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label46.Location = New System.Drawing.Point(106, 110)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(14, 14)
        Me.Label46.TabIndex = 6
        Me.Label46.Text = "X"
        '
        'TxtBox1AY
        '
        Me.TxtBox1AY.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtBox1AY.Location = New System.Drawing.Point(129, 62)
        Me.TxtBox1AY.MaxLength = 12
        Me.TxtBox1AY.Name = "TxtBox1AY"
        Me.TxtBox1AY.Size = New System.Drawing.Size(117, 26)
        Me.TxtBox1AY.TabIndex = 5
        '
        'TxtBox1AX
        '
        Me.TxtBox1AX.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtBox1AX.Location = New System.Drawing.Point(129, 26)
        Me.TxtBox1AX.MaxLength = 12
        Me.TxtBox1AX.Name = "TxtBox1AX"
        Me.TxtBox1AX.Size = New System.Drawing.Size(117, 26)
        Me.TxtBox1AX.TabIndex = 4
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label47.Location = New System.Drawing.Point(106, 67)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(14, 14)
        Me.Label47.TabIndex = 3
        Me.Label47.Text = "Y"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label48.Location = New System.Drawing.Point(106, 31)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(14, 14)
        Me.Label48.TabIndex = 2
        Me.Label48.Text = "X"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label49.Location = New System.Drawing.Point(22, 126)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(56, 14)
        Me.Label49.TabIndex = 1
        Me.Label49.Text = "B点坐标"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label50.Location = New System.Drawing.Point(22, 56)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(56, 14)
        Me.Label50.TabIndex = 0
        Me.Label50.Text = "A点坐标"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage2.Controls.Add(Me.GroupBox5)
        Me.TabPage2.Controls.Add(Me.GroupBox6)
        Me.TabPage2.Controls.Add(Me.GroupBox7)
        Me.TabPage2.Controls.Add(Me.Btn_Cls2)
        Me.TabPage2.Controls.Add(Me.Btn_JS2)
        Me.TabPage2.Controls.Add(Me.PictureBox2)
        Me.TabPage2.Controls.Add(Me.GroupBox8)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(722, 474)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = " 两点前方交会计算 "
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.TxtBox2SB)
        Me.GroupBox5.Controls.Add(Me.Label21)
        Me.GroupBox5.Controls.Add(Me.TxtBox2SA)
        Me.GroupBox5.Controls.Add(Me.Label22)
        Me.GroupBox5.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(444, 289)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(270, 109)
        Me.GroupBox5.TabIndex = 15
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "两点间边长"
        '
        'TxtBox2SB
        '
        Me.TxtBox2SB.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtBox2SB.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtBox2SB.Location = New System.Drawing.Point(108, 64)
        Me.TxtBox2SB.MaxLength = 12
        Me.TxtBox2SB.Name = "TxtBox2SB"
        Me.TxtBox2SB.ReadOnly = True
        Me.TxtBox2SB.Size = New System.Drawing.Size(140, 26)
        Me.TxtBox2SB.TabIndex = 7
        Me.TxtBox2SB.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label21.Location = New System.Drawing.Point(49, 69)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(35, 14)
        Me.Label21.TabIndex = 6
        Me.Label21.Text = "S_BP"
        '
        'TxtBox2SA
        '
        Me.TxtBox2SA.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtBox2SA.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtBox2SA.Location = New System.Drawing.Point(108, 22)
        Me.TxtBox2SA.MaxLength = 12
        Me.TxtBox2SA.Name = "TxtBox2SA"
        Me.TxtBox2SA.ReadOnly = True
        Me.TxtBox2SA.Size = New System.Drawing.Size(140, 26)
        Me.TxtBox2SA.TabIndex = 5
        Me.TxtBox2SA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label22.Location = New System.Drawing.Point(49, 27)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(35, 14)
        Me.Label22.TabIndex = 1
        Me.Label22.Text = "S_AP"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.TxtBox2BP)
        Me.GroupBox6.Controls.Add(Me.Label23)
        Me.GroupBox6.Controls.Add(Me.TxtBox2AP)
        Me.GroupBox6.Controls.Add(Me.Label24)
        Me.GroupBox6.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(258, 216)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(168, 120)
        Me.GroupBox6.TabIndex = 14
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "方位角"
        '
        'TxtBox2BP
        '
        Me.TxtBox2BP.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtBox2BP.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtBox2BP.Location = New System.Drawing.Point(57, 73)
        Me.TxtBox2BP.MaxLength = 12
        Me.TxtBox2BP.Name = "TxtBox2BP"
        Me.TxtBox2BP.ReadOnly = True
        Me.TxtBox2BP.Size = New System.Drawing.Size(100, 26)
        Me.TxtBox2BP.TabIndex = 7
        Me.TxtBox2BP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label23.Location = New System.Drawing.Point(15, 78)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(35, 14)
        Me.Label23.TabIndex = 6
        Me.Label23.Text = "B->P"
        '
        'TxtBox2AP
        '
        Me.TxtBox2AP.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtBox2AP.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtBox2AP.Location = New System.Drawing.Point(57, 30)
        Me.TxtBox2AP.MaxLength = 12
        Me.TxtBox2AP.Name = "TxtBox2AP"
        Me.TxtBox2AP.ReadOnly = True
        Me.TxtBox2AP.Size = New System.Drawing.Size(100, 26)
        Me.TxtBox2AP.TabIndex = 5
        Me.TxtBox2AP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label24.Location = New System.Drawing.Point(15, 35)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(35, 14)
        Me.Label24.TabIndex = 1
        Me.Label24.Text = "A->P"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.TxtBox2PY)
        Me.GroupBox7.Controls.Add(Me.Label25)
        Me.GroupBox7.Controls.Add(Me.TxtBox2PX)
        Me.GroupBox7.Controls.Add(Me.Label26)
        Me.GroupBox7.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox7.Location = New System.Drawing.Point(6, 216)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(232, 120)
        Me.GroupBox7.TabIndex = 13
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "P点坐标"
        '
        'TxtBox2PY
        '
        Me.TxtBox2PY.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtBox2PY.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtBox2PY.Location = New System.Drawing.Point(103, 73)
        Me.TxtBox2PY.MaxLength = 12
        Me.TxtBox2PY.Name = "TxtBox2PY"
        Me.TxtBox2PY.ReadOnly = True
        Me.TxtBox2PY.Size = New System.Drawing.Size(117, 26)
        Me.TxtBox2PY.TabIndex = 7
        Me.TxtBox2PY.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label25.Location = New System.Drawing.Point(31, 78)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(49, 14)
        Me.Label25.TabIndex = 6
        Me.Label25.Text = "Y 坐标"
        '
        'TxtBox2PX
        '
        Me.TxtBox2PX.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtBox2PX.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtBox2PX.Location = New System.Drawing.Point(103, 30)
        Me.TxtBox2PX.MaxLength = 12
        Me.TxtBox2PX.Name = "TxtBox2PX"
        Me.TxtBox2PX.ReadOnly = True
        Me.TxtBox2PX.Size = New System.Drawing.Size(117, 26)
        Me.TxtBox2PX.TabIndex = 5
        Me.TxtBox2PX.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label26.Location = New System.Drawing.Point(31, 35)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(49, 14)
        Me.Label26.TabIndex = 1
        Me.Label26.Text = "X 坐标"
        '
        'Btn_Cls2
        '
        Me.Btn_Cls2.Font = New System.Drawing.Font("微软雅黑", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Btn_Cls2.Location = New System.Drawing.Point(258, 358)
        Me.Btn_Cls2.Name = "Btn_Cls2"
        Me.Btn_Cls2.Size = New System.Drawing.Size(168, 40)
        Me.Btn_Cls2.TabIndex = 11
        Me.Btn_Cls2.Text = "清除"
        Me.Btn_Cls2.UseVisualStyleBackColor = True
        '
        'Btn_JS2
        '
        Me.Btn_JS2.Font = New System.Drawing.Font("微软雅黑", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Btn_JS2.Location = New System.Drawing.Point(31, 358)
        Me.Btn_JS2.Name = "Btn_JS2"
        Me.Btn_JS2.Size = New System.Drawing.Size(168, 40)
        Me.Btn_JS2.TabIndex = 10
        Me.Btn_JS2.Text = "计算"
        Me.Btn_JS2.UseVisualStyleBackColor = True
        '
        'PictureBox2
        '
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(444, 6)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(270, 270)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 9
        Me.PictureBox2.TabStop = False
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.TxtBox2Ba)
        Me.GroupBox8.Controls.Add(Me.Label27)
        Me.GroupBox8.Controls.Add(Me.TxtBox2Aa)
        Me.GroupBox8.Controls.Add(Me.Label28)
        Me.GroupBox8.Controls.Add(Me.TxtBox2BY)
        Me.GroupBox8.Controls.Add(Me.Section2BxBox)
        Me.GroupBox8.Controls.Add(Me.Label29)
        Me.GroupBox8.Controls.Add(Me.Label30)
        Me.GroupBox8.Controls.Add(Me.TxtBox2AY)
        Me.GroupBox8.Controls.Add(Me.TxtBox2AX)
        Me.GroupBox8.Controls.Add(Me.Label31)
        Me.GroupBox8.Controls.Add(Me.Label32)
        Me.GroupBox8.Controls.Add(Me.Label33)
        Me.GroupBox8.Controls.Add(Me.Label34)
        Me.GroupBox8.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox8.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(420, 190)
        Me.GroupBox8.TabIndex = 8
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "已知坐标"
        '
        'TxtBox2Ba
        '
        Me.TxtBox2Ba.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtBox2Ba.Location = New System.Drawing.Point(281, 121)
        Me.TxtBox2Ba.MaxLength = 12
        Me.TxtBox2Ba.Name = "TxtBox2Ba"
        Me.TxtBox2Ba.Size = New System.Drawing.Size(117, 26)
        Me.TxtBox2Ba.TabIndex = 13
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label27.Location = New System.Drawing.Point(260, 126)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(21, 14)
        Me.Label27.TabIndex = 12
        Me.Label27.Text = "β"
        '
        'TxtBox2Aa
        '
        Me.TxtBox2Aa.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtBox2Aa.Location = New System.Drawing.Point(281, 44)
        Me.TxtBox2Aa.MaxLength = 12
        Me.TxtBox2Aa.Name = "TxtBox2Aa"
        Me.TxtBox2Aa.Size = New System.Drawing.Size(117, 26)
        Me.TxtBox2Aa.TabIndex = 11
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label28.Location = New System.Drawing.Point(260, 49)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(21, 14)
        Me.Label28.TabIndex = 10
        Me.Label28.Text = "α"
        '
        'TxtBox2BY
        '
        Me.TxtBox2BY.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtBox2BY.Location = New System.Drawing.Point(129, 141)
        Me.TxtBox2BY.MaxLength = 12
        Me.TxtBox2BY.Name = "TxtBox2BY"
        Me.TxtBox2BY.Size = New System.Drawing.Size(117, 26)
        Me.TxtBox2BY.TabIndex = 9
        '
        'Section2BxBox
        '
        Me.Section2BxBox.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Section2BxBox.Location = New System.Drawing.Point(129, 105)
        Me.Section2BxBox.MaxLength = 12
        Me.Section2BxBox.Name = "Section2BxBox"
        Me.Section2BxBox.Size = New System.Drawing.Size(117, 26)
        Me.Section2BxBox.TabIndex = 8
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label29.Location = New System.Drawing.Point(106, 146)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(14, 14)
        Me.Label29.TabIndex = 7
        Me.Label29.Text = "Y"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label30.Location = New System.Drawing.Point(106, 110)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(14, 14)
        Me.Label30.TabIndex = 6
        Me.Label30.Text = "X"
        '
        'TxtBox2AY
        '
        Me.TxtBox2AY.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtBox2AY.Location = New System.Drawing.Point(129, 62)
        Me.TxtBox2AY.MaxLength = 12
        Me.TxtBox2AY.Name = "TxtBox2AY"
        Me.TxtBox2AY.Size = New System.Drawing.Size(117, 26)
        Me.TxtBox2AY.TabIndex = 5
        '
        'TxtBox2AX
        '
        Me.TxtBox2AX.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtBox2AX.Location = New System.Drawing.Point(129, 26)
        Me.TxtBox2AX.MaxLength = 12
        Me.TxtBox2AX.Name = "TxtBox2AX"
        Me.TxtBox2AX.Size = New System.Drawing.Size(117, 26)
        Me.TxtBox2AX.TabIndex = 4
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label31.Location = New System.Drawing.Point(106, 67)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(14, 14)
        Me.Label31.TabIndex = 3
        Me.Label31.Text = "Y"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label32.Location = New System.Drawing.Point(106, 31)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(14, 14)
        Me.Label32.TabIndex = 2
        Me.Label32.Text = "X"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label33.Location = New System.Drawing.Point(22, 126)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(56, 14)
        Me.Label33.TabIndex = 1
        Me.Label33.Text = "B点坐标"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label34.Location = New System.Drawing.Point(22, 56)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(56, 14)
        Me.Label34.TabIndex = 0
        Me.Label34.Text = "A点坐标"
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage3.Controls.Add(Me.GroupBox13)
        Me.TabPage3.Controls.Add(Me.GroupBox14)
        Me.TabPage3.Controls.Add(Me.GroupBox15)
        Me.TabPage3.Controls.Add(Me.Btn_Cls3)
        Me.TabPage3.Controls.Add(Me.Btn_JS3)
        Me.TabPage3.Controls.Add(Me.PictureBox4)
        Me.TabPage3.Controls.Add(Me.GroupBox16)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(722, 474)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = " 两点侧方交会计算 "
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.TxtBox3SB)
        Me.GroupBox13.Controls.Add(Me.Label51)
        Me.GroupBox13.Controls.Add(Me.TxtBox3SA)
        Me.GroupBox13.Controls.Add(Me.Label52)
        Me.GroupBox13.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox13.Location = New System.Drawing.Point(444, 289)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(270, 109)
        Me.GroupBox13.TabIndex = 23
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "两点间边长"
        '
        'TxtBox3SB
        '
        Me.TxtBox3SB.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtBox3SB.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtBox3SB.Location = New System.Drawing.Point(108, 64)
        Me.TxtBox3SB.MaxLength = 12
        Me.TxtBox3SB.Name = "TxtBox3SB"
        Me.TxtBox3SB.ReadOnly = True
        Me.TxtBox3SB.Size = New System.Drawing.Size(140, 26)
        Me.TxtBox3SB.TabIndex = 7
        Me.TxtBox3SB.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label51.Location = New System.Drawing.Point(49, 69)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(35, 14)
        Me.Label51.TabIndex = 6
        Me.Label51.Text = "S_BP"
        '
        'TxtBox3SA
        '
        Me.TxtBox3SA.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtBox3SA.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtBox3SA.Location = New System.Drawing.Point(108, 22)
        Me.TxtBox3SA.MaxLength = 12
        Me.TxtBox3SA.Name = "TxtBox3SA"
        Me.TxtBox3SA.ReadOnly = True
        Me.TxtBox3SA.Size = New System.Drawing.Size(140, 26)
        Me.TxtBox3SA.TabIndex = 5
        Me.TxtBox3SA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label52.Location = New System.Drawing.Point(49, 27)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(35, 14)
        Me.Label52.TabIndex = 1
        Me.Label52.Text = "S_AP"
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.TxtBox3BP)
        Me.GroupBox14.Controls.Add(Me.Label53)
        Me.GroupBox14.Controls.Add(Me.TxtBox3AP)
        Me.GroupBox14.Controls.Add(Me.Label54)
        Me.GroupBox14.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox14.Location = New System.Drawing.Point(258, 216)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(168, 120)
        Me.GroupBox14.TabIndex = 22
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "方位角"
        '
        'TxtBox3BP
        '
        Me.TxtBox3BP.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtBox3BP.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtBox3BP.Location = New System.Drawing.Point(57, 73)
        Me.TxtBox3BP.MaxLength = 12
        Me.TxtBox3BP.Name = "TxtBox3BP"
        Me.TxtBox3BP.ReadOnly = True
        Me.TxtBox3BP.Size = New System.Drawing.Size(100, 26)
        Me.TxtBox3BP.TabIndex = 7
        Me.TxtBox3BP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label53.Location = New System.Drawing.Point(15, 78)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(35, 14)
        Me.Label53.TabIndex = 6
        Me.Label53.Text = "B->P"
        '
        'TxtBox3AP
        '
        Me.TxtBox3AP.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtBox3AP.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtBox3AP.Location = New System.Drawing.Point(57, 30)
        Me.TxtBox3AP.MaxLength = 12
        Me.TxtBox3AP.Name = "TxtBox3AP"
        Me.TxtBox3AP.ReadOnly = True
        Me.TxtBox3AP.Size = New System.Drawing.Size(100, 26)
        Me.TxtBox3AP.TabIndex = 5
        Me.TxtBox3AP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label54.Location = New System.Drawing.Point(15, 35)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(35, 14)
        Me.Label54.TabIndex = 1
        Me.Label54.Text = "A->P"
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.TxtBox3PY)
        Me.GroupBox15.Controls.Add(Me.Label55)
        Me.GroupBox15.Controls.Add(Me.TxtBox3PX)
        Me.GroupBox15.Controls.Add(Me.Label56)
        Me.GroupBox15.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox15.Location = New System.Drawing.Point(6, 216)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(232, 120)
        Me.GroupBox15.TabIndex = 21
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "P点坐标"
        '
        'TxtBox3PY
        '
        Me.TxtBox3PY.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtBox3PY.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtBox3PY.Location = New System.Drawing.Point(103, 73)
        Me.TxtBox3PY.MaxLength = 12
        Me.TxtBox3PY.Name = "TxtBox3PY"
        Me.TxtBox3PY.ReadOnly = True
        Me.TxtBox3PY.Size = New System.Drawing.Size(117, 26)
        Me.TxtBox3PY.TabIndex = 7
        Me.TxtBox3PY.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label55.Location = New System.Drawing.Point(31, 78)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(49, 14)
        Me.Label55.TabIndex = 6
        Me.Label55.Text = "Y 坐标"
        '
        'TxtBox3PX
        '
        Me.TxtBox3PX.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtBox3PX.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtBox3PX.Location = New System.Drawing.Point(103, 30)
        Me.TxtBox3PX.MaxLength = 12
        Me.TxtBox3PX.Name = "TxtBox3PX"
        Me.TxtBox3PX.ReadOnly = True
        Me.TxtBox3PX.Size = New System.Drawing.Size(117, 26)
        Me.TxtBox3PX.TabIndex = 5
        Me.TxtBox3PX.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label56.Location = New System.Drawing.Point(31, 35)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(49, 14)
        Me.Label56.TabIndex = 1
        Me.Label56.Text = "X 坐标"
        '
        'Btn_Cls3
        '
        Me.Btn_Cls3.Font = New System.Drawing.Font("微软雅黑", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Btn_Cls3.Location = New System.Drawing.Point(258, 358)
        Me.Btn_Cls3.Name = "Btn_Cls3"
        Me.Btn_Cls3.Size = New System.Drawing.Size(168, 40)
        Me.Btn_Cls3.TabIndex = 19
        Me.Btn_Cls3.Text = "清除"
        Me.Btn_Cls3.UseVisualStyleBackColor = True
        '
        'Btn_JS3
        '
        Me.Btn_JS3.Font = New System.Drawing.Font("微软雅黑", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Btn_JS3.Location = New System.Drawing.Point(31, 358)
        Me.Btn_JS3.Name = "Btn_JS3"
        Me.Btn_JS3.Size = New System.Drawing.Size(168, 40)
        Me.Btn_JS3.TabIndex = 18
        Me.Btn_JS3.Text = "计算"
        Me.Btn_JS3.UseVisualStyleBackColor = True
        '
        'PictureBox4
        '
        Me.PictureBox4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(444, 6)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(270, 270)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 17
        Me.PictureBox4.TabStop = False
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.TxtBox3Ba)
        Me.GroupBox16.Controls.Add(Me.Label57)
        Me.GroupBox16.Controls.Add(Me.TxtBox3Aa)
        Me.GroupBox16.Controls.Add(Me.Label58)
        Me.GroupBox16.Controls.Add(Me.TxtBox3BY)
        Me.GroupBox16.Controls.Add(Me.SectionThreeBXTextBox)
        Me.GroupBox16.Controls.Add(Me.Label59)
        Me.GroupBox16.Controls.Add(Me.Label60)
        Me.GroupBox16.Controls.Add(Me.TxtBox3AY)
        Me.GroupBox16.Controls.Add(Me.TxtBox3AX)
        Me.GroupBox16.Controls.Add(Me.Label61)
        Me.GroupBox16.Controls.Add(Me.Label62)
        Me.GroupBox16.Controls.Add(Me.Label63)
        Me.GroupBox16.Controls.Add(Me.Label64)
        Me.GroupBox16.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox16.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(420, 190)
        Me.GroupBox16.TabIndex = 16
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "已知坐标"
        '
        'TxtBox3Ba
        '
        Me.TxtBox3Ba.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtBox3Ba.Location = New System.Drawing.Point(281, 121)
        Me.TxtBox3Ba.MaxLength = 12
        Me.TxtBox3Ba.Name = "TxtBox3Ba"
        Me.TxtBox3Ba.Size = New System.Drawing.Size(117, 26)
        Me.TxtBox3Ba.TabIndex = 13
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label57.Location = New System.Drawing.Point(260, 126)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(21, 14)
        Me.Label57.TabIndex = 12
        Me.Label57.Text = "β"
        '
        'TxtBox3Aa
        '
        Me.TxtBox3Aa.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtBox3Aa.Location = New System.Drawing.Point(281, 44)
        Me.TxtBox3Aa.MaxLength = 12
        Me.TxtBox3Aa.Name = "TxtBox3Aa"
        Me.TxtBox3Aa.Size = New System.Drawing.Size(117, 26)
        Me.TxtBox3Aa.TabIndex = 11
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label58.Location = New System.Drawing.Point(260, 49)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(21, 14)
        Me.Label58.TabIndex = 10
        Me.Label58.Text = "α"
        '
        'TxtBox3BY
        '
        Me.TxtBox3BY.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtBox3BY.Location = New System.Drawing.Point(129, 141)
        Me.TxtBox3BY.MaxLength = 12
        Me.TxtBox3BY.Name = "TxtBox3BY"
        Me.TxtBox3BY.Size = New System.Drawing.Size(117, 26)
        Me.TxtBox3BY.TabIndex = 9
        '
        'SectionThreeBXTextBox
        '
        Me.SectionThreeBXTextBox.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.SectionThreeBXTextBox.Location = New System.Drawing.Point(129, 105)
        Me.SectionThreeBXTextBox.MaxLength = 12
        Me.SectionThreeBXTextBox.Name = "SectionThreeBXTextBox"
        Me.SectionThreeBXTextBox.Size = New System.Drawing.Size(117, 26)
        Me.SectionThreeBXTextBox.TabIndex = 8
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label59.Location = New System.Drawing.Point(106, 146)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(14, 14)
        Me.Label59.TabIndex = 7
        Me.Label59.Text = "Y"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label60.Location = New System.Drawing.Point(106, 110)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(14, 14)
        Me.Label60.TabIndex = 6
        Me.Label60.Text = "X"
        '
        'TxtBox3AY
        '
        Me.TxtBox3AY.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtBox3AY.Location = New System.Drawing.Point(129, 62)
        Me.TxtBox3AY.MaxLength = 12
        Me.TxtBox3AY.Name = "TxtBox3AY"
        Me.TxtBox3AY.Size = New System.Drawing.Size(117, 26)
        Me.TxtBox3AY.TabIndex = 5
        '
        'TxtBox3AX
        '
        Me.TxtBox3AX.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtBox3AX.Location = New System.Drawing.Point(129, 26)
        Me.TxtBox3AX.MaxLength = 12
        Me.TxtBox3AX.Name = "TxtBox3AX"
        Me.TxtBox3AX.Size = New System.Drawing.Size(117, 26)
        Me.TxtBox3AX.TabIndex = 4
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label61.Location = New System.Drawing.Point(106, 67)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(14, 14)
        Me.Label61.TabIndex = 3
        Me.Label61.Text = "Y"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label62.Location = New System.Drawing.Point(106, 31)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(14, 14)
        Me.Label62.TabIndex = 2
        Me.Label62.Text = "X"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label63.Location = New System.Drawing.Point(22, 126)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(56, 14)
        Me.Label63.TabIndex = 1
        Me.Label63.Text = "B点坐标"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label64.Location = New System.Drawing.Point(22, 56)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(56, 14)
        Me.Label64.TabIndex = 0
        Me.Label64.Text = "A点坐标"
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage4.Controls.Add(Me.Btn_Cls4)
        Me.TabPage4.Controls.Add(Me.Btn_JS4)
        Me.TabPage4.Controls.Add(Me.PictureBox1)
        Me.TabPage4.Controls.Add(Me.GroupBox4)
        Me.TabPage4.Controls.Add(Me.GroupBox3)
        Me.TabPage4.Controls.Add(Me.GroupBox2)
        Me.TabPage4.Controls.Add(Me.GroupBox1)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(722, 474)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = " 三点后方交会计算 "
        '
        'Btn_Cls4
        '
        Me.Btn_Cls4.Font = New System.Drawing.Font("微软雅黑", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Btn_Cls4.Location = New System.Drawing.Point(146, 422)
        Me.Btn_Cls4.Name = "Btn_Cls4"
        Me.Btn_Cls4.Size = New System.Drawing.Size(130, 35)
        Me.Btn_Cls4.TabIndex = 21
        Me.Btn_Cls4.Text = "清除"
        Me.Btn_Cls4.UseVisualStyleBackColor = True
        '
        'Btn_JS4
        '
        Me.Btn_JS4.Font = New System.Drawing.Font("微软雅黑", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Btn_JS4.Location = New System.Drawing.Point(6, 422)
        Me.Btn_JS4.Name = "Btn_JS4"
        Me.Btn_JS4.Size = New System.Drawing.Size(130, 35)
        Me.Btn_JS4.TabIndex = 20
        Me.Btn_JS4.Text = "计算"
        Me.Btn_JS4.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(444, 6)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(270, 270)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 19
        Me.PictureBox1.TabStop = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.TxtBox4SC)
        Me.GroupBox4.Controls.Add(Me.Label20)
        Me.GroupBox4.Controls.Add(Me.TxtBox4SB)
        Me.GroupBox4.Controls.Add(Me.Label13)
        Me.GroupBox4.Controls.Add(Me.TxtBox4SA)
        Me.GroupBox4.Controls.Add(Me.Label14)
        Me.GroupBox4.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(492, 297)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(223, 160)
        Me.GroupBox4.TabIndex = 18
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "两点间边长"
        '
        'TxtBox4SC
        '
        Me.TxtBox4SC.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtBox4SC.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtBox4SC.Location = New System.Drawing.Point(88, 116)
        Me.TxtBox4SC.MaxLength = 12
        Me.TxtBox4SC.Name = "TxtBox4SC"
        Me.TxtBox4SC.ReadOnly = True
        Me.TxtBox4SC.Size = New System.Drawing.Size(100, 26)
        Me.TxtBox4SC.TabIndex = 22
        Me.TxtBox4SC.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label20.Location = New System.Drawing.Point(38, 121)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(35, 14)
        Me.Label20.TabIndex = 8
        Me.Label20.Text = "S_CP"
        '
        'TxtBox4SB
        '
        Me.TxtBox4SB.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtBox4SB.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtBox4SB.Location = New System.Drawing.Point(88, 70)
        Me.TxtBox4SB.MaxLength = 12
        Me.TxtBox4SB.Name = "TxtBox4SB"
        Me.TxtBox4SB.ReadOnly = True
        Me.TxtBox4SB.Size = New System.Drawing.Size(100, 26)
        Me.TxtBox4SB.TabIndex = 21
        Me.TxtBox4SB.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label13.Location = New System.Drawing.Point(38, 75)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(35, 14)
        Me.Label13.TabIndex = 6
        Me.Label13.Text = "S_BP"
        '
        'TxtBox4SA
        '
        Me.TxtBox4SA.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtBox4SA.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtBox4SA.Location = New System.Drawing.Point(88, 22)
        Me.TxtBox4SA.MaxLength = 12
        Me.TxtBox4SA.Name = "TxtBox4SA"
        Me.TxtBox4SA.ReadOnly = True
        Me.TxtBox4SA.Size = New System.Drawing.Size(100, 26)
        Me.TxtBox4SA.TabIndex = 20
        Me.TxtBox4SA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label14.Location = New System.Drawing.Point(38, 27)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(35, 14)
        Me.Label14.TabIndex = 1
        Me.Label14.Text = "S_AP"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.TxtBox4CP)
        Me.GroupBox3.Controls.Add(Me.Label19)
        Me.GroupBox3.Controls.Add(Me.TxtBox4BP)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.TxtBox4AP)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(295, 297)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(175, 160)
        Me.GroupBox3.TabIndex = 17
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "方位角"
        '
        'TxtBox4CP
        '
        Me.TxtBox4CP.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtBox4CP.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtBox4CP.Location = New System.Drawing.Point(65, 116)
        Me.TxtBox4CP.MaxLength = 12
        Me.TxtBox4CP.Name = "TxtBox4CP"
        Me.TxtBox4CP.ReadOnly = True
        Me.TxtBox4CP.Size = New System.Drawing.Size(100, 26)
        Me.TxtBox4CP.TabIndex = 19
        Me.TxtBox4CP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label19.Location = New System.Drawing.Point(15, 121)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(35, 14)
        Me.Label19.TabIndex = 8
        Me.Label19.Text = "C->P"
        '
        'TxtBox4BP
        '
        Me.TxtBox4BP.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtBox4BP.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtBox4BP.Location = New System.Drawing.Point(65, 70)
        Me.TxtBox4BP.MaxLength = 12
        Me.TxtBox4BP.Name = "TxtBox4BP"
        Me.TxtBox4BP.ReadOnly = True
        Me.TxtBox4BP.Size = New System.Drawing.Size(100, 26)
        Me.TxtBox4BP.TabIndex = 18
        Me.TxtBox4BP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label11.Location = New System.Drawing.Point(15, 75)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(35, 14)
        Me.Label11.TabIndex = 6
        Me.Label11.Text = "B->P"
        '
        'TxtBox4AP
        '
        Me.TxtBox4AP.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtBox4AP.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtBox4AP.Location = New System.Drawing.Point(65, 22)
        Me.TxtBox4AP.MaxLength = 12
        Me.TxtBox4AP.Name = "TxtBox4AP"
        Me.TxtBox4AP.ReadOnly = True
        Me.TxtBox4AP.Size = New System.Drawing.Size(100, 26)
        Me.TxtBox4AP.TabIndex = 17
        Me.TxtBox4AP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label12.Location = New System.Drawing.Point(15, 27)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(35, 14)
        Me.Label12.TabIndex = 1
        Me.Label12.Text = "A->P"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TxtBox4PY)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.TxtBox4PX)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(6, 297)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(270, 119)
        Me.GroupBox2.TabIndex = 16
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "P点坐标"
        '
        'TxtBox4PY
        '
        Me.TxtBox4PY.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtBox4PY.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtBox4PY.Location = New System.Drawing.Point(129, 68)
        Me.TxtBox4PY.MaxLength = 12
        Me.TxtBox4PY.Name = "TxtBox4PY"
        Me.TxtBox4PY.ReadOnly = True
        Me.TxtBox4PY.Size = New System.Drawing.Size(117, 26)
        Me.TxtBox4PY.TabIndex = 16
        Me.TxtBox4PY.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label10.Location = New System.Drawing.Point(52, 75)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(49, 14)
        Me.Label10.TabIndex = 6
        Me.Label10.Text = "Y 坐标"
        '
        'TxtBox4PX
        '
        Me.TxtBox4PX.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtBox4PX.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtBox4PX.Location = New System.Drawing.Point(129, 22)
        Me.TxtBox4PX.MaxLength = 12
        Me.TxtBox4PX.Name = "TxtBox4PX"
        Me.TxtBox4PX.ReadOnly = True
        Me.TxtBox4PX.Size = New System.Drawing.Size(117, 26)
        Me.TxtBox4PX.TabIndex = 15
        Me.TxtBox4PX.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label9.Location = New System.Drawing.Point(52, 34)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(49, 14)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "X 坐标"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TxtBox4Ca)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.TxtBox4CY)
        Me.GroupBox1.Controls.Add(Me.TxtBox4CX)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.TxtBox4Ba)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.TxtBox4Aa)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.TxtBox4BY)
        Me.GroupBox1.Controls.Add(Me.Section4BxBox)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.TxtBox4AY)
        Me.GroupBox1.Controls.Add(Me.TxtBox4AX)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(420, 270)
        Me.GroupBox1.TabIndex = 15
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "已知坐标"
        '
        'TxtBox4Ca
        '
        Me.TxtBox4Ca.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtBox4Ca.Location = New System.Drawing.Point(281, 207)
        Me.TxtBox4Ca.MaxLength = 12
        Me.TxtBox4Ca.Name = "TxtBox4Ca"
        Me.TxtBox4Ca.Size = New System.Drawing.Size(117, 26)
        Me.TxtBox4Ca.TabIndex = 12
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label15.Location = New System.Drawing.Point(260, 212)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(21, 14)
        Me.Label15.TabIndex = 19
        Me.Label15.Text = "γ"
        '
        'TxtBox4CY
        '
        Me.TxtBox4CY.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtBox4CY.Location = New System.Drawing.Point(129, 225)
        Me.TxtBox4CY.MaxLength = 12
        Me.TxtBox4CY.Name = "TxtBox4CY"
        Me.TxtBox4CY.Size = New System.Drawing.Size(117, 26)
        Me.TxtBox4CY.TabIndex = 9
        '
        'TxtBox4CX
        '
        Me.TxtBox4CX.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtBox4CX.Location = New System.Drawing.Point(129, 186)
        Me.TxtBox4CX.MaxLength = 12
        Me.TxtBox4CX.Name = "TxtBox4CX"
        Me.TxtBox4CX.Size = New System.Drawing.Size(117, 26)
        Me.TxtBox4CX.TabIndex = 8
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label16.Location = New System.Drawing.Point(106, 230)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(14, 14)
        Me.Label16.TabIndex = 16
        Me.Label16.Text = "Y"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label17.Location = New System.Drawing.Point(106, 191)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(14, 14)
        Me.Label17.TabIndex = 15
        Me.Label17.Text = "X"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label18.Location = New System.Drawing.Point(22, 212)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(56, 14)
        Me.Label18.TabIndex = 14
        Me.Label18.Text = "C点坐标"
        '
        'TxtBox4Ba
        '
        Me.TxtBox4Ba.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtBox4Ba.Location = New System.Drawing.Point(281, 121)
        Me.TxtBox4Ba.MaxLength = 12
        Me.TxtBox4Ba.Name = "TxtBox4Ba"
        Me.TxtBox4Ba.Size = New System.Drawing.Size(117, 26)
        Me.TxtBox4Ba.TabIndex = 11
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label8.Location = New System.Drawing.Point(260, 126)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(21, 14)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "β"
        '
        'TxtBox4Aa
        '
        Me.TxtBox4Aa.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtBox4Aa.Location = New System.Drawing.Point(281, 44)
        Me.TxtBox4Aa.MaxLength = 12
        Me.TxtBox4Aa.Name = "TxtBox4Aa"
        Me.TxtBox4Aa.Size = New System.Drawing.Size(117, 26)
        Me.TxtBox4Aa.TabIndex = 10
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label7.Location = New System.Drawing.Point(260, 49)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(21, 14)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "α"
        '
        'TxtBox4BY
        '
        Me.TxtBox4BY.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtBox4BY.Location = New System.Drawing.Point(129, 141)
        Me.TxtBox4BY.MaxLength = 12
        Me.TxtBox4BY.Name = "TxtBox4BY"
        Me.TxtBox4BY.Size = New System.Drawing.Size(117, 26)
        Me.TxtBox4BY.TabIndex = 7
        '
        'Section4BxBox
        '
        Me.Section4BxBox.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Section4BxBox.Location = New System.Drawing.Point(129, 105)
        Me.Section4BxBox.MaxLength = 12
        Me.Section4BxBox.Name = "Section4BxBox"
        Me.Section4BxBox.Size = New System.Drawing.Size(117, 26)
        Me.Section4BxBox.TabIndex = 6
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label5.Location = New System.Drawing.Point(106, 146)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(14, 14)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "Y"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label6.Location = New System.Drawing.Point(106, 110)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(14, 14)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "X"
        '
        'TxtBox4AY
        '
        Me.TxtBox4AY.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtBox4AY.Location = New System.Drawing.Point(129, 62)
        Me.TxtBox4AY.MaxLength = 12
        Me.TxtBox4AY.Name = "TxtBox4AY"
        Me.TxtBox4AY.Size = New System.Drawing.Size(117, 26)
        Me.TxtBox4AY.TabIndex = 5
        '
        'TxtBox4AX
        '
        Me.TxtBox4AX.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtBox4AX.Location = New System.Drawing.Point(129, 26)
        Me.TxtBox4AX.MaxLength = 12
        Me.TxtBox4AX.Name = "TxtBox4AX"
        Me.TxtBox4AX.Size = New System.Drawing.Size(117, 26)
        Me.TxtBox4AX.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label4.Location = New System.Drawing.Point(106, 67)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(14, 14)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Y"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label3.Location = New System.Drawing.Point(106, 31)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(14, 14)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "X"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label2.Location = New System.Drawing.Point(22, 126)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 14)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "B点坐标"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label1.Location = New System.Drawing.Point(22, 56)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 14)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "A点坐标"
        '
        'Btn_Close
        '
        Me.Btn_Close.Font = New System.Drawing.Font("微软雅黑", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Btn_Close.Location = New System.Drawing.Point(544, 522)
        Me.Btn_Close.Name = "Btn_Close"
        Me.Btn_Close.Size = New System.Drawing.Size(202, 40)
        Me.Btn_Close.TabIndex = 21
        Me.Btn_Close.Text = "关闭"
        Me.Btn_Close.UseVisualStyleBackColor = True
        '
        'CalculationForm
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(762, 575)
        Me.Controls.Add(Me.Btn_Close)
        Me.Controls.Add(Me.TabControl1)
        Me.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "CalculationForm"
        Me.Text = "三角形交会计算"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
