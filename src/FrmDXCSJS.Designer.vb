<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDXCSJS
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmDXCSJS))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TxtBoxTsdy = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ActualDeltaXBox = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TxtBoxTsy2 = New System.Windows.Forms.TextBox()
        Me.TxtBoxTsy1 = New System.Windows.Forms.TextBox()
        Me.ActualX2Box = New System.Windows.Forms.TextBox()
        Me.ActualX1Box = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TxtBoxTLdy = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TxtBoxTLdx = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TxtBoxTLy2 = New System.Windows.Forms.TextBox()
        Me.TxtBoxTLy1 = New System.Windows.Forms.TextBox()
        Me.TheoryX2Box = New System.Windows.Forms.TextBox()
        Me.TheoryX1Box = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.TxtBoxTey = New System.Windows.Forms.TextBox()
        Me.TxtBoxTex = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.TxtBoxTzy = New System.Windows.Forms.TextBox()
        Me.ShiftXBox = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TxtBoxTzy1 = New System.Windows.Forms.TextBox()
        Me.ShiftInputXBox = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TxtBoxTsdy)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.ActualDeltaXBox)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.TxtBoxTsy2)
        Me.GroupBox1.Controls.Add(Me.TxtBoxTsy1)
        Me.GroupBox1.Controls.Add(Me.ActualX2Box)
        Me.GroupBox1.Controls.Add(Me.ActualX1Box)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(27, 20)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(500, 150)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "实际坐标"
        '
        'TxtBoxTsdy
        '
        Me.TxtBoxTsdy.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtBoxTsdy.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtBoxTsdy.Location = New System.Drawing.Point(347, 106)
        Me.TxtBoxTsdy.MaxLength = 20
        Me.TxtBoxTsdy.Name = "TxtBoxTsdy"
        Me.TxtBoxTsdy.ReadOnly = True
        Me.TxtBoxTsdy.Size = New System.Drawing.Size(131, 23)
        Me.TxtBoxTsdy.TabIndex = 10
        Me.TxtBoxTsdy.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label6.Location = New System.Drawing.Point(307, 111)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(24, 17)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "ΔX"
        '
        'ActualDeltaXBox
        '
        Me.ActualDeltaXBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ActualDeltaXBox.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ActualDeltaXBox.Location = New System.Drawing.Point(167, 106)
        Me.ActualDeltaXBox.MaxLength = 20
        Me.ActualDeltaXBox.Name = "ActualDeltaXBox"
        Me.ActualDeltaXBox.ReadOnly = True
        Me.ActualDeltaXBox.Size = New System.Drawing.Size(131, 23)
        Me.ActualDeltaXBox.TabIndex = 9
        Me.ActualDeltaXBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button1.Location = New System.Drawing.Point(9, 104)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(113, 32)
        Me.Button1.TabIndex = 8
        Me.Button1.Text = "计算"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label5.Location = New System.Drawing.Point(125, 111)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(24, 17)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "ΔX"
        '
        'TxtBoxTsy2
        '
        Me.TxtBoxTsy2.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtBoxTsy2.Location = New System.Drawing.Point(347, 67)
        Me.TxtBoxTsy2.MaxLength = 12
        Me.TxtBoxTsy2.Name = "TxtBoxTsy2"
        Me.TxtBoxTsy2.Size = New System.Drawing.Size(131, 23)
        Me.TxtBoxTsy2.TabIndex = 7
        '
        'TxtBoxTsy1
        '
        Me.TxtBoxTsy1.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtBoxTsy1.Location = New System.Drawing.Point(347, 31)
        Me.TxtBoxTsy1.MaxLength = 12
        Me.TxtBoxTsy1.Name = "TxtBoxTsy1"
        Me.TxtBoxTsy1.Size = New System.Drawing.Size(131, 23)
        Me.TxtBoxTsy1.TabIndex = 5
        '
        'ActualX2Box
        '
        Me.ActualX2Box.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ActualX2Box.Location = New System.Drawing.Point(168, 67)
        Me.ActualX2Box.MaxLength = 12
        Me.ActualX2Box.Name = "ActualX2Box"
        Me.ActualX2Box.Size = New System.Drawing.Size(130, 23)
        Me.ActualX2Box.TabIndex = 6
        '
        'ActualX1Box
        '
        Me.ActualX1Box.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ActualX1Box.Location = New System.Drawing.Point(167, 31)
        Me.ActualX1Box.MaxLength = 12
        Me.ActualX1Box.Name = "ActualX1Box"
        Me.ActualX1Box.Size = New System.Drawing.Size(131, 23)
        Me.ActualX1Box.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label4.Location = New System.Drawing.Point(327, 72)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(15, 17)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Y"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label3.Location = New System.Drawing.Point(327, 36)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(15, 17)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Y"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label2.Location = New System.Drawing.Point(82, 77)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 17)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "右上角 X"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label1.Location = New System.Drawing.Point(81, 36)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "左下角 X"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TxtBoxTLdy)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.TxtBoxTLdx)
        Me.GroupBox2.Controls.Add(Me.Button2)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.TxtBoxTLy2)
        Me.GroupBox2.Controls.Add(Me.TxtBoxTLy1)
        Me.GroupBox2.Controls.Add(Me.TheoryX2Box)
        Me.GroupBox2.Controls.Add(Me.TheoryX1Box)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(27, 176)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(500, 150)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "理论坐标"
        '
        'TxtBoxTLdy
        '
        Me.TxtBoxTLdy.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtBoxTLdy.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtBoxTLdy.Location = New System.Drawing.Point(347, 105)
        Me.TxtBoxTLdy.MaxLength = 20
        Me.TxtBoxTLdy.Name = "TxtBoxTLdy"
        Me.TxtBoxTLdy.ReadOnly = True
        Me.TxtBoxTLdy.Size = New System.Drawing.Size(131, 23)
        Me.TxtBoxTLdy.TabIndex = 17
        Me.TxtBoxTLdy.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label7.Location = New System.Drawing.Point(309, 110)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(24, 17)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "ΔX"
        '
        'TxtBoxTLdx
        '
        Me.TxtBoxTLdx.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtBoxTLdx.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtBoxTLdx.Location = New System.Drawing.Point(168, 105)
        Me.TxtBoxTLdx.MaxLength = 20
        Me.TxtBoxTLdx.Name = "TxtBoxTLdx"
        Me.TxtBoxTLdx.ReadOnly = True
        Me.TxtBoxTLdx.Size = New System.Drawing.Size(131, 23)
        Me.TxtBoxTLdx.TabIndex = 16
        Me.TxtBoxTLdx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button2.Location = New System.Drawing.Point(9, 104)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(113, 32)
        Me.Button2.TabIndex = 15
        Me.Button2.Text = "计算"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label8.Location = New System.Drawing.Point(126, 110)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(24, 17)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "ΔX"
        '
        'TxtBoxTLy2
        '
        Me.TxtBoxTLy2.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtBoxTLy2.Location = New System.Drawing.Point(347, 67)
        Me.TxtBoxTLy2.MaxLength = 12
        Me.TxtBoxTLy2.Name = "TxtBoxTLy2"
        Me.TxtBoxTLy2.Size = New System.Drawing.Size(131, 23)
        Me.TxtBoxTLy2.TabIndex = 14
        '
        'TxtBoxTLy1
        '
        Me.TxtBoxTLy1.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtBoxTLy1.Location = New System.Drawing.Point(347, 31)
        Me.TxtBoxTLy1.MaxLength = 12
        Me.TxtBoxTLy1.Name = "TxtBoxTLy1"
        Me.TxtBoxTLy1.Size = New System.Drawing.Size(131, 23)
        Me.TxtBoxTLy1.TabIndex = 12
        '
        'TheoryX2Box
        '
        Me.TheoryX2Box.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TheoryX2Box.Location = New System.Drawing.Point(168, 67)
        Me.TheoryX2Box.MaxLength = 12
        Me.TheoryX2Box.Name = "TheoryX2Box"
        Me.TheoryX2Box.Size = New System.Drawing.Size(130, 23)
        Me.TheoryX2Box.TabIndex = 13
        '
        'TheoryX1Box
        '
        Me.TheoryX1Box.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TheoryX1Box.Location = New System.Drawing.Point(167, 31)
        Me.TheoryX1Box.MaxLength = 12
        Me.TheoryX1Box.Name = "TheoryX1Box"
        Me.TheoryX1Box.Size = New System.Drawing.Size(131, 23)
        Me.TheoryX1Box.TabIndex = 11
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label9.Location = New System.Drawing.Point(327, 72)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(15, 17)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = "Y"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label10.Location = New System.Drawing.Point(327, 36)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(15, 17)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "Y"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label11.Location = New System.Drawing.Point(81, 72)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(56, 17)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "右上角 X"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label12.Location = New System.Drawing.Point(81, 36)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(56, 17)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "左下角 X"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.TxtBoxTey)
        Me.GroupBox3.Controls.Add(Me.TxtBoxTex)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(27, 332)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(500, 63)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "比例参数"
        '
        'TxtBoxTey
        '
        Me.TxtBoxTey.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtBoxTey.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtBoxTey.Location = New System.Drawing.Point(333, 25)
        Me.TxtBoxTey.Name = "TxtBoxTey"
        Me.TxtBoxTey.ReadOnly = True
        Me.TxtBoxTey.Size = New System.Drawing.Size(145, 23)
        Me.TxtBoxTey.TabIndex = 19
        Me.TxtBoxTey.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtBoxTex
        '
        Me.TxtBoxTex.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtBoxTex.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtBoxTex.Location = New System.Drawing.Point(103, 25)
        Me.TxtBoxTex.Name = "TxtBoxTex"
        Me.TxtBoxTex.ReadOnly = True
        Me.TxtBoxTex.Size = New System.Drawing.Size(145, 23)
        Me.TxtBoxTex.TabIndex = 18
        Me.TxtBoxTex.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label14.Location = New System.Drawing.Point(265, 30)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(41, 12)
        Me.Label14.TabIndex = 1
        Me.Label14.Text = "Y 比例"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label13.Location = New System.Drawing.Point(35, 30)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(41, 12)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "X 比例"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.TxtBoxTzy)
        Me.GroupBox4.Controls.Add(Me.ShiftXBox)
        Me.GroupBox4.Controls.Add(Me.Label18)
        Me.GroupBox4.Controls.Add(Me.Label17)
        Me.GroupBox4.Controls.Add(Me.TxtBoxTzy1)
        Me.GroupBox4.Controls.Add(Me.ShiftInputXBox)
        Me.GroupBox4.Controls.Add(Me.Label15)
        Me.GroupBox4.Controls.Add(Me.Label16)
        Me.GroupBox4.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(27, 401)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(500, 110)
        Me.GroupBox4.TabIndex = 3
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "位移参数"
        '
        'TxtBoxTzy
        '
        Me.TxtBoxTzy.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtBoxTzy.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtBoxTzy.Location = New System.Drawing.Point(346, 66)
        Me.TxtBoxTzy.Name = "TxtBoxTzy"
        Me.TxtBoxTzy.ReadOnly = True
        Me.TxtBoxTzy.Size = New System.Drawing.Size(131, 23)
        Me.TxtBoxTzy.TabIndex = 23
        Me.TxtBoxTzy.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ShiftXBox
        '
        Me.ShiftXBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ShiftXBox.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ShiftXBox.Location = New System.Drawing.Point(167, 65)
        Me.ShiftXBox.Name = "ShiftXBox"
        Me.ShiftXBox.ReadOnly = True
        Me.ShiftXBox.Size = New System.Drawing.Size(130, 23)
        Me.ShiftXBox.TabIndex = 22
        Me.ShiftXBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label18.Location = New System.Drawing.Point(316, 70)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(23, 17)
        Me.Label18.TabIndex = 5
        Me.Label18.Text = "dY"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label17.Location = New System.Drawing.Point(48, 71)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(64, 17)
        Me.Label17.TabIndex = 4
        Me.Label17.Text = "位移量 dX"
        '
        'TxtBoxTzy1
        '
        Me.TxtBoxTzy1.BackColor = System.Drawing.Color.White
        Me.TxtBoxTzy1.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtBoxTzy1.Location = New System.Drawing.Point(347, 24)
        Me.TxtBoxTzy1.Name = "TxtBoxTzy1"
        Me.TxtBoxTzy1.Size = New System.Drawing.Size(132, 23)
        Me.TxtBoxTzy1.TabIndex = 21
        '
        'ShiftInputXBox
        '
        Me.ShiftInputXBox.BackColor = System.Drawing.Color.White
        Me.ShiftInputXBox.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ShiftInputXBox.Location = New System.Drawing.Point(167, 23)
        Me.ShiftInputXBox.Name = "ShiftInputXBox"
        Me.ShiftInputXBox.Size = New System.Drawing.Size(131, 23)
        Me.ShiftInputXBox.TabIndex = 20
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label15.Location = New System.Drawing.Point(324, 29)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(15, 17)
        Me.Label15.TabIndex = 1
        Me.Label15.Text = "Y"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label16.Location = New System.Drawing.Point(48, 30)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(60, 17)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "左下角  X"
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button3.Location = New System.Drawing.Point(27, 517)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(140, 35)
        Me.Button3.TabIndex = 24
        Me.Button3.Text = "计算比例参数"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button4.Location = New System.Drawing.Point(187, 517)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(140, 35)
        Me.Button4.TabIndex = 25
        Me.Button4.Text = "计算位移参数"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button5.Location = New System.Drawing.Point(338, 517)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(90, 35)
        Me.Button5.TabIndex = 26
        Me.Button5.Text = "清除"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button6.Location = New System.Drawing.Point(437, 517)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(90, 35)
        Me.Button6.TabIndex = 27
        Me.Button6.Text = "关闭"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'FrmDXCSJS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(553, 575)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FrmDXCSJS"
        Me.Text = "定向参数计算"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TxtBoxTsdy As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ActualDeltaXBox As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TxtBoxTsy2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBoxTsy1 As System.Windows.Forms.TextBox
    Friend WithEvents ActualX2Box As System.Windows.Forms.TextBox
    Friend WithEvents ActualX1Box As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TxtBoxTLdy As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TxtBoxTLdx As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TxtBoxTLy2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBoxTLy1 As System.Windows.Forms.TextBox
    Friend WithEvents TheoryX2Box As System.Windows.Forms.TextBox
    Friend WithEvents TheoryX1Box As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents TxtBoxTey As System.Windows.Forms.TextBox
    Friend WithEvents TxtBoxTex As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents TxtBoxTzy As System.Windows.Forms.TextBox
    Friend WithEvents ShiftXBox As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TxtBoxTzy1 As System.Windows.Forms.TextBox
    Friend WithEvents ShiftInputXBox As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
End Class
