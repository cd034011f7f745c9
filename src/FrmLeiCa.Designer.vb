<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmLeiCa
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmLeiCa))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.TextBoxLeiCaFile = New System.Windows.Forms.TextBox
        Me.ButtonOpen = New System.Windows.Forms.Button
        Me.ButtonZhuanHuan = New System.Windows.Forms.Button
        Me.ButtonClose = New System.Windows.Forms.Button
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.TextBoxYiQiType = New System.Windows.Forms.TextBox
        Me.TextBoxYiQiName = New System.Windows.Forms.TextBox
        Me.LabelYiQiType = New System.Windows.Forms.Label
        Me.LabelYiQiName = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.TextBoxYiQiHeight = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.TextBoxSTN = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TextBoxLeiCaFile)
        Me.GroupBox1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(19, 26)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Size = New System.Drawing.Size(371, 106)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "徕卡TC系列全站仪观测文件"
        '
        'TextBoxLeiCaFile
        '
        Me.TextBoxLeiCaFile.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBoxLeiCaFile.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBoxLeiCaFile.Location = New System.Drawing.Point(14, 22)
        Me.TextBoxLeiCaFile.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBoxLeiCaFile.Multiline = True
        Me.TextBoxLeiCaFile.Name = "TextBoxLeiCaFile"
        Me.TextBoxLeiCaFile.ReadOnly = True
        Me.TextBoxLeiCaFile.Size = New System.Drawing.Size(342, 71)
        Me.TextBoxLeiCaFile.TabIndex = 0
        Me.TextBoxLeiCaFile.Text = "请点击[打开]按钮选择徕卡TC系列全站仪观测文件。"
        '
        'ButtonOpen
        '
        Me.ButtonOpen.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ButtonOpen.Location = New System.Drawing.Point(19, 279)
        Me.ButtonOpen.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonOpen.Name = "ButtonOpen"
        Me.ButtonOpen.Size = New System.Drawing.Size(120, 40)
        Me.ButtonOpen.TabIndex = 1
        Me.ButtonOpen.Text = "打开"
        Me.ButtonOpen.UseVisualStyleBackColor = True
        '
        'ButtonZhuanHuan
        '
        Me.ButtonZhuanHuan.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ButtonZhuanHuan.Location = New System.Drawing.Point(143, 279)
        Me.ButtonZhuanHuan.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonZhuanHuan.Name = "ButtonZhuanHuan"
        Me.ButtonZhuanHuan.Size = New System.Drawing.Size(120, 40)
        Me.ButtonZhuanHuan.TabIndex = 2
        Me.ButtonZhuanHuan.Text = "提取观测数据"
        Me.ButtonZhuanHuan.UseVisualStyleBackColor = True
        '
        'ButtonClose
        '
        Me.ButtonClose.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ButtonClose.Location = New System.Drawing.Point(270, 279)
        Me.ButtonClose.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonClose.Name = "ButtonClose"
        Me.ButtonClose.Size = New System.Drawing.Size(120, 40)
        Me.ButtonClose.TabIndex = 3
        Me.ButtonClose.Text = "关闭"
        Me.ButtonClose.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TextBoxYiQiType)
        Me.GroupBox2.Controls.Add(Me.TextBoxYiQiName)
        Me.GroupBox2.Controls.Add(Me.LabelYiQiType)
        Me.GroupBox2.Controls.Add(Me.LabelYiQiName)
        Me.GroupBox2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(19, 142)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(370, 60)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "仪器名称型号"
        '
        'TextBoxYiQiType
        '
        Me.TextBoxYiQiType.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBoxYiQiType.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBoxYiQiType.Location = New System.Drawing.Point(276, 28)
        Me.TextBoxYiQiType.Name = "TextBoxYiQiType"
        Me.TextBoxYiQiType.ReadOnly = True
        Me.TextBoxYiQiType.Size = New System.Drawing.Size(80, 23)
        Me.TextBoxYiQiType.TabIndex = 3
        '
        'TextBoxYiQiName
        '
        Me.TextBoxYiQiName.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBoxYiQiName.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBoxYiQiName.Location = New System.Drawing.Point(90, 26)
        Me.TextBoxYiQiName.Name = "TextBoxYiQiName"
        Me.TextBoxYiQiName.ReadOnly = True
        Me.TextBoxYiQiName.Size = New System.Drawing.Size(90, 23)
        Me.TextBoxYiQiName.TabIndex = 2
        '
        'LabelYiQiType
        '
        Me.LabelYiQiType.AutoSize = True
        Me.LabelYiQiType.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LabelYiQiType.Location = New System.Drawing.Point(213, 32)
        Me.LabelYiQiType.Name = "LabelYiQiType"
        Me.LabelYiQiType.Size = New System.Drawing.Size(53, 12)
        Me.LabelYiQiType.TabIndex = 1
        Me.LabelYiQiType.Text = "仪器类型"
        '
        'LabelYiQiName
        '
        Me.LabelYiQiName.AutoSize = True
        Me.LabelYiQiName.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LabelYiQiName.Location = New System.Drawing.Point(21, 31)
        Me.LabelYiQiName.Name = "LabelYiQiName"
        Me.LabelYiQiName.Size = New System.Drawing.Size(53, 12)
        Me.LabelYiQiName.TabIndex = 0
        Me.LabelYiQiName.Text = "仪器名称"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.TextBoxYiQiHeight)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.TextBoxSTN)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(19, 208)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(370, 60)
        Me.GroupBox3.TabIndex = 5
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "测站点信息"
        '
        'TextBoxYiQiHeight
        '
        Me.TextBoxYiQiHeight.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBoxYiQiHeight.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBoxYiQiHeight.Location = New System.Drawing.Point(276, 24)
        Me.TextBoxYiQiHeight.Name = "TextBoxYiQiHeight"
        Me.TextBoxYiQiHeight.ReadOnly = True
        Me.TextBoxYiQiHeight.Size = New System.Drawing.Size(80, 23)
        Me.TextBoxYiQiHeight.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label2.Location = New System.Drawing.Point(213, 29)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "仪器高"
        '
        'TextBoxSTN
        '
        Me.TextBoxSTN.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBoxSTN.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBoxSTN.Location = New System.Drawing.Point(90, 24)
        Me.TextBoxSTN.Name = "TextBoxSTN"
        Me.TextBoxSTN.ReadOnly = True
        Me.TextBoxSTN.Size = New System.Drawing.Size(90, 23)
        Me.TextBoxSTN.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label1.Location = New System.Drawing.Point(21, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "测站点点名"
        '
        'FrmLeiCa
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(416, 334)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.ButtonClose)
        Me.Controls.Add(Me.ButtonZhuanHuan)
        Me.Controls.Add(Me.ButtonOpen)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.MaximizeBox = False
        Me.Name = "FrmLeiCa"
        Me.Text = "徕卡TC系列全站仪观测数据提取"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxLeiCaFile As System.Windows.Forms.TextBox
    Friend WithEvents ButtonOpen As System.Windows.Forms.Button
    Friend WithEvents ButtonZhuanHuan As System.Windows.Forms.Button
    Friend WithEvents ButtonClose As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxYiQiType As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxYiQiName As System.Windows.Forms.TextBox
    Friend WithEvents LabelYiQiType As System.Windows.Forms.Label
    Friend WithEvents LabelYiQiName As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxYiQiHeight As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBoxSTN As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
