' Compares surveyed check values with known values on three tabs (plane coordinates, side lengths
' and heights). For each row it computes the difference, then summarises the differences as a
' root-mean-square error M and as counts in four bands of M. The summary is shown as a text
' report, or written into a copy of an Excel template. On each tab, buttons are enabled step by
' step so the order is always open file(s), compute, then report or export. Loaders fill grid
' cells, compute handlers read the formatted cell text back, and report and export handlers use
' the statistics fields left by the last compute. The loop counters i and j and the count n are
' class fields that every handler reuses.
Imports Microsoft.Office.Interop

Public Class PrecisionCheckForm
    ''' <summary>
    ''' Path of the most recently chosen input file on any tab; each loader opens it twice, once to
    ''' count lines and once to parse them.
    ''' </summary>
    Private FileName As String
    Private Filename3 As String
    ''' <summary>
    ''' Folder of the last file opened by the check-coordinate, distance or height loader. Every
    ''' Excel export saves its workbook here, so the coordinate export is saved beside the check
    ''' coordinate file.
    ''' </summary>
    Private FilePath As String
    Private strLine As String
    ''' <summary>
    ''' Shared counters: n is first a line count, then a grid row count, then the number of data
    ''' rows, so every handler assigns it again before using it.
    ''' </summary>
    Private i As Integer
    Private j As Integer
    Private n As Integer
    ''' <summary>
    ''' PtName holds the point names from whichever coordinate file was read last. x1/y1 hold
    ''' original and x2/y2 check coordinates, indexed from 1 by grid row, so differences pair points
    ''' by row order, not by name.
    ''' </summary>
    Private PtName() As String
    Private x1() As Double
    Private y1() As Double
    Private x2() As Double
    Private y2() As Double

    ''' <summary>
    ''' maxd1/mind1 are the extremes of ΔS on the coordinate tab. maxd2/mind2 are the extremes of
    ''' the absolute difference on whichever of the distance or height tabs was computed last.
    ''' </summary>
    Private maxd1 As Double
    Private mind1 As Double
    Private maxd2 As Double
    Private mind2 As Double
    ''' <summary>
    ''' ms sums ΔS and pm is its mean. mms first collects the sum of squares and then becomes the
    ''' RMS error M. s is the ΔS currently being classified. md, pd, mmd and v play the same roles
    ''' for distances and heights.
    ''' </summary>
    Private ms As Double
    Private s As Double
    Private pm As Double
    Private mms As Double
    Private md As Double
    Private v As Double
    Private pd As Double
    Private mmd As Double

    ''' <summary>
    ''' c1..c4 count coordinate rows in the bands ΔS ≤ √2M, √2M &lt; ΔS ≤ 2M, 2M &lt; ΔS ≤ 2√2M and
    ''' ΔS &gt; 2√2M. d1..d4 are the same counts for the distance or height tab.
    ''' </summary>
    Private c1 As Integer
    Private c2 As Integer
    Private c3 As Integer
    Private c4 As Integer
    Private d1 As Integer
    Private d2 As Integer
    Private d3 As Integer
    Private d4 As Integer


    ''' <summary>
    ''' Writes the header captions into row 0 of the three grids and sets their column widths in the
    ''' control's twip units. Column 0 is kept narrow for the row number.
    ''' </summary>
    Private Sub FrmPMZBBCJDJC_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        With Me.AxMSFlexGrid1
            .TextMatrix(0, 1) = " 原点名"
            .TextMatrix(0, 2) = "  原坐标 x"
            .TextMatrix(0, 3) = "  原坐标 y"
            .TextMatrix(0, 4) = "检查点名"
            .TextMatrix(0, 5) = "  检查坐标 x"
            .TextMatrix(0, 6) = " 检查坐标 y"
            .TextMatrix(0, 7) = "   Δx"
            .TextMatrix(0, 8) = "   Δy"
            .TextMatrix(0, 9) = "   ΔS"
            .ColWidth(0) = 600
            .ColWidth(1) = 1000
            .ColWidth(2) = 1500
            .ColWidth(3) = 1400
            .ColWidth(4) = 1000
            .ColWidth(5) = 1500
            .ColWidth(6) = 1400
            .ColWidth(7) = 900
            .ColWidth(8) = 900
            .ColWidth(9) = 900
        End With

        With Me.AxMSFlexGrid2
            .TextMatrix(0, 1) = "   起点"
            .TextMatrix(0, 2) = "   终点"
            .TextMatrix(0, 3) = "   反算边长"
            .TextMatrix(0, 4) = "   检查边长"
            .TextMatrix(0, 5) = "     ΔD"
            .TextMatrix(0, 6) = " 边长改化比例"
            .TextMatrix(0, 7) = "      附  注"
            .ColWidth(0) = 600
            .ColWidth(1) = 1100
            .ColWidth(2) = 1100
            .ColWidth(3) = 1600
            .ColWidth(4) = 1600
            .ColWidth(5) = 1400
            .ColWidth(6) = 1700
            .ColWidth(7) = 2000
        End With

        With Me.AxMSFlexGrid3
            .TextMatrix(0, 1) = "   点名"
            .TextMatrix(0, 2) = "   已知高程"
            .TextMatrix(0, 3) = "   检查高程"
            .TextMatrix(0, 4) = "    ΔH"
            .TextMatrix(0, 5) = "                   附    注"
            .ColWidth(0) = 600
            .ColWidth(1) = 1200
            .ColWidth(2) = 1500
            .ColWidth(3) = 1500
            .ColWidth(4) = 1200
            .ColWidth(5) = 5100
        End With

        ' Every later step on each tab starts disabled, so a tab's report or export cannot run
        ' before its data has been loaded and computed.
        Me.ButtonOpen2.Enabled = False
        Me.ButtonJSVxy.Enabled = False
        Me.ButtonOutBG.Enabled = False
        Me.ButtonOutEXCELPMZB.Enabled = False

        Me.ButtonJSDist.Enabled = False
        Me.ButtonOutDistBG.Enabled = False
        Me.ButtonOutEXCELDist.Enabled = False

        Me.ButtonJSHeight.Enabled = False
        Me.ButtonOutHeightBG.Enabled = False
        Me.ButtonOutEXCELHeight.Enabled = False

        ' The progress bar and status label are only used while an Excel export runs.
        Me.ProgressBar1.Visible = False
        Me.LabelDaoChuEXCEL.Text = ""

        ' Tab 0 is shown first; the report handlers later switch to tab 3, which holds the report
        ' text box.
        Me.TabControl1.SelectTab(0)

    End Sub

    ''' <summary>
    ''' Loads the original coordinates, one "name,x,y" line each, into columns 1–3 of the first grid
    ''' and restarts the coordinate workflow from the check-file step.
    ''' </summary>
    Private Sub ButtonOpen1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOpen1.Click
        OpenFileDialog1.Title = "请选择原坐标文件"
        OpenFileDialog1.Filter = "文本文件(*.txt  *.dat)|*.txt;*.dat|所有文件(*.*)|*.*"
        OpenFileDialog1.FilterIndex = 1
        OpenFileDialog1.ReadOnlyChecked = False
        OpenFileDialog1.RestoreDirectory = True
        OpenFileDialog1.FileName = ""
        Dim objReader As System.IO.StreamReader = Nothing
        Try
            If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                FileName = OpenFileDialog1.FileName
                Me.strLine = ""
                objReader = New System.IO.StreamReader(FileName, System.Text.Encoding.GetEncoding("gb2312"))
                ' n starts at 1 to account for the header row, so after counting it equals the
                ' number of grid rows needed: three data lines give n = 4. Counting stops at the
                ' first blank or whitespace-only line, so nothing after that line is ever read.
                n = 1
                '////////////////////////////////////////////////////
                Do While objReader.EndOfStream <> True
                    strLine = objReader.ReadLine
                    If Trim(strLine) = "" Then
                        Exit Do
                    Else
                        n = n + 1
                    End If
                Loop
                '////////////////////////////////////////////////////
                objReader.Close()

                ' The arrays are sized to n, but only indices 1..n-1 are filled; index 0 matches
                ' the grid header row and stays unused.
                ReDim PtName(n)
                ReDim x1(n)
                ReDim y1(n)
                ' The file is opened again so that parsing starts from the first line after the
                ' counting pass.
                objReader = New System.IO.StreamReader(FileName, System.Text.Encoding.GetEncoding("gb2312"))

                Dim p() As String
                ' Caps the grid at the header plus three data rows. A file with 10 data lines
                ' gives n = 11, which is cut to 4, so only its first three lines are parsed.
                If n > 4 Then n = 4
                With Me.AxMSFlexGrid1
                    ' Dropping to a single row first discards any data rows left from a previous
                    ' load before the new row count is applied.
                    .Rows = 1
                    .Rows = n

                    For i = 1 To n - 1
                        ' Each line needs at least three comma-separated fields. A missing field
                        ' or a non-numeric coordinate throws, the Catch shows a format-error
                        ' message, and any rows already written stay in the grid.
                        p = Split(objReader.ReadLine, ",")
                        PtName(i) = p(0)
                        x1(i) = CDbl(p(1))
                        y1(i) = CDbl(p(2))
                        .TextMatrix(i, 0) = CStr(i)
                        .TextMatrix(i, 1) = PtName(i)
                        ' The grid shows three decimals, but ButtonJSVxy computes from the
                        ' full-precision x1/y1 arrays, not from this text.
                        .TextMatrix(i, 2) = CStr(Format(x1(i), "#0.000"))
                        .TextMatrix(i, 3) = CStr(Format(y1(i), "#0.000"))
                    Next
                End With
                objReader.Close()
                ' The check file must be loaded again after every new original file, and
                ' computing, reporting and exporting stay off until that happens.
                Me.ButtonOpen2.Enabled = True
                Me.ButtonJSVxy.Enabled = False
                Me.ButtonOutBG.Enabled = False
                Me.ButtonOutEXCELPMZB.Enabled = False
            End If
            ' This notice sits after the If, so it appears whether the dialog was confirmed or
            ' cancelled, but not after a parse error, because the Catch exits first.
            MsgBox("试用版最多计算3个点，如果正常使用本软件，请与作者联系。", MsgBoxStyle.Exclamation, "温馨提示")
        Catch ex As Exception
            MessageBox.Show(Me, "打开的坐标文件格式错误，请仔细检查！  ", "错误文件信息", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Finally
            ' Runs on every path, including the Exit Sub in the Catch, so the reader is closed
            ' even when parsing fails.
            If objReader IsNot Nothing Then objReader.Close()
            FileClose()
        End Try
        ' Clearing the old report is skipped when the Catch has already exited the method.
        Me.TextBoxBaoGao.Text = ""
        ' Even data rows are shaded only after the new row count exists.
        Me.SetRowColor(Me.AxMSFlexGrid1)
    End Sub

    ''' <summary>
    ''' Loads the check coordinates into columns 4–6 of the same grid rows that hold the original
    ''' coordinates.
    ''' </summary>
    Private Sub ButtonOpen2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOpen2.Click
        OpenFileDialog1.Title = "请选择检查坐标文件"
        OpenFileDialog1.Filter = "文本文件(*.txt  *.dat)|*.txt;*.dat|所有文件(*.*)|*.*"
        OpenFileDialog1.FilterIndex = 1
        OpenFileDialog1.ReadOnlyChecked = False
        OpenFileDialog1.RestoreDirectory = True
        OpenFileDialog1.FileName = ""
        Dim objReader As System.IO.StreamReader

        Try
            If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                FileName = OpenFileDialog1.FileName
                ' This folder is where ButtonOutEXCELPMZB later saves its workbook.
                FilePath = System.IO.Path.GetDirectoryName(OpenFileDialog1.FileName)

                Me.strLine = ""
                objReader = New System.IO.StreamReader(FileName, System.Text.Encoding.GetEncoding("gb2312"))
                n = 1
                Do While objReader.EndOfStream <> True
                    strLine = objReader.ReadLine
                    If Trim(strLine) = "" Then
                        Exit Do
                    Else
                        n = n + 1
                    End If
                Loop

                objReader.Close()
                ' PtName is reallocated here, so from now on it holds the check point names; the
                ' original names remain only in grid column 1.
                ReDim PtName(n)
                ReDim x2(n)
                ReDim y2(n)
                objReader = New System.IO.StreamReader(FileName, System.Text.Encoding.GetEncoding("gb2312"))

                Dim p() As String
                ' Uses the same three-data-row cap as the original file.
                If n > 4 Then n = 4
                With Me.AxMSFlexGrid1
                    ' Rows is not reset to 1 here, so columns 0–3 from the original file are kept;
                    ' a check file with fewer lines shrinks the grid and drops the surplus
                    ' original rows.
                    .Rows = n
                    For i = 1 To n - 1
                        ' Check point i is matched to original point i purely by line position.
                        p = Split(objReader.ReadLine, ",")
                        PtName(i) = p(0)
                        x2(i) = CDbl(p(1))
                        y2(i) = CDbl(p(2))
                        .TextMatrix(i, 4) = PtName(i)
                        .TextMatrix(i, 5) = CStr(Format(x2(i), "#0.000"))
                        .TextMatrix(i, 6) = CStr(Format(y2(i), "#0.000"))

                    Next
                End With
                objReader.Close()
                ' Computing becomes possible only now that both coordinate sets are loaded; older
                ' report and export results are disabled.
                Me.ButtonJSVxy.Enabled = True
                Me.ButtonOutBG.Enabled = False
                Me.ButtonOutEXCELPMZB.Enabled = False
            End If
            MsgBox("试用版最多计算3个点，如果正常使用本软件，请与作者联系。", MsgBoxStyle.Exclamation, "温馨提示")
        Catch ex As Exception
            MessageBox.Show(Me, "打开的坐标文件格式错误，请仔细检查！  ", "错误文件信息", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
        Me.TextBoxBaoGao.Text = ""

    End Sub

    ''' <summary>
    ''' Fills Δx, Δy and ΔS for every grid row, then derives the mean, the RMS error M, the band
    ''' counts and the min/max ΔS used by the report and export.
    ''' </summary>
    Private Sub ButtonJSVxy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonJSVxy.Click
        On Error GoTo errhd
        With Me.AxMSFlexGrid1
            ' Row i reads x1(i) and x2(i) directly, so both files must have supplied that row; an
            ' index outside either array raises an error and jumps to errhd.
            For i = 1 To .Rows - 1
                ' Differences are check minus original: x1 = 100.000 and x2 = 100.012 give
                ' "0.012", which the next check turns into "+0.012".
                .TextMatrix(i, 7) = Format(x2(i) - x1(i), "#0.000")
                .TextMatrix(i, 8) = Format(y2(i) - y1(i), "#0.000")
                ' ΔS = √(Δx² + Δy²), computed from the unrounded arrays; for example Δx = 0.003
                ' and Δy = 0.004 give 0.005.
                .TextMatrix(i, 9) = Format(Math.Sqrt((x2(i) - x1(i)) ^ 2 + (y2(i) - y1(i)) ^ 2), "#0.000")
                ' The sign test reads the rounded text, so a difference that rounds to 0.000 gets
                ' no "+". Negative values already carry "-" from Format.
                If CDbl(.TextMatrix(i, 7)) > 0 Then .TextMatrix(i, 7) = Format(x2(i) - x1(i), "+#0.000")
                If CDbl(.TextMatrix(i, 8)) > 0 Then .TextMatrix(i, 8) = Format(y2(i) - y1(i), "+#0.000")
            Next


            '/////////////////////////////////////
            ms = 0
            mms = 0
            '/////////////////////////////////////
            With Me.AxMSFlexGrid1
                n = .Rows - 1
                For i = 1 To n
                    ' The statistics use the rounded three-decimal ΔS text in column 9, not the
                    ' raw differences.
                    ms = ms + Val(.TextMatrix(i, 9))
                    mms = mms + Val(.TextMatrix(i, 9)) ^ 2
                Next
            End With
            ' pm = ΣΔS / n and M = √(ΣΔS² / n). For ΔS of 0.010, 0.010 and 0.050: ΣΔS² = 0.0027,
            ' divided by 3 gives 0.0009, so M = 0.030 and pm ≈ 0.0233.
            pm = ms / n
            mms = Math.Sqrt(mms / n)

            '///////////////////////////////////////////
            c1 = 0
            c2 = 0
            c3 = 0
            c4 = 0

            With Me.AxMSFlexGrid1
                ' Td keeps each row's ΔS, from index 1 up, for the min/max pass that follows.
                Dim Td(.Rows) As Double
                For i = 1 To .Rows - 1
                    s = CDbl(.TextMatrix(i, 9))
                    Td(i) = s

                    ' With M = 0.030 the band limits are √2M ≈ 0.0424, 2M = 0.060 and 2√2M ≈
                    ' 0.0849, so 0.010 and 0.010 are counted in c1 and 0.050 in c2. The four
                    ' conditions cover every non-negative value, so each row is counted once.
                    If s <= Math.Sqrt(2) * mms Then
                        c1 = c1 + 1
                    Else
                        If s > Math.Sqrt(2) * mms And s <= 2 * mms Then
                            c2 = c2 + 1
                        Else
                            If s > 2 * mms And s <= 2 * Math.Sqrt(2) * mms Then
                                c3 = c3 + 1
                            Else
                                If s > 2 * Math.Sqrt(2) * mms Then
                                    c4 = c4 + 1
                                End If
                            End If
                        End If
                    End If
                Next

                '///////////////////////////////////////////
                s = Td(1)
                maxd1 = s
                mind1 = s
                n = .Rows - 1
                For i = 2 To n
                    s = Td(i)
                    If s > maxd1 Then maxd1 = s
                    If s < mind1 Then mind1 = s
                Next
            End With

            '///////////////////////////////////////////
            Me.ButtonOutBG.Enabled = True
            Me.ButtonOutEXCELPMZB.Enabled = True
            Me.TextBoxBaoGao.Text = ""
        End With
        Exit Sub
' Any runtime error in the method lands here. The report and export buttons keep whatever state
' they had before.
errhd:  MsgBox("原坐标数据或检查坐标数据有错误！", MsgBoxStyle.Exclamation, "错误信息")
    End Sub

    ''' <summary>
    ''' Builds the plain-text coordinate report from the fields left by the last ButtonJSVxy run,
    ''' then shows the report tab.
    ''' </summary>
    Private Sub ButtonOutBG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOutBG.Click
        With Me.AxMSFlexGrid1
            ' n is read again from the grid and used as the divisor for the percentages: c1 = 2
            ' with n = 3 prints 66.7%.
            n = .Rows - 1
            Me.TextBoxBaoGao.Text = Space(20) + "平面坐标实测精度检查报告" + vbCrLf
            Me.TextBoxBaoGao.Text = Me.TextBoxBaoGao.Text + Space(20) + "========================" + vbCrLf + vbCrLf
            Me.TextBoxBaoGao.Text = Me.TextBoxBaoGao.Text + Space(2) + "检查精度统计" + vbCrLf + vbCrLf
            Me.TextBoxBaoGao.Text = Me.TextBoxBaoGao.Text + Space(2) + "各项检查指标：    检查点共计 " + CStr(n) + " 个" + vbCrLf + vbCrLf
            Me.TextBoxBaoGao.Text = Me.TextBoxBaoGao.Text + Space(6) + "最大值 Max ΔS＝" + Format(maxd1, "#0.000 米") + "     平均值 S＝" + Format(pm, "#0.0000 米") + vbCrLf + vbCrLf
            Me.TextBoxBaoGao.Text = Me.TextBoxBaoGao.Text + Space(6) + "最小值 Min ΔS＝" + Format(mind1, "#0.000 米") + "     中误差 M＝" + Format(mms, "±#0.0000 米") + vbCrLf + vbCrLf
            Me.TextBoxBaoGao.Text = Me.TextBoxBaoGao.Text + Space(8) + "ΔS≤√2M       有：" + CStr(c1) + " 个， " + vbTab + "占 " + Format((c1 * 100) / n, "#0.0") + "%" + vbCrLf + vbCrLf
            Me.TextBoxBaoGao.Text = Me.TextBoxBaoGao.Text + Space(8) + "√2M＜ΔS≤2M   有：" + CStr(c2) + " 个， " + vbTab + "占 " + Format((c2 * 100) / n, "#0.0") + "%" + vbCrLf + vbCrLf
            Me.TextBoxBaoGao.Text = Me.TextBoxBaoGao.Text + Space(8) + "2M＜ΔS≤2√2M  有：" + CStr(c3) + " 个， " + vbTab + "占 " + Format((c3 * 100) / n, "#0.0") + "%" + vbCrLf + vbCrLf
            Me.TextBoxBaoGao.Text = Me.TextBoxBaoGao.Text + Space(8) + "2√2M＜ΔS      有：" + CStr(c4) + " 个， " + vbTab + "占 " + Format((c4 * 100) / n, "#0.0") + "%"

            Me.TabControl1.SelectTab(3)
        End With
    End Sub

    ''' <summary>
    ''' Writes the coordinate grid and its statistics into a copy of an Excel template. The
    ''' coordinate buttons and Close stay disabled until either the success path or the error path
    ''' turns them back on.
    ''' </summary>
    Private Sub ButtonOutEXCELPMZB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOutEXCELPMZB.Click
        On Error GoTo Errhd
        Me.ButtonOpen1.Enabled = False
        Me.ButtonOpen2.Enabled = False
        Me.ButtonJSVxy.Enabled = False
        Me.ButtonOutBG.Enabled = False
        Me.ButtonOutEXCELPMZB.Enabled = False
        Me.ButtonClose.Enabled = False

        Me.LabelDaoChuEXCEL.Text = "正在导出到 EXCEL，请稍候..."
        Me.ProgressBar1.Visible = True
        Me.ProgressBar1.Minimum = 0

        Dim strFile0 As String
        Dim strFile2 As String
        ' The template CoordModel.xls in the startup folder is copied to Tab.xls and the copy is
        ' opened, so the template itself is only read.
        strFile0 = Application.StartupPath + "\CoordModel.xls"
        Dim myExcel As New Excel.Application() '打开Excel
        Dim myBook As Excel.Workbook
        Dim mySheet As Excel.Worksheet
        strFile2 = Application.StartupPath + "\Tab.xls"
        FileCopy(strFile0, strFile2)
        myExcel = CreateObject("Excel.Application")
        ' Excel runs hidden; the workbook is filled through COM calls and saved under a new name.
        myExcel.Visible = False
        myBook = myExcel.Workbooks.Open(strFile2)
        mySheet = myBook.Worksheets(1)

        With Me.AxMSFlexGrid1
            n = .Rows - 1
            Me.ProgressBar1.Maximum = n

            ' Header captions go into row 5, columns A–J, with the padding spaces used in the grid
            ' trimmed off.
            For j = 0 To 9
                mySheet.Cells(5, j + 1) = Trim(.TextMatrix(0, j))
            Next


            ' Data rows go into sheet rows 6 to n+5, copying the grid text exactly as displayed,
            ' including the "+" signs and three-decimal rounding.
            For i = 1 To n
                mySheet.Cells(i + 5, 1) = .TextMatrix(i, 0)
                mySheet.Cells(i + 5, 2) = .TextMatrix(i, 1)
                mySheet.Cells(i + 5, 3) = .TextMatrix(i, 2)
                mySheet.Cells(i + 5, 4) = .TextMatrix(i, 3)
                mySheet.Cells(i + 5, 5) = .TextMatrix(i, 4)
                mySheet.Cells(i + 5, 6) = .TextMatrix(i, 5)
                mySheet.Cells(i + 5, 7) = .TextMatrix(i, 6)
                mySheet.Cells(i + 5, 8) = .TextMatrix(i, 7)
                mySheet.Cells(i + 5, 9) = .TextMatrix(i, 8)
                mySheet.Cells(i + 5, 10) = .TextMatrix(i, 9)
                Me.ProgressBar1.Value = i
            Next

            ' After the loop i = n + 1, so the summary block is placed relative to the data. With
            ' n = 3, i = 4, the data fills rows 6–8, row 9 is left blank, and the summary runs
            ' from row 10 to the signature row 16.
            mySheet.Cells(i + 6, 3) = "检查精度统计"
            mySheet.Cells(i + 7, 3) = "各项检查指标："
            mySheet.Cells(i + 7, 4) = "检查点共计："
            mySheet.Cells(i + 7, 5) = CStr(n) + " 个"

            mySheet.Cells(i + 8, 3) = "最大值ΔS＝"
            mySheet.Cells(i + 8, 4) = Format(maxd1, "#0.000 米")
            mySheet.Cells(i + 8, 6) = "平均值ΔS＝"
            mySheet.Cells(i + 8, 7) = Format(pm, "#0.0000 米")

            mySheet.Cells(i + 9, 3) = "最小值ΔS＝"
            mySheet.Cells(i + 9, 4) = Format(mind1, "#0.000 米")
            mySheet.Cells(i + 9, 6) = "中误差 M＝"
            mySheet.Cells(i + 9, 7) = Format(mms, "±#0.0000 米")

            mySheet.Cells(i + 10, 3) = "ΔS≤√2M  "
            mySheet.Cells(i + 10, 4) = c1 & "个 占" & Format((c1 * 100) / n, "#0.0") & "% "
            mySheet.Cells(i + 10, 6) = "√2M＜ΔS≤2M "
            mySheet.Cells(i + 10, 7) = c2 & "个 占" & Format((c2 * 100) / n, "#0.0") & "% "

            mySheet.Cells(i + 11, 3) = "2M＜ΔS≤2√2M"
            mySheet.Cells(i + 11, 4) = c3 & "个 占" & Format((c3 * 100) / n, "#0.0") & "% "
            mySheet.Cells(i + 11, 6) = "2√2M＜ΔS  "
            mySheet.Cells(i + 11, 7) = c4 & "个 占" & Format((c4 * 100) / n, "#0.0") & "% "

            mySheet.Cells(i + 12, 2) = "检查员："
            mySheet.Cells(i + 12, 6) = "检查日期："
            ' The inspection date is today's date in the current culture's long date format.
            mySheet.Cells(i + 12, 7) = FormatDateTime(Now, DateFormat.LongDate)

        End With

        Dim sName As String
        ' The file name combines FilePath with today's long date, so two exports on the same day
        ' target the same file name.
        sName = FilePath & "\" & "坐标检查表" & "(" & FormatDateTime(Now, DateFormat.LongDate) & ")" & ".XLS"

        myBook.SaveAs(sName)
        Me.LabelDaoChuEXCEL.Text = "导出完成！"
        myBook.Close()
        ' Quitting Excel on the success path ends the hidden instance started above.
        myExcel.Quit()
        Me.ButtonOpen1.Enabled = True
        Me.ButtonOpen2.Enabled = True
        Me.ButtonJSVxy.Enabled = True
        Me.ButtonOutBG.Enabled = True
        Me.ButtonOutEXCELPMZB.Enabled = True
        Me.ButtonClose.Enabled = True

        MsgBox("已经生成 EXCEL 检查报表文件： " & vbCrLf + vbCrLf & sName, MsgBoxStyle.Information, "消息提示")
        Me.ProgressBar1.Visible = False
        Exit Sub

