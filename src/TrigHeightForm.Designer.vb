<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TrigHeightForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TrigHeightForm))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Button1Close = New System.Windows.Forms.Button()
        Me.Button1Clear = New System.Windows.Forms.Button()
        Me.Button1JiSuan = New System.Windows.Forms.Button()
        Me.Button1Save = New System.Windows.Forms.Button()
        Me.Button1Open = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.TextBox1PN = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ComboBox13 = New System.Windows.Forms.ComboBox()
        Me.ComboBox12 = New System.Windows.Forms.ComboBox()
        Me.ComboBox11 = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TextBox1MB = New System.Windows.Forms.TextBox()
        Me.TextBox1AH = New System.Windows.Forms.TextBox()
        Me.TextBox1N = New System.Windows.Forms.TextBox()
        Me.TextBox1A = New System.Windows.Forms.TextBox()
        Me.TextBox1JSZ = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBox1XLName = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Button2Close = New System.Windows.Forms.Button()
        Me.Button2Clear = New System.Windows.Forms.Button()
        Me.Button2JiSuan = New System.Windows.Forms.Button()
        Me.Button2Save = New System.Windows.Forms.Button()
        Me.Button2Open = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.TextBox2PN = New System.Windows.Forms.TextBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.ComboBox23 = New System.Windows.Forms.ComboBox()
        Me.ComboBox22 = New System.Windows.Forms.ComboBox()
        Me.ComboBox21 = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.TextBox2MB = New System.Windows.Forms.TextBox()
        Me.TextBox2BH = New System.Windows.Forms.TextBox()
        Me.TextBox2AH = New System.Windows.Forms.TextBox()
        Me.TextBox2N = New System.Windows.Forms.TextBox()
        Me.TextBox2B = New System.Windows.Forms.TextBox()
        Me.TextBox2A = New System.Windows.Forms.TextBox()
        Me.TextBox2JSZ = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TextBox2XLName = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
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
        Me.TabControl1.Size = New System.Drawing.Size(573, 344)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Button1Close)
        Me.TabPage1.Controls.Add(Me.Button1Clear)
        Me.TabPage1.Controls.Add(Me.Button1JiSuan)
        Me.TabPage1.Controls.Add(Me.Button1Save)
        Me.TabPage1.Controls.Add(Me.Button1Open)
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(2)
        Me.TabPage1.Size = New System.Drawing.Size(565, 318)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = " 支线三角高程计算 "
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Button1Close
        '
        Me.Button1Close.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button1Close.Location = New System.Drawing.Point(435, 283)
        Me.Button1Close.Margin = New System.Windows.Forms.Padding(2)
        Me.Button1Close.Name = "Button1Close"
        Me.Button1Close.Size = New System.Drawing.Size(112, 32)
        Me.Button1Close.TabIndex = 14
        Me.Button1Close.Text = "关 闭"
        Me.Button1Close.UseVisualStyleBackColor = True
        '
        'Button1Clear
        '
        Me.Button1Clear.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button1Clear.Location = New System.Drawing.Point(435, 246)
        Me.Button1Clear.Margin = New System.Windows.Forms.Padding(2)
        Me.Button1Clear.Name = "Button1Clear"
        Me.Button1Clear.Size = New System.Drawing.Size(112, 32)
        Me.Button1Clear.TabIndex = 13
        Me.Button1Clear.Text = "清 除"
        Me.Button1Clear.UseVisualStyleBackColor = True
        '
        'Button1JiSuan
        '
        Me.Button1JiSuan.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button1JiSuan.Location = New System.Drawing.Point(435, 210)
        Me.Button1JiSuan.Margin = New System.Windows.Forms.Padding(2)
        Me.Button1JiSuan.Name = "Button1JiSuan"
        Me.Button1JiSuan.Size = New System.Drawing.Size(112, 32)
        Me.Button1JiSuan.TabIndex = 12
        Me.Button1JiSuan.Text = "计 算"
        Me.Button1JiSuan.UseVisualStyleBackColor = True
        '
        'Button1Save
        '
        Me.Button1Save.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button1Save.Location = New System.Drawing.Point(435, 173)
        Me.Button1Save.Margin = New System.Windows.Forms.Padding(2)
        Me.Button1Save.Name = "Button1Save"
        Me.Button1Save.Size = New System.Drawing.Size(112, 32)
        Me.Button1Save.TabIndex = 11
        Me.Button1Save.Text = "保 存"
        Me.Button1Save.UseVisualStyleBackColor = True
        '
        'Button1Open
        '
        Me.Button1Open.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button1Open.Location = New System.Drawing.Point(435, 136)
        Me.Button1Open.Margin = New System.Windows.Forms.Padding(2)
        Me.Button1Open.Name = "Button1Open"
        Me.Button1Open.Size = New System.Drawing.Size(112, 32)
        Me.Button1Open.TabIndex = 10
        Me.Button1Open.Text = "打 开"
        Me.Button1Open.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.TextBox1PN)
        Me.GroupBox3.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(15, 136)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox3.Size = New System.Drawing.Size(412, 179)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "点名,斜距,垂直角往,仪器高,镜高,垂直角返,仪器高,镜高"
        '
        'TextBox1PN
        '
        Me.TextBox1PN.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox1PN.Location = New System.Drawing.Point(8, 21)
        Me.TextBox1PN.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox1PN.Multiline = True
        Me.TextBox1PN.Name = "TextBox1PN"
        Me.TextBox1PN.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox1PN.Size = New System.Drawing.Size(398, 153)
        Me.TextBox1PN.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ComboBox13)
        Me.GroupBox2.Controls.Add(Me.ComboBox12)
        Me.GroupBox2.Controls.Add(Me.ComboBox11)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(398, 16)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox2.Size = New System.Drawing.Size(150, 112)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "两差改正参数"
        '
        'ComboBox13
        '
        Me.ComboBox13.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox13.FormattingEnabled = True
        Me.ComboBox13.Location = New System.Drawing.Point(92, 78)
        Me.ComboBox13.Margin = New System.Windows.Forms.Padding(2)
        Me.ComboBox13.Name = "ComboBox13"
        Me.ComboBox13.Size = New System.Drawing.Size(52, 22)
        Me.ComboBox13.TabIndex = 9
        Me.ComboBox13.Text = "0.05"
        '
        'ComboBox12
        '
        Me.ComboBox12.DropDownHeight = 200
        Me.ComboBox12.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox12.FormattingEnabled = True
        Me.ComboBox12.IntegralHeight = False
        Me.ComboBox12.Location = New System.Drawing.Point(92, 50)
        Me.ComboBox12.Margin = New System.Windows.Forms.Padding(2)
        Me.ComboBox12.Name = "ComboBox12"
        Me.ComboBox12.Size = New System.Drawing.Size(52, 22)
        Me.ComboBox12.TabIndex = 8
        Me.ComboBox12.Text = "0.12"
        '
        'ComboBox11
        '
        Me.ComboBox11.DropDownHeight = 200
        Me.ComboBox11.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox11.FormattingEnabled = True
        Me.ComboBox11.IntegralHeight = False
        Me.ComboBox11.Location = New System.Drawing.Point(92, 22)
        Me.ComboBox11.Margin = New System.Windows.Forms.Padding(2)
        Me.ComboBox11.Name = "ComboBox11"
        Me.ComboBox11.Size = New System.Drawing.Size(52, 22)
        Me.ComboBox11.TabIndex = 7
        Me.ComboBox11.Text = "36"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label9.Location = New System.Drawing.Point(14, 83)
        Me.Label9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(77, 12)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "往返高差限差"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label8.Location = New System.Drawing.Point(14, 54)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(77, 12)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "大气折光系数"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label7.Location = New System.Drawing.Point(14, 26)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(77, 12)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "测区平均纬度"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TextBox1MB)
        Me.GroupBox1.Controls.Add(Me.TextBox1AH)
        Me.GroupBox1.Controls.Add(Me.TextBox1N)
        Me.GroupBox1.Controls.Add(Me.TextBox1A)
        Me.GroupBox1.Controls.Add(Me.TextBox1JSZ)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.TextBox1XLName)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(15, 16)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Size = New System.Drawing.Size(375, 112)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'TextBox1MB
        '
        Me.TextBox1MB.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox1MB.Location = New System.Drawing.Point(72, 82)
        Me.TextBox1MB.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox1MB.MaxLength = 4
        Me.TextBox1MB.Name = "TextBox1MB"
        Me.TextBox1MB.Size = New System.Drawing.Size(31, 24)
        Me.TextBox1MB.TabIndex = 4
        '
        'TextBox1AH
        '
        Me.TextBox1AH.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox1AH.Location = New System.Drawing.Point(160, 82)
        Me.TextBox1AH.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox1AH.MaxLength = 10
        Me.TextBox1AH.Name = "TextBox1AH"
        Me.TextBox1AH.Size = New System.Drawing.Size(80, 24)
        Me.TextBox1AH.TabIndex = 6
        '
        'TextBox1N
        '
        Me.TextBox1N.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox1N.Location = New System.Drawing.Point(61, 50)
        Me.TextBox1N.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox1N.MaxLength = 3
        Me.TextBox1N.Name = "TextBox1N"
        Me.TextBox1N.Size = New System.Drawing.Size(42, 24)
        Me.TextBox1N.TabIndex = 3
        '
        'TextBox1A
        '
        Me.TextBox1A.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox1A.Location = New System.Drawing.Point(160, 50)
        Me.TextBox1A.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox1A.MaxLength = 10
        Me.TextBox1A.Name = "TextBox1A"
        Me.TextBox1A.Size = New System.Drawing.Size(80, 24)
        Me.TextBox1A.TabIndex = 5
        '
        'TextBox1JSZ
        '
        Me.TextBox1JSZ.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox1JSZ.Location = New System.Drawing.Point(286, 18)
        Me.TextBox1JSZ.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox1JSZ.MaxLength = 14
        Me.TextBox1JSZ.Name = "TextBox1JSZ"
        Me.TextBox1JSZ.Size = New System.Drawing.Size(80, 24)
        Me.TextBox1JSZ.TabIndex = 2
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 86)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(65, 12)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "测角中误差"
        '
        'TextBox1XLName
        '
        Me.TextBox1XLName.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox1XLName.Location = New System.Drawing.Point(61, 18)
        Me.TextBox1XLName.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox1XLName.MaxLength = 24
        Me.TextBox1XLName.Name = "TextBox1XLName"
        Me.TextBox1XLName.Size = New System.Drawing.Size(179, 24)
        Me.TextBox1XLName.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 56)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(41, 12)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "边  数"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(116, 86)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(41, 12)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "高  程"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(243, 22)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 12)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "计算者"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(116, 56)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 12)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "起算点"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 22)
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
        Me.TabPage2.Controls.Add(Me.GroupBox4)
        Me.TabPage2.Controls.Add(Me.GroupBox5)
        Me.TabPage2.Controls.Add(Me.GroupBox6)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(2)
        Me.TabPage2.Size = New System.Drawing.Size(565, 318)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = " 附合三角高程计算 "
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Button2Close
        '
        Me.Button2Close.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button2Close.Location = New System.Drawing.Point(435, 283)
        Me.Button2Close.Margin = New System.Windows.Forms.Padding(2)
        Me.Button2Close.Name = "Button2Close"
        Me.Button2Close.Size = New System.Drawing.Size(112, 32)
        Me.Button2Close.TabIndex = 36
        Me.Button2Close.Text = "关 闭"
        Me.Button2Close.UseVisualStyleBackColor = True
        '
        'Button2Clear
        '
        Me.Button2Clear.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button2Clear.Location = New System.Drawing.Point(435, 246)
        Me.Button2Clear.Margin = New System.Windows.Forms.Padding(2)
        Me.Button2Clear.Name = "Button2Clear"
        Me.Button2Clear.Size = New System.Drawing.Size(112, 32)
        Me.Button2Clear.TabIndex = 35
        Me.Button2Clear.Text = "清 除"
        Me.Button2Clear.UseVisualStyleBackColor = True
        '
        'Button2JiSuan
        '
        Me.Button2JiSuan.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button2JiSuan.Location = New System.Drawing.Point(435, 210)
        Me.Button2JiSuan.Margin = New System.Windows.Forms.Padding(2)
        Me.Button2JiSuan.Name = "Button2JiSuan"
        Me.Button2JiSuan.Size = New System.Drawing.Size(112, 32)
        Me.Button2JiSuan.TabIndex = 34
        Me.Button2JiSuan.Text = "计 算"
        Me.Button2JiSuan.UseVisualStyleBackColor = True
        '
        'Button2Save
        '
        Me.Button2Save.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button2Save.Location = New System.Drawing.Point(435, 173)
        Me.Button2Save.Margin = New System.Windows.Forms.Padding(2)
        Me.Button2Save.Name = "Button2Save"
        Me.Button2Save.Size = New System.Drawing.Size(112, 32)
        Me.Button2Save.TabIndex = 33
        Me.Button2Save.Text = "保 存"
        Me.Button2Save.UseVisualStyleBackColor = True
        '
        'Button2Open
        '
        Me.Button2Open.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button2Open.Location = New System.Drawing.Point(435, 136)
        Me.Button2Open.Margin = New System.Windows.Forms.Padding(2)
        Me.Button2Open.Name = "Button2Open"
        Me.Button2Open.Size = New System.Drawing.Size(112, 32)
        Me.Button2Open.TabIndex = 32
        Me.Button2Open.Text = "打 开"
        Me.Button2Open.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.TextBox2PN)
        Me.GroupBox4.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(15, 136)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox4.Size = New System.Drawing.Size(412, 179)
        Me.GroupBox4.TabIndex = 6
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "点名,斜距,垂直角往,仪器高,镜高,垂直角返,仪器高,镜高"
        '
        'TextBox2PN
        '
        Me.TextBox2PN.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox2PN.Location = New System.Drawing.Point(8, 21)
        Me.TextBox2PN.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox2PN.Multiline = True
        Me.TextBox2PN.Name = "TextBox2PN"
        Me.TextBox2PN.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox2PN.Size = New System.Drawing.Size(398, 153)
        Me.TextBox2PN.TabIndex = 0
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.ComboBox23)
        Me.GroupBox5.Controls.Add(Me.ComboBox22)
        Me.GroupBox5.Controls.Add(Me.ComboBox21)
        Me.GroupBox5.Controls.Add(Me.Label10)
        Me.GroupBox5.Controls.Add(Me.Label11)
        Me.GroupBox5.Controls.Add(Me.Label12)
        Me.GroupBox5.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(398, 16)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox5.Size = New System.Drawing.Size(150, 112)
        Me.GroupBox5.TabIndex = 5
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "两差改正参数"
        '
        'ComboBox23
        '
        Me.ComboBox23.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox23.FormattingEnabled = True
        Me.ComboBox23.Location = New System.Drawing.Point(92, 78)
        Me.ComboBox23.Margin = New System.Windows.Forms.Padding(2)
        Me.ComboBox23.Name = "ComboBox23"
        Me.ComboBox23.Size = New System.Drawing.Size(53, 22)
        Me.ComboBox23.TabIndex = 31
        Me.ComboBox23.Text = "0.05"
        '
        'ComboBox22
        '
        Me.ComboBox22.DropDownHeight = 200
        Me.ComboBox22.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox22.FormattingEnabled = True
        Me.ComboBox22.IntegralHeight = False
        Me.ComboBox22.Location = New System.Drawing.Point(92, 50)
        Me.ComboBox22.Margin = New System.Windows.Forms.Padding(2)
        Me.ComboBox22.Name = "ComboBox22"
        Me.ComboBox22.Size = New System.Drawing.Size(52, 22)
        Me.ComboBox22.TabIndex = 30
        Me.ComboBox22.Text = "0.12"
        '
        'ComboBox21
        '
        Me.ComboBox21.DropDownHeight = 200
        Me.ComboBox21.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox21.FormattingEnabled = True
        Me.ComboBox21.IntegralHeight = False
        Me.ComboBox21.Location = New System.Drawing.Point(92, 22)
        Me.ComboBox21.Margin = New System.Windows.Forms.Padding(2)
        Me.ComboBox21.Name = "ComboBox21"
        Me.ComboBox21.Size = New System.Drawing.Size(52, 22)
        Me.ComboBox21.TabIndex = 29
        Me.ComboBox21.Text = "36"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label10.Location = New System.Drawing.Point(14, 83)
        Me.Label10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(77, 12)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "往返高差限差"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label11.Location = New System.Drawing.Point(14, 54)
        Me.Label11.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(77, 12)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "大气折光系数"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label12.Location = New System.Drawing.Point(14, 26)
        Me.Label12.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(77, 12)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "测区平均纬度"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.TextBox2MB)
        Me.GroupBox6.Controls.Add(Me.TextBox2BH)
        Me.GroupBox6.Controls.Add(Me.TextBox2AH)
        Me.GroupBox6.Controls.Add(Me.TextBox2N)
        Me.GroupBox6.Controls.Add(Me.TextBox2B)
        Me.GroupBox6.Controls.Add(Me.TextBox2A)
        Me.GroupBox6.Controls.Add(Me.TextBox2JSZ)
        Me.GroupBox6.Controls.Add(Me.Label13)
        Me.GroupBox6.Controls.Add(Me.TextBox2XLName)
        Me.GroupBox6.Controls.Add(Me.Label20)
        Me.GroupBox6.Controls.Add(Me.Label14)
        Me.GroupBox6.Controls.Add(Me.Label15)
        Me.GroupBox6.Controls.Add(Me.Label19)
        Me.GroupBox6.Controls.Add(Me.Label16)
        Me.GroupBox6.Controls.Add(Me.Label17)
        Me.GroupBox6.Controls.Add(Me.Label18)
        Me.GroupBox6.Location = New System.Drawing.Point(15, 16)
        Me.GroupBox6.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox6.Size = New System.Drawing.Size(375, 112)
        Me.GroupBox6.TabIndex = 4
        Me.GroupBox6.TabStop = False
        '
        'TextBox2MB
        '
        Me.TextBox2MB.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox2MB.Location = New System.Drawing.Point(72, 82)
        Me.TextBox2MB.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox2MB.MaxLength = 4
        Me.TextBox2MB.Name = "TextBox2MB"
        Me.TextBox2MB.Size = New System.Drawing.Size(31, 24)
        Me.TextBox2MB.TabIndex = 24
        '
        'TextBox2BH
        '
        Me.TextBox2BH.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox2BH.Location = New System.Drawing.Point(286, 82)
        Me.TextBox2BH.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox2BH.MaxLength = 10
        Me.TextBox2BH.Name = "TextBox2BH"
        Me.TextBox2BH.Size = New System.Drawing.Size(80, 24)
        Me.TextBox2BH.TabIndex = 28
        '
        'TextBox2AH
        '
        Me.TextBox2AH.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox2AH.Location = New System.Drawing.Point(160, 82)
        Me.TextBox2AH.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox2AH.MaxLength = 10
        Me.TextBox2AH.Name = "TextBox2AH"
        Me.TextBox2AH.Size = New System.Drawing.Size(80, 24)
        Me.TextBox2AH.TabIndex = 26
        '
        'TextBox2N
        '
        Me.TextBox2N.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox2N.Location = New System.Drawing.Point(61, 50)
        Me.TextBox2N.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox2N.MaxLength = 3
        Me.TextBox2N.Name = "TextBox2N"
        Me.TextBox2N.Size = New System.Drawing.Size(42, 24)
        Me.TextBox2N.TabIndex = 23
        '
        'TextBox2B
        '
        Me.TextBox2B.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox2B.Location = New System.Drawing.Point(286, 50)
        Me.TextBox2B.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox2B.MaxLength = 10
        Me.TextBox2B.Name = "TextBox2B"
        Me.TextBox2B.Size = New System.Drawing.Size(80, 24)
        Me.TextBox2B.TabIndex = 27
        '
        'TextBox2A
        '
        Me.TextBox2A.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox2A.Location = New System.Drawing.Point(160, 50)
        Me.TextBox2A.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox2A.MaxLength = 10
        Me.TextBox2A.Name = "TextBox2A"
        Me.TextBox2A.Size = New System.Drawing.Size(80, 24)
        Me.TextBox2A.TabIndex = 25
        '
        'TextBox2JSZ
        '
        Me.TextBox2JSZ.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox2JSZ.Location = New System.Drawing.Point(286, 18)
        Me.TextBox2JSZ.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox2JSZ.MaxLength = 14
        Me.TextBox2JSZ.Name = "TextBox2JSZ"
        Me.TextBox2JSZ.Size = New System.Drawing.Size(80, 24)
        Me.TextBox2JSZ.TabIndex = 22
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(6, 86)
        Me.Label13.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(65, 12)
        Me.Label13.TabIndex = 2
        Me.Label13.Text = "测角中误差"
        '
        'TextBox2XLName
        '
        Me.TextBox2XLName.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox2XLName.Location = New System.Drawing.Point(61, 18)
        Me.TextBox2XLName.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox2XLName.MaxLength = 24
        Me.TextBox2XLName.Name = "TextBox2XLName"
        Me.TextBox2XLName.Size = New System.Drawing.Size(179, 24)
        Me.TextBox2XLName.TabIndex = 21
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(243, 86)
        Me.Label20.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(41, 12)
        Me.Label20.TabIndex = 2
        Me.Label20.Text = "高  程"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(6, 56)
        Me.Label14.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(41, 12)
        Me.Label14.TabIndex = 1
        Me.Label14.Text = "边  数"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(116, 86)
        Me.Label15.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(41, 12)
        Me.Label15.TabIndex = 2
        Me.Label15.Text = "高  程"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(243, 56)
        Me.Label19.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(41, 12)
        Me.Label19.TabIndex = 1
        Me.Label19.Text = "闭合点"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(243, 22)
        Me.Label16.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(41, 12)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "计算者"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(116, 56)
        Me.Label17.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(41, 12)
        Me.Label17.TabIndex = 1
        Me.Label17.Text = "起算点"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(6, 22)
        Me.Label18.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(53, 12)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "线路名称"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'TrigHeightForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(597, 372)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.MaximizeBox = False
        Me.Name = "TrigHeightForm"
        Me.Text = "三角高程计算"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox13 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox12 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox11 As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox1MB As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1AH As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1N As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1A As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1JSZ As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBox1XLName As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Button1Close As System.Windows.Forms.Button
    Friend WithEvents Button1Clear As System.Windows.Forms.Button
    Friend WithEvents Button1JiSuan As System.Windows.Forms.Button
    Friend WithEvents Button1Save As System.Windows.Forms.Button
    Friend WithEvents Button1Open As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox1PN As System.Windows.Forms.TextBox
    Friend WithEvents Button2Close As System.Windows.Forms.Button
    Friend WithEvents Button2Clear As System.Windows.Forms.Button
    Friend WithEvents Button2JiSuan As System.Windows.Forms.Button
    Friend WithEvents Button2Save As System.Windows.Forms.Button
    Friend WithEvents Button2Open As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox2PN As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox23 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox22 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox21 As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox2MB As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2BH As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2AH As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2N As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2B As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2A As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2JSZ As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TextBox2XLName As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
End Class
