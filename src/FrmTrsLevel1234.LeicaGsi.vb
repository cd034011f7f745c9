' Reads a leveling-observation text file named by FileName into the form. A first pass counts
' section-header rows and station rows to size the shared arrays, and a second pass parses
' fixed-column fields into them. The second pass also creates one flex grid per section and
' accumulates distance and height totals, and a final loop writes a bold totals row into each grid
' and lists the sections. SectionCount and PointCount are form-level cursors that must point at
' the current section and station whenever AddTital and AddData are called. Values from section 1
' then fill the header text boxes.
Imports System.IO
Partial Public Class FrmTrsLevel1234
    Inherits System.Windows.Forms.Form

    Private Sub OpenLeicaDNA_GSI()
        ' Any runtime error jumps to EndGet, which reports the error and ends the import, leaving
        ' whatever the grids and fields already hold.
        On Error GoTo EndGet
        ' Lines are decoded as gb2312. Reading stops at the first line that is blank after
        ' trimming, but that blank line is still counted in LineCount and stored as an empty
        ' entry. Index 0 of shujuhang stays unused.
        Dim MySR As New StreamReader(FileName, System.Text.Encoding.GetEncoding("gb2312"))
        LineCount = 0
        Do Until MySR.EndOfStream
            LineCount = LineCount + 1
            ReDim Preserve shujuhang(LineCount)
            shujuhang(LineCount) = Trim(MySR.ReadLine)
            If shujuhang(LineCount) = "" Then
                Exit Do
            End If
        Loop
        MySR.Close()
        ' This first pass only counts. Rows starting with "41" open a section, and rows with "571"
        ' at characters 17-19 add to PointCount. PointCount is a file-wide total, not a
        ' per-section count, and becomes the second array dimension below.
        SectionCount = 0
        PointCount = 0
        For RowIndex = 1 To LineCount
            If Microsoft.VisualBasic.Left(shujuhang(RowIndex), 2) = "41" Then
                SectionCount = SectionCount + 1
            End If
            If Microsoft.VisualBasic.Mid(shujuhang(RowIndex), 17, 3) = "571" Then
                PointCount = PointCount + 1
            End If
        Next
        ' The maximum is LineCount so that the row index can be assigned straight to Value during
        ' parsing.
        ToolStripStatusProgressBarBFB.Minimum = 0
        ToolStripStatusProgressBarBFB.Maximum = LineCount
        ' Per-section arrays are used from index 1 to SectionCount. Index 0 receives anything
        ' parsed from rows before the first "41" header.
        ReDim LineName(SectionCount)
        ReDim LineType(SectionCount)
        ReDim CezhanSum(SectionCount)
        ReDim CLDengji(SectionCount)
        ReDim GCYuan(SectionCount)
        ReDim StarP(SectionCount)
        ReDim EndP(SectionCount)
        ReDim GuanCeRiqi(SectionCount)
        ReDim StarTime(SectionCount)
        ReDim EndTime(SectionCount)
        ReDim TianQi(SectionCount)
        ReDim FengLi(SectionCount)
        ReDim Wendu(SectionCount)
        ReDim SunFangXiang(SectionCount)
        ReDim ChengXiang(SectionCount)
        ReDim FengXiang(SectionCount)
        ReDim BiaoChiNum(SectionCount)

        ' These arrays are indexed by section and then by station number within that section.
        ReDim ObservationPattern(SectionCount, PointCount)
        ReDim ForePointIds1(SectionCount, PointCount)
        ReDim BackPointIds1(SectionCount, PointCount)
        ReDim ForePointIds2(SectionCount, PointCount)
        ReDim BackPointIds2(SectionCount, PointCount)
        ReDim ForePointIds(SectionCount, PointCount)
        ReDim BackPointIds(SectionCount, PointCount)

        ReDim BackDiff1(SectionCount, PointCount)
        ReDim BackDiff2(SectionCount, PointCount)
        ReDim BackElevations1(SectionCount, PointCount)
        ReDim BackElevations2(SectionCount, PointCount)
        ReDim BackDistance1(SectionCount, PointCount)
        ReDim BackDistance2(SectionCount, PointCount)
        ReDim ForeDistance1(SectionCount, PointCount)
        ReDim ForeDistance2(SectionCount, PointCount)
        ReDim SectionDistances(SectionCount)
        ReDim ElevationHeights(SectionCount)

        ReDim MaxSightDistance(SectionCount)
        ReDim ForeBackDifferences(SectionCount)
        ReDim ActualMileages(SectionCount)
        ReDim MaxBlackRedReadingDiff(SectionCount)
        ReDim MaxBlackRedHeightDiff(SectionCount)


        ' The counters are reused as cursors. SectionCount is the current section, and PointCount
        ' restarts at 1 on each header and advances after each "572" row.
        SectionCount = 0
        PointCount = 0
        SectionDistances(SectionCount) = 0
        ElevationHeights(SectionCount) = 0
        ObservationPattern(0, 0) = ""
        For RowIndex = 1 To LineCount
            ' DoEvents lets the form repaint and the progress bar move while a long file is
            ' parsed.
            Application.DoEvents()
            If Microsoft.VisualBasic.Left(shujuhang(RowIndex), 2) = "41" Then
                CumulativeHeight = 0
                SectionCount = SectionCount + 1
                PointCount = 1
                ' Each section copies the text box values as they stand when its header is read.
                MaxSightDistance(SectionCount) = Val(TxtSightLength.Text)
                ForeBackDifferences(SectionCount) = Val(TxtPlannedLength.Text)
                ActualMileages(SectionCount) = Val(TxtActualMileage.Text)
                MaxBlackRedReadingDiff(SectionCount) = Val(TxtDSC.Text)
                MaxBlackRedHeightDiff(SectionCount) = Val(TxtHeightDiffTotal.Text)
                GCYuan(SectionCount) = "[观测员]"
                Me.GroupBox5.Text = "测段路线 (" & SectionCount & "条)"
                ' The grade text is the header's last character plus 等, so a header ending in "2"
                ' gives "2等".
                CLDengji(SectionCount) = Microsoft.VisualBasic.Right(shujuhang(RowIndex), 1) & "等"
                ' Each section gets its own grid, stored at the section's index. AddTital runs
                ' after SectionCount has advanced and the grid is placed inside GroupBoxGRID.
                Dim TmpMyMsFlexGrid As New AxMSFlexGridLib.AxMSFlexGrid
                ReDim Preserve MyMsFlexGridArray(SectionCount)
                Me.Controls.Add(TmpMyMsFlexGrid)
                MyMsFlexGridArray(SectionCount) = TmpMyMsFlexGrid
                MyMsFlexGridArray(SectionCount).Parent = GroupBoxGRID
                MyMsFlexGridArray(SectionCount).Top = 22
                MyMsFlexGridArray(SectionCount).Left = 450
                MyMsFlexGridArray(SectionCount).Width = 880
                MyMsFlexGridArray(SectionCount).Height = 800
                AddTital()
            End If
            ' For rows with "83" at characters 17-18, characters 12-15 become both LineName and
            ' StarP. A later such row in the same section overwrites both.
            If Microsoft.VisualBasic.Mid(shujuhang(RowIndex), 17, 2) = "83" Then
                LineName(SectionCount) = Microsoft.VisualBasic.Mid(shujuhang(RowIndex), 12, 4)
                StarP(SectionCount) = Microsoft.VisualBasic.Mid(shujuhang(RowIndex), 12, 4)
            End If

            ' The code at characters 33-35 picks the slot for this row. Each of the four reading
            ' codes stores the point id (characters 12-15), a distance (23-31) and a value
            ' (40-48), each scaled by 1/100000, so "000150000" becomes 1.5. Each code also appends
            ' B or F to the station's pattern in arrival order.
            Select Case Microsoft.VisualBasic.Mid(shujuhang(RowIndex), 33, 3)
                Case "331"
                    BackPointIds(SectionCount, PointCount) = Microsoft.VisualBasic.Mid(shujuhang(RowIndex), 12, 4)
                    BackPointIds1(SectionCount, PointCount) = Microsoft.VisualBasic.Mid(shujuhang(RowIndex), 12, 4)
                    BackDistance1(SectionCount, PointCount) = Val(Microsoft.VisualBasic.Mid(shujuhang(RowIndex), 23, 9) / 100000)
                    BackDiff1(SectionCount, PointCount) = Val(Microsoft.VisualBasic.Mid(shujuhang(RowIndex), 40, 9) / 100000)
                    ObservationPattern(SectionCount, PointCount) = ObservationPattern(SectionCount, PointCount) + "B"
                Case "332"
                    ForePointIds(SectionCount, PointCount) = Microsoft.VisualBasic.Mid(shujuhang(RowIndex), 12, 4)
                    ForePointIds1(SectionCount, PointCount) = Microsoft.VisualBasic.Mid(shujuhang(RowIndex), 12, 4)
                    ForeDistance1(SectionCount, PointCount) = Val(Microsoft.VisualBasic.Mid(shujuhang(RowIndex), 23, 9) / 100000)
                    BackElevations1(SectionCount, PointCount) = Val(Microsoft.VisualBasic.Mid(shujuhang(RowIndex), 40, 9) / 100000)
                    ObservationPattern(SectionCount, PointCount) = ObservationPattern(SectionCount, PointCount) + "F"
                Case "336"
                    ForePointIds(SectionCount, PointCount) = Microsoft.VisualBasic.Mid(shujuhang(RowIndex), 12, 4)
                    ForePointIds2(SectionCount, PointCount) = Microsoft.VisualBasic.Mid(shujuhang(RowIndex), 12, 4)
                    ForeDistance2(SectionCount, PointCount) = Val(Microsoft.VisualBasic.Mid(shujuhang(RowIndex), 23, 9) / 100000)
                    BackElevations2(SectionCount, PointCount) = Val(Microsoft.VisualBasic.Mid(shujuhang(RowIndex), 40, 9) / 100000)
                    ObservationPattern(SectionCount, PointCount) = ObservationPattern(SectionCount, PointCount) + "F"
                Case "335"
                    BackPointIds(SectionCount, PointCount) = Microsoft.VisualBasic.Mid(shujuhang(RowIndex), 12, 4)
                    BackPointIds2(SectionCount, PointCount) = Microsoft.VisualBasic.Mid(shujuhang(RowIndex), 12, 4)
                    BackDistance2(SectionCount, PointCount) = Val(Microsoft.VisualBasic.Mid(shujuhang(RowIndex), 23, 9) / 100000)
                    BackDiff2(SectionCount, PointCount) = Val(Microsoft.VisualBasic.Mid(shujuhang(RowIndex), 40, 9) / 100000)
                    ObservationPattern(SectionCount, PointCount) = ObservationPattern(SectionCount, PointCount) + "B"
                ' "572" closes the current station and adds the mean back distance plus the mean
                ' fore distance to the section length. For example, backs of 20.1 and 20.3 with
                ' fores of 19.9 and 20.1 add 20.2 + 20.0 = 40.2. It also adds the mean of the two
                ' back-minus-fore differences: (1.5 − 1.2)/2 + (1.6 − 1.3)/2 = 0.3.
                Case "572"
                    EndP(SectionCount) = Microsoft.VisualBasic.Mid(shujuhang(RowIndex), 12, 4)
                    CezhanSum(SectionCount) = PointCount
                    SectionDistances(SectionCount) = SectionDistances(SectionCount) + (BackDistance1(SectionCount, PointCount) + BackDistance2(SectionCount, PointCount)) / 2 + (ForeDistance1(SectionCount, PointCount) + ForeDistance2(SectionCount, PointCount)) / 2
                    ElevationHeights(SectionCount) = ElevationHeights(SectionCount) + (BackDiff1(SectionCount, PointCount) - BackElevations1(SectionCount, PointCount)) / 2 + (BackDiff2(SectionCount, PointCount) - BackElevations2(SectionCount, PointCount)) / 2
                    ' AddData runs before PointCount advances, so it sees the station that was
                    ' just closed.
                    Call AddData()
                    PointCount = PointCount + 1
            End Select

            ''往测
            If ObservationPattern(SectionCount, 1) = "BFFB" Then LineType(SectionCount) = "1"
            ''返测
            If ObservationPattern(SectionCount, 1) = "FBBF" Then LineType(SectionCount) = "2"
            ' The LineType checks above run on every row but read only station 1's pattern. BFFB
            ' gives "1", FBBF gives "2", and any other pattern leaves LineType unchanged. Progress
            ' is shown as a truncated percentage, so row 37 of 150 shows Int(24.67) = 24%.
            ToolStripStatusProgressBarBFB.Value = RowIndex
            LabelBFB.Text = Int(RowIndex / LineCount * 100) & "%"
            ToolStripStatusLabelFile.Text = "正在导入水准观测数据并进行水准手簿整理，请稍候..."
            ToolStripStatusLabelINS.Text = Int(RowIndex / LineCount * 100) & "%"
            Me.Refresh()
        Next
        ' For each section, this adds a list entry and fills the grid's last row with totals.
        For RowIndex = 1 To SectionCount
            ListBox1.Items.Add(LineName(RowIndex) & vbTab & "  " & CLDengji(RowIndex) & vbTab & StarP(RowIndex) & vbTab & EndP(RowIndex))
            ' The totals overwrite whatever the grid's last row holds once parsing is finished.
            endRow = MyMsFlexGridArray(RowIndex).Rows - 1

            MyMsFlexGridArray(RowIndex).set_TextMatrix(endRow, 0, "测段")
            MyMsFlexGridArray(RowIndex).set_TextMatrix(endRow, 1, "∑D")
            ' Setting Row and Col selects the cell so that CellFontBold applies to that cell only.
            MyMsFlexGridArray(RowIndex).Row = endRow
            MyMsFlexGridArray(RowIndex).Col = 1
            MyMsFlexGridArray(RowIndex).CellFontBold = True

            ' Metres are shown as kilometres, so 1234.5 gives "1.2345 Km". Column 3 repeats the
            ' same total.
            MyMsFlexGridArray(RowIndex).set_TextMatrix(endRow, 2, Format(SectionDistances(RowIndex) / 1000, "#0.0000") & " Km")
            MyMsFlexGridArray(RowIndex).Row = endRow
            MyMsFlexGridArray(RowIndex).Col = 2
            MyMsFlexGridArray(RowIndex).CellFontBold = True

            MyMsFlexGridArray(RowIndex).set_TextMatrix(endRow, 3, Format(SectionDistances(RowIndex) / 1000, "#0.0000") & " Km")
            MyMsFlexGridArray(RowIndex).Row = endRow
            MyMsFlexGridArray(RowIndex).Col = 3
            MyMsFlexGridArray(RowIndex).CellFontBold = True

            MyMsFlexGridArray(RowIndex).set_TextMatrix(endRow, 4, "  ∑H")
            MyMsFlexGridArray(RowIndex).Row = endRow
            MyMsFlexGridArray(RowIndex).Col = 4
            MyMsFlexGridArray(RowIndex).CellFontBold = True

            MyMsFlexGridArray(RowIndex).set_TextMatrix(endRow, 5, Format(ElevationHeights(RowIndex), "#0.000000") & " M ")
            MyMsFlexGridArray(RowIndex).Row = endRow
            MyMsFlexGridArray(RowIndex).Col = 5
            MyMsFlexGridArray(RowIndex).CellFontBold = True
            ' Val reads the leading number of the formatted text. A positive total such as 0.3 is
            ' rewritten as "+0.300000 M ", while negative or zero totals keep their plain format.
            If Val(MyMsFlexGridArray(RowIndex).get_TextMatrix(endRow, 5)) > 0 Then MyMsFlexGridArray(RowIndex).set_TextMatrix(endRow, 5, Format(ElevationHeights(RowIndex), "+#0.000000") & " M ")

            MyMsFlexGridArray(RowIndex).set_TextMatrix(endRow, 6, Format(ElevationHeights(RowIndex), "#0.000000") & " M ")
            MyMsFlexGridArray(RowIndex).Row = endRow
            MyMsFlexGridArray(RowIndex).Col = 6
            MyMsFlexGridArray(RowIndex).CellFontBold = True
            If Val(MyMsFlexGridArray(RowIndex).get_TextMatrix(endRow, 6)) > 0 Then MyMsFlexGridArray(RowIndex).set_TextMatrix(endRow, 6, Format(ElevationHeights(RowIndex), "+#0.000000") & " M ")

            MyMsFlexGridArray(RowIndex).set_TextMatrix(endRow, 7, Format(ElevationHeights(RowIndex), "#0.000000"))
            MyMsFlexGridArray(RowIndex).Row = endRow
            MyMsFlexGridArray(RowIndex).Col = 7
            MyMsFlexGridArray(RowIndex).CellFontBold = True
            If Val(MyMsFlexGridArray(RowIndex).get_TextMatrix(endRow, 7)) > 0 Then MyMsFlexGridArray(RowIndex).set_TextMatrix(endRow, 7, Format(ElevationHeights(RowIndex), "+#0.000000"))

            ' This merges adjacent equal cells across the totals row.
            MyMsFlexGridArray(RowIndex).set_MergeRow(endRow, True)
        Next
        ' The header boxes show section 1 only. Other sections' values stay in the arrays.
        YQName = "Leica DNA" '仪器名称
        TxtYQType.Text = "Leica DNA"
        TxtInstrumentGrade.Text = InstrumentGrade
        TxtInstrumentNumber.Text = InstrumentSerial
        If LineType(1) = "1" Then TxtFangXiang.Text = "往测"
        If LineType(1) = "2" Then TxtFangXiang.Text = "返测"
        TxtObserver.Text = GCYuan(1)
        TxtCezhanSum.Text = CezhanSum(1)
        TxtTianQi.Text = TianQi(1)
        TxtFengLi.Text = FengLi(1)
        TxtWendu.Text = Wendu(1) & "℃"
        TxtDate.Text = GuanCeRiqi(1)
        TxtStarTime.Text = StarTime(1)
        TxtEndTime.Text = EndTime(1)
        Me.ListBox1.Focus()
        ' This selects the first section in the list.
        Me.ListBox1.SelectedIndex = 0
        ToolStripStatusProgressBarBFB.Value = 0
        ToolStripStatusLabelINS.Text = "INS"
        ' InstrumentType is set only on this success path, because an error jumps past it.
        InstrumentType = 2
        Exit Sub
' The handler resets the progress display and shows Err.Description both in the status bar and in
' a message box. Arrays, grids and list entries built before the error stay in place.
EndGet:
        ToolStripStatusProgressBarBFB.Value = 0
        ToolStripStatusLabelINS.Text = "INS"
        ToolStripStatusLabelFile.Text = Err.Description
        MsgBox(Err.Description, MsgBoxStyle.Exclamation)
    End Sub
End Class