' The error path closes the workbook if it was opened, quits Excel, and restores the same buttons
' as the success path.
Errhd:
        ' myBook is still Nothing if the error happened before Workbooks.Open, for example when
        ' the template copy failed.
        If Not myBook Is Nothing Then myBook.Close()
        myExcel.Quit()
        MsgBox("导出EXCEL时发生错误！", MsgBoxStyle.Exclamation, "错误提示")
        Me.LabelDaoChuEXCEL.Text = ""
        Me.ButtonOpen1.Enabled = True
        Me.ButtonOpen2.Enabled = True
        Me.ButtonJSVxy.Enabled = True
        Me.ButtonOutBG.Enabled = True
        Me.ButtonOutEXCELPMZB.Enabled = True
        Me.ButtonClose.Enabled = True
        Me.ProgressBar1.Visible = False
        Exit Sub

    End Sub

    ''' <summary>
    ''' Loads side-length checks, one "start,end,known length,check length" line each, into the
    ''' second grid.
    ''' </summary>
    Private Sub ButtonDistOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDistOpen.Click
        OpenFileDialog1.Title = "请选择边长检查文件"
        OpenFileDialog1.Filter = "文本文件(*.txt  *.dat)|*.txt;*.dat|所有文件(*.*)|*.*"
        OpenFileDialog1.FilterIndex = 1
        OpenFileDialog1.ReadOnlyChecked = False
        OpenFileDialog1.RestoreDirectory = True
        OpenFileDialog1.FileName = ""
        Dim objReader As System.IO.StreamReader = Nothing

        Try
            If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                FileName = OpenFileDialog1.FileName
                FilePath = System.IO.Path.GetDirectoryName(OpenFileDialog1.FileName)
                Me.strLine = ""
                objReader = New System.IO.StreamReader(FileName, System.Text.Encoding.GetEncoding("gb2312"))
                ' Here the class field i, not n, counts the lines; it starts at 1 for the header
                ' row and is copied into n after counting.
                Me.i = 1
                Do While objReader.EndOfStream <> True
                    strLine = objReader.ReadLine
                    If Trim(strLine) = "" Then
                        Exit Do
                    Else
                        Me.i = Me.i + 1
                    End If
                Loop
                objReader.Close()

                Dim StartName() As String
                Dim EndName() As String
                Dim SLen() As Double
                Dim CLen() As Double

                ReDim StartName(i)
                ReDim EndName(i)
                ReDim SLen(i)
                ReDim CLen(i)
                n = i

                objReader = New System.IO.StreamReader(FileName, System.Text.Encoding.GetEncoding("gb2312"))
                Dim p() As String
                ' Uses the same three-data-row cap as the coordinate loaders.
                If n > 4 Then n = 4
                ' All lines are parsed before the grid is touched, so a bad line leaves the
                ' previous grid contents unchanged.
                For i = 1 To n - 1
                    p = Split(objReader.ReadLine, ",")
                    StartName(i) = p(0)
                    EndName(i) = p(1)
                    SLen(i) = CDbl(p(2))
                    CLen(i) = CDbl(p(3))
                Next

                With Me.AxMSFlexGrid2
                    ' Resetting to a single row clears old data. Shading can be applied before
                    ' filling because it depends only on the row count.
                    .Rows = 1
                    .Rows = n
                    Me.SetRowColor(Me.AxMSFlexGrid2)
                    For i = 1 To n - 1
                        .TextMatrix(i, 0) = CStr(i)
                        .TextMatrix(i, 1) = StartName(i)
                        .TextMatrix(i, 2) = EndName(i)
                        ' Lengths are shown to four decimals; ButtonJSDist reads this text back,
                        ' so the differences are computed from the rounded values.
                        .TextMatrix(i, 3) = Format(SLen(i), "#0.0000")
                        .TextMatrix(i, 4) = Format(CLen(i), "#0.0000")

                    Next
                End With
                objReader.Close()
                ' Computing becomes possible only now; old distance report and export results are
                ' disabled.
                Me.ButtonJSDist.Enabled = True
                Me.ButtonOutDistBG.Enabled = False
                Me.ButtonOutEXCELDist.Enabled = False
            End If

            MsgBox("试用版最多计算3个点，如果正常使用本软件，请与作者联系。", MsgBoxStyle.Exclamation, "温馨提示")
        Catch ex As Exception
            MessageBox.Show(Me, "打开的坐标文件格式错误，请仔细检查！  ", "错误文件信息", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Finally
            If objReader IsNot Nothing Then objReader.Close()
            FileClose()
        End Try

    End Sub

    ''' <summary>
    ''' Fills ΔD and the scale ratio for each side, highlights sides whose ratio is below 1/40000,
    ''' and leaves the mean, RMS, band counts and extremes in the shared d/md fields.
    ''' </summary>
    Private Sub ButtonJSDist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonJSDist.Click
        On Error GoTo errhd

        With Me.AxMSFlexGrid2

            For i = 1 To .Rows - 1
                Dim sd, cd, bl, dxgb As Double

                sd = Val(.TextMatrix(i, 3))
                cd = Val(.TextMatrix(i, 4))
                ' ΔD = check − known; as on the coordinate tab, the "+" is added only when the
                ' rounded text is positive.
                .TextMatrix(i, 5) = Format(cd - sd, "#0.0000")
                If CDbl(.TextMatrix(i, 5)) > 0 Then .TextMatrix(i, 5) = Format(cd - sd, "+#0.0000")
                ' dxgb is |ΔD| taken from the rounded four-decimal text.
                dxgb = Math.Abs(Val(.TextMatrix(i, 5)))
                On Error Resume Next
                ' The ratio is shown as 1 / (known length / |ΔD|). For example 500.0000 with ΔD =
                ' 0.0100 gives "1 / 50000". A zero ΔD leaves the cell blank.
                .TextMatrix(i, 6) = "1 / " & Format(sd / dxgb, "#0")
                If dxgb = 0 Then .TextMatrix(i, 6) = ""
                bl = sd / dxgb
                ' A ratio below 40000 colours columns 1–7 pink and writes the note into column 7,
                ' the current cell after the last .Col assignment. For example 500.0000 with ΔD =
                ' 0.0200 gives 25000 and is flagged. Dividing by a zero ΔD yields Double infinity,
                ' which is not flagged.
                If bl < 40000 Then
                    .Row = i
                    .Col = 1
                    .CellBackColor = Color.Pink
                    .Col = 2
                    .CellBackColor = Color.Pink
                    .Col = 3
                    .CellBackColor = Color.Pink
                    .Col = 4
                    .CellBackColor = Color.Pink
                    .Col = 5
                    .CellBackColor = Color.Pink
                    .Col = 6
                    .CellBackColor = Color.Pink
                    .Col = 7
                    .CellBackColor = Color.Pink
                    .Text = "  边长改化超限"
                End If
            Next

            '/////////////////////////////////////
            Me.md = 0
            Me.mmd = 0
            '/////////////////////////////////////
            With Me.AxMSFlexGrid2
                Me.n = .Rows - 1
                For i = 1 To Me.n
                    Me.md = Me.md + Math.Abs(Val(.TextMatrix(i, 5)))
                    Me.mmd = Me.mmd + (Val(.TextMatrix(i, 5))) ^ 2
                Next
            End With
            Me.pd = Me.md / Me.n
            Me.mmd = Math.Sqrt(Me.mmd / Me.n)
            '/////////////////////////////////////
            Me.d1 = 0
            Me.d2 = 0
            Me.d3 = 0
            Me.d4 = 0
            With Me.AxMSFlexGrid2
                Dim Td(.Rows) As Double
                For i = 1 To Me.n
                    Me.v = Math.Abs(Val(.TextMatrix(i, 5)))
                    Td(i) = Me.v

                    ' With M ≈ 0.0173, √2M ≈ 0.0245, so all three example sides fall in d1. The
                    ' bands use |ΔD| and the same limits as the coordinate tab.
                    If Me.v <= Math.Sqrt(2) * Me.mmd Then
                        Me.d1 = Me.d1 + 1
                    Else
                        If Me.v > Math.Sqrt(2) * Me.mmd And Me.v <= 2 * Me.mmd Then
                            Me.d2 = Me.d2 + 1
                        Else
                            If Me.v > 2 * Me.mmd And Me.v <= 2 * Math.Sqrt(2) * Me.mmd Then
                                Me.d3 = Me.d3 + 1
                            Else
                                If Me.v > 2 * Math.Sqrt(2) * Me.mmd Then
                                    Me.d4 = Me.d4 + 1
                                End If
                            End If
                        End If
                    End If
                Next

                '///////////////////////////////////////////
                Me.v = Td(1)
                Me.maxd2 = Me.v
                Me.mind2 = Me.v
                Me.n = .Rows - 1
                For i = 2 To Me.n
                    Me.v = Td(i)
                    If Me.v > Me.maxd2 Then Me.maxd2 = Me.v
                    If Me.v < Me.mind2 Then Me.mind2 = Me.v

                Next
            End With

            '///////////////////////////////////////////
            Me.ButtonOutDistBG.Enabled = True
            Me.ButtonOutEXCELDist.Enabled = True
            Me.ButtonOutHeightBG.Enabled = False
            Me.ButtonOutEXCELHeight.Enabled = False
        End With
        Exit Sub
errhd:  MsgBox("边长检查数据有错误！", MsgBoxStyle.Exclamation, "错误信息")
    End Sub

    ''' <summary>
    ''' Builds the distance report from the shared statistics fields, which ButtonJSDist must have
    ''' filled; n is read again from the grid as the percentage divisor.
    ''' </summary>
    Private Sub ButtonOutDistBG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOutDistBG.Click
        With Me.AxMSFlexGrid2
            Me.n = .Rows - 1
            Me.TextBoxBaoGao.Text = Space(24) + "边长实测精度检查报告" + vbCrLf
            Me.TextBoxBaoGao.Text = Me.TextBoxBaoGao.Text + Space(24) + "====================" + vbCrLf + vbCrLf
            Me.TextBoxBaoGao.Text = Me.TextBoxBaoGao.Text + Space(2) + "检查精度统计" + vbCrLf + vbCrLf
            Me.TextBoxBaoGao.Text = Me.TextBoxBaoGao.Text + Space(2) + "各项检查指标：    检查边共计 " + CStr(Me.n) + " 条" + vbCrLf + vbCrLf
            Me.TextBoxBaoGao.Text = Me.TextBoxBaoGao.Text + Space(6) + "最大值 Max|ΔD|＝" + Format(Me.maxd2, "#0.000 米") + "    平均值 |D|＝" + Format(Me.pd, "#0.0000 米") + vbCrLf + vbCrLf
            Me.TextBoxBaoGao.Text = Me.TextBoxBaoGao.Text + Space(6) + "最小值 Min|ΔD|＝" + Format(Me.mind2, "#0.000 米") + "    中误差 M＝" + Format(Me.mmd, "±#0.0000 米") + vbCrLf + vbCrLf
            Me.TextBoxBaoGao.Text = Me.TextBoxBaoGao.Text + Space(8) + "ΔD≤√2M       有：" + CStr(Me.d1) + " 个， " + vbTab + "占 " + Format((Me.d1 * 100) / Me.n, "#0.0") + "%" + vbCrLf + vbCrLf
            Me.TextBoxBaoGao.Text = Me.TextBoxBaoGao.Text + Space(8) + "√2M＜ΔD≤2M   有：" + CStr(Me.d2) + " 个， " + vbTab + "占 " + Format((Me.d2 * 100) / Me.n, "#0.0") + "%" + vbCrLf + vbCrLf
            Me.TextBoxBaoGao.Text = Me.TextBoxBaoGao.Text + Space(8) + "2M＜ΔD≤2√2M  有：" + CStr(Me.d3) + " 个， " + vbTab + "占 " + Format((Me.d3 * 100) / Me.n, "#0.0") + "%" + vbCrLf + vbCrLf
            Me.TextBoxBaoGao.Text = Me.TextBoxBaoGao.Text + Space(8) + "2√2M＜ΔD      有：" + CStr(Me.d4) + " 个， " + vbTab + "占 " + Format((Me.d4 * 100) / Me.n, "#0.0") + "%"

            Me.TabControl1.SelectTab(3)
        End With
    End Sub

    ''' <summary>
    ''' Writes the report text box to the chosen file, replacing any existing content. WriteAllText
    ''' without an encoding argument writes UTF-8.
    ''' </summary>
    Private Sub ButtonSaveBaoGao_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSaveBaoGao.Click
        Me.SaveFileDialog1.Title = "保存检查报告文件"
        Me.SaveFileDialog1.Filter = "文本文件(*.txt)|*.txt|数据文件(*.dat)|*.dat|所有文件(*.*)|*.*"
        If Me.SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            My.Computer.FileSystem.WriteAllText(Me.SaveFileDialog1.FileName, Me.TextBoxBaoGao.Text, False)
        End If
    End Sub

    ''' <summary>
    ''' Exports the distance grid and statistics the same way as the coordinate export, but from the
    ''' DistModel.xls template and one row higher on the sheet.
    ''' </summary>
    Private Sub ButtonOutEXCELDist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOutEXCELDist.Click
        On Error GoTo Errhd
        Me.ButtonDistOpen.Enabled = False
        Me.ButtonJSDist.Enabled = False
        Me.ButtonOutEXCELDist.Enabled = False
        Me.ButtonOutDistBG.Enabled = False
        Me.ButtonClose.Enabled = False

        Me.LabelDaoChuEXCEL.Text = "正在导出到 EXCEL，请稍候..."
        Me.ProgressBar1.Visible = True
        Me.ProgressBar1.Minimum = 0

        Dim strFile0 As String
        Dim strFile2 As String
        strFile0 = Application.StartupPath + "\DistModel.xls"
        Dim myExcel As New Excel.Application() '打开Excel
        Dim myBook As Excel.Workbook
        Dim mySheet As Excel.Worksheet
        strFile2 = Application.StartupPath + "\Tab.xls"
        FileCopy(strFile0, strFile2)
        myExcel = CreateObject("Excel.Application")
        myExcel.Visible = False
        myBook = myExcel.Workbooks.Open(strFile2)
        mySheet = myBook.Worksheets(1)

        With Me.AxMSFlexGrid2
            n = .Rows - 1
            Me.ProgressBar1.Maximum = n

            For j = 0 To 7
                ' Header captions go into row 4, columns A–H, column 7 being the note column.
                mySheet.Cells(4, j + 1) = Trim(.TextMatrix(0, j))
            Next

            ' Data fills rows 5 to n+4. After the loop i = n + 1, so with n = 3 the summary starts
            ' at row 9 and the signature line is row 15.
            For i = 1 To n
                mySheet.Cells(i + 4, 1) = .TextMatrix(i, 0)
                mySheet.Cells(i + 4, 2) = .TextMatrix(i, 1)
                mySheet.Cells(i + 4, 3) = .TextMatrix(i, 2)
                mySheet.Cells(i + 4, 4) = .TextMatrix(i, 3)
                mySheet.Cells(i + 4, 5) = .TextMatrix(i, 4)
                mySheet.Cells(i + 4, 6) = .TextMatrix(i, 5)
                mySheet.Cells(i + 4, 7) = .TextMatrix(i, 6)
                mySheet.Cells(i + 4, 8) = .TextMatrix(i, 7)
                Me.ProgressBar1.Value = i
            Next

            mySheet.Cells(i + 5, 3) = "检查精度统计 "
            mySheet.Cells(i + 6, 3) = "各项检查指标："
            mySheet.Cells(i + 6, 5) = "检查边共计："
            mySheet.Cells(i + 6, 6) = CStr(n) + " 条"
            mySheet.Cells(i + 7, 3) = "最大值|Δd|＝ "
            mySheet.Cells(i + 7, 4) = Format(Me.maxd2, "#0.000 米")
            mySheet.Cells(i + 7, 6) = "平均值|Δd|＝  "
            mySheet.Cells(i + 7, 7) = Format(Me.pd, "#0.0000 米")

            mySheet.Cells(i + 8, 3) = "最小值|Δd|＝ "
            mySheet.Cells(i + 8, 4) = Format(Me.mind2, "#0.000 米")
            mySheet.Cells(i + 8, 6) = "中误差 M＝  "
            mySheet.Cells(i + 8, 7) = Format(Me.mmd, "±#0.0000 米")

            mySheet.Cells(i + 9, 3) = "ΔS≤√2M  "
            mySheet.Cells(i + 9, 4) = Me.d1 & "个 占" & Format((Me.d1 * 100) / Me.n, "#0.0") & "% "
            mySheet.Cells(i + 9, 5) = "√2M＜ΔS≤2M"
            mySheet.Cells(i + 9, 6) = Me.d2 & "个 占" & Format((Me.d2 * 100) / Me.n, "#0.0") & "% "

            mySheet.Cells(i + 10, 3) = "2M＜ΔS≤2√2M"
            mySheet.Cells(i + 10, 4) = Me.d3 & "个 占" & Format((Me.d3 * 100) / Me.n, "#0.0") & "% "
            mySheet.Cells(i + 10, 5) = "2√2M＜ΔS  "
            mySheet.Cells(i + 10, 6) = Me.d4 & "个 占" & Format((Me.d4 * 100) / Me.n, "#0.0") & "% "

            mySheet.Cells(i + 11, 2) = "检查员："
            mySheet.Cells(i + 11, 6) = "检查日期："
            mySheet.Cells(i + 11, 7) = FormatDateTime(Now, DateFormat.LongDate)

        End With

        Dim sName As String
        sName = Me.FilePath & "\" & "边长检查表" & "(" & FormatDateTime(Now, DateFormat.LongDate) & ")" & ".XLS"
        myBook.SaveAs(sName)
        Me.LabelDaoChuEXCEL.Text = "导出完成！"
        myBook.Close()
        myExcel.Quit()
        Me.ButtonDistOpen.Enabled = True
        Me.ButtonJSDist.Enabled = True
        Me.ButtonOutEXCELDist.Enabled = True
        Me.ButtonOutDistBG.Enabled = True
        Me.ButtonClose.Enabled = True

        MsgBox("已经生成 EXCEL 检查报表文件： " & vbCrLf & vbCrLf & sName, MsgBoxStyle.Information, "消息提示")
        Me.ProgressBar1.Visible = False
        Exit Sub

Errhd:
        If Not myBook Is Nothing Then myBook.Close()
        myExcel.Quit()
        MsgBox("导出EXCEL时发生错误！", MsgBoxStyle.Exclamation, "错误提示")
        Me.LabelDaoChuEXCEL.Text = ""
        Me.ButtonDistOpen.Enabled = True
        Me.ButtonJSDist.Enabled = True
        Me.ButtonOutEXCELDist.Enabled = True
        Me.ButtonOutDistBG.Enabled = True
        Me.ButtonClose.Enabled = True
        Me.ProgressBar1.Visible = False
        Exit Sub
    End Sub

    ''' <summary>
    ''' Shades even data rows (2, 4, …) light gray from column 1 to the last column. The grid is
    ''' late-bound through Object, and the method returns early unless the first grid's type name,
    ''' uppercased, is "AXMSFLEXGRID".
    ''' </summary>
    Public Sub SetRowColor(ByRef MSFlexGrid As Object)
        Dim sTypeName As Object
        sTypeName = TypeName(Me.AxMSFlexGrid1)
        If StrConv(Trim(sTypeName), VbStrConv.Uppercase) <> "AXMSFLEXGRID" Then
            Exit Sub
        End If

        ' This local i hides the class field, so calling this method in the middle of a handler
        ' does not disturb that handler's Me.i counter.
        Dim i As Integer

        ' FillStyle 1 makes CellBackColor apply to every selected cell, and setting Row and Col
        ' before ColSel selects row i from column 1 through the last column.
        MSFlexGrid.FillStyle = 1
        For i = 1 To MSFlexGrid.Rows - 1
            MSFlexGrid.Row = i
            If i Mod 2 = 0 Then '隔行设置不同的背景颜色
                MSFlexGrid.Col = 1
                MSFlexGrid.ColSel = MSFlexGrid.Cols - 1
                MSFlexGrid.CellBackColor = Color.LightGray
            End If
        Next i
    End Sub

    Private Sub ButtonClose_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' Loads height checks, one "name,known height,check height" line each, into the third grid,
    ''' following the same two-pass, three-row-capped pattern as the distance loader.
    ''' </summary>
    Private Sub ButtonHeightOpen_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonHeightOpen.Click
        OpenFileDialog1.Title = "请选择高程检查文件"
        OpenFileDialog1.Filter = "文本文件(*.txt  *.dat)|*.txt;*.dat|所有文件(*.*)|*.*"
        OpenFileDialog1.FilterIndex = 1
        OpenFileDialog1.ReadOnlyChecked = False
        OpenFileDialog1.RestoreDirectory = True
        OpenFileDialog1.FileName = ""
        Dim objReader As System.IO.StreamReader = Nothing

        Try
            If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                FileName = OpenFileDialog1.FileName
                FilePath = System.IO.Path.GetDirectoryName(OpenFileDialog1.FileName)
                Me.strLine = ""
                objReader = New System.IO.StreamReader(FileName, System.Text.Encoding.GetEncoding("gb2312"))
                Me.i = 1
                Do While objReader.EndOfStream <> True
                    strLine = objReader.ReadLine
                    If Trim(strLine) = "" Then
                        Exit Do
                    Else
                        Me.i = Me.i + 1
                    End If
                Loop
                objReader.Close()

                Dim PointName() As String
                Dim KnownHeight() As Double
                Dim CheckHeight() As Double

                ReDim PointName(i)
                ReDim KnownHeight(i)
                ReDim CheckHeight(i)
                n = i

                objReader = New System.IO.StreamReader(FileName, System.Text.Encoding.GetEncoding("gb2312"))
                Dim p() As String
                If n > 4 Then n = 4
                ' Parsing finishes before the grid is cleared, so a malformed line leaves the
                ' previous heights shown.
                For i = 1 To n - 1
                    p = Split(objReader.ReadLine, ",")
                    PointName(i) = p(0)
                    KnownHeight(i) = CDbl(p(1))
                    CheckHeight(i) = CDbl(p(2))
                Next

                With Me.AxMSFlexGrid3
                    .Rows = 1
                    .Rows = n
                    Me.SetRowColor(Me.AxMSFlexGrid3)
                    For i = 1 To n - 1
                        .TextMatrix(i, 0) = CStr(i)
                        .TextMatrix(i, 1) = PointName(i)
                        ' Heights are shown to four decimals, and ButtonJSHeight works from this
                        ' rounded text.
                        .TextMatrix(i, 2) = Format(KnownHeight(i), "#0.0000")
                        .TextMatrix(i, 3) = Format(CheckHeight(i), "#0.0000")
                    Next
                End With
                objReader.Close()
                Me.ButtonJSHeight.Enabled = True
                Me.ButtonOutHeightBG.Enabled = False
                Me.ButtonOutEXCELHeight.Enabled = False
            End If

            MsgBox("试用版最多计算3个点，如果正常使用本软件，请与作者联系。", MsgBoxStyle.Exclamation, "温馨提示")
        Catch ex As Exception
            MessageBox.Show(Me, "打开的坐标文件格式错误，请仔细检查！  ", "错误文件信息", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Finally
            If objReader IsNot Nothing Then objReader.Close()
            FileClose()
        End Try
    End Sub


    ''' <summary>
    ''' This shares md, mmd, pd, maxd2, mind2 and d1 to d4 with the distance tab. Computing either
    ''' one disables the other tab's report and export until that tab is computed again.
    ''' </summary>
    Private Sub ButtonJSHeight_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonJSHeight.Click
        ' Fills ΔH for each point, flags points whose |ΔH| exceeds 0.3, and then computes the mean
        ' |ΔH|, RMS, band counts and extremes.
        On Error GoTo errhd

        With Me.AxMSFlexGrid3

            For i = 1 To .Rows - 1
                Dim KnownH, CheckH, dxgb As Double

                KnownH = Val(.TextMatrix(i, 2))
                CheckH = Val(.TextMatrix(i, 3))
                ' ΔH = check − known. Known 12.3456 with check 12.6789 gives "+0.3333", which the
                ' test below flags.
                .TextMatrix(i, 4) = Format(CheckH - KnownH, "#0.0000")
                If CDbl(.TextMatrix(i, 4)) > 0 Then .TextMatrix(i, 4) = Format(CheckH - KnownH, "+#0.0000")
                dxgb = Math.Abs(Val(.TextMatrix(i, 4)))

                On Error Resume Next   '出错跳转
                If dxgb = 0 Then .TextMatrix(i, 6) = ""
                ' A row is flagged only when the rounded |ΔH| is strictly greater than 0.3;
                ' exactly 0.3000 is not flagged. Columns 1–5 turn pink and the note goes into
                ' column 5, the last cell selected.
                If Math.Abs(dxgb) > 0.3 Then
                    .Row = i
                    .Col = 1
                    .CellBackColor = Color.Pink
                    .Col = 2
                    .CellBackColor = Color.Pink
                    .Col = 3
                    .CellBackColor = Color.Pink
                    .Col = 4
                    .CellBackColor = Color.Pink
                    .Col = 5
                    .CellBackColor = Color.Pink

                    .Text = "    高程差值大于 0.3M"
                End If
            Next

            '/////////////////////////////////////
            Me.md = 0
            Me.mmd = 0
            '/////////////////////////////////////
            With Me.AxMSFlexGrid3
                Me.n = .Rows - 1
                For i = 1 To Me.n
                    Me.md = Me.md + Math.Abs(Val(.TextMatrix(i, 4)))
                    Me.mmd = Me.mmd + (Val(.TextMatrix(i, 4))) ^ 2
                Next
            End With
            Me.pd = Me.md / Me.n
            Me.mmd = Math.Sqrt(Me.mmd / Me.n)
            '/////////////////////////////////////
            Me.d1 = 0
            Me.d2 = 0
            Me.d3 = 0
            Me.d4 = 0
            With Me.AxMSFlexGrid3
                Dim Td(.Rows) As Double
                For i = 1 To Me.n
                    Me.v = Math.Abs(Val(.TextMatrix(i, 4)))
                    Td(i) = Me.v

                    ' Bands use |ΔH| against √2M, 2M and 2√2M; for example M = 0.1 puts 0.12 in d1
                    ' and 0.25 in d3.
                    If Me.v <= Math.Sqrt(2) * Me.mmd Then
                        Me.d1 = Me.d1 + 1
                    Else
                        If Me.v > Math.Sqrt(2) * Me.mmd And Me.v <= 2 * Me.mmd Then
                            Me.d2 = Me.d2 + 1
                        Else
                            If Me.v > 2 * Me.mmd And Me.v <= 2 * Math.Sqrt(2) * Me.mmd Then
                                Me.d3 = Me.d3 + 1
                            Else
                                If Me.v > 2 * Math.Sqrt(2) * Me.mmd Then
                                    Me.d4 = Me.d4 + 1
                                End If
                            End If
                        End If
                    End If
                Next

                '///////////////////////////////////////////
                Me.v = Td(1)
                Me.maxd2 = Me.v
                Me.mind2 = Me.v
                Me.n = .Rows - 1
                For i = 2 To Me.n
                    Me.v = Td(i)
                    If Me.v > Me.maxd2 Then Me.maxd2 = Me.v
                    If Me.v < Me.mind2 Then Me.mind2 = Me.v

                Next
            End With

            '///////////////////////////////////////////
            Me.ButtonOutHeightBG.Enabled = True
            Me.ButtonOutEXCELHeight.Enabled = True
            Me.ButtonOutDistBG.Enabled = False
            Me.ButtonOutEXCELDist.Enabled = False
        End With
        Exit Sub
errhd:  MsgBox("高程检查数据有错误！", MsgBoxStyle.Exclamation, "错误信息")
    End Sub

    ''' <summary>
    ''' Builds the height report from the shared statistics fields, which ButtonJSHeight must have
    ''' filled; n is read again from the grid as the percentage divisor.
    ''' </summary>
    Private Sub ButtonOutHeightBG_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonOutHeightBG.Click
        With Me.AxMSFlexGrid3
            Me.n = .Rows - 1
            Me.TextBoxBaoGao.Text = Space(24) + "高程实测精度检查报告" + vbCrLf
            Me.TextBoxBaoGao.Text = Me.TextBoxBaoGao.Text + Space(24) + "====================" + vbCrLf + vbCrLf
            Me.TextBoxBaoGao.Text = Me.TextBoxBaoGao.Text + Space(2) + "检查精度统计" + vbCrLf + vbCrLf
            Me.TextBoxBaoGao.Text = Me.TextBoxBaoGao.Text + Space(2) + "各项检查指标：    检查高程共计 " + CStr(Me.n) + " 点" + vbCrLf + vbCrLf
            Me.TextBoxBaoGao.Text = Me.TextBoxBaoGao.Text + Space(6) + "最大值 Max|Δh|＝" + Format(Me.maxd2, "#0.000 米") + "    平均值 |H|＝" + Format(Me.pd, "#0.0000 米") + vbCrLf + vbCrLf
            Me.TextBoxBaoGao.Text = Me.TextBoxBaoGao.Text + Space(6) + "最小值 Min|Δh|＝" + Format(Me.mind2, "#0.000 米") + "    中误差 M＝" + Format(Me.mmd, "±#0.0000 米") + vbCrLf + vbCrLf
            Me.TextBoxBaoGao.Text = Me.TextBoxBaoGao.Text + Space(8) + "ΔH≤√2M       有：" + CStr(Me.d1) + " 个， " + vbTab + "占 " + Format((Me.d1 * 100) / Me.n, "#0.0") + "%" + vbCrLf + vbCrLf
            Me.TextBoxBaoGao.Text = Me.TextBoxBaoGao.Text + Space(8) + "√2M＜ΔH≤2M   有：" + CStr(Me.d2) + " 个， " + vbTab + "占 " + Format((Me.d2 * 100) / Me.n, "#0.0") + "%" + vbCrLf + vbCrLf
            Me.TextBoxBaoGao.Text = Me.TextBoxBaoGao.Text + Space(8) + "2M＜ΔH≤2√2M  有：" + CStr(Me.d3) + " 个， " + vbTab + "占 " + Format((Me.d3 * 100) / Me.n, "#0.0") + "%" + vbCrLf + vbCrLf
            Me.TextBoxBaoGao.Text = Me.TextBoxBaoGao.Text + Space(8) + "2√2M＜ΔH     有：" + CStr(Me.d4) + " 个， " + vbTab + "占 " + Format((Me.d4 * 100) / Me.n, "#0.0") + "%"

            Me.TabControl1.SelectTab(3)
        End With
    End Sub

    ''' <summary>
    ''' Exports the height grid from the HeightModel.xls template. The header is in row 4, columns
    ''' A–F, and data fills rows 5 to n+4, with the summary labels placed one column further left
    ''' than in the distance export.
    ''' </summary>
    Private Sub ButtonOutEXCELHeight_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonOutEXCELHeight.Click
        On Error GoTo Errhd
        Me.ButtonHeightOpen.Enabled = False
        Me.ButtonJSHeight.Enabled = False
        Me.ButtonOutEXCELHeight.Enabled = False
        Me.ButtonOutHeightBG.Enabled = False
        Me.ButtonClose.Enabled = False

        Me.LabelDaoChuEXCEL.Text = "正在导出到 EXCEL，请稍候..."
        Me.ProgressBar1.Visible = True
        Me.ProgressBar1.Minimum = 0

        Dim strFile0 As String
        Dim strFile2 As String
        strFile0 = Application.StartupPath + "\HeightModel.xls"
        Dim myExcel As New Excel.Application() '打开Excel
        Dim myBook As Excel.Workbook
        Dim mySheet As Excel.Worksheet
        strFile2 = Application.StartupPath + "\Tab.xls"
        FileCopy(strFile0, strFile2)
        myExcel = CreateObject("Excel.Application")
        myExcel.Visible = False
        myBook = myExcel.Workbooks.Open(strFile2)
        mySheet = myBook.Worksheets(1)

        With Me.AxMSFlexGrid3
            n = .Rows - 1
            Me.ProgressBar1.Maximum = n

            For j = 0 To 5
                mySheet.Cells(4, j + 1) = Trim(.TextMatrix(0, j))
            Next

            For i = 1 To n
                mySheet.Cells(i + 4, 1) = .TextMatrix(i, 0)
                mySheet.Cells(i + 4, 2) = .TextMatrix(i, 1)
                mySheet.Cells(i + 4, 3) = .TextMatrix(i, 2)
                mySheet.Cells(i + 4, 4) = .TextMatrix(i, 3)
                mySheet.Cells(i + 4, 5) = .TextMatrix(i, 4)
                mySheet.Cells(i + 4, 6) = .TextMatrix(i, 5)

                Me.ProgressBar1.Value = i
            Next
            ' After the loop i = n + 1; with n = 3 the summary occupies rows 9–14, row 15 stays
            ' empty, and the signature line is row 16.
            mySheet.Cells(i + 5, 2) = "检查精度统计 "
            mySheet.Cells(i + 6, 2) = "各项检查指标："
            mySheet.Cells(i + 6, 4) = "检查高程共计："
            mySheet.Cells(i + 6, 5) = CStr(n) + " 个"
            mySheet.Cells(i + 7, 2) = "最大值|Δh|＝ "
            mySheet.Cells(i + 7, 3) = Format(Me.maxd2, "#0.000 米")
            mySheet.Cells(i + 7, 5) = "平均值|Δh|＝  "
            mySheet.Cells(i + 7, 6) = Format(Me.pd, "#0.0000 米")

            mySheet.Cells(i + 8, 2) = "最小值|Δh|＝ "
            mySheet.Cells(i + 8, 3) = Format(Me.mind2, "#0.000 米")
            mySheet.Cells(i + 8, 5) = "中误差 M＝  "
            mySheet.Cells(i + 8, 6) = Format(Me.mmd, "±#0.0000 米")

            mySheet.Cells(i + 9, 2) = "ΔH√2M  "
            mySheet.Cells(i + 9, 3) = Me.d1 & "个 占" & Format((Me.d1 * 100) / Me.n, "#0.0") & "% "
            mySheet.Cells(i + 9, 4) = "√2M＜ΔH≤2M"
            mySheet.Cells(i + 9, 5) = Me.d2 & "个 占" & Format((Me.d2 * 100) / Me.n, "#0.0") & "% "

            mySheet.Cells(i + 10, 2) = "2M＜ΔH≤2√2M"
            mySheet.Cells(i + 10, 3) = Me.d3 & "个 占" & Format((Me.d3 * 100) / Me.n, "#0.0") & "% "
            mySheet.Cells(i + 10, 4) = "2√2M＜ΔH  "
            mySheet.Cells(i + 10, 5) = Me.d4 & "个 占" & Format((Me.d4 * 100) / Me.n, "#0.0") & "% "

            mySheet.Cells(i + 12, 2) = "检查员："
            mySheet.Cells(i + 12, 5) = "检查日期："
            mySheet.Cells(i + 12, 6) = FormatDateTime(Now, DateFormat.LongDate)

        End With

        Dim sName As String
        ' Saved beside the last opened input file, named with today's long date.
        sName = Me.FilePath & "\" & "高程检查表" & "(" & FormatDateTime(Now, DateFormat.LongDate) & ")" & ".XLS"
        myBook.SaveAs(sName)
        Me.LabelDaoChuEXCEL.Text = "导出完成！"
        myBook.Close()
        myExcel.Quit()
        Me.ButtonHeightOpen.Enabled = True
        Me.ButtonJSHeight.Enabled = True
        Me.ButtonOutEXCELHeight.Enabled = True
        Me.ButtonOutHeightBG.Enabled = True
        Me.ButtonClose.Enabled = True

        MsgBox("已经生成 EXCEL 检查报表文件： " & vbCrLf & vbCrLf & sName, MsgBoxStyle.Information, "消息提示")
        Me.ProgressBar1.Visible = False
        Exit Sub

' Cleans up the same way as the other exports: closes the workbook if it was opened, quits Excel,
' and re-enables the height buttons and Close.
Errhd:
        If Not myBook Is Nothing Then myBook.Close()
        myExcel.Quit()
        MsgBox("导出EXCEL时发生错误！", MsgBoxStyle.Exclamation, "错误提示")
        Me.LabelDaoChuEXCEL.Text = ""
        Me.ButtonHeightOpen.Enabled = True
        Me.ButtonJSHeight.Enabled = True
        Me.ButtonOutEXCELHeight.Enabled = True
        Me.ButtonOutHeightBG.Enabled = True
        Me.ButtonClose.Enabled = True
        Me.ProgressBar1.Visible = False

        Exit Sub
    End Sub
End Class
