<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmJZDJS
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmJZDJS))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.TextBoxN = New System.Windows.Forms.TextBox
        Me.TextBoxJSZ = New System.Windows.Forms.TextBox
        Me.TextBoxZDName = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.TextBoxYH = New System.Windows.Forms.TextBox
        Me.TextBoxAH = New System.Windows.Forms.TextBox
        Me.TextBoxBY = New System.Windows.Forms.TextBox
        Me.TextBoxAY = New System.Windows.Forms.TextBox
        Me.TextBoxBX = New System.Windows.Forms.TextBox
        Me.TextBoxB = New System.Windows.Forms.TextBox
        Me.TextBoxAX = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.TextBoxA = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.TextBoxPN = New System.Windows.Forms.TextBox
        Me.ButtonOpen = New System.Windows.Forms.Button
        Me.ButtonSave = New System.Windows.Forms.Button
        Me.ButtonJiSuan = New System.Windows.Forms.Button
        Me.ButtonClear = New System.Windows.Forms.Button
        Me.ButtonClose = New System.Windows.Forms.Button
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TextBoxN)
        Me.GroupBox1.Controls.Add(Me.TextBoxJSZ)
        Me.GroupBox1.Controls.Add(Me.TextBoxZDName)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(17, 10)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Size = New System.Drawing.Size(405, 52)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'TextBoxN
        '
        Me.TextBoxN.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBoxN.Location = New System.Drawing.Point(356, 15)
        Me.TextBoxN.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBoxN.MaxLength = 4
        Me.TextBoxN.Name = "TextBoxN"
        Me.TextBoxN.Size = New System.Drawing.Size(40, 24)
        Me.TextBoxN.TabIndex = 5
        '
        'TextBoxJSZ
        '
        Me.TextBoxJSZ.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBoxJSZ.Location = New System.Drawing.Point(256, 15)
        Me.TextBoxJSZ.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBoxJSZ.MaxLength = 8
        Me.TextBoxJSZ.Name = "TextBoxJSZ"
        Me.TextBoxJSZ.Size = New System.Drawing.Size(63, 21)
        Me.TextBoxJSZ.TabIndex = 4
        '
        'TextBoxZDName
        '
        Me.TextBoxZDName.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBoxZDName.Location = New System.Drawing.Point(58, 18)
        Me.TextBoxZDName.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBoxZDName.MaxLength = 14
        Me.TextBoxZDName.Name = "TextBoxZDName"
        Me.TextBoxZDName.Size = New System.Drawing.Size(152, 21)
        Me.TextBoxZDName.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(322, 20)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(29, 12)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "点数"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(213, 20)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 12)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "计算者"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(17, 22)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "宗地号"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TextBoxYH)
        Me.GroupBox2.Controls.Add(Me.TextBoxAH)
        Me.GroupBox2.Controls.Add(Me.TextBoxBY)
        Me.GroupBox2.Controls.Add(Me.TextBoxAY)
        Me.GroupBox2.Controls.Add(Me.TextBoxBX)
        Me.GroupBox2.Controls.Add(Me.TextBoxB)
        Me.GroupBox2.Controls.Add(Me.TextBoxAX)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.TextBoxA)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Location = New System.Drawing.Point(17, 66)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox2.Size = New System.Drawing.Size(405, 143)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        '
        'TextBoxYH
        '
        Me.TextBoxYH.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBoxYH.Location = New System.Drawing.Point(256, 111)
        Me.TextBoxYH.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBoxYH.MaxLength = 6
        Me.TextBoxYH.Name = "TextBoxYH"
        Me.TextBoxYH.Size = New System.Drawing.Size(76, 24)
        Me.TextBoxYH.TabIndex = 7
        '
        'TextBoxAH
        '
        Me.TextBoxAH.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBoxAH.Location = New System.Drawing.Point(67, 111)
        Me.TextBoxAH.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBoxAH.MaxLength = 10
        Me.TextBoxAH.Name = "TextBoxAH"
        Me.TextBoxAH.Size = New System.Drawing.Size(76, 24)
        Me.TextBoxAH.TabIndex = 7
        '
        'TextBoxBY
        '
        Me.TextBoxBY.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBoxBY.Location = New System.Drawing.Point(256, 81)
        Me.TextBoxBY.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBoxBY.MaxLength = 15
        Me.TextBoxBY.Name = "TextBoxBY"
        Me.TextBoxBY.Size = New System.Drawing.Size(121, 24)
        Me.TextBoxBY.TabIndex = 6
        '
        'TextBoxAY
        '
        Me.TextBoxAY.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBoxAY.Location = New System.Drawing.Point(67, 81)
        Me.TextBoxAY.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBoxAY.MaxLength = 15
        Me.TextBoxAY.Name = "TextBoxAY"
        Me.TextBoxAY.Size = New System.Drawing.Size(121, 24)
        Me.TextBoxAY.TabIndex = 6
        '
        'TextBoxBX
        '
        Me.TextBoxBX.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBoxBX.Location = New System.Drawing.Point(256, 50)
        Me.TextBoxBX.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBoxBX.MaxLength = 15
        Me.TextBoxBX.Name = "TextBoxBX"
        Me.TextBoxBX.Size = New System.Drawing.Size(121, 24)
        Me.TextBoxBX.TabIndex = 5
        '
        'TextBoxB
        '
        Me.TextBoxB.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBoxB.Location = New System.Drawing.Point(256, 19)
        Me.TextBoxB.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBoxB.MaxLength = 12
        Me.TextBoxB.Name = "TextBoxB"
        Me.TextBoxB.Size = New System.Drawing.Size(91, 24)
        Me.TextBoxB.TabIndex = 4
        '
        'TextBoxAX
        '
        Me.TextBoxAX.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBoxAX.Location = New System.Drawing.Point(67, 50)
        Me.TextBoxAX.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBoxAX.MaxLength = 15
        Me.TextBoxAX.Name = "TextBoxAX"
        Me.TextBoxAX.Size = New System.Drawing.Size(121, 24)
        Me.TextBoxAX.TabIndex = 5
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(213, 115)
        Me.Label11.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(41, 12)
        Me.Label11.TabIndex = 3
        Me.Label11.Text = "仪器高"
        '
        'TextBoxA
        '
        Me.TextBoxA.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBoxA.Location = New System.Drawing.Point(67, 19)
        Me.TextBoxA.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBoxA.MaxLength = 12
        Me.TextBoxA.Name = "TextBoxA"
        Me.TextBoxA.Size = New System.Drawing.Size(91, 24)
        Me.TextBoxA.TabIndex = 4
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(235, 85)
        Me.Label10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(17, 12)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "bY"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(45, 115)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(17, 12)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "aH"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(235, 54)
        Me.Label9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(17, 12)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "bX"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(45, 85)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(17, 12)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "aY"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(207, 25)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(47, 12)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "定向点b"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(45, 54)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(17, 12)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "aX"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(17, 25)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(47, 12)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "测站点a"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.TextBoxPN)
        Me.GroupBox3.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(17, 214)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox3.Size = New System.Drawing.Size(310, 173)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "点名, 水平角, 天顶距, 斜距, 镜高"
        '
        'TextBoxPN
        '
        Me.TextBoxPN.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBoxPN.Location = New System.Drawing.Point(8, 15)
        Me.TextBoxPN.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBoxPN.Multiline = True
        Me.TextBoxPN.Name = "TextBoxPN"
        Me.TextBoxPN.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxPN.Size = New System.Drawing.Size(294, 153)
        Me.TextBoxPN.TabIndex = 0
        Me.TextBoxPN.Text = "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'ButtonOpen
        '
        Me.ButtonOpen.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ButtonOpen.Location = New System.Drawing.Point(332, 221)
        Me.ButtonOpen.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonOpen.Name = "ButtonOpen"
        Me.ButtonOpen.Size = New System.Drawing.Size(91, 30)
        Me.ButtonOpen.TabIndex = 3
        Me.ButtonOpen.Text = "打 开"
        Me.ButtonOpen.UseVisualStyleBackColor = True
        '
        'ButtonSave
        '
        Me.ButtonSave.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ButtonSave.Location = New System.Drawing.Point(332, 255)
        Me.ButtonSave.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonSave.Name = "ButtonSave"
        Me.ButtonSave.Size = New System.Drawing.Size(91, 30)
        Me.ButtonSave.TabIndex = 3
        Me.ButtonSave.Text = "保 存"
        Me.ButtonSave.UseVisualStyleBackColor = True
        '
        'ButtonJiSuan
        '
        Me.ButtonJiSuan.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ButtonJiSuan.Location = New System.Drawing.Point(332, 290)
        Me.ButtonJiSuan.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonJiSuan.Name = "ButtonJiSuan"
        Me.ButtonJiSuan.Size = New System.Drawing.Size(91, 30)
        Me.ButtonJiSuan.TabIndex = 3
        Me.ButtonJiSuan.Text = "计 算"
        Me.ButtonJiSuan.UseVisualStyleBackColor = True
        '
        'ButtonClear
        '
        Me.ButtonClear.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ButtonClear.Location = New System.Drawing.Point(332, 324)
        Me.ButtonClear.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonClear.Name = "ButtonClear"
        Me.ButtonClear.Size = New System.Drawing.Size(91, 30)
        Me.ButtonClear.TabIndex = 3
        Me.ButtonClear.Text = "清 除"
        Me.ButtonClear.UseVisualStyleBackColor = True
        '
        'ButtonClose
        '
        Me.ButtonClose.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ButtonClose.Location = New System.Drawing.Point(332, 358)
        Me.ButtonClose.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonClose.Name = "ButtonClose"
        Me.ButtonClose.Size = New System.Drawing.Size(91, 30)
        Me.ButtonClose.TabIndex = 3
        Me.ButtonClose.Text = "关 闭"
        Me.ButtonClose.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'FrmJZDJS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(436, 404)
        Me.Controls.Add(Me.ButtonClose)
        Me.Controls.Add(Me.ButtonClear)
        Me.Controls.Add(Me.ButtonJiSuan)
        Me.Controls.Add(Me.ButtonSave)
        Me.Controls.Add(Me.ButtonOpen)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.MaximizeBox = False
        Me.Name = "FrmJZDJS"
        Me.Text = "界址点坐标计算"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxN As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxJSZ As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxZDName As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxYH As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxAH As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxBY As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxAY As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxBX As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxB As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxAX As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TextBoxA As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxPN As System.Windows.Forms.TextBox
    Friend WithEvents ButtonOpen As System.Windows.Forms.Button
    Friend WithEvents ButtonSave As System.Windows.Forms.Button
    Friend WithEvents ButtonJiSuan As System.Windows.Forms.Button
    Friend WithEvents ButtonClear As System.Windows.Forms.Button
    Friend WithEvents ButtonClose As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
End Class
