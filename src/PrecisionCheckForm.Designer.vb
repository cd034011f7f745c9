<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PrecisionCheckForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PrecisionCheckForm))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.ButtonOutEXCELPMZB = New System.Windows.Forms.Button()
        Me.ButtonOutBG = New System.Windows.Forms.Button()
        Me.ButtonJSVxy = New System.Windows.Forms.Button()
        Me.ButtonOpen2 = New System.Windows.Forms.Button()
        Me.ButtonOpen1 = New System.Windows.Forms.Button()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.ButtonOutEXCELDist = New System.Windows.Forms.Button()
        Me.ButtonOutDistBG = New System.Windows.Forms.Button()
        Me.ButtonJSDist = New System.Windows.Forms.Button()
        Me.ButtonDistOpen = New System.Windows.Forms.Button()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.ButtonOutEXCELHeight = New System.Windows.Forms.Button()
        Me.ButtonOutHeightBG = New System.Windows.Forms.Button()
        Me.ButtonJSHeight = New System.Windows.Forms.Button()
        Me.ButtonHeightOpen = New System.Windows.Forms.Button()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.TextBoxBaoGao = New System.Windows.Forms.TextBox()
        Me.ButtonSaveBaoGao = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.ButtonClose = New System.Windows.Forms.Button()
        Me.LabelDaoChuEXCEL = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.AxMSFlexGrid1 = New AxMSFlexGridLib.AxMSFlexGrid()
        Me.AxMSFlexGrid2 = New AxMSFlexGridLib.AxMSFlexGrid()
        Me.AxMSFlexGrid3 = New AxMSFlexGridLib.AxMSFlexGrid()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        CType(Me.AxMSFlexGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxMSFlexGrid2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxMSFlexGrid3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(14, 14)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(794, 470)
        Me.TabControl1.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.ButtonOutEXCELPMZB)
        Me.TabPage1.Controls.Add(Me.ButtonOutBG)
        Me.TabPage1.Controls.Add(Me.ButtonJSVxy)
        Me.TabPage1.Controls.Add(Me.ButtonOpen2)
        Me.TabPage1.Controls.Add(Me.ButtonOpen1)
        Me.TabPage1.Controls.Add(Me.AxMSFlexGrid1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 26)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TabPage1.Size = New System.Drawing.Size(786, 440)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "坐标检查"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'ButtonOutEXCELPMZB
        '
        Me.ButtonOutEXCELPMZB.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ButtonOutEXCELPMZB.Location = New System.Drawing.Point(627, 390)
        Me.ButtonOutEXCELPMZB.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ButtonOutEXCELPMZB.Name = "ButtonOutEXCELPMZB"
        Me.ButtonOutEXCELPMZB.Size = New System.Drawing.Size(140, 40)
        Me.ButtonOutEXCELPMZB.TabIndex = 1
        Me.ButtonOutEXCELPMZB.Text = "导出到 EXCEL"
        Me.ButtonOutEXCELPMZB.UseVisualStyleBackColor = True
        '
        'ButtonOutBG
        '
        Me.ButtonOutBG.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ButtonOutBG.Location = New System.Drawing.Point(471, 390)
        Me.ButtonOutBG.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ButtonOutBG.Name = "ButtonOutBG"
        Me.ButtonOutBG.Size = New System.Drawing.Size(140, 40)
        Me.ButtonOutBG.TabIndex = 1
        Me.ButtonOutBG.Text = "生成检查报告"
        Me.ButtonOutBG.UseVisualStyleBackColor = True
        '
        'ButtonJSVxy
        '
        Me.ButtonJSVxy.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ButtonJSVxy.Location = New System.Drawing.Point(315, 390)
        Me.ButtonJSVxy.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ButtonJSVxy.Name = "ButtonJSVxy"
        Me.ButtonJSVxy.Size = New System.Drawing.Size(140, 40)
        Me.ButtonJSVxy.TabIndex = 1
        Me.ButtonJSVxy.Text = "计算坐标差值"
        Me.ButtonJSVxy.UseVisualStyleBackColor = True
        '
        'ButtonOpen2
        '
        Me.ButtonOpen2.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ButtonOpen2.Location = New System.Drawing.Point(160, 390)
        Me.ButtonOpen2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ButtonOpen2.Name = "ButtonOpen2"
        Me.ButtonOpen2.Size = New System.Drawing.Size(140, 40)
        Me.ButtonOpen2.TabIndex = 1
        Me.ButtonOpen2.Text = "打开检查坐标"
        Me.ButtonOpen2.UseVisualStyleBackColor = True
        '
        'ButtonOpen1
        '
        Me.ButtonOpen1.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ButtonOpen1.Location = New System.Drawing.Point(10, 390)
        Me.ButtonOpen1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ButtonOpen1.Name = "ButtonOpen1"
        Me.ButtonOpen1.Size = New System.Drawing.Size(140, 40)
        Me.ButtonOpen1.TabIndex = 1
        Me.ButtonOpen1.Text = "打开原坐标"
        Me.ButtonOpen1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.ButtonOutEXCELDist)
        Me.TabPage2.Controls.Add(Me.ButtonOutDistBG)
        Me.TabPage2.Controls.Add(Me.ButtonJSDist)
        Me.TabPage2.Controls.Add(Me.ButtonDistOpen)
        Me.TabPage2.Controls.Add(Me.AxMSFlexGrid2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 26)
        Me.TabPage2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TabPage2.Size = New System.Drawing.Size(786, 440)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "边长检查"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'ButtonOutEXCELDist
        '
        Me.ButtonOutEXCELDist.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ButtonOutEXCELDist.Location = New System.Drawing.Point(520, 390)
        Me.ButtonOutEXCELDist.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ButtonOutEXCELDist.Name = "ButtonOutEXCELDist"
        Me.ButtonOutEXCELDist.Size = New System.Drawing.Size(150, 40)
        Me.ButtonOutEXCELDist.TabIndex = 2
        Me.ButtonOutEXCELDist.Text = "导出到 EXCEL"
        Me.ButtonOutEXCELDist.UseVisualStyleBackColor = True
        '
        'ButtonOutDistBG
        '
        Me.ButtonOutDistBG.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ButtonOutDistBG.Location = New System.Drawing.Point(350, 390)
        Me.ButtonOutDistBG.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ButtonOutDistBG.Name = "ButtonOutDistBG"
        Me.ButtonOutDistBG.Size = New System.Drawing.Size(150, 40)
        Me.ButtonOutDistBG.TabIndex = 3
        Me.ButtonOutDistBG.Text = "生成检查报告"
        Me.ButtonOutDistBG.UseVisualStyleBackColor = True
        '
        'ButtonJSDist
        '
        Me.ButtonJSDist.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ButtonJSDist.Location = New System.Drawing.Point(180, 390)
        Me.ButtonJSDist.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ButtonJSDist.Name = "ButtonJSDist"
        Me.ButtonJSDist.Size = New System.Drawing.Size(150, 40)
        Me.ButtonJSDist.TabIndex = 4
        Me.ButtonJSDist.Text = "计算边长差值"
        Me.ButtonJSDist.UseVisualStyleBackColor = True
        '
        'ButtonDistOpen
        '
        Me.ButtonDistOpen.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ButtonDistOpen.Location = New System.Drawing.Point(10, 390)
        Me.ButtonDistOpen.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ButtonDistOpen.Name = "ButtonDistOpen"
        Me.ButtonDistOpen.Size = New System.Drawing.Size(150, 40)
        Me.ButtonDistOpen.TabIndex = 5
        Me.ButtonDistOpen.Text = "打开边长检查文件"
        Me.ButtonDistOpen.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.ButtonOutEXCELHeight)
        Me.TabPage3.Controls.Add(Me.ButtonOutHeightBG)
        Me.TabPage3.Controls.Add(Me.ButtonJSHeight)
        Me.TabPage3.Controls.Add(Me.ButtonHeightOpen)
        Me.TabPage3.Controls.Add(Me.AxMSFlexGrid3)
        Me.TabPage3.Location = New System.Drawing.Point(4, 26)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(786, 440)
        Me.TabPage3.TabIndex = 3
        Me.TabPage3.Text = "高程检查"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'ButtonOutEXCELHeight
        '
        Me.ButtonOutEXCELHeight.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ButtonOutEXCELHeight.Location = New System.Drawing.Point(520, 390)
        Me.ButtonOutEXCELHeight.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ButtonOutEXCELHeight.Name = "ButtonOutEXCELHeight"
        Me.ButtonOutEXCELHeight.Size = New System.Drawing.Size(150, 40)
        Me.ButtonOutEXCELHeight.TabIndex = 6
        Me.ButtonOutEXCELHeight.Text = "导出到 EXCEL"
        Me.ButtonOutEXCELHeight.UseVisualStyleBackColor = True
        '
        'ButtonOutHeightBG
        '
        Me.ButtonOutHeightBG.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ButtonOutHeightBG.Location = New System.Drawing.Point(350, 390)
        Me.ButtonOutHeightBG.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ButtonOutHeightBG.Name = "ButtonOutHeightBG"
        Me.ButtonOutHeightBG.Size = New System.Drawing.Size(150, 40)
        Me.ButtonOutHeightBG.TabIndex = 7
        Me.ButtonOutHeightBG.Text = "生成检查报告"
        Me.ButtonOutHeightBG.UseVisualStyleBackColor = True
        '
        'ButtonJSHeight
        '
        Me.ButtonJSHeight.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ButtonJSHeight.Location = New System.Drawing.Point(180, 390)
        Me.ButtonJSHeight.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ButtonJSHeight.Name = "ButtonJSHeight"
        Me.ButtonJSHeight.Size = New System.Drawing.Size(150, 40)
        Me.ButtonJSHeight.TabIndex = 8
        Me.ButtonJSHeight.Text = "计算高程差值"
        Me.ButtonJSHeight.UseVisualStyleBackColor = True
        '
        'ButtonHeightOpen
        '
        Me.ButtonHeightOpen.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ButtonHeightOpen.Location = New System.Drawing.Point(10, 390)
        Me.ButtonHeightOpen.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ButtonHeightOpen.Name = "ButtonHeightOpen"
        Me.ButtonHeightOpen.Size = New System.Drawing.Size(150, 40)
        Me.ButtonHeightOpen.TabIndex = 9
        Me.ButtonHeightOpen.Text = "打开高程检查文件"
        Me.ButtonHeightOpen.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.TextBoxBaoGao)
        Me.TabPage4.Controls.Add(Me.ButtonSaveBaoGao)
        Me.TabPage4.Location = New System.Drawing.Point(4, 26)
        Me.TabPage4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(786, 440)
        Me.TabPage4.TabIndex = 2
        Me.TabPage4.Text = "检查报告"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'TextBoxBaoGao
        '
        Me.TextBoxBaoGao.BackColor = System.Drawing.SystemColors.Info
        Me.TextBoxBaoGao.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBoxBaoGao.Location = New System.Drawing.Point(10, 10)
        Me.TextBoxBaoGao.Multiline = True
        Me.TextBoxBaoGao.Name = "TextBoxBaoGao"
        Me.TextBoxBaoGao.ReadOnly = True
        Me.TextBoxBaoGao.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxBaoGao.Size = New System.Drawing.Size(770, 370)
        Me.TextBoxBaoGao.TabIndex = 7
        '
        'ButtonSaveBaoGao
        '
        Me.ButtonSaveBaoGao.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ButtonSaveBaoGao.Location = New System.Drawing.Point(10, 390)
        Me.ButtonSaveBaoGao.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ButtonSaveBaoGao.Name = "ButtonSaveBaoGao"
        Me.ButtonSaveBaoGao.Size = New System.Drawing.Size(150, 40)
        Me.ButtonSaveBaoGao.TabIndex = 6
        Me.ButtonSaveBaoGao.Text = "保存报告"
        Me.ButtonSaveBaoGao.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'ButtonClose
        '
        Me.ButtonClose.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ButtonClose.Location = New System.Drawing.Point(645, 498)
        Me.ButtonClose.Name = "ButtonClose"
        Me.ButtonClose.Size = New System.Drawing.Size(159, 40)
        Me.ButtonClose.TabIndex = 1
        Me.ButtonClose.Text = "关 闭"
        Me.ButtonClose.UseVisualStyleBackColor = True
        '
        'LabelDaoChuEXCEL
        '
        Me.LabelDaoChuEXCEL.AutoSize = True
        Me.LabelDaoChuEXCEL.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LabelDaoChuEXCEL.Location = New System.Drawing.Point(21, 496)
        Me.LabelDaoChuEXCEL.Name = "LabelDaoChuEXCEL"
        Me.LabelDaoChuEXCEL.Size = New System.Drawing.Size(166, 17)
        Me.LabelDaoChuEXCEL.TabIndex = 2
        Me.LabelDaoChuEXCEL.Text = "正在导出到 EXCEL，请稍候..."
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(24, 513)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(615, 25)
        Me.ProgressBar1.TabIndex = 3
        '
        'AxMSFlexGrid1
        '
        Me.AxMSFlexGrid1.Location = New System.Drawing.Point(10, 10)
        Me.AxMSFlexGrid1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.AxMSFlexGrid1.Name = "AxMSFlexGrid1"
        Me.AxMSFlexGrid1.OcxState = CType(resources.GetObject("AxMSFlexGrid1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxMSFlexGrid1.Cols = 10 ' the designed column count, which the ActiveX control kept in OcxState
        Me.AxMSFlexGrid1.Size = New System.Drawing.Size(770, 365)
        Me.AxMSFlexGrid1.TabIndex = 0
        '
        'AxMSFlexGrid2
        '
        Me.AxMSFlexGrid2.Location = New System.Drawing.Point(10, 10)
        Me.AxMSFlexGrid2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.AxMSFlexGrid2.Name = "AxMSFlexGrid2"
        Me.AxMSFlexGrid2.OcxState = CType(resources.GetObject("AxMSFlexGrid2.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxMSFlexGrid2.Cols = 8 ' the designed column count, which the ActiveX control kept in OcxState
        Me.AxMSFlexGrid2.Size = New System.Drawing.Size(770, 365)
        Me.AxMSFlexGrid2.TabIndex = 0
        '
        'AxMSFlexGrid3
        '
        Me.AxMSFlexGrid3.Location = New System.Drawing.Point(10, 10)
        Me.AxMSFlexGrid3.Name = "AxMSFlexGrid3"
        Me.AxMSFlexGrid3.OcxState = CType(resources.GetObject("AxMSFlexGrid3.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxMSFlexGrid3.Cols = 6 ' the designed column count, which the ActiveX control kept in OcxState
        Me.AxMSFlexGrid3.Size = New System.Drawing.Size(770, 365)
        Me.AxMSFlexGrid3.TabIndex = 0
        '
        'PrecisionCheckForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(822, 552)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.LabelDaoChuEXCEL)
        Me.Controls.Add(Me.ButtonClose)
        Me.Controls.Add(Me.TabControl1)
        Me.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.Name = "PrecisionCheckForm"
        Me.Text = "坐标边长高程精度检查"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        CType(Me.AxMSFlexGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxMSFlexGrid2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxMSFlexGrid3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents AxMSFlexGrid1 As AxMSFlexGridLib.AxMSFlexGrid
    Friend WithEvents ButtonOutEXCELPMZB As System.Windows.Forms.Button
    Friend WithEvents ButtonOutBG As System.Windows.Forms.Button
    Friend WithEvents ButtonJSVxy As System.Windows.Forms.Button
    Friend WithEvents ButtonOpen2 As System.Windows.Forms.Button
    Friend WithEvents ButtonOpen1 As System.Windows.Forms.Button
    Friend WithEvents AxMSFlexGrid2 As AxMSFlexGridLib.AxMSFlexGrid
    Friend WithEvents ButtonOutEXCELDist As System.Windows.Forms.Button
    Friend WithEvents ButtonOutDistBG As System.Windows.Forms.Button
    Friend WithEvents ButtonJSDist As System.Windows.Forms.Button
    Friend WithEvents ButtonDistOpen As System.Windows.Forms.Button
    Friend WithEvents TextBoxBaoGao As System.Windows.Forms.TextBox
    Friend WithEvents ButtonSaveBaoGao As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ButtonClose As System.Windows.Forms.Button
    Friend WithEvents LabelDaoChuEXCEL As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents AxMSFlexGrid3 As AxMSFlexGridLib.AxMSFlexGrid
    Friend WithEvents ButtonOutEXCELHeight As System.Windows.Forms.Button
    Friend WithEvents ButtonOutHeightBG As System.Windows.Forms.Button
    Friend WithEvents ButtonJSHeight As System.Windows.Forms.Button
    Friend WithEvents ButtonHeightOpen As System.Windows.Forms.Button
End Class
