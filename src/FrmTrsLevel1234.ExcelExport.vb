' Exports one leveling section's observation grid to an Excel field-book workbook, and lays out
' the four-row merged header of a section grid. The click handler first shows a trial notice and
' returns. The export steps after it copy a template workbook next to the executable and fill its
' header rows from the form's text boxes. They then copy the grid body row by row and append a
' section summary before saving under a name built from the loaded file. AddTital builds the
' header that the export reads past: grid data starts at row 4, just after the four fixed rows.
Imports Microsoft.Office.Interop
Partial Public Class FrmTrsLevel1234
    Inherits System.Windows.Forms.Form

    Private Sub ButtonSaveEXCEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSaveEXCEL.Click
        On Error GoTo ErrHandle
        ' Shows a notice that the trial version lacks this feature, then leaves the handler.
        MsgBox("试用版没有此功能，如果需要此功能，请购买正版", MsgBoxStyle.Exclamation, "温馨提示！")
        Exit Sub
        ' Controls stay disabled during the export because DoEvents in the loop lets clicks
        ' through, which could start a second export or change the selected section.
        GroupBox1.Enabled = False : GroupBox2.Enabled = False : GroupBox4.Enabled = False : GroupBox5.Enabled = False
        GroupBox6.Enabled = False : GroupBox7.Enabled = False

        ButtonOpen.Enabled = False : ButtonSaveEXCEL.Enabled = False : ButtonSaveGaoCha.Enabled = False
        ButtonQCCheck.Enabled = False : ButtonClose.Enabled = False
        PointCount = 0

        Dim SectionIndex As Integer
        SectionIndex = ListBox1.SelectedIndex
        ' ListBox indices start at 0, but the section arrays and grid array are read with this
        ' index plus one.
        SectionIndex += 1
        ToolStripStatusLabelFile.Text = "正在导出到EXCEL手簿文件，请稍候..."
        ToolStripStatusProgressBarBFB.Minimum = 0

        Dim TempFN As String
        Dim MySourceDir As String : MySourceDir = System.Windows.Forms.Application.StartupPath & "\LevelModel.xls"
        Dim obj As Excel.Application : obj = New Excel.Application
        TempFN = System.Windows.Forms.Application.StartupPath & "\SZ_1234.xls"
        ' Excel works on a copy so the template file is never changed. The copy fails if the copy
        ' is already open in Excel, which the error message's advice to close Excel files covers.
        FileCopy(MySourceDir, TempFN)  '拷贝模板文件生成临时工作表文件
        obj = CreateObject("Excel.Application")
        obj.Visible = False
        Dim obj_Sheet As Excel.Worksheet, obj_xls As Excel.Workbook
        obj_xls = obj.Workbooks.Open(TempFN)
        obj_Sheet = obj_xls.Worksheets.Item(1)
        ' Header rows 2 to 5 receive values in columns 2, 4, 6, 8 and 10, and column 11 is
        ' cleared.
        obj_Sheet.Cells(2, 2) = CLDengji(SectionIndex)
        obj_Sheet.Cells(2, 4) = TxtFangXiang.Text
        obj_Sheet.Cells(2, 6) = StarP(SectionIndex)
        obj_Sheet.Cells(2, 8) = EndP(SectionIndex)
        obj_Sheet.Cells(2, 10) = TxtDate.Text
        obj_Sheet.Cells(2, 11) = ""

        obj_Sheet.Cells(3, 2) = LineName(SectionIndex)
        obj_Sheet.Cells(3, 4) = TxtBiaoChiNum.Text
        obj_Sheet.Cells(3, 6) = TxtStarTime.Text
        obj_Sheet.Cells(3, 8) = TxtEndTime.Text
        obj_Sheet.Cells(3, 10) = TxtObserver.Text
        obj_Sheet.Cells(3, 11) = ""

        obj_Sheet.Cells(4, 2) = TxtYQType.Text
        obj_Sheet.Cells(4, 4) = TxtTianQi.Text
        obj_Sheet.Cells(4, 6) = TxtFengLi.Text
        obj_Sheet.Cells(4, 8) = TxtWendu.Text
        obj_Sheet.Cells(4, 10) = "(仪器自动记录)"
        obj_Sheet.Cells(4, 11) = ""


        obj_Sheet.Cells(5, 2) = TxtInstrumentNumber.Text
        obj_Sheet.Cells(5, 4) = TxtChengXiang.Text
        obj_Sheet.Cells(5, 6) = TxtFengXiang.Text
        obj_Sheet.Cells(5, 8) = TxtSUNFangXiang.Text
        obj_Sheet.Cells(5, 11) = ""


        Dim G As AxMSFlexGridLib.AxMSFlexGrid
        G = MyMsFlexGridArray(SectionIndex)
        ' Each station takes four grid rows, so 3 stations give PointCount = 12.
        PointCount = Val(TxtCezhanSum.Text) * 4

        ToolStripStatusProgressBarBFB.Maximum = PointCount
        ' Grid row RowIndex + 3 starts at row 4, the first row after the four fixed header rows,
        ' and lands on sheet row RowIndex + 9. With 12 points, grid rows 4 to 15 fill sheet rows
        ' 10 to 21.
        For RowIndex = 1 To PointCount
            Application.DoEvents()
            obj_Sheet.Cells(RowIndex + 6, 1) = G.TextMatrix(RowIndex + 3, 0)
            obj_Sheet.Cells(RowIndex + 9, 2) = G.TextMatrix(RowIndex + 3, 1)
            obj_Sheet.Cells(RowIndex + 9, 3) = G.TextMatrix(RowIndex + 3, 2)
            obj_Sheet.Cells(RowIndex + 9, 4) = G.TextMatrix(RowIndex + 3, 3)
            obj_Sheet.Cells(RowIndex + 9, 5) = G.TextMatrix(RowIndex + 3, 4)
            obj_Sheet.Cells(RowIndex + 9, 6) = G.TextMatrix(RowIndex + 3, 5)
            obj_Sheet.Cells(RowIndex + 9, 7) = G.TextMatrix(RowIndex + 3, 6)
            obj_Sheet.Cells(RowIndex + 9, 8) = G.TextMatrix(RowIndex + 3, 7)
            obj_Sheet.Cells(RowIndex + 9, 9) = G.TextMatrix(RowIndex + 3, 8)
            ' Grid columns 9 and 10 go to sheet columns 11 and 10, crossing over.
            obj_Sheet.Cells(RowIndex + 9, 10) = G.TextMatrix(RowIndex + 3, 10)
            obj_Sheet.Cells(RowIndex + 9, 11) = G.TextMatrix(RowIndex + 3, 9)


            ToolStripStatusProgressBarBFB.Value = RowIndex
            ' Int truncates the percentage, so row 6 of 12 shows 50% and row 1 of 12 shows 8%.
            ToolStripStatusLabelINS.Text = Int(RowIndex / PointCount * 100) & "%"
            Refresh()
        Next

        ' After the loop RowIndex is PointCount + 1, so the summary starts one row below the last
        ' data row. With 12 points that is RowIndex = 13 and sheet row 22.
        obj_Sheet.Cells(RowIndex + 9, 1) = "测段计算"
        obj_Sheet.Cells(RowIndex + 10, 2) = "测段起点 "
        obj_Sheet.Cells(RowIndex + 11, 2) = "测段终点 "
        obj_Sheet.Cells(RowIndex + 12, 2) = "测段距离 "
        obj_Sheet.Cells(RowIndex + 10, 3) = StarP(SectionIndex)
        obj_Sheet.Cells(RowIndex + 11, 3) = EndP(SectionIndex)

        obj_Sheet.Cells(RowIndex + 12, 3) = G.TextMatrix(RowIndex + 3, 2)
        ' The distance value spans sheet columns 3 and 4 of that row.
        obj_Sheet.Range(obj_Sheet.Cells(RowIndex + 12, 3), obj_Sheet.Cells(RowIndex + 12, 4)).Merge()

        obj_Sheet.Cells(RowIndex + 12, 5) = "测段高差 "

        obj_Sheet.Cells(RowIndex + 12, 6) = G.TextMatrix(RowIndex + 3, 5)
        obj_Sheet.Range(obj_Sheet.Cells(RowIndex + 12, 6), obj_Sheet.Cells(RowIndex + 12, 7)).Merge()

        obj_Sheet.Cells(RowIndex + 9, 8) = G.TextMatrix(RowIndex + 3, 7)


        G = Nothing

        Dim ResultFile As String

        ' Removes the last four characters of FileName, which are taken to be the extension, and
        ' adds the line name. For example, "D:\a\x.dat" with line "L1" gives "D:\a\x(L1)_手簿.XLS".
        ResultFile = Strings.Left(FileName, Len(FileName) - 4) & "(" & LineName(ListBox1.SelectedIndex + 1) & ")_手簿.XLS"

        obj_xls.SaveAs(ResultFile)
        obj_xls.Close()
        obj.Quit()

        GroupBox1.Enabled = True : GroupBox2.Enabled = True : GroupBox4.Enabled = True : GroupBox5.Enabled = True
        GroupBox6.Enabled = True : GroupBox7.Enabled = True

        ButtonOpen.Enabled = True : ButtonSaveEXCEL.Enabled = True : ButtonSaveGaoCha.Enabled = True
        ButtonQCCheck.Enabled = True : ButtonClose.Enabled = True
        ToolStripStatusLabelFile.Text = FileName
        ToolStripStatusProgressBarBFB.Value = 0
        MsgBox("观测数据已经生成 EXCEL 报表文件： " & vbCrLf & vbCrLf & ResultFile, MsgBoxStyle.Information, "消息提示")


        ToolStripStatusLabelINS.Text = "INS"

        Exit Sub
