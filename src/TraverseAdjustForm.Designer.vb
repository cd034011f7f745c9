Partial Class TraverseAdjustForm
    Inherits System.Windows.Forms.Form

    'NOTE: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TraverseAdjustForm))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Button1Close = New System.Windows.Forms.Button()
        Me.Button1Clear = New System.Windows.Forms.Button()
        Me.Button1JiSuan = New System.Windows.Forms.Button()
        Me.Button1Save = New System.Windows.Forms.Button()
        Me.Button1Open = New System.Windows.Forms.Button()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.TextBox1PN = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label1DJ = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ComboBox14 = New System.Windows.Forms.ComboBox()
        Me.ComboBox12 = New System.Windows.Forms.ComboBox()
        Me.ComboBox13 = New System.Windows.Forms.ComboBox()
        Me.ComboBox11 = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ComboBox1CS = New System.Windows.Forms.ComboBox()
        Me.TextBox1B = New System.Windows.Forms.TextBox()
        Me.TextBox1JSZ = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TextBox1P = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBox1AH = New System.Windows.Forms.TextBox()
        Me.TextBox1BY = New System.Windows.Forms.TextBox()
        Me.TextBox1AY = New System.Windows.Forms.TextBox()
        Me.TextBox1BX = New System.Windows.Forms.TextBox()
        Me.TextBox1AX = New System.Windows.Forms.TextBox()
        Me.TextBox1A = New System.Windows.Forms.TextBox()
        Me.TextBox1N = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBox1DXName = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Button2Close = New System.Windows.Forms.Button()
        Me.Button2Clear = New System.Windows.Forms.Button()
        Me.Button2JiSuan = New System.Windows.Forms.Button()
        Me.Button2Save = New System.Windows.Forms.Button()
        Me.Button2Open = New System.Windows.Forms.Button()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.TextBox2PN = New System.Windows.Forms.TextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label2DJ = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.ComboBox24 = New System.Windows.Forms.ComboBox()
        Me.ComboBox22 = New System.Windows.Forms.ComboBox()
        Me.ComboBox23 = New System.Windows.Forms.ComboBox()
        Me.ComboBox21 = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.ComboBox2CS = New System.Windows.Forms.ComboBox()
        Me.TextBox2B = New System.Windows.Forms.TextBox()
        Me.TextBox2JSZ = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TextBox2P = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TextBox2BH = New System.Windows.Forms.TextBox()
        Me.TextBox2AH = New System.Windows.Forms.TextBox()
        Me.TextBox2BY = New System.Windows.Forms.TextBox()
        Me.TextBox2AY = New System.Windows.Forms.TextBox()
        Me.TextBox2BX = New System.Windows.Forms.TextBox()
        Me.TextBox2AX = New System.Windows.Forms.TextBox()
        Me.TextBox2A = New System.Windows.Forms.TextBox()
        Me.TextBox2N = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.TextBox2DXName = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Button3Close = New System.Windows.Forms.Button()
        Me.Button3Clear = New System.Windows.Forms.Button()
        Me.Button3JiSuan = New System.Windows.Forms.Button()
        Me.Button3Save = New System.Windows.Forms.Button()
        Me.Button3Open = New System.Windows.Forms.Button()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.TextBox3PN = New System.Windows.Forms.TextBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.ComboBox34 = New System.Windows.Forms.ComboBox()
        Me.ComboBox32 = New System.Windows.Forms.ComboBox()
        Me.ComboBox33 = New System.Windows.Forms.ComboBox()
        Me.ComboBox31 = New System.Windows.Forms.ComboBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.TextBox3D = New System.Windows.Forms.TextBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.TextBox3DY = New System.Windows.Forms.TextBox()
        Me.TextBox3DX = New System.Windows.Forms.TextBox()
        Me.TextBox3C = New System.Windows.Forms.TextBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.TextBox3CY = New System.Windows.Forms.TextBox()
        Me.TextBox3CX = New System.Windows.Forms.TextBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Label3DJ = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.ComboBox3CS = New System.Windows.Forms.ComboBox()
        Me.TextBox3B = New System.Windows.Forms.TextBox()
        Me.TextBox3JSZ = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.TextBox3P = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.TextBox3BH = New System.Windows.Forms.TextBox()
        Me.TextBox3AH = New System.Windows.Forms.TextBox()
        Me.TextBox3BY = New System.Windows.Forms.TextBox()
        Me.TextBox3AY = New System.Windows.Forms.TextBox()
        Me.TextBox3BX = New System.Windows.Forms.TextBox()
        Me.TextBox3AX = New System.Windows.Forms.TextBox()
        Me.TextBox3A = New System.Windows.Forms.TextBox()
        Me.TextBox3N = New System.Windows.Forms.TextBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.TextBox3DXName = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(15, 16)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(2)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(585, 532)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage1.Controls.Add(Me.Button1Close)
        Me.TabPage1.Controls.Add(Me.Button1Clear)
        Me.TabPage1.Controls.Add(Me.Button1JiSuan)
        Me.TabPage1.Controls.Add(Me.Button1Save)
        Me.TabPage1.Controls.Add(Me.Button1Open)
        Me.TabPage1.Controls.Add(Me.GroupBox10)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 26)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(2)
        Me.TabPage1.Size = New System.Drawing.Size(577, 502)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = " 支导线平差计算 "
        '
        'Button1Close
        '
        Me.Button1Close.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button1Close.Location = New System.Drawing.Point(446, 461)
        Me.Button1Close.Margin = New System.Windows.Forms.Padding(2)
        Me.Button1Close.Name = "Button1Close"
        Me.Button1Close.Size = New System.Drawing.Size(120, 40)
        Me.Button1Close.TabIndex = 22
        Me.Button1Close.Text = "关 闭"
        Me.Button1Close.UseVisualStyleBackColor = True
        '
        'Button1Clear
        '
        Me.Button1Clear.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button1Clear.Location = New System.Drawing.Point(446, 414)
        Me.Button1Clear.Margin = New System.Windows.Forms.Padding(2)
        Me.Button1Clear.Name = "Button1Clear"
        Me.Button1Clear.Size = New System.Drawing.Size(120, 40)
        Me.Button1Clear.TabIndex = 21
        Me.Button1Clear.Text = "清 除"
        Me.Button1Clear.UseVisualStyleBackColor = True
        '
        'Button1JiSuan
        '
        Me.Button1JiSuan.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button1JiSuan.Location = New System.Drawing.Point(446, 366)
        Me.Button1JiSuan.Margin = New System.Windows.Forms.Padding(2)
        Me.Button1JiSuan.Name = "Button1JiSuan"
        Me.Button1JiSuan.Size = New System.Drawing.Size(120, 40)
        Me.Button1JiSuan.TabIndex = 20
        Me.Button1JiSuan.Text = "计 算"
        Me.Button1JiSuan.UseVisualStyleBackColor = True
        '
        'Button1Save
        '
        Me.Button1Save.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button1Save.Location = New System.Drawing.Point(446, 322)
        Me.Button1Save.Margin = New System.Windows.Forms.Padding(2)
        Me.Button1Save.Name = "Button1Save"
        Me.Button1Save.Size = New System.Drawing.Size(120, 40)
        Me.Button1Save.TabIndex = 19
        Me.Button1Save.Text = "保 存"
        Me.Button1Save.UseVisualStyleBackColor = True
        '
        'Button1Open
        '
        Me.Button1Open.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button1Open.Location = New System.Drawing.Point(446, 277)
        Me.Button1Open.Margin = New System.Windows.Forms.Padding(2)
        Me.Button1Open.Name = "Button1Open"
        Me.Button1Open.Size = New System.Drawing.Size(120, 40)
        Me.Button1Open.TabIndex = 18
        Me.Button1Open.Text = "打 开"
        Me.Button1Open.UseVisualStyleBackColor = True
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.TextBox1PN)
        Me.GroupBox10.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox10.Location = New System.Drawing.Point(11, 277)
        Me.GroupBox10.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox10.Size = New System.Drawing.Size(428, 224)
        Me.GroupBox10.TabIndex = 3
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = " 点名,水平角,斜距,垂直角往,仪器高,镜高,垂直角返,仪器高,镜高"
        '
        'TextBox1PN
        '
        Me.TextBox1PN.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox1PN.Location = New System.Drawing.Point(9, 18)
        Me.TextBox1PN.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox1PN.Multiline = True
        Me.TextBox1PN.Name = "TextBox1PN"
        Me.TextBox1PN.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox1PN.Size = New System.Drawing.Size(406, 201)
        Me.TextBox1PN.TabIndex = 17
        Me.TextBox1PN.Text = "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GroupBox5)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.PictureBox1)
        Me.GroupBox1.Controls.Add(Me.ComboBox1CS)
        Me.GroupBox1.Controls.Add(Me.TextBox1B)
        Me.GroupBox1.Controls.Add(Me.TextBox1JSZ)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.TextBox1P)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.TextBox1AH)
        Me.GroupBox1.Controls.Add(Me.TextBox1BY)
        Me.GroupBox1.Controls.Add(Me.TextBox1AY)
        Me.GroupBox1.Controls.Add(Me.TextBox1BX)
        Me.GroupBox1.Controls.Add(Me.TextBox1AX)
        Me.GroupBox1.Controls.Add(Me.TextBox1A)
        Me.GroupBox1.Controls.Add(Me.TextBox1N)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.TextBox1DXName)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(11, 8)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Size = New System.Drawing.Size(555, 264)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label1DJ)
        Me.GroupBox5.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(323, 209)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox5.Size = New System.Drawing.Size(225, 52)
        Me.GroupBox5.TabIndex = 24
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "导线等级"
        '
        'Label1DJ
        '
        Me.Label1DJ.AutoSize = True
        Me.Label1DJ.Font = New System.Drawing.Font("宋体", 13.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label1DJ.ForeColor = System.Drawing.Color.Red
        Me.Label1DJ.Location = New System.Drawing.Point(73, 20)
        Me.Label1DJ.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1DJ.Name = "Label1DJ"
        Me.Label1DJ.Size = New System.Drawing.Size(89, 19)
        Me.Label1DJ.TabIndex = 0
        Me.Label1DJ.Text = "导线等级"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ComboBox14)
        Me.GroupBox2.Controls.Add(Me.ComboBox12)
        Me.GroupBox2.Controls.Add(Me.ComboBox13)
        Me.GroupBox2.Controls.Add(Me.ComboBox11)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(19, 183)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox2.Size = New System.Drawing.Size(300, 78)
        Me.GroupBox2.TabIndex = 23
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "两差改正参数选择"
        '
        'ComboBox14
        '
        Me.ComboBox14.DropDownHeight = 200
        Me.ComboBox14.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox14.FormattingEnabled = True
        Me.ComboBox14.IntegralHeight = False
        Me.ComboBox14.Location = New System.Drawing.Point(235, 50)
        Me.ComboBox14.Margin = New System.Windows.Forms.Padding(2)
        Me.ComboBox14.Name = "ComboBox14"
        Me.ComboBox14.Size = New System.Drawing.Size(57, 22)
        Me.ComboBox14.TabIndex = 16
        Me.ComboBox14.Text = "0.05"
        Me.ComboBox14.Visible = False
        '
        'ComboBox12
        '
        Me.ComboBox12.DropDownHeight = 200
        Me.ComboBox12.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox12.FormattingEnabled = True
        Me.ComboBox12.IntegralHeight = False
        Me.ComboBox12.Location = New System.Drawing.Point(96, 50)
        Me.ComboBox12.Margin = New System.Windows.Forms.Padding(2)
        Me.ComboBox12.Name = "ComboBox12"
        Me.ComboBox12.Size = New System.Drawing.Size(56, 22)
        Me.ComboBox12.TabIndex = 14
        Me.ComboBox12.Text = "0.12"
        '
        'ComboBox13
        '
        Me.ComboBox13.DropDownHeight = 200
        Me.ComboBox13.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox13.FormattingEnabled = True
        Me.ComboBox13.IntegralHeight = False
        Me.ComboBox13.Location = New System.Drawing.Point(235, 22)
        Me.ComboBox13.Margin = New System.Windows.Forms.Padding(2)
        Me.ComboBox13.Name = "ComboBox13"
        Me.ComboBox13.Size = New System.Drawing.Size(57, 22)
        Me.ComboBox13.TabIndex = 15
        Me.ComboBox13.Text = "0.05"
        '
        'ComboBox11
        '
        Me.ComboBox11.DropDownHeight = 200
        Me.ComboBox11.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox11.FormattingEnabled = True
        Me.ComboBox11.IntegralHeight = False
        Me.ComboBox11.ItemHeight = 14
        Me.ComboBox11.Location = New System.Drawing.Point(96, 22)
        Me.ComboBox11.Margin = New System.Windows.Forms.Padding(2)
        Me.ComboBox11.Name = "ComboBox11"
        Me.ComboBox11.Size = New System.Drawing.Size(56, 22)
        Me.ComboBox11.TabIndex = 13
        Me.ComboBox11.Text = "36"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label16.Location = New System.Drawing.Point(160, 54)
        Me.Label16.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(77, 12)
        Me.Label16.TabIndex = 1
        Me.Label16.Text = "闭合差允许值"
        Me.Label16.Visible = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label14.Location = New System.Drawing.Point(20, 54)
        Me.Label14.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(77, 12)
        Me.Label14.TabIndex = 1
        Me.Label14.Text = "大气折光系数"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label15.Location = New System.Drawing.Point(160, 26)
        Me.Label15.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(77, 12)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "往返高差限差"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label13.Location = New System.Drawing.Point(20, 26)
        Me.Label13.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(77, 12)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "测区平均纬度"
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(323, 19)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(226, 185)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 22
        Me.PictureBox1.TabStop = False
        '
        'ComboBox1CS
        '
        Me.ComboBox1CS.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox1CS.FormattingEnabled = True
        Me.ComboBox1CS.Items.AddRange(New Object() {"1.5", "2.5", "5", "8", "12", "20", "30"})
        Me.ComboBox1CS.Location = New System.Drawing.Point(266, 46)
        Me.ComboBox1CS.Margin = New System.Windows.Forms.Padding(2)
        Me.ComboBox1CS.Name = "ComboBox1CS"
        Me.ComboBox1CS.Size = New System.Drawing.Size(49, 22)
        Me.ComboBox1CS.TabIndex = 5
        Me.ComboBox1CS.Text = "2.5"
        '
        'TextBox1B
        '
        Me.TextBox1B.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox1B.Location = New System.Drawing.Point(215, 74)
        Me.TextBox1B.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox1B.MaxLength = 12
        Me.TextBox1B.Name = "TextBox1B"
        Me.TextBox1B.Size = New System.Drawing.Size(69, 24)
        Me.TextBox1B.TabIndex = 10
        '
        'TextBox1JSZ
        '
        Me.TextBox1JSZ.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox1JSZ.Location = New System.Drawing.Point(246, 19)
        Me.TextBox1JSZ.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox1JSZ.MaxLength = 15
        Me.TextBox1JSZ.Name = "TextBox1JSZ"
        Me.TextBox1JSZ.Size = New System.Drawing.Size(68, 21)
        Me.TextBox1JSZ.TabIndex = 2
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(200, 132)
        Me.Label12.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(15, 17)
        Me.Label12.TabIndex = 18
        Me.Label12.Text = "Y"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(200, 105)
        Me.Label11.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(16, 17)
        Me.Label11.TabIndex = 17
        Me.Label11.Text = "X"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(172, 78)
        Me.Label10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(44, 17)
        Me.Label10.TabIndex = 16
        Me.Label10.Text = "定向点"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(212, 50)
        Me.Label9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(56, 17)
        Me.Label9.TabIndex = 15
        Me.Label9.Text = "控制参数"
        '
        'TextBox1P
        '
        Me.TextBox1P.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox1P.Location = New System.Drawing.Point(178, 47)
        Me.TextBox1P.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox1P.MaxLength = 2
        Me.TextBox1P.Name = "TextBox1P"
        Me.TextBox1P.Size = New System.Drawing.Size(32, 24)
        Me.TextBox1P.TabIndex = 4
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(112, 51)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(68, 17)
        Me.Label8.TabIndex = 13
        Me.Label8.Text = "角度中误差"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(56, 159)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(17, 17)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "H"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(56, 132)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(15, 17)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Y"
        '
        'TextBox1AH
        '
        Me.TextBox1AH.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox1AH.Location = New System.Drawing.Point(71, 155)
        Me.TextBox1AH.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox1AH.MaxLength = 9
        Me.TextBox1AH.Name = "TextBox1AH"
        Me.TextBox1AH.Size = New System.Drawing.Size(68, 24)
        Me.TextBox1AH.TabIndex = 9
        '
        'TextBox1BY
        '
        Me.TextBox1BY.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox1BY.Location = New System.Drawing.Point(215, 128)
        Me.TextBox1BY.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox1BY.MaxLength = 14
        Me.TextBox1BY.Name = "TextBox1BY"
        Me.TextBox1BY.Size = New System.Drawing.Size(99, 24)
        Me.TextBox1BY.TabIndex = 12
        '
        'TextBox1AY
        '
        Me.TextBox1AY.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox1AY.Location = New System.Drawing.Point(71, 128)
        Me.TextBox1AY.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox1AY.MaxLength = 14
        Me.TextBox1AY.Name = "TextBox1AY"
        Me.TextBox1AY.Size = New System.Drawing.Size(99, 24)
        Me.TextBox1AY.TabIndex = 8
        '
        'TextBox1BX
        '
        Me.TextBox1BX.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox1BX.Location = New System.Drawing.Point(215, 101)
        Me.TextBox1BX.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox1BX.MaxLength = 14
        Me.TextBox1BX.Name = "TextBox1BX"
        Me.TextBox1BX.Size = New System.Drawing.Size(99, 24)
        Me.TextBox1BX.TabIndex = 11
        '
        'TextBox1AX
        '
        Me.TextBox1AX.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox1AX.Location = New System.Drawing.Point(71, 101)
        Me.TextBox1AX.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox1AX.MaxLength = 14
        Me.TextBox1AX.Name = "TextBox1AX"
        Me.TextBox1AX.Size = New System.Drawing.Size(99, 24)
        Me.TextBox1AX.TabIndex = 7
        '
        'TextBox1A
        '
        Me.TextBox1A.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox1A.Location = New System.Drawing.Point(71, 74)
        Me.TextBox1A.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox1A.MaxLength = 12
        Me.TextBox1A.Name = "TextBox1A"
        Me.TextBox1A.Size = New System.Drawing.Size(68, 24)
        Me.TextBox1A.TabIndex = 6
        '
        'TextBox1N
        '
        Me.TextBox1N.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox1N.Location = New System.Drawing.Point(71, 47)
        Me.TextBox1N.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox1N.MaxLength = 2
        Me.TextBox1N.Name = "TextBox1N"
        Me.TextBox1N.Size = New System.Drawing.Size(34, 24)
        Me.TextBox1N.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(194, 25)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(44, 17)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "计算者"
        '
        'TextBox1DXName
        '
        Me.TextBox1DXName.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox1DXName.Location = New System.Drawing.Point(71, 19)
        Me.TextBox1DXName.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox1DXName.MaxLength = 15
        Me.TextBox1DXName.Name = "TextBox1DXName"
        Me.TextBox1DXName.Size = New System.Drawing.Size(114, 21)
        Me.TextBox1DXName.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(56, 105)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(16, 17)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "X"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(28, 78)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(44, 17)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "起算点"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(39, 51)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(32, 17)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "边数"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 25)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "导线名称"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage2.Controls.Add(Me.Button2Close)
        Me.TabPage2.Controls.Add(Me.Button2Clear)
        Me.TabPage2.Controls.Add(Me.Button2JiSuan)
        Me.TabPage2.Controls.Add(Me.Button2Save)
        Me.TabPage2.Controls.Add(Me.Button2Open)
        Me.TabPage2.Controls.Add(Me.GroupBox11)
        Me.TabPage2.Controls.Add(Me.GroupBox4)
        Me.TabPage2.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TabPage2.Location = New System.Drawing.Point(4, 26)
        Me.TabPage2.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(2)
        Me.TabPage2.Size = New System.Drawing.Size(577, 502)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = " 无定向导线平差计算 "
        '
        'Button2Close
        '
        Me.Button2Close.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button2Close.Location = New System.Drawing.Point(446, 461)
        Me.Button2Close.Margin = New System.Windows.Forms.Padding(2)
        Me.Button2Close.Name = "Button2Close"
        Me.Button2Close.Size = New System.Drawing.Size(120, 40)
        Me.Button2Close.TabIndex = 43
        Me.Button2Close.Text = "关 闭"
        Me.Button2Close.UseVisualStyleBackColor = True
        '
        'Button2Clear
        '
        Me.Button2Clear.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button2Clear.Location = New System.Drawing.Point(446, 414)
        Me.Button2Clear.Margin = New System.Windows.Forms.Padding(2)
        Me.Button2Clear.Name = "Button2Clear"
        Me.Button2Clear.Size = New System.Drawing.Size(120, 40)
        Me.Button2Clear.TabIndex = 42
        Me.Button2Clear.Text = "清 除"
        Me.Button2Clear.UseVisualStyleBackColor = True
        '
        'Button2JiSuan
        '
        Me.Button2JiSuan.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button2JiSuan.Location = New System.Drawing.Point(446, 366)
        Me.Button2JiSuan.Margin = New System.Windows.Forms.Padding(2)
        Me.Button2JiSuan.Name = "Button2JiSuan"
        Me.Button2JiSuan.Size = New System.Drawing.Size(120, 40)
        Me.Button2JiSuan.TabIndex = 41
        Me.Button2JiSuan.Text = "计 算"
        Me.Button2JiSuan.UseVisualStyleBackColor = True
        '
        'Button2Save
        '
        Me.Button2Save.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button2Save.Location = New System.Drawing.Point(446, 322)
        Me.Button2Save.Margin = New System.Windows.Forms.Padding(2)
        Me.Button2Save.Name = "Button2Save"
        Me.Button2Save.Size = New System.Drawing.Size(120, 40)
        Me.Button2Save.TabIndex = 40
        Me.Button2Save.Text = "保 存"
        Me.Button2Save.UseVisualStyleBackColor = True
        '
        'Button2Open
        '
        Me.Button2Open.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button2Open.Location = New System.Drawing.Point(446, 277)
        Me.Button2Open.Margin = New System.Windows.Forms.Padding(2)
        Me.Button2Open.Name = "Button2Open"
        Me.Button2Open.Size = New System.Drawing.Size(120, 40)
        Me.Button2Open.TabIndex = 39
        Me.Button2Open.Text = "打 开"
        Me.Button2Open.UseVisualStyleBackColor = True
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.TextBox2PN)
        Me.GroupBox11.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox11.Location = New System.Drawing.Point(11, 277)
        Me.GroupBox11.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox11.Size = New System.Drawing.Size(428, 224)
        Me.GroupBox11.TabIndex = 9
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = " 点名,水平角,斜距,垂直角往,仪器高,镜高,垂直角返,仪器高,镜高"
        '
        'TextBox2PN
        '
        Me.TextBox2PN.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox2PN.Location = New System.Drawing.Point(9, 18)
        Me.TextBox2PN.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox2PN.Multiline = True
        Me.TextBox2PN.Name = "TextBox2PN"
        Me.TextBox2PN.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox2PN.Size = New System.Drawing.Size(406, 201)
        Me.TextBox2PN.TabIndex = 38
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.GroupBox6)
        Me.GroupBox4.Controls.Add(Me.GroupBox3)
        Me.GroupBox4.Controls.Add(Me.PictureBox2)
        Me.GroupBox4.Controls.Add(Me.ComboBox2CS)
        Me.GroupBox4.Controls.Add(Me.TextBox2B)
        Me.GroupBox4.Controls.Add(Me.TextBox2JSZ)
        Me.GroupBox4.Controls.Add(Me.Label21)
        Me.GroupBox4.Controls.Add(Me.Label22)
        Me.GroupBox4.Controls.Add(Me.Label23)
        Me.GroupBox4.Controls.Add(Me.Label24)
        Me.GroupBox4.Controls.Add(Me.TextBox2P)
        Me.GroupBox4.Controls.Add(Me.Label25)
        Me.GroupBox4.Controls.Add(Me.Label33)
        Me.GroupBox4.Controls.Add(Me.Label26)
        Me.GroupBox4.Controls.Add(Me.Label27)
        Me.GroupBox4.Controls.Add(Me.TextBox2BH)
        Me.GroupBox4.Controls.Add(Me.TextBox2AH)
        Me.GroupBox4.Controls.Add(Me.TextBox2BY)
        Me.GroupBox4.Controls.Add(Me.TextBox2AY)
        Me.GroupBox4.Controls.Add(Me.TextBox2BX)
        Me.GroupBox4.Controls.Add(Me.TextBox2AX)
        Me.GroupBox4.Controls.Add(Me.TextBox2A)
        Me.GroupBox4.Controls.Add(Me.TextBox2N)
        Me.GroupBox4.Controls.Add(Me.Label28)
        Me.GroupBox4.Controls.Add(Me.TextBox2DXName)
        Me.GroupBox4.Controls.Add(Me.Label29)
        Me.GroupBox4.Controls.Add(Me.Label30)
        Me.GroupBox4.Controls.Add(Me.Label31)
        Me.GroupBox4.Controls.Add(Me.Label32)
        Me.GroupBox4.Location = New System.Drawing.Point(11, 8)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox4.Size = New System.Drawing.Size(555, 264)
        Me.GroupBox4.TabIndex = 2
        Me.GroupBox4.TabStop = False
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label2DJ)
        Me.GroupBox6.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(323, 209)
        Me.GroupBox6.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox6.Size = New System.Drawing.Size(225, 52)
        Me.GroupBox6.TabIndex = 25
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "导线等级"
        '
        'Label2DJ
        '
        Me.Label2DJ.AutoSize = True
        Me.Label2DJ.Font = New System.Drawing.Font("宋体", 13.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label2DJ.ForeColor = System.Drawing.Color.Red
        Me.Label2DJ.Location = New System.Drawing.Point(73, 20)
        Me.Label2DJ.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2DJ.Name = "Label2DJ"
        Me.Label2DJ.Size = New System.Drawing.Size(89, 19)
        Me.Label2DJ.TabIndex = 0
        Me.Label2DJ.Text = "导线等级"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.ComboBox24)
        Me.GroupBox3.Controls.Add(Me.ComboBox22)
        Me.GroupBox3.Controls.Add(Me.ComboBox23)
        Me.GroupBox3.Controls.Add(Me.ComboBox21)
        Me.GroupBox3.Controls.Add(Me.Label17)
        Me.GroupBox3.Controls.Add(Me.Label18)
        Me.GroupBox3.Controls.Add(Me.Label19)
        Me.GroupBox3.Controls.Add(Me.Label20)
        Me.GroupBox3.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(19, 183)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox3.Size = New System.Drawing.Size(300, 78)
        Me.GroupBox3.TabIndex = 23
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "两差改正参数选择"
        '
        'ComboBox24
        '
        Me.ComboBox24.DropDownHeight = 200
        Me.ComboBox24.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox24.FormattingEnabled = True
        Me.ComboBox24.IntegralHeight = False
        Me.ComboBox24.Location = New System.Drawing.Point(235, 50)
        Me.ComboBox24.Margin = New System.Windows.Forms.Padding(2)
        Me.ComboBox24.Name = "ComboBox24"
        Me.ComboBox24.Size = New System.Drawing.Size(57, 22)
        Me.ComboBox24.TabIndex = 37
        Me.ComboBox24.Text = "0.08"
        Me.ComboBox24.Visible = False
        '
        'ComboBox22
        '
        Me.ComboBox22.DropDownHeight = 200
        Me.ComboBox22.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox22.FormattingEnabled = True
        Me.ComboBox22.IntegralHeight = False
        Me.ComboBox22.Location = New System.Drawing.Point(96, 50)
        Me.ComboBox22.Margin = New System.Windows.Forms.Padding(2)
        Me.ComboBox22.Name = "ComboBox22"
        Me.ComboBox22.Size = New System.Drawing.Size(56, 22)
        Me.ComboBox22.TabIndex = 35
        Me.ComboBox22.Text = "0.12"
        '
        'ComboBox23
        '
        Me.ComboBox23.DropDownHeight = 200
        Me.ComboBox23.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox23.FormattingEnabled = True
        Me.ComboBox23.IntegralHeight = False
        Me.ComboBox23.Location = New System.Drawing.Point(235, 22)
        Me.ComboBox23.Margin = New System.Windows.Forms.Padding(2)
        Me.ComboBox23.Name = "ComboBox23"
        Me.ComboBox23.Size = New System.Drawing.Size(57, 22)
        Me.ComboBox23.TabIndex = 36
        Me.ComboBox23.Text = "0.08"
        '
        'ComboBox21
        '
        Me.ComboBox21.DropDownHeight = 200
        Me.ComboBox21.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox21.FormattingEnabled = True
        Me.ComboBox21.IntegralHeight = False
        Me.ComboBox21.Location = New System.Drawing.Point(96, 22)
        Me.ComboBox21.Margin = New System.Windows.Forms.Padding(2)
        Me.ComboBox21.Name = "ComboBox21"
        Me.ComboBox21.Size = New System.Drawing.Size(56, 22)
        Me.ComboBox21.TabIndex = 34
        Me.ComboBox21.Text = "36"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label17.Location = New System.Drawing.Point(160, 54)
        Me.Label17.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(77, 12)
        Me.Label17.TabIndex = 1
        Me.Label17.Text = "闭合差允许值"
        Me.Label17.Visible = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label18.Location = New System.Drawing.Point(20, 54)
        Me.Label18.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(77, 12)
        Me.Label18.TabIndex = 1
        Me.Label18.Text = "大气折光系数"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label19.Location = New System.Drawing.Point(160, 26)
        Me.Label19.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(77, 12)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "往返高差限差"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label20.Location = New System.Drawing.Point(20, 26)
        Me.Label20.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(77, 12)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "测区平均纬度"
        '
        'PictureBox2
        '
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(323, 19)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(2)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(226, 185)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 22
        Me.PictureBox2.TabStop = False
        '
        'ComboBox2CS
        '
        Me.ComboBox2CS.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox2CS.FormattingEnabled = True
        Me.ComboBox2CS.Items.AddRange(New Object() {"1.5", "2.5", "5", "8", "12", "20", "30"})
        Me.ComboBox2CS.Location = New System.Drawing.Point(266, 46)
        Me.ComboBox2CS.Margin = New System.Windows.Forms.Padding(2)
        Me.ComboBox2CS.Name = "ComboBox2CS"
        Me.ComboBox2CS.Size = New System.Drawing.Size(49, 22)
        Me.ComboBox2CS.TabIndex = 25
        Me.ComboBox2CS.Text = "2.5"
        '
        'TextBox2B
        '
        Me.TextBox2B.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox2B.Location = New System.Drawing.Point(215, 74)
        Me.TextBox2B.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox2B.MaxLength = 12
        Me.TextBox2B.Name = "TextBox2B"
        Me.TextBox2B.Size = New System.Drawing.Size(69, 24)
        Me.TextBox2B.TabIndex = 30
        '
        'TextBox2JSZ
        '
        Me.TextBox2JSZ.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox2JSZ.Location = New System.Drawing.Point(246, 19)
        Me.TextBox2JSZ.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox2JSZ.MaxLength = 15
        Me.TextBox2JSZ.Name = "TextBox2JSZ"
        Me.TextBox2JSZ.Size = New System.Drawing.Size(68, 21)
        Me.TextBox2JSZ.TabIndex = 22
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(200, 132)
        Me.Label21.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(15, 17)
        Me.Label21.TabIndex = 18
        Me.Label21.Text = "Y"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(200, 105)
        Me.Label22.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(16, 17)
        Me.Label22.TabIndex = 17
        Me.Label22.Text = "X"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(172, 78)
        Me.Label23.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(44, 17)
        Me.Label23.TabIndex = 16
        Me.Label23.Text = "闭合点"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(212, 50)
        Me.Label24.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(56, 17)
        Me.Label24.TabIndex = 15
        Me.Label24.Text = "控制参数"
        '
        'TextBox2P
        '
        Me.TextBox2P.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox2P.Location = New System.Drawing.Point(178, 47)
        Me.TextBox2P.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox2P.MaxLength = 2
        Me.TextBox2P.Name = "TextBox2P"
        Me.TextBox2P.Size = New System.Drawing.Size(32, 24)
        Me.TextBox2P.TabIndex = 24
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(112, 51)
        Me.Label25.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(68, 17)
        Me.Label25.TabIndex = 13
        Me.Label25.Text = "角度中误差"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(200, 159)
        Me.Label33.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(17, 17)
        Me.Label33.TabIndex = 12
        Me.Label33.Text = "H"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(56, 159)
        Me.Label26.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(17, 17)
        Me.Label26.TabIndex = 12
        Me.Label26.Text = "H"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(56, 132)
        Me.Label27.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(15, 17)
        Me.Label27.TabIndex = 11
        Me.Label27.Text = "Y"
        '
        'TextBox2BH
        '
        Me.TextBox2BH.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox2BH.Location = New System.Drawing.Point(215, 155)
        Me.TextBox2BH.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox2BH.MaxLength = 9
        Me.TextBox2BH.Name = "TextBox2BH"
        Me.TextBox2BH.Size = New System.Drawing.Size(68, 24)
        Me.TextBox2BH.TabIndex = 33
        '
        'TextBox2AH
        '
        Me.TextBox2AH.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox2AH.Location = New System.Drawing.Point(71, 155)
        Me.TextBox2AH.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox2AH.MaxLength = 9
        Me.TextBox2AH.Name = "TextBox2AH"
        Me.TextBox2AH.Size = New System.Drawing.Size(68, 24)
        Me.TextBox2AH.TabIndex = 29
        '
        'TextBox2BY
        '
        Me.TextBox2BY.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox2BY.Location = New System.Drawing.Point(215, 128)
        Me.TextBox2BY.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox2BY.MaxLength = 14
        Me.TextBox2BY.Name = "TextBox2BY"
        Me.TextBox2BY.Size = New System.Drawing.Size(99, 24)
        Me.TextBox2BY.TabIndex = 32
        '
        'TextBox2AY
        '
        Me.TextBox2AY.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox2AY.Location = New System.Drawing.Point(71, 128)
        Me.TextBox2AY.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox2AY.MaxLength = 14
        Me.TextBox2AY.Name = "TextBox2AY"
        Me.TextBox2AY.Size = New System.Drawing.Size(99, 24)
        Me.TextBox2AY.TabIndex = 28
        '
        'TextBox2BX
        '
        Me.TextBox2BX.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox2BX.Location = New System.Drawing.Point(215, 101)
        Me.TextBox2BX.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox2BX.MaxLength = 14
        Me.TextBox2BX.Name = "TextBox2BX"
        Me.TextBox2BX.Size = New System.Drawing.Size(99, 24)
        Me.TextBox2BX.TabIndex = 31
        '
        'TextBox2AX
        '
        Me.TextBox2AX.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox2AX.Location = New System.Drawing.Point(71, 101)
        Me.TextBox2AX.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox2AX.MaxLength = 14
        Me.TextBox2AX.Name = "TextBox2AX"
        Me.TextBox2AX.Size = New System.Drawing.Size(99, 24)
        Me.TextBox2AX.TabIndex = 27
        '
        'TextBox2A
        '
        Me.TextBox2A.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox2A.Location = New System.Drawing.Point(71, 74)
        Me.TextBox2A.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox2A.MaxLength = 12
        Me.TextBox2A.Name = "TextBox2A"
        Me.TextBox2A.Size = New System.Drawing.Size(69, 24)
        Me.TextBox2A.TabIndex = 26
        '
        'TextBox2N
        '
        Me.TextBox2N.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox2N.Location = New System.Drawing.Point(71, 47)
        Me.TextBox2N.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox2N.MaxLength = 2
        Me.TextBox2N.Name = "TextBox2N"
        Me.TextBox2N.Size = New System.Drawing.Size(34, 24)
        Me.TextBox2N.TabIndex = 23
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(194, 25)
        Me.Label28.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(44, 17)
        Me.Label28.TabIndex = 5
        Me.Label28.Text = "计算者"
        '
        'TextBox2DXName
        '
        Me.TextBox2DXName.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox2DXName.Location = New System.Drawing.Point(71, 19)
        Me.TextBox2DXName.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox2DXName.MaxLength = 15
        Me.TextBox2DXName.Name = "TextBox2DXName"
        Me.TextBox2DXName.Size = New System.Drawing.Size(114, 21)
        Me.TextBox2DXName.TabIndex = 21
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(56, 105)
        Me.Label29.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(16, 17)
        Me.Label29.TabIndex = 3
        Me.Label29.Text = "X"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(28, 78)
        Me.Label30.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(44, 17)
        Me.Label30.TabIndex = 2
        Me.Label30.Text = "起算点"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(39, 51)
        Me.Label31.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(32, 17)
        Me.Label31.TabIndex = 1
        Me.Label31.Text = "边数"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(16, 25)
        Me.Label32.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(56, 17)
        Me.Label32.TabIndex = 0
        Me.Label32.Text = "导线名称"
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage3.Controls.Add(Me.Button3Close)
        Me.TabPage3.Controls.Add(Me.Button3Clear)
        Me.TabPage3.Controls.Add(Me.Button3JiSuan)
        Me.TabPage3.Controls.Add(Me.Button3Save)
        Me.TabPage3.Controls.Add(Me.Button3Open)
        Me.TabPage3.Controls.Add(Me.GroupBox12)
        Me.TabPage3.Controls.Add(Me.GroupBox7)
        Me.TabPage3.Location = New System.Drawing.Point(4, 26)
        Me.TabPage3.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(2)
        Me.TabPage3.Size = New System.Drawing.Size(577, 502)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = " 附合导线平差计算 "
        '
        'Button3Close
        '
        Me.Button3Close.Location = New System.Drawing.Point(446, 473)
        Me.Button3Close.Margin = New System.Windows.Forms.Padding(2)
        Me.Button3Close.Name = "Button3Close"
        Me.Button3Close.Size = New System.Drawing.Size(120, 28)
        Me.Button3Close.TabIndex = 59
        Me.Button3Close.Text = "关 闭"
        Me.Button3Close.UseVisualStyleBackColor = True
        '
        'Button3Clear
        '
        Me.Button3Clear.Location = New System.Drawing.Point(446, 439)
        Me.Button3Clear.Margin = New System.Windows.Forms.Padding(2)
        Me.Button3Clear.Name = "Button3Clear"
        Me.Button3Clear.Size = New System.Drawing.Size(120, 28)
        Me.Button3Clear.TabIndex = 58
        Me.Button3Clear.Text = "清 除"
        Me.Button3Clear.UseVisualStyleBackColor = True
        '
        'Button3JiSuan
        '
        Me.Button3JiSuan.Location = New System.Drawing.Point(446, 406)
        Me.Button3JiSuan.Margin = New System.Windows.Forms.Padding(2)
        Me.Button3JiSuan.Name = "Button3JiSuan"
        Me.Button3JiSuan.Size = New System.Drawing.Size(120, 28)
        Me.Button3JiSuan.TabIndex = 57
        Me.Button3JiSuan.Text = "计 算"
        Me.Button3JiSuan.UseVisualStyleBackColor = True
        '
        'Button3Save
        '
        Me.Button3Save.Location = New System.Drawing.Point(446, 374)
        Me.Button3Save.Margin = New System.Windows.Forms.Padding(2)
        Me.Button3Save.Name = "Button3Save"
        Me.Button3Save.Size = New System.Drawing.Size(120, 28)
        Me.Button3Save.TabIndex = 56
        Me.Button3Save.Text = "保 存"
        Me.Button3Save.UseVisualStyleBackColor = True
        '
        'Button3Open
        '
        Me.Button3Open.Location = New System.Drawing.Point(446, 341)
        Me.Button3Open.Margin = New System.Windows.Forms.Padding(2)
        Me.Button3Open.Name = "Button3Open"
        Me.Button3Open.Size = New System.Drawing.Size(120, 28)
        Me.Button3Open.TabIndex = 55
        Me.Button3Open.Text = "打 开"
        Me.Button3Open.UseVisualStyleBackColor = True
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.TextBox3PN)
        Me.GroupBox12.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox12.Location = New System.Drawing.Point(11, 341)
        Me.GroupBox12.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox12.Size = New System.Drawing.Size(428, 160)
        Me.GroupBox12.TabIndex = 9
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = " 点名,水平角,斜距,垂直角往,仪器高,镜高,垂直角返,仪器高,镜高"
        '
        'TextBox3PN
        '
        Me.TextBox3PN.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox3PN.Location = New System.Drawing.Point(9, 18)
        Me.TextBox3PN.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox3PN.Multiline = True
        Me.TextBox3PN.Name = "TextBox3PN"
        Me.TextBox3PN.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox3PN.Size = New System.Drawing.Size(406, 133)
        Me.TextBox3PN.TabIndex = 54
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.GroupBox9)
        Me.GroupBox7.Controls.Add(Me.TextBox3D)
        Me.GroupBox7.Controls.Add(Me.Label57)
        Me.GroupBox7.Controls.Add(Me.Label58)
        Me.GroupBox7.Controls.Add(Me.Label59)
        Me.GroupBox7.Controls.Add(Me.TextBox3DY)
        Me.GroupBox7.Controls.Add(Me.TextBox3DX)
        Me.GroupBox7.Controls.Add(Me.TextBox3C)
        Me.GroupBox7.Controls.Add(Me.Label54)
        Me.GroupBox7.Controls.Add(Me.Label55)
        Me.GroupBox7.Controls.Add(Me.Label56)
        Me.GroupBox7.Controls.Add(Me.TextBox3CY)
        Me.GroupBox7.Controls.Add(Me.TextBox3CX)
        Me.GroupBox7.Controls.Add(Me.GroupBox8)
        Me.GroupBox7.Controls.Add(Me.PictureBox3)
        Me.GroupBox7.Controls.Add(Me.ComboBox3CS)
        Me.GroupBox7.Controls.Add(Me.TextBox3B)
        Me.GroupBox7.Controls.Add(Me.TextBox3JSZ)
        Me.GroupBox7.Controls.Add(Me.Label41)
        Me.GroupBox7.Controls.Add(Me.Label42)
        Me.GroupBox7.Controls.Add(Me.Label43)
        Me.GroupBox7.Controls.Add(Me.Label44)
        Me.GroupBox7.Controls.Add(Me.TextBox3P)
        Me.GroupBox7.Controls.Add(Me.Label45)
        Me.GroupBox7.Controls.Add(Me.Label46)
        Me.GroupBox7.Controls.Add(Me.Label47)
        Me.GroupBox7.Controls.Add(Me.Label48)
        Me.GroupBox7.Controls.Add(Me.TextBox3BH)
        Me.GroupBox7.Controls.Add(Me.TextBox3AH)
        Me.GroupBox7.Controls.Add(Me.TextBox3BY)
        Me.GroupBox7.Controls.Add(Me.TextBox3AY)
        Me.GroupBox7.Controls.Add(Me.TextBox3BX)
        Me.GroupBox7.Controls.Add(Me.TextBox3AX)
        Me.GroupBox7.Controls.Add(Me.TextBox3A)
        Me.GroupBox7.Controls.Add(Me.TextBox3N)
        Me.GroupBox7.Controls.Add(Me.Label49)
        Me.GroupBox7.Controls.Add(Me.TextBox3DXName)
        Me.GroupBox7.Controls.Add(Me.Label50)
        Me.GroupBox7.Controls.Add(Me.Label51)
        Me.GroupBox7.Controls.Add(Me.Label52)
        Me.GroupBox7.Controls.Add(Me.Label53)
        Me.GroupBox7.Location = New System.Drawing.Point(11, 8)
        Me.GroupBox7.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox7.Size = New System.Drawing.Size(555, 328)
        Me.GroupBox7.TabIndex = 3
        Me.GroupBox7.TabStop = False
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.ComboBox34)
        Me.GroupBox9.Controls.Add(Me.ComboBox32)
        Me.GroupBox9.Controls.Add(Me.ComboBox33)
        Me.GroupBox9.Controls.Add(Me.ComboBox31)
        Me.GroupBox9.Controls.Add(Me.Label37)
        Me.GroupBox9.Controls.Add(Me.Label38)
        Me.GroupBox9.Controls.Add(Me.Label39)
        Me.GroupBox9.Controls.Add(Me.Label40)
        Me.GroupBox9.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox9.Location = New System.Drawing.Point(19, 268)
        Me.GroupBox9.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox9.Size = New System.Drawing.Size(530, 54)
        Me.GroupBox9.TabIndex = 23
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "两差改正参数选择"
        '
        'ComboBox34
        '
        Me.ComboBox34.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox34.FormattingEnabled = True
        Me.ComboBox34.Location = New System.Drawing.Point(472, 22)
        Me.ComboBox34.Margin = New System.Windows.Forms.Padding(2)
        Me.ComboBox34.Name = "ComboBox34"
        Me.ComboBox34.Size = New System.Drawing.Size(54, 22)
        Me.ComboBox34.TabIndex = 53
        Me.ComboBox34.Text = "0.05"
        '
        'ComboBox32
        '
        Me.ComboBox32.DropDownHeight = 200
        Me.ComboBox32.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox32.FormattingEnabled = True
        Me.ComboBox32.IntegralHeight = False
        Me.ComboBox32.Location = New System.Drawing.Point(208, 22)
        Me.ComboBox32.Margin = New System.Windows.Forms.Padding(2)
        Me.ComboBox32.Name = "ComboBox32"
        Me.ComboBox32.Size = New System.Drawing.Size(54, 22)
        Me.ComboBox32.TabIndex = 51
        Me.ComboBox32.Text = "0.12"
        '
        'ComboBox33
        '
        Me.ComboBox33.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox33.FormattingEnabled = True
        Me.ComboBox33.Location = New System.Drawing.Point(343, 23)
        Me.ComboBox33.Margin = New System.Windows.Forms.Padding(2)
        Me.ComboBox33.Name = "ComboBox33"
        Me.ComboBox33.Size = New System.Drawing.Size(54, 22)
        Me.ComboBox33.TabIndex = 52
        Me.ComboBox33.Text = "0.05"
        '
        'ComboBox31
        '
        Me.ComboBox31.DropDownHeight = 200
        Me.ComboBox31.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox31.FormattingEnabled = True
        Me.ComboBox31.IntegralHeight = False
        Me.ComboBox31.Location = New System.Drawing.Point(90, 22)
        Me.ComboBox31.Margin = New System.Windows.Forms.Padding(2)
        Me.ComboBox31.Name = "ComboBox31"
        Me.ComboBox31.Size = New System.Drawing.Size(38, 22)
        Me.ComboBox31.TabIndex = 50
        Me.ComboBox31.Text = "36"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label37.Location = New System.Drawing.Point(400, 26)
        Me.Label37.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(77, 12)
        Me.Label37.TabIndex = 1
        Me.Label37.Text = "闭合差允许值"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label38.Location = New System.Drawing.Point(132, 26)
        Me.Label38.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(77, 12)
        Me.Label38.TabIndex = 1
        Me.Label38.Text = "大气折光系数"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label39.Location = New System.Drawing.Point(266, 27)
        Me.Label39.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(77, 12)
        Me.Label39.TabIndex = 0
        Me.Label39.Text = "往返高差限差"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label40.Location = New System.Drawing.Point(13, 26)
        Me.Label40.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(77, 12)
        Me.Label40.TabIndex = 0
        Me.Label40.Text = "测区平均纬度"
        '
        'TextBox3D
        '
        Me.TextBox3D.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox3D.Location = New System.Drawing.Point(215, 183)
        Me.TextBox3D.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox3D.MaxLength = 12
        Me.TextBox3D.Name = "TextBox3D"
        Me.TextBox3D.Size = New System.Drawing.Size(69, 24)
        Me.TextBox3D.TabIndex = 47
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(194, 242)
        Me.Label57.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(23, 17)
        Me.Label57.TabIndex = 36
        Me.Label57.Text = "bY"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(194, 214)
        Me.Label58.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(24, 17)
        Me.Label58.TabIndex = 35
        Me.Label58.Text = "bX"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(166, 187)
        Me.Label59.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(52, 17)
        Me.Label59.TabIndex = 34
        Me.Label59.Text = "定向点b"
        '
        'TextBox3DY
        '
        Me.TextBox3DY.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox3DY.Location = New System.Drawing.Point(215, 238)
        Me.TextBox3DY.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox3DY.MaxLength = 14
        Me.TextBox3DY.Name = "TextBox3DY"
        Me.TextBox3DY.Size = New System.Drawing.Size(99, 24)
        Me.TextBox3DY.TabIndex = 49
        '
        'TextBox3DX
        '
        Me.TextBox3DX.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox3DX.Location = New System.Drawing.Point(215, 210)
        Me.TextBox3DX.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox3DX.MaxLength = 14
        Me.TextBox3DX.Name = "TextBox3DX"
        Me.TextBox3DX.Size = New System.Drawing.Size(99, 24)
        Me.TextBox3DX.TabIndex = 48
        '
        'TextBox3C
        '
        Me.TextBox3C.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox3C.Location = New System.Drawing.Point(71, 183)
        Me.TextBox3C.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox3C.MaxLength = 12
        Me.TextBox3C.Name = "TextBox3C"
        Me.TextBox3C.Size = New System.Drawing.Size(69, 24)
        Me.TextBox3C.TabIndex = 44
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(50, 242)
        Me.Label54.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(22, 17)
        Me.Label54.TabIndex = 30
        Me.Label54.Text = "aY"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(50, 214)
        Me.Label55.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(23, 17)
        Me.Label55.TabIndex = 29
        Me.Label55.Text = "aX"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(22, 187)
        Me.Label56.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(51, 17)
        Me.Label56.TabIndex = 28
        Me.Label56.Text = "定向点a"
        '
        'TextBox3CY
        '
        Me.TextBox3CY.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox3CY.Location = New System.Drawing.Point(71, 238)
        Me.TextBox3CY.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox3CY.MaxLength = 14
        Me.TextBox3CY.Name = "TextBox3CY"
        Me.TextBox3CY.Size = New System.Drawing.Size(99, 24)
        Me.TextBox3CY.TabIndex = 46
        '
        'TextBox3CX
        '
        Me.TextBox3CX.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox3CX.Location = New System.Drawing.Point(71, 210)
        Me.TextBox3CX.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox3CX.MaxLength = 14
        Me.TextBox3CX.Name = "TextBox3CX"
        Me.TextBox3CX.Size = New System.Drawing.Size(99, 24)
        Me.TextBox3CX.TabIndex = 45
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Label3DJ)
        Me.GroupBox8.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox8.Location = New System.Drawing.Point(323, 216)
        Me.GroupBox8.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox8.Size = New System.Drawing.Size(225, 44)
        Me.GroupBox8.TabIndex = 25
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "导线等级"
        '
        'Label3DJ
        '
        Me.Label3DJ.AutoSize = True
        Me.Label3DJ.Font = New System.Drawing.Font("宋体", 13.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label3DJ.ForeColor = System.Drawing.Color.Red
        Me.Label3DJ.Location = New System.Drawing.Point(71, 19)
        Me.Label3DJ.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3DJ.Name = "Label3DJ"
        Me.Label3DJ.Size = New System.Drawing.Size(89, 19)
        Me.Label3DJ.TabIndex = 0
        Me.Label3DJ.Text = "导线等级"
        '
        'PictureBox3
        '
        Me.PictureBox3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(323, 19)
        Me.PictureBox3.Margin = New System.Windows.Forms.Padding(2)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(226, 185)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 22
        Me.PictureBox3.TabStop = False
        '
        'ComboBox3CS
        '
        Me.ComboBox3CS.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox3CS.FormattingEnabled = True
        Me.ComboBox3CS.Items.AddRange(New Object() {"1.5", "2.5", "5", "8", "12", "20", "30"})
        Me.ComboBox3CS.Location = New System.Drawing.Point(266, 46)
        Me.ComboBox3CS.Margin = New System.Windows.Forms.Padding(2)
        Me.ComboBox3CS.Name = "ComboBox3CS"
        Me.ComboBox3CS.Size = New System.Drawing.Size(49, 22)
        Me.ComboBox3CS.TabIndex = 35
        Me.ComboBox3CS.Text = "2.5"
        '
        'TextBox3B
        '
        Me.TextBox3B.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox3B.Location = New System.Drawing.Point(215, 74)
        Me.TextBox3B.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox3B.MaxLength = 12
        Me.TextBox3B.Name = "TextBox3B"
        Me.TextBox3B.Size = New System.Drawing.Size(69, 24)
        Me.TextBox3B.TabIndex = 40
        '
        'TextBox3JSZ
        '
        Me.TextBox3JSZ.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox3JSZ.Location = New System.Drawing.Point(246, 19)
        Me.TextBox3JSZ.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox3JSZ.MaxLength = 15
        Me.TextBox3JSZ.Name = "TextBox3JSZ"
        Me.TextBox3JSZ.Size = New System.Drawing.Size(68, 21)
        Me.TextBox3JSZ.TabIndex = 32
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(200, 132)
        Me.Label41.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(15, 17)
        Me.Label41.TabIndex = 18
        Me.Label41.Text = "Y"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(200, 105)
        Me.Label42.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(16, 17)
        Me.Label42.TabIndex = 17
        Me.Label42.Text = "X"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(172, 78)
        Me.Label43.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(44, 17)
        Me.Label43.TabIndex = 16
        Me.Label43.Text = "闭合点"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(212, 50)
        Me.Label44.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(56, 17)
        Me.Label44.TabIndex = 15
        Me.Label44.Text = "控制参数"
        '
        'TextBox3P
        '
        Me.TextBox3P.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox3P.Location = New System.Drawing.Point(178, 47)
        Me.TextBox3P.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox3P.MaxLength = 2
        Me.TextBox3P.Name = "TextBox3P"
        Me.TextBox3P.Size = New System.Drawing.Size(32, 24)
        Me.TextBox3P.TabIndex = 34
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(112, 51)
        Me.Label45.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(68, 17)
        Me.Label45.TabIndex = 13
        Me.Label45.Text = "角度中误差"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(200, 159)
        Me.Label46.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(17, 17)
        Me.Label46.TabIndex = 12
        Me.Label46.Text = "H"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(56, 159)
        Me.Label47.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(17, 17)
        Me.Label47.TabIndex = 12
        Me.Label47.Text = "H"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(56, 132)
        Me.Label48.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(15, 17)
        Me.Label48.TabIndex = 11
        Me.Label48.Text = "Y"
        '
        'TextBox3BH
        '
        Me.TextBox3BH.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox3BH.Location = New System.Drawing.Point(215, 155)
        Me.TextBox3BH.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox3BH.MaxLength = 9
        Me.TextBox3BH.Name = "TextBox3BH"
        Me.TextBox3BH.Size = New System.Drawing.Size(68, 24)
        Me.TextBox3BH.TabIndex = 43
        '
        'TextBox3AH
        '
        Me.TextBox3AH.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox3AH.Location = New System.Drawing.Point(71, 155)
        Me.TextBox3AH.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox3AH.MaxLength = 9
        Me.TextBox3AH.Name = "TextBox3AH"
        Me.TextBox3AH.Size = New System.Drawing.Size(68, 24)
        Me.TextBox3AH.TabIndex = 39
        '
        'TextBox3BY
        '
        Me.TextBox3BY.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox3BY.Location = New System.Drawing.Point(215, 128)
        Me.TextBox3BY.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox3BY.MaxLength = 14
        Me.TextBox3BY.Name = "TextBox3BY"
        Me.TextBox3BY.Size = New System.Drawing.Size(99, 24)
        Me.TextBox3BY.TabIndex = 42
        '
        'TextBox3AY
        '
        Me.TextBox3AY.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox3AY.Location = New System.Drawing.Point(71, 128)
        Me.TextBox3AY.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox3AY.MaxLength = 14
        Me.TextBox3AY.Name = "TextBox3AY"
        Me.TextBox3AY.Size = New System.Drawing.Size(99, 24)
        Me.TextBox3AY.TabIndex = 38
        '
        'TextBox3BX
        '
        Me.TextBox3BX.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox3BX.Location = New System.Drawing.Point(215, 101)
        Me.TextBox3BX.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox3BX.MaxLength = 14
        Me.TextBox3BX.Name = "TextBox3BX"
        Me.TextBox3BX.Size = New System.Drawing.Size(99, 24)
        Me.TextBox3BX.TabIndex = 41
        '
        'TextBox3AX
        '
        Me.TextBox3AX.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox3AX.Location = New System.Drawing.Point(71, 101)
        Me.TextBox3AX.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox3AX.MaxLength = 14
        Me.TextBox3AX.Name = "TextBox3AX"
        Me.TextBox3AX.Size = New System.Drawing.Size(99, 24)
        Me.TextBox3AX.TabIndex = 37
        '
        'TextBox3A
        '
        Me.TextBox3A.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox3A.Location = New System.Drawing.Point(71, 74)
        Me.TextBox3A.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox3A.MaxLength = 12
        Me.TextBox3A.Name = "TextBox3A"
        Me.TextBox3A.Size = New System.Drawing.Size(69, 24)
        Me.TextBox3A.TabIndex = 36
        '
        'TextBox3N
        '
        Me.TextBox3N.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox3N.Location = New System.Drawing.Point(71, 47)
        Me.TextBox3N.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox3N.MaxLength = 2
        Me.TextBox3N.Name = "TextBox3N"
        Me.TextBox3N.Size = New System.Drawing.Size(34, 24)
        Me.TextBox3N.TabIndex = 33
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(194, 25)
        Me.Label49.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(44, 17)
        Me.Label49.TabIndex = 5
        Me.Label49.Text = "计算者"
        '
        'TextBox3DXName
        '
        Me.TextBox3DXName.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox3DXName.Location = New System.Drawing.Point(71, 19)
        Me.TextBox3DXName.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox3DXName.MaxLength = 15
        Me.TextBox3DXName.Name = "TextBox3DXName"
        Me.TextBox3DXName.Size = New System.Drawing.Size(114, 21)
        Me.TextBox3DXName.TabIndex = 31
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(56, 105)
        Me.Label50.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(16, 17)
        Me.Label50.TabIndex = 3
        Me.Label50.Text = "X"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(28, 78)
        Me.Label51.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(44, 17)
        Me.Label51.TabIndex = 2
        Me.Label51.Text = "起算点"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(39, 51)
        Me.Label52.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(32, 17)
        Me.Label52.TabIndex = 1
        Me.Label52.Text = "边数"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(16, 25)
        Me.Label53.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(56, 17)
        Me.Label53.TabIndex = 0
        Me.Label53.Text = "导线名称"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'TraverseAdjustForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(616, 564)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.MaximizeBox = False
        Me.Name = "FrmDXPCJS"
        Me.Text = "导线平差计算"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
