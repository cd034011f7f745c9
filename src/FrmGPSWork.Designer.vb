<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmGPSWork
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmGPSWork))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TxtGPSN = New System.Windows.Forms.TextBox()
        Me.TxtStatN = New System.Windows.Forms.TextBox()
        Me.TxtGPSPoints = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TxtJduoyu = New System.Windows.Forms.TextBox()
        Me.TxtJbiyao = New System.Windows.Forms.TextBox()
        Me.TxtJduli = New System.Windows.Forms.TextBox()
        Me.TxtJzong = New System.Windows.Forms.TextBox()
        Me.TxtC = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Btn_JiSuan = New System.Windows.Forms.Button()
        Me.Btn_Close = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TxtGPSN)
        Me.GroupBox1.Controls.Add(Me.TxtStatN)
        Me.GroupBox1.Controls.Add(Me.TxtGPSPoints)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(18, 14)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(255, 162)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "必要参数"
        '
        'TxtGPSN
        '
        Me.TxtGPSN.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtGPSN.Location = New System.Drawing.Point(144, 121)
        Me.TxtGPSN.MaxLength = 2
        Me.TxtGPSN.Name = "TxtGPSN"
        Me.TxtGPSN.Size = New System.Drawing.Size(100, 26)
        Me.TxtGPSN.TabIndex = 5
        '
        'TxtStatN
        '
        Me.TxtStatN.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtStatN.Location = New System.Drawing.Point(144, 73)
        Me.TxtStatN.MaxLength = 1
        Me.TxtStatN.Name = "TxtStatN"
        Me.TxtStatN.Size = New System.Drawing.Size(100, 26)
        Me.TxtStatN.TabIndex = 4
        '
        'TxtGPSPoints
        '
        Me.TxtGPSPoints.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtGPSPoints.Location = New System.Drawing.Point(144, 26)
        Me.TxtGPSPoints.MaxLength = 3
        Me.TxtGPSPoints.Name = "TxtGPSPoints"
        Me.TxtGPSPoints.Size = New System.Drawing.Size(100, 26)
        Me.TxtGPSPoints.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label3.Location = New System.Drawing.Point(21, 128)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(91, 17)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "GPS接收机台数"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label2.Location = New System.Drawing.Point(21, 80)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(92, 17)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "每点的设站次数"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label1.Location = New System.Drawing.Point(21, 33)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "GPS点数"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TxtJduoyu)
        Me.GroupBox2.Controls.Add(Me.TxtJbiyao)
        Me.GroupBox2.Controls.Add(Me.TxtJduli)
        Me.GroupBox2.Controls.Add(Me.TxtJzong)
        Me.GroupBox2.Controls.Add(Me.TxtC)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(295, 14)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(210, 220)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "GPS网设计参数"
        '
        'TxtJduoyu
        '
        Me.TxtJduoyu.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtJduoyu.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtJduoyu.Location = New System.Drawing.Point(120, 184)
        Me.TxtJduoyu.Name = "TxtJduoyu"
        Me.TxtJduoyu.ReadOnly = True
        Me.TxtJduoyu.Size = New System.Drawing.Size(80, 26)
        Me.TxtJduoyu.TabIndex = 9
        Me.TxtJduoyu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtJbiyao
        '
        Me.TxtJbiyao.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtJbiyao.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtJbiyao.Location = New System.Drawing.Point(120, 144)
        Me.TxtJbiyao.Name = "TxtJbiyao"
        Me.TxtJbiyao.ReadOnly = True
        Me.TxtJbiyao.Size = New System.Drawing.Size(80, 26)
        Me.TxtJbiyao.TabIndex = 8
        Me.TxtJbiyao.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtJduli
        '
        Me.TxtJduli.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtJduli.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtJduli.Location = New System.Drawing.Point(120, 105)
        Me.TxtJduli.Name = "TxtJduli"
        Me.TxtJduli.ReadOnly = True
        Me.TxtJduli.Size = New System.Drawing.Size(80, 26)
        Me.TxtJduli.TabIndex = 7
        Me.TxtJduli.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtJzong
        '
        Me.TxtJzong.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtJzong.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtJzong.Location = New System.Drawing.Point(120, 67)
        Me.TxtJzong.Name = "TxtJzong"
        Me.TxtJzong.ReadOnly = True
        Me.TxtJzong.Size = New System.Drawing.Size(80, 26)
        Me.TxtJzong.TabIndex = 6
        Me.TxtJzong.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtC
        '
        Me.TxtC.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtC.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtC.Location = New System.Drawing.Point(120, 28)
        Me.TxtC.Name = "TxtC"
        Me.TxtC.ReadOnly = True
        Me.TxtC.Size = New System.Drawing.Size(80, 26)
        Me.TxtC.TabIndex = 5
        Me.TxtC.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label8.Location = New System.Drawing.Point(38, 191)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(68, 17)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "多余基线数"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label7.Location = New System.Drawing.Point(38, 151)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(68, 17)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "必要基线数"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label6.Location = New System.Drawing.Point(38, 112)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(68, 17)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "独立基线数"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label5.Location = New System.Drawing.Point(38, 74)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 17)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "总基线数"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label4.Location = New System.Drawing.Point(38, 35)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(68, 17)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "观测时段数"
        '
        'Btn_JiSuan
        '
        Me.Btn_JiSuan.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Btn_JiSuan.Location = New System.Drawing.Point(18, 194)
        Me.Btn_JiSuan.Name = "Btn_JiSuan"
        Me.Btn_JiSuan.Size = New System.Drawing.Size(120, 40)
        Me.Btn_JiSuan.TabIndex = 2
        Me.Btn_JiSuan.Text = "计算"
        Me.Btn_JiSuan.UseVisualStyleBackColor = True
        '
        'Btn_Close
        '
        Me.Btn_Close.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Btn_Close.Location = New System.Drawing.Point(153, 194)
        Me.Btn_Close.Name = "Btn_Close"
        Me.Btn_Close.Size = New System.Drawing.Size(120, 40)
        Me.Btn_Close.TabIndex = 3
        Me.Btn_Close.Text = "关闭"
        Me.Btn_Close.UseVisualStyleBackColor = True
        '
        'FrmGPSWork
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(522, 255)
        Me.Controls.Add(Me.Btn_Close)
        Me.Controls.Add(Me.Btn_JiSuan)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FrmGPSWork"
        Me.Text = "GPS网设计"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TxtGPSN As System.Windows.Forms.TextBox
    Friend WithEvents TxtStatN As System.Windows.Forms.TextBox
    Friend WithEvents TxtGPSPoints As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TxtJduoyu As System.Windows.Forms.TextBox
    Friend WithEvents TxtJbiyao As System.Windows.Forms.TextBox
    Friend WithEvents TxtJduli As System.Windows.Forms.TextBox
    Friend WithEvents TxtJzong As System.Windows.Forms.TextBox
    Friend WithEvents TxtC As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Btn_JiSuan As System.Windows.Forms.Button
    Friend WithEvents Btn_Close As System.Windows.Forms.Button
End Class
