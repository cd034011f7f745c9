<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PlaneCoordinateForm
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PlaneCoordinateForm))
        Me.ButtonOpen1 = New System.Windows.Forms.Button
        Me.ButtonJs4CS = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.TextBoxA = New System.Windows.Forms.TextBox
        Me.TextBoxK = New System.Windows.Forms.TextBox
        Me.TextBoxQ = New System.Windows.Forms.TextBox
        Me.TextBoxP = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.ButtonOpen2 = New System.Windows.Forms.Button
        Me.ButtonZBZH = New System.Windows.Forms.Button
        Me.ButtonSaveZHCG = New System.Windows.Forms.Button
        Me.ButtonSaveCS = New System.Windows.Forms.Button
        Me.ButtonInCS = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.TextBoxMdy = New System.Windows.Forms.TextBox
        Me.TextBoxMdx = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.ButtonClose = New System.Windows.Forms.Button
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.Column0 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridView2 = New System.Windows.Forms.DataGridView
        Me.ButtonDel1 = New System.Windows.Forms.Button
        Me.ButtonAdd1 = New System.Windows.Forms.Button
        Me.ButtonClear1 = New System.Windows.Forms.Button
        Me.ButtonSave1 = New System.Windows.Forms.Button
        Me.ButtonAdd2 = New System.Windows.Forms.Button
        Me.ButtonDel2 = New System.Windows.Forms.Button
        Me.ButtonClear2 = New System.Windows.Forms.Button
        Me.ButtonSave2 = New System.Windows.Forms.Button
        Me.Column00 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column22 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column33 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column44 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column55 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'ButtonOpen1
        Me.ButtonOpen1.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ButtonOpen1.Location = New System.Drawing.Point(17, 191)
        Me.ButtonOpen1.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonOpen1.Name = "ButtonOpen1"
        Me.ButtonOpen1.Size = New System.Drawing.Size(160, 35)
        Me.ButtonOpen1.TabIndex = 2
        Me.ButtonOpen1.Text = "打开公共点文件"
        Me.ButtonOpen1.UseVisualStyleBackColor = True
        'ButtonJs4CS
        Me.ButtonJs4CS.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ButtonJs4CS.Location = New System.Drawing.Point(618, 191)
        Me.ButtonJs4CS.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonJs4CS.Name = "ButtonJs4CS"
        Me.ButtonJs4CS.Size = New System.Drawing.Size(140, 35)
        Me.ButtonJs4CS.TabIndex = 7
        Me.ButtonJs4CS.Text = "计算四参数"
        Me.ButtonJs4CS.UseVisualStyleBackColor = True
        'GroupBox1
        Me.GroupBox1.Controls.Add(Me.TextBoxA)
        Me.GroupBox1.Controls.Add(Me.TextBoxK)
        Me.GroupBox1.Controls.Add(Me.TextBoxQ)
        Me.GroupBox1.Controls.Add(Me.TextBoxP)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(762, 20)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Size = New System.Drawing.Size(190, 163)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "转换四参数"
        'TextBoxA
        Me.TextBoxA.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBoxA.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBoxA.Location = New System.Drawing.Point(47, 126)
        Me.TextBoxA.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBoxA.Name = "TextBoxA"
        Me.TextBoxA.ReadOnly = True
        Me.TextBoxA.Size = New System.Drawing.Size(130, 21)
        Me.TextBoxA.TabIndex = 13
        Me.TextBoxA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'TextBoxK
        Me.TextBoxK.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBoxK.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBoxK.Location = New System.Drawing.Point(47, 94)
        Me.TextBoxK.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBoxK.Name = "TextBoxK"
        Me.TextBoxK.ReadOnly = True
        Me.TextBoxK.Size = New System.Drawing.Size(130, 21)
        Me.TextBoxK.TabIndex = 12
        Me.TextBoxK.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'TextBoxQ
        Me.TextBoxQ.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBoxQ.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBoxQ.Location = New System.Drawing.Point(47, 62)
        Me.TextBoxQ.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBoxQ.Name = "TextBoxQ"
        Me.TextBoxQ.ReadOnly = True
        Me.TextBoxQ.Size = New System.Drawing.Size(130, 21)
        Me.TextBoxQ.TabIndex = 11
        Me.TextBoxQ.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'TextBoxP
        Me.TextBoxP.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBoxP.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBoxP.Location = New System.Drawing.Point(47, 28)
        Me.TextBoxP.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBoxP.Name = "TextBoxP"
        Me.TextBoxP.ReadOnly = True
        Me.TextBoxP.Size = New System.Drawing.Size(130, 21)
        Me.TextBoxP.TabIndex = 10
        Me.TextBoxP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label4
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label4.Location = New System.Drawing.Point(15, 130)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(29, 12)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "α＝"
        'Label3
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label3.Location = New System.Drawing.Point(16, 97)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(29, 12)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Κ＝"
        'Label2
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label2.Location = New System.Drawing.Point(14, 66)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(29, 12)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "DY＝"
        'Label1
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label1.Location = New System.Drawing.Point(14, 31)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Dx＝"
        'OpenFileDialog1
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        'ButtonOpen2
        Me.ButtonOpen2.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ButtonOpen2.Location = New System.Drawing.Point(17, 390)
        Me.ButtonOpen2.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonOpen2.Name = "ButtonOpen2"
        Me.ButtonOpen2.Size = New System.Drawing.Size(160, 35)
        Me.ButtonOpen2.TabIndex = 17
        Me.ButtonOpen2.Text = "打开待转换文件"
        Me.ButtonOpen2.UseVisualStyleBackColor = True
        'ButtonZBZH
        Me.ButtonZBZH.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ButtonZBZH.Location = New System.Drawing.Point(618, 390)
        Me.ButtonZBZH.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonZBZH.Name = "ButtonZBZH"
        Me.ButtonZBZH.Size = New System.Drawing.Size(139, 35)
        Me.ButtonZBZH.TabIndex = 22
        Me.ButtonZBZH.Text = "坐标转换"
        Me.ButtonZBZH.UseVisualStyleBackColor = True
        'ButtonSaveZHCG
        Me.ButtonSaveZHCG.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ButtonSaveZHCG.Location = New System.Drawing.Point(762, 343)
        Me.ButtonSaveZHCG.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonSaveZHCG.Name = "ButtonSaveZHCG"
        Me.ButtonSaveZHCG.Size = New System.Drawing.Size(190, 35)
        Me.ButtonSaveZHCG.TabIndex = 23
        Me.ButtonSaveZHCG.Text = "保存转换成果"
        Me.ButtonSaveZHCG.UseVisualStyleBackColor = True
        'ButtonSaveCS
        Me.ButtonSaveCS.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ButtonSaveCS.Location = New System.Drawing.Point(762, 191)
        Me.ButtonSaveCS.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonSaveCS.Name = "ButtonSaveCS"
        Me.ButtonSaveCS.Size = New System.Drawing.Size(90, 35)
        Me.ButtonSaveCS.TabIndex = 8
        Me.ButtonSaveCS.Text = "保存参数"
        Me.ButtonSaveCS.UseVisualStyleBackColor = True
        'ButtonInCS
        Me.ButtonInCS.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ButtonInCS.Location = New System.Drawing.Point(862, 191)
        Me.ButtonInCS.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonInCS.Name = "ButtonInCS"
        Me.ButtonInCS.Size = New System.Drawing.Size(90, 35)
        Me.ButtonInCS.TabIndex = 9
        Me.ButtonInCS.Text = "导入参数"
        Me.ButtonInCS.UseVisualStyleBackColor = True
        'GroupBox2
        Me.GroupBox2.Controls.Add(Me.TextBoxMdy)
        Me.GroupBox2.Controls.Add(Me.TextBoxMdx)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(762, 235)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox2.Size = New System.Drawing.Size(190, 100)
        Me.GroupBox2.TabIndex = 5
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "公共点残差中误差"
        'TextBoxMdy
        Me.TextBoxMdy.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBoxMdy.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBoxMdy.Location = New System.Drawing.Point(87, 63)
        Me.TextBoxMdy.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBoxMdy.Name = "TextBoxMdy"
        Me.TextBoxMdy.ReadOnly = True
        Me.TextBoxMdy.Size = New System.Drawing.Size(90, 21)
        Me.TextBoxMdy.TabIndex = 15
        Me.TextBoxMdy.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'TextBoxMdx
        Me.TextBoxMdx.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBoxMdx.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBoxMdx.Location = New System.Drawing.Point(87, 32)
        Me.TextBoxMdx.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBoxMdx.Name = "TextBoxMdx"
        Me.TextBoxMdx.ReadOnly = True
        Me.TextBoxMdx.Size = New System.Drawing.Size(90, 21)
        Me.TextBoxMdx.TabIndex = 14
        Me.TextBoxMdx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label6
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label6.Location = New System.Drawing.Point(27, 66)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(35, 12)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Mdy＝"
        'Label5
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label5.Location = New System.Drawing.Point(27, 35)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(35, 12)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Mdx＝"
        'ButtonClose
        Me.ButtonClose.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ButtonClose.Location = New System.Drawing.Point(762, 390)
        Me.ButtonClose.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonClose.Name = "ButtonClose"
        Me.ButtonClose.Size = New System.Drawing.Size(190, 35)
        Me.ButtonClose.TabIndex = 24
        Me.ButtonClose.Text = "关  闭"
        Me.ButtonClose.UseVisualStyleBackColor = True
        'DataGridView1
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToResizeColumns = False
        Me.DataGridView1.AllowUserToResizeRows = False
        Me.DataGridView1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DataGridView1.ColumnHeadersHeight = 25
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column0, Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6, Me.Column7})
        Me.DataGridView1.GridColor = System.Drawing.SystemColors.ControlDarkDark
        Me.DataGridView1.Location = New System.Drawing.Point(17, 20)
        Me.DataGridView1.Margin = New System.Windows.Forms.Padding(2)
        Me.DataGridView1.Name = "DataGridView1"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.RowHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView1.RowHeadersWidth = 25
        Me.DataGridView1.RowTemplate.Height = 27
        Me.DataGridView1.Size = New System.Drawing.Size(740, 163)
        Me.DataGridView1.TabIndex = 1
        'Column0
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Column0.DefaultCellStyle = DataGridViewCellStyle2
        Me.Column0.HeaderText = "序号"
        Me.Column0.MaxInputLength = 4
        Me.Column0.MinimumWidth = 50
        Me.Column0.Name = "Column0"
        Me.Column0.ReadOnly = True
        Me.Column0.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column0.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column0.Width = 50
        'Column1
        DataGridViewCellStyle3.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle3
        Me.Column1.HeaderText = "点名"
        Me.Column1.MaxInputLength = 16
        Me.Column1.MinimumWidth = 70
        Me.Column1.Name = "Column1"
        Me.Column1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column1.Width = 70
        'Column2
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.NullValue = Nothing
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle4
        Me.Column2.HeaderText = "源坐标x"
        Me.Column2.MaxInputLength = 12
        Me.Column2.MinimumWidth = 110
        Me.Column2.Name = "Column2"
        Me.Column2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column2.Width = 110
        'Column3
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.NullValue = Nothing
        Me.Column3.DefaultCellStyle = DataGridViewCellStyle5
        Me.Column3.HeaderText = "源坐标y"
        Me.Column3.MaxInputLength = 11
        Me.Column3.MinimumWidth = 100
        Me.Column3.Name = "Column3"
        Me.Column3.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        'Column4
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle6.NullValue = Nothing
        Me.Column4.DefaultCellStyle = DataGridViewCellStyle6
        Me.Column4.HeaderText = "目标坐标x"
        Me.Column4.MaxInputLength = 12
        Me.Column4.MinimumWidth = 110
        Me.Column4.Name = "Column4"
        Me.Column4.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column4.Width = 110
        'Column5
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle7.NullValue = Nothing
        Me.Column5.DefaultCellStyle = DataGridViewCellStyle7
        Me.Column5.HeaderText = "目标坐标y"
        Me.Column5.MaxInputLength = 11
        Me.Column5.MinimumWidth = 100
        Me.Column5.Name = "Column5"
        Me.Column5.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        'Column6
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Column6.DefaultCellStyle = DataGridViewCellStyle8
        Me.Column6.HeaderText = "Vx"
        Me.Column6.MinimumWidth = 70
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        Me.Column6.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column6.Width = 70
        'Column7
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Column7.DefaultCellStyle = DataGridViewCellStyle9
        Me.Column7.HeaderText = "Vy"
        Me.Column7.MinimumWidth = 70
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        Me.Column7.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column7.Width = 70
        'DataGridView2
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AllowUserToResizeColumns = False
        Me.DataGridView2.AllowUserToResizeRows = False
        Me.DataGridView2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DataGridView2.ColumnHeadersHeight = 25
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column00, Me.Column11, Me.Column22, Me.Column33, Me.Column44, Me.Column55})
        Me.DataGridView2.GridColor = System.Drawing.SystemColors.ControlDarkDark
        Me.DataGridView2.Location = New System.Drawing.Point(17, 243)
        Me.DataGridView2.Margin = New System.Windows.Forms.Padding(2)
        Me.DataGridView2.Name = "DataGridView2"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView2.RowHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridView2.RowHeadersWidth = 25
        Me.DataGridView2.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DataGridView2.RowTemplate.Height = 27
        Me.DataGridView2.Size = New System.Drawing.Size(740, 135)
        Me.DataGridView2.TabIndex = 16
        'ButtonDel1
        Me.ButtonDel1.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ButtonDel1.Location = New System.Drawing.Point(289, 191)
        Me.ButtonDel1.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonDel1.Name = "ButtonDel1"
        Me.ButtonDel1.Size = New System.Drawing.Size(100, 35)
        Me.ButtonDel1.TabIndex = 4
        Me.ButtonDel1.Text = "删除"
        Me.ButtonDel1.UseVisualStyleBackColor = True
        'ButtonAdd1
        Me.ButtonAdd1.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ButtonAdd1.Location = New System.Drawing.Point(185, 191)
        Me.ButtonAdd1.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonAdd1.Name = "ButtonAdd1"
        Me.ButtonAdd1.Size = New System.Drawing.Size(100, 35)
        Me.ButtonAdd1.TabIndex = 3
        Me.ButtonAdd1.Text = "添加"
        Me.ButtonAdd1.UseVisualStyleBackColor = True
        'ButtonClear1
        Me.ButtonClear1.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ButtonClear1.Location = New System.Drawing.Point(393, 191)
        Me.ButtonClear1.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonClear1.Name = "ButtonClear1"
        Me.ButtonClear1.Size = New System.Drawing.Size(100, 35)
        Me.ButtonClear1.TabIndex = 5
        Me.ButtonClear1.Text = "清空"
        Me.ButtonClear1.UseVisualStyleBackColor = True
        'ButtonSave1
        Me.ButtonSave1.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ButtonSave1.Location = New System.Drawing.Point(497, 191)
        Me.ButtonSave1.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonSave1.Name = "ButtonSave1"
        Me.ButtonSave1.Size = New System.Drawing.Size(110, 35)
        Me.ButtonSave1.TabIndex = 6
        Me.ButtonSave1.Text = "保存"
        Me.ButtonSave1.UseVisualStyleBackColor = True
        'ButtonAdd2
        Me.ButtonAdd2.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ButtonAdd2.Location = New System.Drawing.Point(185, 390)
        Me.ButtonAdd2.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonAdd2.Name = "ButtonAdd2"
        Me.ButtonAdd2.Size = New System.Drawing.Size(100, 35)
        Me.ButtonAdd2.TabIndex = 18
        Me.ButtonAdd2.Text = "添加"
        Me.ButtonAdd2.UseVisualStyleBackColor = True
        'ButtonDel2
        Me.ButtonDel2.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ButtonDel2.Location = New System.Drawing.Point(289, 390)
        Me.ButtonDel2.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonDel2.Name = "ButtonDel2"
        Me.ButtonDel2.Size = New System.Drawing.Size(100, 35)
        Me.ButtonDel2.TabIndex = 19
        Me.ButtonDel2.Text = "删除"
        Me.ButtonDel2.UseVisualStyleBackColor = True
        'ButtonClear2
        Me.ButtonClear2.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ButtonClear2.Location = New System.Drawing.Point(393, 390)
        Me.ButtonClear2.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonClear2.Name = "ButtonClear2"
        Me.ButtonClear2.Size = New System.Drawing.Size(100, 35)
        Me.ButtonClear2.TabIndex = 20
        Me.ButtonClear2.Text = "清空"
        Me.ButtonClear2.UseVisualStyleBackColor = True
        'ButtonSave2
        Me.ButtonSave2.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ButtonSave2.Location = New System.Drawing.Point(497, 390)
        Me.ButtonSave2.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonSave2.Name = "ButtonSave2"
        Me.ButtonSave2.Size = New System.Drawing.Size(110, 35)
        Me.ButtonSave2.TabIndex = 21
        Me.ButtonSave2.Text = "保存"
        Me.ButtonSave2.UseVisualStyleBackColor = True
        'Column00
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle11.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Column00.DefaultCellStyle = DataGridViewCellStyle11
        Me.Column00.HeaderText = "序号"
        Me.Column00.MaxInputLength = 4
        Me.Column00.MinimumWidth = 50
        Me.Column00.Name = "Column00"
        Me.Column00.ReadOnly = True
        Me.Column00.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column00.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column00.Width = 50
        'Column11
        DataGridViewCellStyle12.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Column11.DefaultCellStyle = DataGridViewCellStyle12
        Me.Column11.HeaderText = "点名"
        Me.Column11.MaxInputLength = 16
        Me.Column11.MinimumWidth = 100
        Me.Column11.Name = "Column11"
        Me.Column11.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        'Column22
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.NullValue = Nothing
        Me.Column22.DefaultCellStyle = DataGridViewCellStyle13
        Me.Column22.HeaderText = "源坐标x"
        Me.Column22.MaxInputLength = 12
        Me.Column22.MinimumWidth = 130
        Me.Column22.Name = "Column22"
        Me.Column22.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column22.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column22.Width = 130
        'Column33
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.NullValue = Nothing
        Me.Column33.DefaultCellStyle = DataGridViewCellStyle14
        Me.Column33.HeaderText = "源坐标y"
        Me.Column33.MaxInputLength = 11
        Me.Column33.MinimumWidth = 120
        Me.Column33.Name = "Column33"
        Me.Column33.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column33.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column33.Width = 120
        'Column44
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle15.NullValue = Nothing
        Me.Column44.DefaultCellStyle = DataGridViewCellStyle15
        Me.Column44.HeaderText = "目标坐标x"
        Me.Column44.MaxInputLength = 12
        Me.Column44.MinimumWidth = 130
        Me.Column44.Name = "Column44"
        Me.Column44.ReadOnly = True
        Me.Column44.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column44.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column44.Width = 130
        'Column55
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle16.NullValue = Nothing
        Me.Column55.DefaultCellStyle = DataGridViewCellStyle16
        Me.Column55.HeaderText = "目标坐标y"
        Me.Column55.MaxInputLength = 11
        Me.Column55.MinimumWidth = 120
        Me.Column55.Name = "Column55"
        Me.Column55.ReadOnly = True
        Me.Column55.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column55.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column55.Width = 120
        'PlaneCoordinateForm
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(969, 442)
        Me.Controls.Add(Me.ButtonSave2)
        Me.Controls.Add(Me.ButtonSave1)
        Me.Controls.Add(Me.ButtonClear2)
        Me.Controls.Add(Me.ButtonClear1)
        Me.Controls.Add(Me.ButtonDel2)
        Me.Controls.Add(Me.ButtonDel1)
        Me.Controls.Add(Me.ButtonAdd2)
        Me.Controls.Add(Me.ButtonAdd1)
        Me.Controls.Add(Me.DataGridView2)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.ButtonClose)
        Me.Controls.Add(Me.ButtonInCS)
        Me.Controls.Add(Me.ButtonSaveCS)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ButtonSaveZHCG)
        Me.Controls.Add(Me.ButtonJs4CS)
        Me.Controls.Add(Me.ButtonZBZH)
        Me.Controls.Add(Me.ButtonOpen2)
        Me.Controls.Add(Me.ButtonOpen1)
        Me.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.MaximizeBox = False
        Me.Name = "PlaneCoordinateForm"
        Me.Text = "平面坐标转换"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ButtonOpen1 As System.Windows.Forms.Button
    Friend WithEvents ButtonJs4CS As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxA As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxK As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxQ As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxP As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ButtonOpen2 As System.Windows.Forms.Button
    Friend WithEvents ButtonZBZH As System.Windows.Forms.Button
    Friend WithEvents ButtonSaveZHCG As System.Windows.Forms.Button
    Friend WithEvents ButtonSaveCS As System.Windows.Forms.Button
    Friend WithEvents ButtonInCS As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxMdy As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxMdx As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ButtonClose As System.Windows.Forms.Button
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents ButtonDel1 As System.Windows.Forms.Button
    Friend WithEvents ButtonAdd1 As System.Windows.Forms.Button
    Friend WithEvents ButtonClear1 As System.Windows.Forms.Button
    Friend WithEvents ButtonSave1 As System.Windows.Forms.Button
    Friend WithEvents ButtonAdd2 As System.Windows.Forms.Button
    Friend WithEvents ButtonDel2 As System.Windows.Forms.Button
    Friend WithEvents ButtonClear2 As System.Windows.Forms.Button
    Friend WithEvents ButtonSave2 As System.Windows.Forms.Button
    Friend WithEvents Column0 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column00 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column33 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column44 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column55 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
