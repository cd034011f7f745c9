<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmLogin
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmLogin))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LabelINFO = New System.Windows.Forms.Label()
        Me.LabelSYB = New System.Windows.Forms.Label()
        Me.LabelVison = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.LabelCXName = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 40
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.LabelINFO)
        Me.GroupBox1.Controls.Add(Me.LabelSYB)
        Me.GroupBox1.Controls.Add(Me.LabelVison)
        Me.GroupBox1.Controls.Add(Me.ProgressBar1)
        Me.GroupBox1.Controls.Add(Me.LabelCXName)
        Me.GroupBox1.Location = New System.Drawing.Point(20, 16)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(550, 320)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Label1.Location = New System.Drawing.Point(164, 244)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(224, 16)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "正在加载程序模块，请稍候..."
        '
        'LabelINFO
        '
        Me.LabelINFO.AutoSize = True
        Me.LabelINFO.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LabelINFO.ForeColor = System.Drawing.Color.Fuchsia
        Me.LabelINFO.Location = New System.Drawing.Point(40, 206)
        Me.LabelINFO.Name = "LabelINFO"
        Me.LabelINFO.Size = New System.Drawing.Size(472, 22)
        Me.LabelINFO.TabIndex = 9
        Me.LabelINFO.Text = "这是您第 10 次试用，如果正常使用本系统，请与软件作者联系！"
        '
        'LabelSYB
        '
        Me.LabelSYB.AutoSize = True
        Me.LabelSYB.Font = New System.Drawing.Font("微软雅黑", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LabelSYB.ForeColor = System.Drawing.Color.Yellow
        Me.LabelSYB.Location = New System.Drawing.Point(204, 151)
        Me.LabelSYB.Name = "LabelSYB"
        Me.LabelSYB.Size = New System.Drawing.Size(145, 46)
        Me.LabelSYB.TabIndex = 8
        Me.LabelSYB.Text = "试 用 版"
        '
        'LabelVison
        '
        Me.LabelVison.AutoSize = True
        Me.LabelVison.Font = New System.Drawing.Font("黑体", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LabelVison.ForeColor = System.Drawing.Color.White
        Me.LabelVison.Location = New System.Drawing.Point(437, 118)
        Me.LabelVison.Name = "LabelVison"
        Me.LabelVison.Size = New System.Drawing.Size(77, 29)
        Me.LabelVison.TabIndex = 7
        Me.LabelVison.Text = "V2.0"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(25, 269)
        Me.ProgressBar1.Margin = New System.Windows.Forms.Padding(2)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(503, 30)
        Me.ProgressBar1.TabIndex = 6
        '
        'LabelCXName
        '
        Me.LabelCXName.AutoSize = True
        Me.LabelCXName.Font = New System.Drawing.Font("黑体", 42.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LabelCXName.ForeColor = System.Drawing.Color.White
        Me.LabelCXName.Location = New System.Drawing.Point(34, 48)
        Me.LabelCXName.Name = "LabelCXName"
        Me.LabelCXName.Size = New System.Drawing.Size(480, 56)
        Me.LabelCXName.TabIndex = 0
        Me.LabelCXName.Text = "常用测量计算系统"
        '
        'FrmLogin
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.MidnightBlue
        Me.ClientSize = New System.Drawing.Size(590, 360)
        Me.Controls.Add(Me.GroupBox1)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "FrmLogin"
        Me.Text = "FrmLogin"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents LabelSYB As System.Windows.Forms.Label
    Friend WithEvents LabelVison As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents LabelCXName As System.Windows.Forms.Label
    Friend WithEvents LabelINFO As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
