<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AngleConverterForm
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
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AngleConverterForm))
		Me.GroupBox1 = New System.Windows.Forms.GroupBox
		Me.TextBoxoutputBox2 = New System.Windows.Forms.TextBox
		Me.TextBoxoutputBox1 = New System.Windows.Forms.TextBox
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.TextBoxINputBox1 = New System.Windows.Forms.TextBox
		Me.RadioButton2 = New System.Windows.Forms.RadioButton
		Me.RadioButton1 = New System.Windows.Forms.RadioButton
		Me.GroupBox2 = New System.Windows.Forms.GroupBox
		Me.TextBoxoutputBox4 = New System.Windows.Forms.TextBox
		Me.TextBoxoutputBox3 = New System.Windows.Forms.TextBox
		Me.Label4 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.TextBoxINputBox2 = New System.Windows.Forms.TextBox
		Me.Btn_Close = New System.Windows.Forms.Button
		Me.GroupBox1.SuspendLayout()
		Me.GroupBox2.SuspendLayout()
		Me.SuspendLayout()
		'
		'GroupBox1
		'
		Me.GroupBox1.Controls.Add(Me.TextBoxoutputBox2)
		Me.GroupBox1.Controls.Add(Me.TextBoxoutputBox1)
		Me.GroupBox1.Controls.Add(Me.Label2)
		Me.GroupBox1.Controls.Add(Me.Label1)
		Me.GroupBox1.Controls.Add(Me.TextBoxINputBox1)
		Me.GroupBox1.Controls.Add(Me.RadioButton2)
		Me.GroupBox1.Controls.Add(Me.RadioButton1)
		Me.GroupBox1.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.GroupBox1.ForeColor = System.Drawing.Color.Red
		Me.GroupBox1.Location = New System.Drawing.Point(24, 12)
		Me.GroupBox1.Name = "GroupBox1"
		Me.GroupBox1.Size = New System.Drawing.Size(520, 165)
		Me.GroupBox1.TabIndex = 0
		Me.GroupBox1.TabStop = False
		Me.GroupBox1.Text = "角度 → 弧度"
		'
		'TextBoxoutputBox2
		'
		Me.TextBoxoutputBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.TextBoxoutputBox2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.TextBoxoutputBox2.ForeColor = System.Drawing.Color.Red
		Me.TextBoxoutputBox2.Location = New System.Drawing.Point(307, 79)
		Me.TextBoxoutputBox2.MaxLength = 20
		Me.TextBoxoutputBox2.Name = "TextBoxoutputBox2"
		Me.TextBoxoutputBox2.ReadOnly = True
		Me.TextBoxoutputBox2.Size = New System.Drawing.Size(193, 26)
		Me.TextBoxoutputBox2.TabIndex = 6
		Me.TextBoxoutputBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'TextBoxoutputBox1
		'
		Me.TextBoxoutputBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.TextBoxoutputBox1.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.TextBoxoutputBox1.ForeColor = System.Drawing.Color.Red
		Me.TextBoxoutputBox1.Location = New System.Drawing.Point(307, 37)
		Me.TextBoxoutputBox1.MaxLength = 20
		Me.TextBoxoutputBox1.Name = "TextBoxoutputBox1"
		Me.TextBoxoutputBox1.ReadOnly = True
		Me.TextBoxoutputBox1.Size = New System.Drawing.Size(193, 26)
		Me.TextBoxoutputBox1.TabIndex = 5
		Me.TextBoxoutputBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Label2
		'
		Me.Label2.AutoSize = True
		Me.Label2.Font = New System.Drawing.Font("微软雅黑", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.Label2.ForeColor = System.Drawing.Color.Black
		Me.Label2.Location = New System.Drawing.Point(239, 84)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(51, 20)
		Me.Label2.TabIndex = 4
		Me.Label2.Text = "弧度值"
		Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label1
		'
		Me.Label1.AutoSize = True
		Me.Label1.Font = New System.Drawing.Font("微软雅黑", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.Label1.ForeColor = System.Drawing.Color.Black
		Me.Label1.Location = New System.Drawing.Point(203, 41)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(79, 20)
		Me.Label1.TabIndex = 3
		Me.Label1.Text = "角度十进制"
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'TextBoxINputBox1
		'
		Me.TextBoxINputBox1.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.TextBoxINputBox1.Location = New System.Drawing.Point(44, 118)
		Me.TextBoxINputBox1.MaxLength = 14
		Me.TextBoxINputBox1.Name = "TextBoxINputBox1"
		Me.TextBoxINputBox1.Size = New System.Drawing.Size(156, 26)
		Me.TextBoxINputBox1.TabIndex = 2
		'
		'RadioButton2
		'
		Me.RadioButton2.AutoSize = True
		Me.RadioButton2.Font = New System.Drawing.Font("微软雅黑", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.RadioButton2.ForeColor = System.Drawing.Color.Black
		Me.RadioButton2.Location = New System.Drawing.Point(27, 79)
		Me.RadioButton2.Name = "RadioButton2"
		Me.RadioButton2.Size = New System.Drawing.Size(139, 24)
		Me.RadioButton2.TabIndex = 1
		Me.RadioButton2.Text = "按角度十进制输入"
		Me.RadioButton2.UseVisualStyleBackColor = True
		'
		'RadioButton1
		'
		Me.RadioButton1.AutoSize = True
		Me.RadioButton1.Checked = True
		Me.RadioButton1.Font = New System.Drawing.Font("微软雅黑", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.RadioButton1.ForeColor = System.Drawing.Color.Black
		Me.RadioButton1.Location = New System.Drawing.Point(27, 37)
		Me.RadioButton1.Name = "RadioButton1"
		Me.RadioButton1.Size = New System.Drawing.Size(114, 24)
		Me.RadioButton1.TabIndex = 0
		Me.RadioButton1.TabStop = True
		Me.RadioButton1.Text = "按度.分秒输入"
		Me.RadioButton1.UseVisualStyleBackColor = True
		'
		'GroupBox2
		'
		Me.GroupBox2.Controls.Add(Me.TextBoxoutputBox4)
		Me.GroupBox2.Controls.Add(Me.TextBoxoutputBox3)
		Me.GroupBox2.Controls.Add(Me.Label4)
		Me.GroupBox2.Controls.Add(Me.Label3)
		Me.GroupBox2.Controls.Add(Me.TextBoxINputBox2)
		Me.GroupBox2.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.GroupBox2.ForeColor = System.Drawing.Color.Blue
		Me.GroupBox2.Location = New System.Drawing.Point(24, 183)
		Me.GroupBox2.Name = "GroupBox2"
		Me.GroupBox2.Size = New System.Drawing.Size(520, 116)
		Me.GroupBox2.TabIndex = 1
		Me.GroupBox2.TabStop = False
		Me.GroupBox2.Text = "弧度 → 角度"
		'
		'TextBoxoutputBox4
		'
		Me.TextBoxoutputBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.TextBoxoutputBox4.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.TextBoxoutputBox4.Location = New System.Drawing.Point(307, 73)
		Me.TextBoxoutputBox4.MaxLength = 20
		Me.TextBoxoutputBox4.Name = "TextBoxoutputBox4"
		Me.TextBoxoutputBox4.ReadOnly = True
		Me.TextBoxoutputBox4.Size = New System.Drawing.Size(193, 26)
		Me.TextBoxoutputBox4.TabIndex = 4
		Me.TextBoxoutputBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'TextBoxoutputBox3
		'
		Me.TextBoxoutputBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.TextBoxoutputBox3.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.TextBoxoutputBox3.Location = New System.Drawing.Point(307, 30)
		Me.TextBoxoutputBox3.MaxLength = 20
		Me.TextBoxoutputBox3.Name = "TextBoxoutputBox3"
		Me.TextBoxoutputBox3.ReadOnly = True
		Me.TextBoxoutputBox3.Size = New System.Drawing.Size(193, 26)
		Me.TextBoxoutputBox3.TabIndex = 3
		Me.TextBoxoutputBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Label4
		'
		Me.Label4.AutoSize = True
		Me.Label4.Font = New System.Drawing.Font("微软雅黑", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.Label4.ForeColor = System.Drawing.Color.Black
		Me.Label4.Location = New System.Drawing.Point(203, 78)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(79, 20)
		Me.Label4.TabIndex = 2
		Me.Label4.Text = "角度十进制"
		Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label3
		'
		Me.Label3.AutoSize = True
		Me.Label3.Font = New System.Drawing.Font("微软雅黑", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.Label3.ForeColor = System.Drawing.Color.Black
		Me.Label3.Location = New System.Drawing.Point(217, 30)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(65, 20)
		Me.Label3.TabIndex = 1
		Me.Label3.Text = "度分秒值"
		Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'TextBoxINputBox2
		'
		Me.TextBoxINputBox2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.TextBoxINputBox2.Location = New System.Drawing.Point(44, 30)
		Me.TextBoxINputBox2.MaxLength = 14
		Me.TextBoxINputBox2.Name = "TextBoxINputBox2"
		Me.TextBoxINputBox2.Size = New System.Drawing.Size(153, 26)
		Me.TextBoxINputBox2.TabIndex = 0
		'
		'Btn_Close
		'
		Me.Btn_Close.Font = New System.Drawing.Font("微软雅黑", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.Btn_Close.Location = New System.Drawing.Point(388, 313)
		Me.Btn_Close.Name = "Btn_Close"
		Me.Btn_Close.Size = New System.Drawing.Size(156, 38)
		Me.Btn_Close.TabIndex = 2
		Me.Btn_Close.Text = "关  闭"
		Me.Btn_Close.UseVisualStyleBackColor = True
		'
		'AngleConverterForm
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(562, 363)
		Me.Controls.Add(Me.Btn_Close)
		Me.Controls.Add(Me.GroupBox2)
		Me.Controls.Add(Me.GroupBox1)
		Me.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.MaximizeBox = False
		Me.Name = "AngleConverterForm"
		Me.Text = "角度换算器"
		Me.GroupBox1.ResumeLayout(False)
		Me.GroupBox1.PerformLayout()
		Me.GroupBox2.ResumeLayout(False)
		Me.GroupBox2.PerformLayout()
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
	Friend WithEvents TextBoxoutputBox2 As System.Windows.Forms.TextBox
	Friend WithEvents TextBoxoutputBox1 As System.Windows.Forms.TextBox
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents TextBoxINputBox1 As System.Windows.Forms.TextBox
	Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
	Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
	Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
	Friend WithEvents TextBoxoutputBox4 As System.Windows.Forms.TextBox
	Friend WithEvents TextBoxoutputBox3 As System.Windows.Forms.TextBox
	Friend WithEvents Label4 As System.Windows.Forms.Label
	Friend WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents TextBoxINputBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Btn_Close As System.Windows.Forms.Button
End Class
