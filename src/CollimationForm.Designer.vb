<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CollimationForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CollimationForm))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TextBoxb2 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBoxa2 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBoxb1 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBoxa1 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBoxD2 = New System.Windows.Forms.TextBox()
        Me.TextBoxD1 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Labeli = New System.Windows.Forms.Label()
        Me.LabelDH = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.LabelH2 = New System.Windows.Forms.Label()
        Me.LabelH1 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.LabelJG = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Labelb = New System.Windows.Forms.Label()
        Me.Labela = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.ButtonJiSuan = New System.Windows.Forms.Button()
        Me.ButtonClear = New System.Windows.Forms.Button()
        Me.ButtonClose = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("楷体", 22.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(181, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(296, 30)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = " i 角 检 校 程 序 "
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TextBoxb2)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.TextBoxa2)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.TextBoxb1)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.TextBoxa1)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.TextBoxD2)
        Me.GroupBox1.Controls.Add(Me.TextBoxD1)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Font = New System.Drawing.Font("微软雅黑", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(28, 54)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(658, 155)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "标尺读数"
        '
        'TextBoxb2
        '
        Me.TextBoxb2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxb2.Location = New System.Drawing.Point(521, 106)
        Me.TextBoxb2.MaxLength = 4
        Me.TextBoxb2.Name = "TextBoxb2"
        Me.TextBoxb2.Size = New System.Drawing.Size(96, 26)
        Me.TextBoxb2.TabIndex = 7
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(556, 83)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(26, 20)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "b2"
        '
        'TextBoxa2
        '
        Me.TextBoxa2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxa2.Location = New System.Drawing.Point(369, 106)
        Me.TextBoxa2.MaxLength = 4
        Me.TextBoxa2.Name = "TextBoxa2"
        Me.TextBoxa2.Size = New System.Drawing.Size(96, 26)
        Me.TextBoxa2.TabIndex = 6
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(404, 83)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(25, 20)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "a2"
        '
        'TextBoxb1
        '
        Me.TextBoxb1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxb1.Location = New System.Drawing.Point(215, 106)
        Me.TextBoxb1.MaxLength = 4
        Me.TextBoxb1.Name = "TextBoxb1"
        Me.TextBoxb1.Size = New System.Drawing.Size(96, 26)
        Me.TextBoxb1.TabIndex = 5
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(250, 83)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(26, 20)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "b1"
        '
        'TextBoxa1
        '
        Me.TextBoxa1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxa1.Location = New System.Drawing.Point(58, 106)
        Me.TextBoxa1.MaxLength = 4
        Me.TextBoxa1.Name = "TextBoxa1"
        Me.TextBoxa1.Size = New System.Drawing.Size(96, 26)
        Me.TextBoxa1.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(93, 83)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(25, 20)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "a1"
        '
        'TextBoxD2
        '
        Me.TextBoxD2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxD2.Location = New System.Drawing.Point(521, 32)
        Me.TextBoxD2.MaxLength = 2
        Me.TextBoxD2.Name = "TextBoxD2"
        Me.TextBoxD2.Size = New System.Drawing.Size(60, 26)
        Me.TextBoxD2.TabIndex = 3
        '
        'TextBoxD1
        '
        Me.TextBoxD1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxD1.Location = New System.Drawing.Point(199, 32)
        Me.TextBoxD1.MaxLength = 2
        Me.TextBoxD1.Name = "TextBoxD1"
        Me.TextBoxD1.Size = New System.Drawing.Size(60, 26)
        Me.TextBoxD1.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("微软雅黑", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label3.Location = New System.Drawing.Point(352, 35)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(254, 20)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "仪器距远标尺距离:                             M"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("微软雅黑", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label2.Location = New System.Drawing.Point(30, 35)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(254, 20)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "仪器距近标尺距离:                             M"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Labeli)
        Me.GroupBox2.Controls.Add(Me.LabelDH)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.LabelH2)
        Me.GroupBox2.Controls.Add(Me.LabelH1)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Font = New System.Drawing.Font("微软雅黑", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(28, 215)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(658, 155)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "检校结果"
        '
        'Labeli
        '
        Me.Labeli.AutoSize = True
        Me.Labeli.Font = New System.Drawing.Font("宋体", 10.8!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Labeli.ForeColor = System.Drawing.Color.Red
        Me.Labeli.Location = New System.Drawing.Point(472, 122)
        Me.Labeli.Name = "Labeli"
        Me.Labeli.Size = New System.Drawing.Size(16, 15)
        Me.Labeli.TabIndex = 3
        Me.Labeli.Text = "i"
        '
        'LabelDH
        '
        Me.LabelDH.AutoSize = True
        Me.LabelDH.Font = New System.Drawing.Font("宋体", 10.8!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LabelDH.ForeColor = System.Drawing.Color.Red
        Me.LabelDH.Location = New System.Drawing.Point(452, 85)
        Me.LabelDH.Name = "LabelDH"
        Me.LabelDH.Size = New System.Drawing.Size(32, 15)
        Me.LabelDH.TabIndex = 3
        Me.LabelDH.Text = "△h"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label11.Location = New System.Drawing.Point(27, 122)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(349, 15)
        Me.Label11.TabIndex = 2
        Me.Label11.Text = "i＝△×Ρ″/(D2－D1)－(1.61E-6)×(D1＋D2) ＝"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label9.Location = New System.Drawing.Point(27, 85)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(333, 15)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "方法：AIIB  △＝[(a2－b2)－(a1－b1)]÷2 ＝"
        '
        'LabelH2
        '
        Me.LabelH2.AutoSize = True
        Me.LabelH2.Font = New System.Drawing.Font("宋体", 10.8!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LabelH2.ForeColor = System.Drawing.Color.Red
        Me.LabelH2.Location = New System.Drawing.Point(539, 35)
        Me.LabelH2.Name = "LabelH2"
        Me.LabelH2.Size = New System.Drawing.Size(25, 15)
        Me.LabelH2.TabIndex = 1
        Me.LabelH2.Text = "H2"
        '
        'LabelH1
        '
        Me.LabelH1.AutoSize = True
        Me.LabelH1.Font = New System.Drawing.Font("宋体", 10.8!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LabelH1.ForeColor = System.Drawing.Color.Red
        Me.LabelH1.Location = New System.Drawing.Point(202, 38)
        Me.LabelH1.Name = "LabelH1"
        Me.LabelH1.Size = New System.Drawing.Size(25, 15)
        Me.LabelH1.TabIndex = 1
        Me.LabelH1.Text = "H1"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label10.Location = New System.Drawing.Point(364, 38)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(131, 15)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "高差2(a2－b2) ＝"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label8.Location = New System.Drawing.Point(27, 41)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(131, 15)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "高差1(a1－b1) ＝"
        '
        'LabelJG
        '
        Me.LabelJG.AutoSize = True
        Me.LabelJG.Font = New System.Drawing.Font("楷体_GB2312", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LabelJG.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelJG.Location = New System.Drawing.Point(161, 373)
        Me.LabelJG.Name = "LabelJG"
        Me.LabelJG.Size = New System.Drawing.Size(177, 20)
        Me.LabelJG.TabIndex = 3
        Me.LabelJG.Text = "结果显示，请检校"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Labelb)
        Me.GroupBox3.Controls.Add(Me.Labela)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Font = New System.Drawing.Font("微软雅黑", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(28, 408)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(446, 130)
        Me.GroupBox3.TabIndex = 4
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "检校值"
        '
        'Labelb
        '
        Me.Labelb.AutoSize = True
        Me.Labelb.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Labelb.ForeColor = System.Drawing.Color.Blue
        Me.Labelb.Location = New System.Drawing.Point(362, 88)
        Me.Labelb.Name = "Labelb"
        Me.Labelb.Size = New System.Drawing.Size(35, 16)
        Me.Labelb.TabIndex = 1
        Me.Labelb.Text = "b2'"
        '
        'Labela
        '
        Me.Labela.AutoSize = True
        Me.Labela.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Labela.ForeColor = System.Drawing.Color.Blue
        Me.Labela.Location = New System.Drawing.Point(362, 35)
        Me.Labela.Name = "Labela"
        Me.Labela.Size = New System.Drawing.Size(35, 16)
        Me.Labela.TabIndex = 1
        Me.Labela.Text = "a2'"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label15.Location = New System.Drawing.Point(73, 90)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(225, 15)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "b2′＝ b2－△×D1/(D2-D1) ＝"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label13.Location = New System.Drawing.Point(73, 37)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(225, 15)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "a2′＝ a2－△×D2/(D2-D1) ＝"
        '
        'ButtonJiSuan
        '
        Me.ButtonJiSuan.Font = New System.Drawing.Font("微软雅黑", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ButtonJiSuan.Location = New System.Drawing.Point(507, 376)
        Me.ButtonJiSuan.Name = "ButtonJiSuan"
        Me.ButtonJiSuan.Size = New System.Drawing.Size(179, 50)
        Me.ButtonJiSuan.TabIndex = 8
        Me.ButtonJiSuan.Text = "计 算"
        Me.ButtonJiSuan.UseVisualStyleBackColor = True
        '
        'ButtonClear
        '
        Me.ButtonClear.Font = New System.Drawing.Font("微软雅黑", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ButtonClear.Location = New System.Drawing.Point(507, 432)
        Me.ButtonClear.Name = "ButtonClear"
        Me.ButtonClear.Size = New System.Drawing.Size(179, 50)
        Me.ButtonClear.TabIndex = 9
        Me.ButtonClear.Text = "清 除"
        Me.ButtonClear.UseVisualStyleBackColor = True
        '
        'ButtonClose
        '
        Me.ButtonClose.Font = New System.Drawing.Font("微软雅黑", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ButtonClose.Location = New System.Drawing.Point(507, 488)
        Me.ButtonClose.Name = "ButtonClose"
        Me.ButtonClose.Size = New System.Drawing.Size(179, 50)
        Me.ButtonClose.TabIndex = 10
        Me.ButtonClose.Text = "关 闭"
        Me.ButtonClose.UseVisualStyleBackColor = True
        '
        'CollimationForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(712, 565)
        Me.Controls.Add(Me.ButtonClose)
        Me.Controls.Add(Me.ButtonClear)
        Me.Controls.Add(Me.ButtonJiSuan)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.LabelJG)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.Name = "CollimationForm"
        Me.Text = "i 角检校程序"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxb2 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBoxa2 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBoxb1 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBoxa1 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBoxD2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxD1 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Labeli As System.Windows.Forms.Label
    Friend WithEvents LabelDH As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents LabelH2 As System.Windows.Forms.Label
    Friend WithEvents LabelH1 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents LabelJG As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Labelb As System.Windows.Forms.Label
    Friend WithEvents Labela As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents ButtonJiSuan As System.Windows.Forms.Button
    Friend WithEvents ButtonClear As System.Windows.Forms.Button
    Friend WithEvents ButtonClose As System.Windows.Forms.Button
End Class
