<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmFHSZJS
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmFHSZJS))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Button1Close = New System.Windows.Forms.Button()
        Me.Button1Clear = New System.Windows.Forms.Button()
        Me.Button1JiSuan = New System.Windows.Forms.Button()
        Me.Button1Save = New System.Windows.Forms.Button()
        Me.Button1Open = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TextBox1PN = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TextBox1B = New System.Windows.Forms.TextBox()
        Me.TextBox1JSZ = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TextBox1P = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBox1BH = New System.Windows.Forms.TextBox()
        Me.TextBox1AH = New System.Windows.Forms.TextBox()
        Me.TextBox1A = New System.Windows.Forms.TextBox()
        Me.TextBox1N = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBox1XLName = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Button2Close = New System.Windows.Forms.Button()
        Me.Button2Clear = New System.Windows.Forms.Button()
        Me.Button2JiSuan = New System.Windows.Forms.Button()
        Me.Button2Save = New System.Windows.Forms.Button()
        Me.Button2Open = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.TextBox2PN = New System.Windows.Forms.TextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.TextBox2B = New System.Windows.Forms.TextBox()
        Me.TextBox2JSZ = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBox2P = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TextBox2BH = New System.Windows.Forms.TextBox()
        Me.TextBox2AH = New System.Windows.Forms.TextBox()
        Me.TextBox2A = New System.Windows.Forms.TextBox()
        Me.TextBox2N = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TextBox2XLName = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(15, 16)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(2)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(495, 403)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Button1Close)
        Me.TabPage1.Controls.Add(Me.Button1Clear)
        Me.TabPage1.Controls.Add(Me.Button1JiSuan)
        Me.TabPage1.Controls.Add(Me.Button1Save)
        Me.TabPage1.Controls.Add(Me.Button1Open)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(2)
        Me.TabPage1.Size = New System.Drawing.Size(487, 377)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = " 单程附合水准平差 "
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Button1Close
        '
        Me.Button1Close.Location = New System.Drawing.Point(349, 336)
        Me.Button1Close.Margin = New System.Windows.Forms.Padding(2)
        Me.Button1Close.Name = "Button1Close"
        Me.Button1Close.Size = New System.Drawing.Size(128, 32)
        Me.Button1Close.TabIndex = 14
        Me.Button1Close.Text = "关 闭"
        Me.Button1Close.UseVisualStyleBackColor = True
        '
        'Button1Clear
        '
        Me.Button1Clear.Location = New System.Drawing.Point(349, 296)
        Me.Button1Clear.Margin = New System.Windows.Forms.Padding(2)
        Me.Button1Clear.Name = "Button1Clear"
        Me.Button1Clear.Size = New System.Drawing.Size(128, 32)
        Me.Button1Clear.TabIndex = 13
        Me.Button1Clear.Text = "清 除"
        Me.Button1Clear.UseVisualStyleBackColor = True
        '
        'Button1JiSuan
        '
        Me.Button1JiSuan.Location = New System.Drawing.Point(349, 256)
        Me.Button1JiSuan.Margin = New System.Windows.Forms.Padding(2)
        Me.Button1JiSuan.Name = "Button1JiSuan"
        Me.Button1JiSuan.Size = New System.Drawing.Size(128, 32)
        Me.Button1JiSuan.TabIndex = 12
        Me.Button1JiSuan.Text = "计 算"
        Me.Button1JiSuan.UseVisualStyleBackColor = True
        '
        'Button1Save
        '
        Me.Button1Save.Location = New System.Drawing.Point(349, 216)
        Me.Button1Save.Margin = New System.Windows.Forms.Padding(2)
        Me.Button1Save.Name = "Button1Save"
        Me.Button1Save.Size = New System.Drawing.Size(128, 32)
        Me.Button1Save.TabIndex = 11
        Me.Button1Save.Text = "保 存"
        Me.Button1Save.UseVisualStyleBackColor = True
        '
        'Button1Open
        '
        Me.Button1Open.Location = New System.Drawing.Point(349, 176)
        Me.Button1Open.Margin = New System.Windows.Forms.Padding(2)
        Me.Button1Open.Name = "Button1Open"
        Me.Button1Open.Size = New System.Drawing.Size(128, 32)
        Me.Button1Open.TabIndex = 10
        Me.Button1Open.Text = "打 开"
        Me.Button1Open.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TextBox1PN)
        Me.GroupBox2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(11, 176)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox2.Size = New System.Drawing.Size(322, 192)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = " 点名, 平距(KM), 高差(M)"
        '
        'TextBox1PN
        '
        Me.TextBox1PN.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox1PN.Location = New System.Drawing.Point(7, 19)
        Me.TextBox1PN.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox1PN.Multiline = True
        Me.TextBox1PN.Name = "TextBox1PN"
        Me.TextBox1PN.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBox1PN.Size = New System.Drawing.Size(308, 161)
        Me.TextBox1PN.TabIndex = 9
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.PictureBox1)
        Me.GroupBox1.Controls.Add(Me.TextBox1B)
        Me.GroupBox1.Controls.Add(Me.TextBox1JSZ)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.TextBox1P)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.TextBox1BH)
        Me.GroupBox1.Controls.Add(Me.TextBox1AH)
        Me.GroupBox1.Controls.Add(Me.TextBox1A)
        Me.GroupBox1.Controls.Add(Me.TextBox1N)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.TextBox1XLName)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(11, 8)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Size = New System.Drawing.Size(465, 160)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(290, 19)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(166, 129)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 22
        Me.PictureBox1.TabStop = False
        '
        'TextBox1B
        '
        Me.TextBox1B.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox1B.Location = New System.Drawing.Point(196, 89)
        Me.TextBox1B.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox1B.MaxLength = 12
        Me.TextBox1B.Name = "TextBox1B"
        Me.TextBox1B.Size = New System.Drawing.Size(69, 24)
        Me.TextBox1B.TabIndex = 7
        '
        'TextBox1JSZ
        '
        Me.TextBox1JSZ.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox1JSZ.Location = New System.Drawing.Point(218, 19)
        Me.TextBox1JSZ.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox1JSZ.MaxLength = 15
        Me.TextBox1JSZ.Name = "TextBox1JSZ"
        Me.TextBox1JSZ.Size = New System.Drawing.Size(68, 21)
        Me.TextBox1JSZ.TabIndex = 2
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(152, 93)
        Me.Label10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(41, 12)
        Me.Label10.TabIndex = 16
        Me.Label10.Text = "附合点"
        '
        'TextBox1P
        '
        Me.TextBox1P.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox1P.Location = New System.Drawing.Point(218, 54)
        Me.TextBox1P.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox1P.MaxLength = 2
        Me.TextBox1P.Name = "TextBox1P"
        Me.TextBox1P.Size = New System.Drawing.Size(32, 24)
        Me.TextBox1P.TabIndex = 4
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(160, 58)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(53, 12)
        Me.Label8.TabIndex = 13
        Me.Label8.Text = "限差系数"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(174, 128)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(17, 12)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "Bh"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(38, 128)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(17, 12)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Ah"
        '
        'TextBox1BH
        '
        Me.TextBox1BH.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox1BH.Location = New System.Drawing.Point(196, 124)
        Me.TextBox1BH.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox1BH.MaxLength = 9
        Me.TextBox1BH.Name = "TextBox1BH"
        Me.TextBox1BH.Size = New System.Drawing.Size(68, 24)
        Me.TextBox1BH.TabIndex = 8
        '
        'TextBox1AH
        '
        Me.TextBox1AH.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox1AH.Location = New System.Drawing.Point(59, 124)
        Me.TextBox1AH.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox1AH.MaxLength = 9
        Me.TextBox1AH.Name = "TextBox1AH"
        Me.TextBox1AH.Size = New System.Drawing.Size(68, 24)
        Me.TextBox1AH.TabIndex = 6
        '
        'TextBox1A
        '
        Me.TextBox1A.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox1A.Location = New System.Drawing.Point(59, 89)
        Me.TextBox1A.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox1A.MaxLength = 12
        Me.TextBox1A.Name = "TextBox1A"
        Me.TextBox1A.Size = New System.Drawing.Size(68, 24)
        Me.TextBox1A.TabIndex = 5
        '
        'TextBox1N
        '
        Me.TextBox1N.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox1N.Location = New System.Drawing.Point(59, 54)
        Me.TextBox1N.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox1N.MaxLength = 2
        Me.TextBox1N.Name = "TextBox1N"
        Me.TextBox1N.Size = New System.Drawing.Size(34, 24)
        Me.TextBox1N.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(174, 25)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(41, 12)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "计算者"
        '
        'TextBox1XLName
        '
        Me.TextBox1XLName.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox1XLName.Location = New System.Drawing.Point(59, 19)
        Me.TextBox1XLName.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox1XLName.MaxLength = 15
        Me.TextBox1XLName.Name = "TextBox1XLName"
        Me.TextBox1XLName.Size = New System.Drawing.Size(108, 21)
        Me.TextBox1XLName.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(16, 93)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(41, 12)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "起算点"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(27, 58)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(29, 12)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "边数"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(4, 25)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "线路名称"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Button2Close)
        Me.TabPage2.Controls.Add(Me.Button2Clear)
        Me.TabPage2.Controls.Add(Me.Button2JiSuan)
        Me.TabPage2.Controls.Add(Me.Button2Save)
        Me.TabPage2.Controls.Add(Me.Button2Open)
        Me.TabPage2.Controls.Add(Me.GroupBox3)
        Me.TabPage2.Controls.Add(Me.GroupBox4)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(2)
        Me.TabPage2.Size = New System.Drawing.Size(487, 377)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = " 往返附合水准平差 "
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Button2Close
        '
        Me.Button2Close.Location = New System.Drawing.Point(349, 336)
        Me.Button2Close.Margin = New System.Windows.Forms.Padding(2)
        Me.Button2Close.Name = "Button2Close"
        Me.Button2Close.Size = New System.Drawing.Size(128, 32)
        Me.Button2Close.TabIndex = 34
        Me.Button2Close.Text = "关 闭"
        Me.Button2Close.UseVisualStyleBackColor = True
        '
        'Button2Clear
        '
        Me.Button2Clear.Location = New System.Drawing.Point(349, 296)
        Me.Button2Clear.Margin = New System.Windows.Forms.Padding(2)
        Me.Button2Clear.Name = "Button2Clear"
        Me.Button2Clear.Size = New System.Drawing.Size(128, 32)
        Me.Button2Clear.TabIndex = 33
        Me.Button2Clear.Text = "清 除"
        Me.Button2Clear.UseVisualStyleBackColor = True
        '
        'Button2JiSuan
        '
        Me.Button2JiSuan.Location = New System.Drawing.Point(349, 256)
        Me.Button2JiSuan.Margin = New System.Windows.Forms.Padding(2)
        Me.Button2JiSuan.Name = "Button2JiSuan"
        Me.Button2JiSuan.Size = New System.Drawing.Size(128, 32)
        Me.Button2JiSuan.TabIndex = 32
        Me.Button2JiSuan.Text = "计 算"
        Me.Button2JiSuan.UseVisualStyleBackColor = True
        '
        'Button2Save
        '
        Me.Button2Save.Location = New System.Drawing.Point(349, 216)
        Me.Button2Save.Margin = New System.Windows.Forms.Padding(2)
        Me.Button2Save.Name = "Button2Save"
        Me.Button2Save.Size = New System.Drawing.Size(128, 32)
        Me.Button2Save.TabIndex = 31
        Me.Button2Save.Text = "保 存"
        Me.Button2Save.UseVisualStyleBackColor = True
        '
        'Button2Open
        '
        Me.Button2Open.Location = New System.Drawing.Point(349, 176)
        Me.Button2Open.Margin = New System.Windows.Forms.Padding(2)
        Me.Button2Open.Name = "Button2Open"
        Me.Button2Open.Size = New System.Drawing.Size(128, 32)
        Me.Button2Open.TabIndex = 30
        Me.Button2Open.Text = "打 开"
        Me.Button2Open.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.TextBox2PN)
        Me.GroupBox3.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(11, 176)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox3.Size = New System.Drawing.Size(322, 192)
        Me.GroupBox3.TabIndex = 6
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = " 点名, 平距(KM), 往高差(M), 返高差(M)"
        '
        'TextBox2PN
        '
        Me.TextBox2PN.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox2PN.Location = New System.Drawing.Point(7, 19)
        Me.TextBox2PN.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox2PN.Multiline = True
        Me.TextBox2PN.Name = "TextBox2PN"
        Me.TextBox2PN.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBox2PN.Size = New System.Drawing.Size(308, 161)
        Me.TextBox2PN.TabIndex = 29
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.PictureBox2)
        Me.GroupBox4.Controls.Add(Me.TextBox2B)
        Me.GroupBox4.Controls.Add(Me.TextBox2JSZ)
        Me.GroupBox4.Controls.Add(Me.Label6)
        Me.GroupBox4.Controls.Add(Me.TextBox2P)
        Me.GroupBox4.Controls.Add(Me.Label9)
        Me.GroupBox4.Controls.Add(Me.Label11)
        Me.GroupBox4.Controls.Add(Me.Label12)
        Me.GroupBox4.Controls.Add(Me.TextBox2BH)
        Me.GroupBox4.Controls.Add(Me.TextBox2AH)
        Me.GroupBox4.Controls.Add(Me.TextBox2A)
        Me.GroupBox4.Controls.Add(Me.TextBox2N)
        Me.GroupBox4.Controls.Add(Me.Label13)
        Me.GroupBox4.Controls.Add(Me.TextBox2XLName)
        Me.GroupBox4.Controls.Add(Me.Label14)
        Me.GroupBox4.Controls.Add(Me.Label15)
        Me.GroupBox4.Controls.Add(Me.Label16)
        Me.GroupBox4.Location = New System.Drawing.Point(11, 8)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox4.Size = New System.Drawing.Size(465, 160)
        Me.GroupBox4.TabIndex = 5
        Me.GroupBox4.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(290, 19)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(2)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(166, 129)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 22
        Me.PictureBox2.TabStop = False
        '
        'TextBox2B
        '
        Me.TextBox2B.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox2B.Location = New System.Drawing.Point(196, 89)
        Me.TextBox2B.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox2B.MaxLength = 12
        Me.TextBox2B.Name = "TextBox2B"
        Me.TextBox2B.Size = New System.Drawing.Size(69, 24)
        Me.TextBox2B.TabIndex = 27
        '
        'TextBox2JSZ
        '
        Me.TextBox2JSZ.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox2JSZ.Location = New System.Drawing.Point(218, 19)
        Me.TextBox2JSZ.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox2JSZ.MaxLength = 15
        Me.TextBox2JSZ.Name = "TextBox2JSZ"
        Me.TextBox2JSZ.Size = New System.Drawing.Size(68, 21)
        Me.TextBox2JSZ.TabIndex = 22
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(152, 93)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(41, 12)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "附合点"
        '
        'TextBox2P
        '
        Me.TextBox2P.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox2P.Location = New System.Drawing.Point(218, 54)
        Me.TextBox2P.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox2P.MaxLength = 2
        Me.TextBox2P.Name = "TextBox2P"
        Me.TextBox2P.Size = New System.Drawing.Size(32, 24)
        Me.TextBox2P.TabIndex = 24
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(160, 58)
        Me.Label9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(53, 12)
        Me.Label9.TabIndex = 13
        Me.Label9.Text = "限差系数"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(174, 128)
        Me.Label11.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(17, 12)
        Me.Label11.TabIndex = 12
        Me.Label11.Text = "Bh"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(38, 128)
        Me.Label12.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(17, 12)
        Me.Label12.TabIndex = 12
        Me.Label12.Text = "Ah"
        '
        'TextBox2BH
        '
        Me.TextBox2BH.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox2BH.Location = New System.Drawing.Point(196, 124)
        Me.TextBox2BH.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox2BH.MaxLength = 9
        Me.TextBox2BH.Name = "TextBox2BH"
        Me.TextBox2BH.Size = New System.Drawing.Size(68, 24)
        Me.TextBox2BH.TabIndex = 28
        '
        'TextBox2AH
        '
        Me.TextBox2AH.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox2AH.Location = New System.Drawing.Point(59, 124)
        Me.TextBox2AH.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox2AH.MaxLength = 9
        Me.TextBox2AH.Name = "TextBox2AH"
        Me.TextBox2AH.Size = New System.Drawing.Size(68, 24)
        Me.TextBox2AH.TabIndex = 26
        '
        'TextBox2A
        '
        Me.TextBox2A.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox2A.Location = New System.Drawing.Point(59, 89)
        Me.TextBox2A.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox2A.MaxLength = 12
        Me.TextBox2A.Name = "TextBox2A"
        Me.TextBox2A.Size = New System.Drawing.Size(68, 24)
        Me.TextBox2A.TabIndex = 25
        '
        'TextBox2N
        '
        Me.TextBox2N.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox2N.Location = New System.Drawing.Point(59, 54)
        Me.TextBox2N.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox2N.MaxLength = 2
        Me.TextBox2N.Name = "TextBox2N"
        Me.TextBox2N.Size = New System.Drawing.Size(34, 24)
        Me.TextBox2N.TabIndex = 23
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(174, 25)
        Me.Label13.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(41, 12)
        Me.Label13.TabIndex = 5
        Me.Label13.Text = "计算者"
        '
        'TextBox2XLName
        '
        Me.TextBox2XLName.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox2XLName.Location = New System.Drawing.Point(59, 19)
        Me.TextBox2XLName.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox2XLName.MaxLength = 15
        Me.TextBox2XLName.Name = "TextBox2XLName"
        Me.TextBox2XLName.Size = New System.Drawing.Size(108, 21)
        Me.TextBox2XLName.TabIndex = 21
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(16, 93)
        Me.Label14.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(41, 12)
        Me.Label14.TabIndex = 2
        Me.Label14.Text = "起算点"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(27, 58)
        Me.Label15.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(29, 12)
        Me.Label15.TabIndex = 1
        Me.Label15.Text = "边数"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(4, 25)
        Me.Label16.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(53, 12)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "线路名称"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'FrmFHSZJS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(523, 436)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.MaximizeBox = False
        Me.Name = "FrmFHSZJS"
        Me.Text = "附合水准平差计算"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox1B As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1JSZ As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TextBox1P As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBox1AH As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1A As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1N As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBox1XLName As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBox1BH As System.Windows.Forms.TextBox
    Friend WithEvents Button1Close As System.Windows.Forms.Button
    Friend WithEvents Button1Clear As System.Windows.Forms.Button
    Friend WithEvents Button1JiSuan As System.Windows.Forms.Button
    Friend WithEvents Button1Save As System.Windows.Forms.Button
    Friend WithEvents Button1Open As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox1PN As System.Windows.Forms.TextBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Button2Close As System.Windows.Forms.Button
    Friend WithEvents Button2Clear As System.Windows.Forms.Button
    Friend WithEvents Button2JiSuan As System.Windows.Forms.Button
    Friend WithEvents Button2Save As System.Windows.Forms.Button
    Friend WithEvents Button2Open As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox2PN As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox2B As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2JSZ As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBox2P As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TextBox2BH As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2AH As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2A As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2N As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TextBox2XLName As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
End Class