ErrHandle:
        ' Resume Next lets the cleanup run even when the workbook or Excel object was never
        ' created. A second error here would otherwise escape the handler.
        On Error Resume Next
        ToolStripStatusLabelFile.Text = "打开文件路径"
        ToolStripStatusProgressBarBFB.Value = 0

        ToolStripStatusLabelINS.Text = "INS"

        obj_xls.Close()
        obj.Quit()

        ButtonOpen.Enabled = True : ButtonSaveEXCEL.Enabled = True : ButtonSaveGaoCha.Enabled = True
        ButtonQCCheck.Enabled = True : ButtonClose.Enabled = True
        MsgBox("导出到EXCEL手簿文件时出错" & vbCrLf & vbCrLf _
               & "请选择测段列表中的路线或关闭已打开的EXCEL文件后重试！ ", MsgBoxStyle.Critical, "错误提示")


    End Sub
    Public Sub AddTital()
        Dim G As AxMSFlexGridLib.AxMSFlexGrid
        ' The grid set up here is the one at index SectionCount.
        G = MyMsFlexGridArray(SectionCount)
        G.Visible = False
        ' Five rows gives four fixed header rows plus one empty body row.
        G.Rows = 5
        G.Cols = 11
        G.FixedRows = 4
        G.FixedCols = 0

        ' A ^ prefix in the format string centres that column. The TextMatrix assignments below
        ' then overwrite row 0's text.
        G.FormatString = "^测站编号|^后距1|^前距1|^方向及点号|标尺读数|标尺读数|基|测站高差|累积高差|^观测方式|^备   注"
        G.GridLinesFixed = MSFlexGridLib.GridLineSettings.flexGridFlat
        G.BackColorFixed = Color.LightYellow
        G.ForeColorFixed = Color.Green


        G.GridColor = Color.Teal
        G.GridColorFixed = Color.Teal
        G.BackColorBkg = Color.LightGray

        ' Columns 0, 3, 7, 8 and 10 repeat the same text in all four header rows, so free merging
        ' joins each of them into one tall cell. Columns 1, 2, 4, 5 and 6 change text per row and
        ' stay split.
        G.TextMatrix(0, 0) = "测站编号" : G.TextMatrix(0, 1) = "后距1" : G.TextMatrix(0, 2) = "前距1" : G.TextMatrix(0, 3) = "方向及点号"
        G.TextMatrix(0, 4) = " 后尺读数" : G.TextMatrix(0, 5) = " 后尺读数" : G.TextMatrix(0, 6) = "  基" : G.TextMatrix(0, 7) = "  测站高差"
        G.TextMatrix(0, 8) = "  累积高差" : G.TextMatrix(0, 9) = "观" : G.TextMatrix(0, 10) = "备   注"

        G.TextMatrix(1, 0) = "测站编号" : G.TextMatrix(1, 1) = "后距2" : G.TextMatrix(1, 2) = "前距2" : G.TextMatrix(1, 3) = "方向及点号"
        G.TextMatrix(1, 4) = " 前尺读数" : G.TextMatrix(1, 5) = " 前尺读数" : G.TextMatrix(1, 6) = "  ＋" : G.TextMatrix(1, 7) = "  测站高差"
        G.TextMatrix(1, 8) = "  累积高差" : G.TextMatrix(1, 9) = "测" : G.TextMatrix(1, 10) = "备   注"

        G.TextMatrix(2, 0) = "测站编号" : G.TextMatrix(2, 1) = "后距" : G.TextMatrix(2, 2) = "前距" : G.TextMatrix(2, 3) = "方向及点号"
        G.TextMatrix(2, 4) = " 基本分划" : G.TextMatrix(2, 5) = " 辅助分划" : G.TextMatrix(2, 6) = "  Ｋ" : G.TextMatrix(2, 7) = "  测站高差"
        G.TextMatrix(2, 8) = "  累积高差" : G.TextMatrix(2, 9) = "方" : G.TextMatrix(2, 10) = "备   注"

        ' Column 9 holds one character per row, so the four characters read as a vertical caption.
        G.TextMatrix(3, 0) = "测站编号" : G.TextMatrix(3, 1) = "视距差" : G.TextMatrix(3, 2) = "Σd" : G.TextMatrix(3, 3) = "方向及点号"
        G.TextMatrix(3, 4) = "" : G.TextMatrix(3, 5) = "" : G.TextMatrix(3, 6) = " －辅" : G.TextMatrix(3, 7) = "  测站高差"
        G.TextMatrix(3, 8) = "  累积高差" : G.TextMatrix(3, 9) = "式" : G.TextMatrix(3, 10) = "备   注"

        ' Widths are in twips, the unit MSFlexGrid uses.
        G.ColWidth(0) = 480 : G.ColWidth(1) = 850 : G.ColWidth(2) = 850 : G.ColWidth(3) = 1100 : G.ColWidth(4) = 1000
        G.ColWidth(5) = 1000 : G.ColWidth(6) = 700 : G.ColWidth(7) = 1200 : G.ColWidth(8) = 1200 : G.ColWidth(9) = 650 : G.ColWidth(10) = 2300

        G.Top = 20 : G.Left = 10
        ' Sizes the grid to fit inside GroupBoxGRID, with margins of 20 horizontally and 30
        ' vertically.
        G.Width = GroupBoxGRID.Width - 20 : G.Height = GroupBoxGRID.Height - 30
        G.MergeCol(0) = True : G.MergeCol(3) = True : G.MergeCol(7) = True
        G.MergeCol(8) = True : G.MergeCol(9) = True : G.MergeCol(10) = True

        G.WordWrap = True

        ' Merging only happens in columns flagged by MergeCol, and only between adjacent cells
        ' with equal text.
        G.MergeCells = MSFlexGridLib.MergeCellsSettings.flexMergeFree

        G = Nothing
    End Sub
End Class
