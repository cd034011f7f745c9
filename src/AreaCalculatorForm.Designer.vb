<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AreaCalculatorForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AreaCalculatorForm))
        Me.ButtonOpen = New System.Windows.Forms.Button
        Me.ButtonAdd = New System.Windows.Forms.Button
        Me.ButtonJS = New System.Windows.Forms.Button
        Me.ButtonClear = New System.Windows.Forms.Button
        Me.ButtonSave = New System.Windows.Forms.Button
        Me.ButtonDel = New System.Windows.Forms.Button
        Me.ButtonSaveJG = New System.Windows.Forms.Button
        Me.ButtonClose = New System.Windows.Forms.Button
        Me.TxtBoxMJJG = New System.Windows.Forms.TextBox
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.MHTxtBox = New System.Windows.Forms.TextBox
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.AxMSFlexGrid1 = New AxMSFlexGridLib.AxMSFlexGrid
        CType(Me.AxMSFlexGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ButtonOpen
        '
        Me.ButtonOpen.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ButtonOpen.Location = New System.Drawing.Point(381, 11)
        Me.ButtonOpen.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonOpen.Name = "ButtonOpen"
        Me.ButtonOpen.Size = New System.Drawing.Size(100, 30)
        Me.ButtonOpen.TabIndex = 1
        Me.ButtonOpen.Text = "打 开"
        Me.ButtonOpen.UseVisualStyleBackColor = True
        '
        'ButtonAdd
        '
        Me.ButtonAdd.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ButtonAdd.Location = New System.Drawing.Point(381, 47)
        Me.ButtonAdd.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonAdd.Name = "ButtonAdd"
        Me.ButtonAdd.Size = New System.Drawing.Size(100, 30)
        Me.ButtonAdd.TabIndex = 2
        Me.ButtonAdd.Text = "添 加"
        Me.ButtonAdd.UseVisualStyleBackColor = True
        '
        'ButtonJS
        '
        Me.ButtonJS.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ButtonJS.Location = New System.Drawing.Point(485, 47)
        Me.ButtonJS.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonJS.Name = "ButtonJS"
        Me.ButtonJS.Size = New System.Drawing.Size(100, 30)
        Me.ButtonJS.TabIndex = 6
        Me.ButtonJS.Text = "计 算"
        Me.ButtonJS.UseVisualStyleBackColor = True
        '
        'ButtonClear
        '
        Me.ButtonClear.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ButtonClear.Location = New System.Drawing.Point(381, 119)
        Me.ButtonClear.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonClear.Name = "ButtonClear"
        Me.ButtonClear.Size = New System.Drawing.Size(100, 30)
        Me.ButtonClear.TabIndex = 4
        Me.ButtonClear.Text = "清 除"
        Me.ButtonClear.UseVisualStyleBackColor = True
        '
        'ButtonSave
        '
        Me.ButtonSave.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ButtonSave.Location = New System.Drawing.Point(485, 11)
        Me.ButtonSave.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonSave.Name = "ButtonSave"
        Me.ButtonSave.Size = New System.Drawing.Size(100, 30)
        Me.ButtonSave.TabIndex = 5
        Me.ButtonSave.Text = "保 存"
        Me.ButtonSave.UseVisualStyleBackColor = True
        '
        'ButtonDel
        '
        Me.ButtonDel.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ButtonDel.Location = New System.Drawing.Point(381, 83)
        Me.ButtonDel.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonDel.Name = "ButtonDel"
        Me.ButtonDel.Size = New System.Drawing.Size(100, 30)
        Me.ButtonDel.TabIndex = 3
        Me.ButtonDel.Text = "删 除"
        Me.ButtonDel.UseVisualStyleBackColor = True
        '
        'ButtonSaveJG
        '
        Me.ButtonSaveJG.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ButtonSaveJG.Location = New System.Drawing.Point(485, 83)
        Me.ButtonSaveJG.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonSaveJG.Name = "ButtonSaveJG"
        Me.ButtonSaveJG.Size = New System.Drawing.Size(100, 30)
        Me.ButtonSaveJG.TabIndex = 7
        Me.ButtonSaveJG.Text = "保存结果"
        Me.ButtonSaveJG.UseVisualStyleBackColor = True
        '
        'ButtonClose
        '
        Me.ButtonClose.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ButtonClose.Location = New System.Drawing.Point(485, 119)
        Me.ButtonClose.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonClose.Name = "ButtonClose"
        Me.ButtonClose.Size = New System.Drawing.Size(100, 30)
        Me.ButtonClose.TabIndex = 8
        Me.ButtonClose.Text = "关 闭"
        Me.ButtonClose.UseVisualStyleBackColor = True
        '
        'TxtBoxMJJG
        '
        Me.TxtBoxMJJG.BackColor = System.Drawing.Color.White
        Me.TxtBoxMJJG.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtBoxMJJG.Location = New System.Drawing.Point(15, 160)
        Me.TxtBoxMJJG.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtBoxMJJG.Multiline = True
        Me.TxtBoxMJJG.Name = "TxtBoxMJJG"
        Me.TxtBoxMJJG.ReadOnly = True
        Me.TxtBoxMJJG.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TxtBoxMJJG.Size = New System.Drawing.Size(570, 220)
        Me.TxtBoxMJJG.TabIndex = 9
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'MHTxtBox
        '
        Me.MHTxtBox.BackColor = System.Drawing.Color.White
        Me.MHTxtBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.MHTxtBox.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.MHTxtBox.Location = New System.Drawing.Point(219, 68)
        Me.MHTxtBox.Margin = New System.Windows.Forms.Padding(2)
        Me.MHTxtBox.MaxLength = 12
        Me.MHTxtBox.Name = "MHTxtBox"
        Me.MHTxtBox.Size = New System.Drawing.Size(45, 16)
        Me.MHTxtBox.TabIndex = 6
        '
        'AxMSFlexGrid1
        '
        Me.AxMSFlexGrid1.Location = New System.Drawing.Point(15, 11)
        Me.AxMSFlexGrid1.Margin = New System.Windows.Forms.Padding(2)
        Me.AxMSFlexGrid1.Name = "AxMSFlexGrid1"
        Me.AxMSFlexGrid1.OcxState = CType(resources.GetObject("AxMSFlexGrid1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxMSFlexGrid1.Size = New System.Drawing.Size(360, 145)
        Me.AxMSFlexGrid1.TabIndex = 10
        '
        'AreaCalculatorForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(600, 395)
        Me.Controls.Add(Me.MHTxtBox)
        Me.Controls.Add(Me.TxtBoxMJJG)
        Me.Controls.Add(Me.ButtonClose)
        Me.Controls.Add(Me.ButtonClear)
        Me.Controls.Add(Me.ButtonSaveJG)
        Me.Controls.Add(Me.ButtonJS)
        Me.Controls.Add(Me.ButtonDel)
        Me.Controls.Add(Me.ButtonSave)
        Me.Controls.Add(Me.ButtonAdd)
        Me.Controls.Add(Me.ButtonOpen)
        Me.Controls.Add(Me.AxMSFlexGrid1)
        Me.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.MaximizeBox = False
        Me.Name = "FrmJXMJJS"
        Me.Text = "解析面积计算"
        CType(Me.AxMSFlexGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ButtonOpen As System.Windows.Forms.Button
    Friend WithEvents ButtonAdd As System.Windows.Forms.Button
    Friend WithEvents ButtonJS As System.Windows.Forms.Button
    Friend WithEvents ButtonClear As System.Windows.Forms.Button
    Friend WithEvents ButtonSave As System.Windows.Forms.Button
    Friend WithEvents ButtonDel As System.Windows.Forms.Button
    Friend WithEvents ButtonSaveJG As System.Windows.Forms.Button
    Friend WithEvents ButtonClose As System.Windows.Forms.Button
    Friend WithEvents TxtBoxMJJG As System.Windows.Forms.TextBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents MHTxtBox As System.Windows.Forms.TextBox
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents AxMSFlexGrid1 As AxMSFlexGridLib.AxMSFlexGrid
End Class
