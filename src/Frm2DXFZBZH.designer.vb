<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm2DXFZBZH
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm2DXFZBZH))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ButtonOpen = New System.Windows.Forms.Button()
        Me.ButtonJS4CS = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TextBoxA = New System.Windows.Forms.TextBox()
        Me.TextBoxDy = New System.Windows.Forms.TextBox()
        Me.TextBoxK = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBoxDx = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ButtonSVCS = New System.Windows.Forms.Button()
        Me.ButtonInCS = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TextBoxMdy = New System.Windows.Forms.TextBox()
        Me.TextBoxMdx = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.TextBoxY1 = New System.Windows.Forms.TextBox()
        Me.TextBoxX1 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.TextBoxY2 = New System.Windows.Forms.TextBox()
        Me.TextBoxX2 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Button2ZBZH = New System.Windows.Forms.Button()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.ButtonDXFLL = New System.Windows.Forms.Button()
        Me.TextBoxDXFFile = New System.Windows.Forms.TextBox()
        Me.Button2DXFZH = New System.Windows.Forms.Button()
        Me.ButtonClose = New System.Windows.Forms.Button()
        Me.LabelInfo = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Column0 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ButtonAdd = New System.Windows.Forms.Button()
        Me.ButtonDel = New System.Windows.Forms.Button()
        Me.ButtonClear = New System.Windows.Forms.Button()
        Me.ButtonSave = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout
        Me.GroupBox2.SuspendLayout
        Me.GroupBox3.SuspendLayout
        Me.GroupBox4.SuspendLayout
        Me.GroupBox5.SuspendLayout
        CType(Me.PictureBox1,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.PictureBox2,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.DataGridView1,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SuspendLayout
        '
        'ButtonOpen
        '
        Me.ButtonOpen.Font = New System.Drawing.Font("微软雅黑", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.ButtonOpen.Location = New System.Drawing.Point(17, 164)
        Me.ButtonOpen.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonOpen.Name = "ButtonOpen"
        Me.ButtonOpen.Size = New System.Drawing.Size(150, 40)
        Me.ButtonOpen.TabIndex = 2
        Me.ButtonOpen.Text = "打开公共点文件"
        Me.ButtonOpen.UseVisualStyleBackColor = true
        '
        'ButtonJS4CS
        '
        Me.ButtonJS4CS.Font = New System.Drawing.Font("微软雅黑", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.ButtonJS4CS.Location = New System.Drawing.Point(643, 164)
        Me.ButtonJS4CS.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonJS4CS.Name = "ButtonJS4CS"
        Me.ButtonJS4CS.Size = New System.Drawing.Size(144, 40)
        Me.ButtonJS4CS.TabIndex = 7
        Me.ButtonJS4CS.Text = "计算四参数"
        Me.ButtonJS4CS.UseVisualStyleBackColor = true
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TextBoxA)
        Me.GroupBox1.Controls.Add(Me.TextBoxDy)
        Me.GroupBox1.Controls.Add(Me.TextBoxK)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.TextBoxDx)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Font = New System.Drawing.Font("微软雅黑", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(17, 218)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Size = New System.Drawing.Size(480, 90)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = false
        Me.GroupBox1.Text = "转换四参数"
        '
        'TextBoxA
        '
        Me.TextBoxA.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.TextBoxA.Font = New System.Drawing.Font("宋体", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.TextBoxA.Location = New System.Drawing.Point(287, 56)
        Me.TextBoxA.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBoxA.Name = "TextBoxA"
        Me.TextBoxA.ReadOnly = true
        Me.TextBoxA.Size = New System.Drawing.Size(180, 21)
        Me.TextBoxA.TabIndex = 11
        Me.TextBoxA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxDy
        '
        Me.TextBoxDy.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.TextBoxDy.Font = New System.Drawing.Font("宋体", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.TextBoxDy.Location = New System.Drawing.Point(60, 56)
        Me.TextBoxDy.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBoxDy.Name = "TextBoxDy"
        Me.TextBoxDy.ReadOnly = true
        Me.TextBoxDy.Size = New System.Drawing.Size(180, 21)
        Me.TextBoxDy.TabIndex = 9
        Me.TextBoxDy.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxK
        '
        Me.TextBoxK.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.TextBoxK.Font = New System.Drawing.Font("宋体", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.TextBoxK.Location = New System.Drawing.Point(287, 21)
        Me.TextBoxK.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBoxK.Name = "TextBoxK"
        Me.TextBoxK.ReadOnly = true
        Me.TextBoxK.Size = New System.Drawing.Size(180, 21)
        Me.TextBoxK.TabIndex = 10
        Me.TextBoxK.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.AutoSize = true
        Me.Label4.Location = New System.Drawing.Point(249, 60)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(25, 17)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "α="
        '
        'TextBoxDx
        '
        Me.TextBoxDx.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.TextBoxDx.Font = New System.Drawing.Font("宋体", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.TextBoxDx.Location = New System.Drawing.Point(60, 21)
        Me.TextBoxDx.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBoxDx.Name = "TextBoxDx"
        Me.TextBoxDx.ReadOnly = true
        Me.TextBoxDx.Size = New System.Drawing.Size(180, 21)
        Me.TextBoxDx.TabIndex = 8
        Me.TextBoxDx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = true
        Me.Label3.Location = New System.Drawing.Point(249, 25)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(25, 17)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Κ="
        '
        'Label2
        '
        Me.Label2.AutoSize = true
        Me.Label2.Location = New System.Drawing.Point(24, 60)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(32, 17)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Dy="
        '
        'Label1
        '
        Me.Label1.AutoSize = true
        Me.Label1.Location = New System.Drawing.Point(24, 25)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(32, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Dx="
        '
        'ButtonSVCS
        '
        Me.ButtonSVCS.Font = New System.Drawing.Font("微软雅黑", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.ButtonSVCS.Location = New System.Drawing.Point(667, 223)
        Me.ButtonSVCS.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonSVCS.Name = "ButtonSVCS"
        Me.ButtonSVCS.Size = New System.Drawing.Size(120, 40)
        Me.ButtonSVCS.TabIndex = 14
        Me.ButtonSVCS.Text = "保存参数"
        Me.ButtonSVCS.UseVisualStyleBackColor = true
        '
        'ButtonInCS
        '
        Me.ButtonInCS.Font = New System.Drawing.Font("微软雅黑", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.ButtonInCS.Location = New System.Drawing.Point(667, 268)
        Me.ButtonInCS.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonInCS.Name = "ButtonInCS"
        Me.ButtonInCS.Size = New System.Drawing.Size(120, 40)
        Me.ButtonInCS.TabIndex = 15
        Me.ButtonInCS.Text = "导入参数"
        Me.ButtonInCS.UseVisualStyleBackColor = true
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TextBoxMdy)
        Me.GroupBox2.Controls.Add(Me.TextBoxMdx)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Font = New System.Drawing.Font("微软雅黑", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(504, 218)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox2.Size = New System.Drawing.Size(153, 90)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = false
        Me.GroupBox2.Text = "公共点残差中误差"
        '
        'TextBoxMdy
        '
        Me.TextBoxMdy.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.TextBoxMdy.Font = New System.Drawing.Font("宋体", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.TextBoxMdy.Location = New System.Drawing.Point(64, 56)
        Me.TextBoxMdy.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBoxMdy.Name = "TextBoxMdy"
        Me.TextBoxMdy.ReadOnly = true
        Me.TextBoxMdy.Size = New System.Drawing.Size(76, 21)
        Me.TextBoxMdy.TabIndex = 13
        Me.TextBoxMdy.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxMdx
        '
        Me.TextBoxMdx.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.TextBoxMdx.Font = New System.Drawing.Font("宋体", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.TextBoxMdx.Location = New System.Drawing.Point(64, 21)
        Me.TextBoxMdx.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBoxMdx.Name = "TextBoxMdx"
        Me.TextBoxMdx.ReadOnly = true
        Me.TextBoxMdx.Size = New System.Drawing.Size(76, 21)
        Me.TextBoxMdx.TabIndex = 12
        Me.TextBoxMdx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.AutoSize = true
        Me.Label5.Location = New System.Drawing.Point(23, 60)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(43, 17)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Mdy="
        '
        'Label6
        '
        Me.Label6.AutoSize = true
        Me.Label6.Location = New System.Drawing.Point(23, 25)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(43, 17)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Mdx="
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.TextBoxY1)
        Me.GroupBox3.Controls.Add(Me.TextBoxX1)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Font = New System.Drawing.Font("微软雅黑", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(17, 320)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox3.Size = New System.Drawing.Size(260, 96)
        Me.GroupBox3.TabIndex = 4
        Me.GroupBox3.TabStop = false
        Me.GroupBox3.Text = "输入源坐标"
        '
        'TextBoxY1
        '
        Me.TextBoxY1.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.TextBoxY1.Location = New System.Drawing.Point(73, 58)
        Me.TextBoxY1.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBoxY1.MaxLength = 11
        Me.TextBoxY1.Name = "TextBoxY1"
        Me.TextBoxY1.Size = New System.Drawing.Size(170, 23)
        Me.TextBoxY1.TabIndex = 17
        '
        'TextBoxX1
        '
        Me.TextBoxX1.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.TextBoxX1.Location = New System.Drawing.Point(73, 24)
        Me.TextBoxX1.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBoxX1.MaxLength = 12
        Me.TextBoxX1.Name = "TextBoxX1"
        Me.TextBoxX1.Size = New System.Drawing.Size(170, 23)
        Me.TextBoxX1.TabIndex = 16
        '
        'Label8
        '
        Me.Label8.AutoSize = true
        Me.Label8.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Label8.Location = New System.Drawing.Point(26, 62)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(30, 15)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Y＝"
        '
        'Label7
        '
        Me.Label7.AutoSize = true
        Me.Label7.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Label7.Location = New System.Drawing.Point(26, 30)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(30, 15)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "X＝"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.TextBoxY2)
        Me.GroupBox4.Controls.Add(Me.TextBoxX2)
        Me.GroupBox4.Controls.Add(Me.Label9)
        Me.GroupBox4.Controls.Add(Me.Label10)
        Me.GroupBox4.Font = New System.Drawing.Font("微软雅黑", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(527, 320)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox4.Size = New System.Drawing.Size(260, 96)
        Me.GroupBox4.TabIndex = 4
        Me.GroupBox4.TabStop = false
        Me.GroupBox4.Text = "输出目标坐标"
        '
        'TextBoxY2
        '
        Me.TextBoxY2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.TextBoxY2.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.TextBoxY2.Location = New System.Drawing.Point(73, 58)
        Me.TextBoxY2.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBoxY2.MaxLength = 15
        Me.TextBoxY2.Name = "TextBoxY2"
        Me.TextBoxY2.ReadOnly = true
        Me.TextBoxY2.Size = New System.Drawing.Size(170, 23)
        Me.TextBoxY2.TabIndex = 20
        '
        'TextBoxX2
        '
        Me.TextBoxX2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.TextBoxX2.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.TextBoxX2.Location = New System.Drawing.Point(73, 24)
        Me.TextBoxX2.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBoxX2.MaxLength = 15
        Me.TextBoxX2.Name = "TextBoxX2"
        Me.TextBoxX2.ReadOnly = true
        Me.TextBoxX2.Size = New System.Drawing.Size(170, 23)
        Me.TextBoxX2.TabIndex = 19
        '
        'Label9
        '
        Me.Label9.AutoSize = true
        Me.Label9.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Label9.Location = New System.Drawing.Point(26, 62)
        Me.Label9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(30, 15)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Y＝"
        '
        'Label10
        '
        Me.Label10.AutoSize = true
        Me.Label10.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Label10.Location = New System.Drawing.Point(26, 30)
        Me.Label10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(30, 15)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "X＝"
        '
        'Button2ZBZH
        '
        Me.Button2ZBZH.Font = New System.Drawing.Font("微软雅黑", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Button2ZBZH.Location = New System.Drawing.Point(307, 350)
        Me.Button2ZBZH.Margin = New System.Windows.Forms.Padding(2)
        Me.Button2ZBZH.Name = "Button2ZBZH"
        Me.Button2ZBZH.Size = New System.Drawing.Size(190, 50)
        Me.Button2ZBZH.TabIndex = 18
        Me.Button2ZBZH.Text = "转换坐标  ===>"
        Me.Button2ZBZH.UseVisualStyleBackColor = true
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.ButtonDXFLL)
        Me.GroupBox5.Controls.Add(Me.TextBoxDXFFile)
        Me.GroupBox5.Font = New System.Drawing.Font("微软雅黑", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(17, 427)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox5.Size = New System.Drawing.Size(550, 104)
        Me.GroupBox5.TabIndex = 6
        Me.GroupBox5.TabStop = false
        Me.GroupBox5.Text = "转换文件"
        Me.GroupBox5.UseCompatibleTextRendering = true
        '
        'ButtonDXFLL
        '
        Me.ButtonDXFLL.Font = New System.Drawing.Font("微软雅黑", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.ButtonDXFLL.Location = New System.Drawing.Point(401, 38)
        Me.ButtonDXFLL.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonDXFLL.Name = "ButtonDXFLL"
        Me.ButtonDXFLL.Size = New System.Drawing.Size(140, 40)
        Me.ButtonDXFLL.TabIndex = 22
        Me.ButtonDXFLL.Text = "打开 DXF 文件"
        Me.ButtonDXFLL.UseVisualStyleBackColor = true
        '
        'TextBoxDXFFile
        '
        Me.TextBoxDXFFile.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(224,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.TextBoxDXFFile.Font = New System.Drawing.Font("微软雅黑", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.TextBoxDXFFile.Location = New System.Drawing.Point(4, 26)
        Me.TextBoxDXFFile.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBoxDXFFile.Multiline = true
        Me.TextBoxDXFFile.Name = "TextBoxDXFFile"
        Me.TextBoxDXFFile.ReadOnly = true
        Me.TextBoxDXFFile.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBoxDXFFile.Size = New System.Drawing.Size(381, 69)
        Me.TextBoxDXFFile.TabIndex = 21
        Me.TextBoxDXFFile.Text = "试用版无DXF坐标转换功能，如果正常使用本系统，请与作者联系。"
        '
        'Button2DXFZH
        '
        Me.Button2DXFZH.Font = New System.Drawing.Font("微软雅黑", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Button2DXFZH.Location = New System.Drawing.Point(577, 433)
        Me.Button2DXFZH.Margin = New System.Windows.Forms.Padding(2)
        Me.Button2DXFZH.Name = "Button2DXFZH"
        Me.Button2DXFZH.Size = New System.Drawing.Size(210, 44)
        Me.Button2DXFZH.TabIndex = 23
        Me.Button2DXFZH.Text = "DXF 图形坐标转换"
        Me.Button2DXFZH.UseVisualStyleBackColor = true
        '
        'ButtonClose
        '
        Me.ButtonClose.Font = New System.Drawing.Font("微软雅黑", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.ButtonClose.Location = New System.Drawing.Point(577, 487)
        Me.ButtonClose.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonClose.Name = "ButtonClose"
        Me.ButtonClose.Size = New System.Drawing.Size(210, 44)
        Me.ButtonClose.TabIndex = 24
        Me.ButtonClose.Text = "关  闭"
        Me.ButtonClose.UseVisualStyleBackColor = true
        '
        'LabelInfo
        '
        Me.LabelInfo.AutoSize = true
        Me.LabelInfo.Font = New System.Drawing.Font("宋体", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.LabelInfo.ForeColor = System.Drawing.Color.Blue
        Me.LabelInfo.Location = New System.Drawing.Point(64, 544)
        Me.LabelInfo.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelInfo.Name = "LabelInfo"
        Me.LabelInfo.Size = New System.Drawing.Size(177, 12)
        Me.LabelInfo.TabIndex = 8
        Me.LabelInfo.Text = "CAD（DXF文件）二维坐标转换"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"),System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(22, 519)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(30, 32)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 20
        Me.PictureBox1.TabStop = false
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"),System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(362, 544)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(2)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(425, 16)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 21
        Me.PictureBox2.TabStop = false
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = false
        Me.DataGridView1.AllowUserToResizeColumns = false
        Me.DataGridView1.AllowUserToResizeRows = false
        Me.DataGridView1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DataGridView1.ColumnHeadersHeight = 25
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column0, Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6, Me.Column7})
        Me.DataGridView1.GridColor = System.Drawing.SystemColors.ControlDarkDark
        Me.DataGridView1.Location = New System.Drawing.Point(17, 16)
        Me.DataGridView1.Margin = New System.Windows.Forms.Padding(2)
        Me.DataGridView1.Name = "DataGridView1"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("宋体", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.RowHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView1.RowHeadersWidth = 25
        Me.DataGridView1.RowTemplate.Height = 27
        Me.DataGridView1.Size = New System.Drawing.Size(770, 135)
        Me.DataGridView1.TabIndex = 1
        '
        'Column0
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(224,Byte),Integer), CType(CType(192,Byte),Integer))
        DataGridViewCellStyle2.Font = New System.Drawing.Font("宋体", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Column0.DefaultCellStyle = DataGridViewCellStyle2
        Me.Column0.HeaderText = "序号"
        Me.Column0.MaxInputLength = 4
        Me.Column0.MinimumWidth = 50
        Me.Column0.Name = "Column0"
        Me.Column0.ReadOnly = true
        Me.Column0.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column0.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column0.Width = 50
        '
        'Column1
        '
        DataGridViewCellStyle3.Font = New System.Drawing.Font("宋体", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle3
        Me.Column1.HeaderText = "点名"
        Me.Column1.MaxInputLength = 16
        Me.Column1.MinimumWidth = 70
        Me.Column1.Name = "Column1"
        Me.Column1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column1.Width = 70
        '
        'Column2
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.NullValue = Nothing
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle4
        Me.Column2.HeaderText = "源坐标x"
        Me.Column2.MaxInputLength = 12
        Me.Column2.MinimumWidth = 120
        Me.Column2.Name = "Column2"
        Me.Column2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column2.Width = 120
        '
        'Column3
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.NullValue = Nothing
        Me.Column3.DefaultCellStyle = DataGridViewCellStyle5
        Me.Column3.HeaderText = "源坐标y"
        Me.Column3.MaxInputLength = 11
        Me.Column3.MinimumWidth = 110
        Me.Column3.Name = "Column3"
        Me.Column3.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column3.Width = 110
        '
        'Column4
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle6.NullValue = Nothing
        Me.Column4.DefaultCellStyle = DataGridViewCellStyle6
        Me.Column4.HeaderText = "目标坐标x"
        Me.Column4.MaxInputLength = 12
        Me.Column4.MinimumWidth = 120
        Me.Column4.Name = "Column4"
        Me.Column4.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column4.Width = 120
        '
        'Column5
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle7.NullValue = Nothing
        Me.Column5.DefaultCellStyle = DataGridViewCellStyle7
        Me.Column5.HeaderText = "目标坐标y"
        Me.Column5.MaxInputLength = 11
        Me.Column5.MinimumWidth = 110
        Me.Column5.Name = "Column5"
        Me.Column5.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column5.Width = 110
        '
        'Column6
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(224,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.Column6.DefaultCellStyle = DataGridViewCellStyle8
        Me.Column6.HeaderText = "Vx"
        Me.Column6.MinimumWidth = 70
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = true
        Me.Column6.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column6.Width = 70
        '
        'Column7
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(224,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.Column7.DefaultCellStyle = DataGridViewCellStyle9
        Me.Column7.HeaderText = "Vy"
        Me.Column7.MinimumWidth = 70
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = true
        Me.Column7.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column7.Width = 70
        '
        'ButtonAdd
        '
        Me.ButtonAdd.Font = New System.Drawing.Font("微软雅黑", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.ButtonAdd.Location = New System.Drawing.Point(175, 164)
        Me.ButtonAdd.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonAdd.Name = "ButtonAdd"
        Me.ButtonAdd.Size = New System.Drawing.Size(110, 40)
        Me.ButtonAdd.TabIndex = 3
        Me.ButtonAdd.Text = "添加"
        Me.ButtonAdd.UseVisualStyleBackColor = true
        '
        'ButtonDel
        '
        Me.ButtonDel.Font = New System.Drawing.Font("微软雅黑", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.ButtonDel.Location = New System.Drawing.Point(291, 164)
        Me.ButtonDel.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonDel.Name = "ButtonDel"
        Me.ButtonDel.Size = New System.Drawing.Size(110, 40)
        Me.ButtonDel.TabIndex = 4
        Me.ButtonDel.Text = "删除"
        Me.ButtonDel.UseVisualStyleBackColor = true
        '
        'ButtonClear
        '
        Me.ButtonClear.Font = New System.Drawing.Font("微软雅黑", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.ButtonClear.Location = New System.Drawing.Point(405, 164)
        Me.ButtonClear.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonClear.Name = "ButtonClear"
        Me.ButtonClear.Size = New System.Drawing.Size(110, 40)
        Me.ButtonClear.TabIndex = 5
        Me.ButtonClear.Text = "清空"
        Me.ButtonClear.UseVisualStyleBackColor = true
        '
        'ButtonSave
        '
        Me.ButtonSave.Font = New System.Drawing.Font("微软雅黑", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134,Byte))
        Me.ButtonSave.Location = New System.Drawing.Point(524, 164)
        Me.ButtonSave.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonSave.Name = "ButtonSave"
        Me.ButtonSave.Size = New System.Drawing.Size(110, 40)
        Me.ButtonSave.TabIndex = 6
        Me.ButtonSave.Text = "保存"
        Me.ButtonSave.UseVisualStyleBackColor = true
        '
        'Frm2DXFZBZH
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(800, 580)
        Me.Controls.Add(Me.ButtonSave)
        Me.Controls.Add(Me.ButtonClear)
        Me.Controls.Add(Me.ButtonDel)
        Me.Controls.Add(Me.ButtonAdd)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.LabelInfo)
        Me.Controls.Add(Me.ButtonClose)
        Me.Controls.Add(Me.Button2DXFZH)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.Button2ZBZH)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ButtonInCS)
        Me.Controls.Add(Me.ButtonJS4CS)
        Me.Controls.Add(Me.ButtonSVCS)
        Me.Controls.Add(Me.ButtonOpen)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.MaximizeBox = false
        Me.Name = "Frm2DXFZBZH"
        Me.Text = "DXF 文件二维坐标转换"
        Me.GroupBox1.ResumeLayout(false)
        Me.GroupBox1.PerformLayout
        Me.GroupBox2.ResumeLayout(false)
        Me.GroupBox2.PerformLayout
        Me.GroupBox3.ResumeLayout(false)
        Me.GroupBox3.PerformLayout
        Me.GroupBox4.ResumeLayout(false)
        Me.GroupBox4.PerformLayout
        Me.GroupBox5.ResumeLayout(false)
        Me.GroupBox5.PerformLayout
        CType(Me.PictureBox1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.PictureBox2,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.DataGridView1,System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub
    Friend WithEvents ButtonOpen As System.Windows.Forms.Button
    Friend WithEvents ButtonJS4CS As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxA As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxDy As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxK As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBoxDx As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ButtonSVCS As System.Windows.Forms.Button
    Friend WithEvents ButtonInCS As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxMdy As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxMdx As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxY1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxX1 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxY2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxX2 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Button2ZBZH As System.Windows.Forms.Button
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonDXFLL As System.Windows.Forms.Button
    Friend WithEvents TextBoxDXFFile As System.Windows.Forms.TextBox
    Friend WithEvents Button2DXFZH As System.Windows.Forms.Button
    Friend WithEvents ButtonClose As System.Windows.Forms.Button
    Friend WithEvents LabelInfo As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents ButtonAdd As System.Windows.Forms.Button
    Friend WithEvents ButtonDel As System.Windows.Forms.Button
    Friend WithEvents ButtonClear As System.Windows.Forms.Button
    Friend WithEvents ButtonSave As System.Windows.Forms.Button
    Friend WithEvents Column0 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
