' Imports a Leica DNA levelling text file into this form as one flex grid per levelling section,
' plus summary fields. OpenLeicaDNA_MDT reads the file named by FileName into shujuhang and counts
' StartPt and Results lines to size the shared per-section and per-station arrays. It then walks
' the lines again, choosing the action from the first comma field. Header rows open a section and
' its grid, B1/F1/F2/B2 rows fill the current station's readings, and each Results row adds that
' station to running distance and height totals before calling AddData. A final pass writes a
' totals row into each grid and fills the header text boxes from section 1.
Partial Public Class FrmTrsLevel1234
    Inherits System.Windows.Forms.Form

    Private Sub OpenLeicaDNA_MDT()
        ' Any runtime error jumps to L0, which shows the error and leaves. This includes a short line, too few
        ' fields, an index past the array bounds, or a file with no sections. Grids and list
        ' entries added so far stay, and the progress bar is reset.
        On Error GoTo L0
        ' The file is decoded as GB2312 so that Chinese text in the fields is read correctly.
        Dim FS As New System.IO.StreamReader(FileName, System.Text.Encoding.GetEncoding("gb2312"))
        LineCount = 0
        ' Reading stops at the first blank line and ignores anything after it. That blank line is
        ' still stored as the last entry, and splitting it later yields a single empty field that
        ' matches no Case.
        Do While FS.EndOfStream <> True
            LineCount = LineCount + 1
            ' shujuhang is 1-based. It grows by one slot per line, and slot 0 is never filled
            ' here.
            ReDim Preserve shujuhang(LineCount)
            shujuhang(LineCount) = Trim(FS.ReadLine)
            If Trim(shujuhang(LineCount)) = "" Then GoTo 88
        Loop
88:     FS.Close()
        SectionCount = 0 : PointCount = 0
        Dim tabArr() As String
        ' This first pass only sizes the arrays. SectionCount counts StartPt lines and PointCount
        ' counts every Results line in the whole file, so the per-station second dimension is the
        ' file-wide total, not a per-section count.
        For RowIndex = 1 To LineCount
            If Microsoft.VisualBasic.Left(shujuhang(RowIndex), 7) = "StartPt" Then
                SectionCount = SectionCount + 1
            End If
            If Microsoft.VisualBasic.Left(shujuhang(RowIndex), 7) = "Results" Then
                PointCount = PointCount + 1
            End If
        Next RowIndex
        ' All per-section arrays run 0..SectionCount. Real sections use 1 and up, and the header
        ' rows in the second pass must not outnumber the StartPt lines, or the index overruns and
        ' control goes to L0.
        ReDim LineName(SectionCount), LineType(SectionCount), CezhanSum(SectionCount), CLDengji(SectionCount), GCYuan(SectionCount), StarP(SectionCount), EndP(SectionCount), GuanCeRiqi(SectionCount), StarTime(SectionCount), EndTime(SectionCount), TianQi(SectionCount), FengLi(SectionCount), Wendu(SectionCount), SunFangXiang(SectionCount), ChengXiang(SectionCount), FengXiang(SectionCount), BiaoChiNum(SectionCount)
        ReDim tabArr(SectionCount)
        ReDim ObservationPattern(SectionCount, PointCount)
        ReDim ForePointIds(SectionCount, PointCount)
        ReDim BackPointIds(SectionCount, PointCount)
        ReDim BackDiff1(SectionCount, PointCount), BackDiff2(SectionCount, PointCount), BackElevations1(SectionCount, PointCount), BackElevations2(SectionCount, PointCount)
        ReDim BackDistance1(SectionCount, PointCount), BackDistance2(SectionCount, PointCount), ForeDistance1(SectionCount, PointCount), ForeDistance2(SectionCount, PointCount)
        ReDim SectionDistances(SectionCount)
        ReDim ElevationHeights(SectionCount)
        ReDim MaxSightDistance(SectionCount), ForeBackDifferences(SectionCount), ActualMileages(SectionCount), MaxBlackRedReadingDiff(SectionCount), MaxBlackRedHeightDiff(SectionCount)
        ' SectionCount is reset so that the second pass numbers sections from 1 as each header row
        ' arrives. Rows before the first header land in slot 0.
        SectionCount = 0 : SectionDistances(SectionCount) = 0.0 : ElevationHeights(SectionCount) = 0.0 : ObservationPattern(0, 0) = ""
        ToolStripStatusProgressBarBFB.Minimum = 0
        ToolStripStatusProgressBarBFB.Maximum = LineCount
        For RowIndex = 1 To LineCount
            ' DoEvents lets the form repaint and the progress bar move while a long file is
            ' processed.
            Application.DoEvents()
            tabArr = Split(shujuhang(RowIndex), ",")
            Select Case tabArr(0)
                ' Each of the three header kinds starts a new section. They differ only in the
                ' ComboBox4 index (1, 2, 3) and the grade label stored in CLDengji. Tolerances are
                ' copied from the text boxes into each section, and fields 1 to 3 give the line
                ' name, date and start time.
                Case "aBFFB"
                    ComboBox4.SelectedIndex = 1
                    CumulativeHeight = 0
                    SectionCount = SectionCount + 1 : PointCount = 1
                    MaxSightDistance(SectionCount) = Val(TxtSightLength.Text)
                    ForeBackDifferences(SectionCount) = Val(TxtPlannedLength.Text)
                    ActualMileages(SectionCount) = Val(TxtActualMileage.Text)
                    MaxBlackRedReadingDiff(SectionCount) = Val(TxtDSC.Text)
                    MaxBlackRedHeightDiff(SectionCount) = Val(TxtHeightDiffTotal.Text)
                    CLDengji(SectionCount) = "2等"
                    LineName(SectionCount) = Trim(tabArr(1))
                    GuanCeRiqi(SectionCount) = Trim(tabArr(2))
                    StarTime(SectionCount) = Trim(tabArr(3))
                    ' Every section gets its own grid at the same position inside GroupBoxGRID, so
                    ' the grids stack on top of one another. MyMsFlexGridArray keeps them by
                    ' section number for the totals pass below.
                    Dim MyMsFlexGrid As New AxMSFlexGridLib.AxMSFlexGrid
                    ReDim Preserve MyMsFlexGridArray(SectionCount)
                    Me.Controls.Add(MyMsFlexGrid)
                    MyMsFlexGridArray(SectionCount) = MyMsFlexGrid
                    MyMsFlexGridArray(SectionCount).Parent = Me.GroupBoxGRID
                    MyMsFlexGridArray(SectionCount).Top = 22
                    MyMsFlexGridArray(SectionCount).Left = 450
                    MyMsFlexGridArray(SectionCount).Width = 880
                    MyMsFlexGridArray(SectionCount).Height = 800
                    AddTital()
                Case "BFFB"
                    ComboBox4.SelectedIndex = 2
                    CumulativeHeight = 0
                    SectionCount = SectionCount + 1 : PointCount = 1
                    MaxSightDistance(SectionCount) = Val(TxtSightLength.Text)
                    ForeBackDifferences(SectionCount) = Val(TxtPlannedLength.Text)
                    ActualMileages(SectionCount) = Val(TxtActualMileage.Text)
                    MaxBlackRedReadingDiff(SectionCount) = Val(TxtDSC.Text)
                    MaxBlackRedHeightDiff(SectionCount) = Val(TxtHeightDiffTotal.Text)
                    CLDengji(SectionCount) = "3等"
                    LineName(SectionCount) = Trim(tabArr(1))
                    GuanCeRiqi(SectionCount) = Trim(tabArr(2))
                    StarTime(SectionCount) = Trim(tabArr(3))
                    Dim MyMsFlexGrid As New AxMSFlexGridLib.AxMSFlexGrid
                    ReDim Preserve MyMsFlexGridArray(SectionCount)
                    Me.Controls.Add(MyMsFlexGrid)
                    MyMsFlexGridArray(SectionCount) = MyMsFlexGrid
                    MyMsFlexGridArray(SectionCount).Parent = Me.GroupBoxGRID
                    MyMsFlexGridArray(SectionCount).Top = 22
                    MyMsFlexGridArray(SectionCount).Left = 450
                    MyMsFlexGridArray(SectionCount).Width = 880
                    MyMsFlexGridArray(SectionCount).Height = 800
                    AddTital()
                Case "BBFF"
                    ComboBox4.SelectedIndex = 3
                    CumulativeHeight = 0
                    SectionCount = SectionCount + 1 : PointCount = 1
                    MaxSightDistance(SectionCount) = Val(TxtSightLength.Text)
                    ForeBackDifferences(SectionCount) = Val(TxtPlannedLength.Text)
                    ActualMileages(SectionCount) = Val(TxtActualMileage.Text)
                    MaxBlackRedReadingDiff(SectionCount) = Val(TxtDSC.Text)
                    MaxBlackRedHeightDiff(SectionCount) = Val(TxtHeightDiffTotal.Text)
                    CLDengji(SectionCount) = "4等"
                    LineName(SectionCount) = Trim(tabArr(1))
                    GuanCeRiqi(SectionCount) = Trim(tabArr(2))
                    StarTime(SectionCount) = Trim(tabArr(3))
                    Dim MyMsFlexGrid As New AxMSFlexGridLib.AxMSFlexGrid
                    ReDim Preserve MyMsFlexGridArray(SectionCount)
                    Me.Controls.Add(MyMsFlexGrid)
                    MyMsFlexGridArray(SectionCount) = MyMsFlexGrid
                    MyMsFlexGridArray(SectionCount).Parent = Me.GroupBoxGRID
                    MyMsFlexGridArray(SectionCount).Top = 22
                    MyMsFlexGridArray(SectionCount).Left = 450
                    MyMsFlexGridArray(SectionCount).Width = 880
                    MyMsFlexGridArray(SectionCount).Height = 800
                    AddTital()
                Case "StartPt"
                    ' EndP takes whatever fore point id is currently stored at this section's
                    ' PointCount slot. The row is also listed in ListBox1, and the group caption
                    ' shows the running section count.
                    StarP(SectionCount) = Trim(tabArr(1))
                    EndP(SectionCount) = ForePointIds(SectionCount, PointCount)
                    ListBox1.Items.Add(LineName(SectionCount) & vbTab & "  " & CLDengji(SectionCount) & vbTab & StarP(SectionCount) & vbTab & EndP(SectionCount))
                    GroupBox5.Text = "测段路线 (" & SectionCount & "条)"
                Case "B1"
                    BackPointIds(SectionCount, PointCount) = Trim(tabArr(1))
                    BackDistance1(SectionCount, PointCount) = Val(tabArr(2))
                    BackDiff1(SectionCount, PointCount) = Val(tabArr(3))
                    ' The first letter of each reading type is appended, so a station read in the
                    ' order B1, F1, F2, B2 builds the pattern "BFFB".
                    ObservationPattern(SectionCount, PointCount) &= Microsoft.VisualBasic.Left(tabArr(0), 1)
                Case "F1"
                    ForePointIds(SectionCount, PointCount) = Trim(tabArr(1))
                    ForeDistance1(SectionCount, PointCount) = Val(tabArr(2))
                    BackElevations1(SectionCount, PointCount) = Val(tabArr(3))
                    ObservationPattern(SectionCount, PointCount) &= Microsoft.VisualBasic.Left(tabArr(0), 1)
                Case "F2"
                    ForeDistance2(SectionCount, PointCount) = Val(tabArr(2))
                    BackElevations2(SectionCount, PointCount) = Val(tabArr(3))
                    ObservationPattern(SectionCount, PointCount) &= Microsoft.VisualBasic.Left(tabArr(0), 1)
                Case "B2"
                    BackDistance2(SectionCount, PointCount) = Val(tabArr(2))
                    BackDiff2(SectionCount, PointCount) = Val(tabArr(3))
                    ObservationPattern(SectionCount, PointCount) &= Microsoft.VisualBasic.Left(tabArr(0), 1)
                Case "Results"
                    ' For example, back distances 30.12 and 30.10 average to 30.11, and fore
                    ' distances 29.98 and 30.00 average to 29.99, so 60.10 is added to the section
                    ' distance.
                    SectionDistances(SectionCount) = SectionDistances(SectionCount) + (BackDistance1(SectionCount, PointCount) + BackDistance2(SectionCount, PointCount)) / 2 + (ForeDistance1(SectionCount, PointCount) + ForeDistance2(SectionCount, PointCount)) / 2
                    ' Each pass contributes half of (B reading minus F reading). For example,
                    ' 1.5234−1.2011 and 1.5236−1.2013 each give 0.3223, and halving and summing
                    ' adds 0.3223.
                    ElevationHeights(SectionCount) = ElevationHeights(SectionCount) + (BackDiff1(SectionCount, PointCount) - BackElevations1(SectionCount, PointCount)) / 2 + (BackDiff2(SectionCount, PointCount) - BackElevations2(SectionCount, PointCount)) / 2
                    AddData()
                    ' CezhanSum ends up holding the last station number of the section. PointCount
                    ' then advances, so the next station's readings fill the next slot.
                    CezhanSum(SectionCount) = PointCount
                    PointCount = PointCount + 1
            End Select
            ' The line type is taken from station 1's pattern only: "BFFB" gives "1" and "FBBF"
            ' gives "2", and any other order leaves it unset. This check runs on every row, so it
            ' takes effect once all four letters of station 1 are in.
            If ObservationPattern(SectionCount, 1) = "BFFB" Then LineType(SectionCount) = "1"
            If ObservationPattern(SectionCount, 1) = "FBBF" Then LineType(SectionCount) = "2"
            GCYuan(SectionCount) = "[观测员]"
            ToolStripStatusProgressBarBFB.Value = RowIndex
            ' The percentage is truncated. For example, row 37 of 150 gives 24.66, which shows as
            ' 24%.
            LabelBFB.Text = Int(RowIndex / LineCount * 100) & "%"
            ToolStripStatusLabelFile.Text = "正在导入水准观测数据并进行水准手簿整理，请稍候..."
            ToolStripStatusLabelINS.Text = Int(RowIndex / LineCount * 100) & "%"
            Me.Refresh()
        Next RowIndex
        YQName = "Leica DNA"
        For RowIndex = 1 To SectionCount
            With MyMsFlexGridArray(RowIndex)
                ' The totals go into the grid's last row. Each cell is made bold by selecting it
                ' through Row and Col before setting CellFontBold.
                endRow = .Rows - 1
                .TextMatrix(endRow, 0) = "测段"
                .TextMatrix(endRow, 1) = "∑D"
                .Row = endRow : .Col = 1 : .CellFontBold = True
                ' The distance is stored in metres and shown in kilometres. For example, 1234.5
                ' becomes "1.2345 Km".
                .TextMatrix(endRow, 2) = Format(SectionDistances(RowIndex) / 1000, "#0.0000") & " Km"
                .Row = endRow : .Col = 2 : .CellFontBold = True
                .TextMatrix(endRow, 3) = Format(SectionDistances(RowIndex) / 1000, "#0.0000") & " Km"
                .Row = endRow : .Col = 3 : .CellFontBold = True
                .TextMatrix(endRow, 4) = "  ∑H"
                .Row = endRow : .Col = 4 : .CellFontBold = True
                .TextMatrix(endRow, 5) = Format(ElevationHeights(RowIndex), "#0.000000") & " M "
                .Row = endRow : .Col = 5 : .CellFontBold = True
                ' Val reads the leading number of the formatted text. A positive value such as
                ' 0.0123 is rewritten as "+0.012300 M ". A negative value keeps its minus sign,
                ' and zero stays unsigned.
                If Val(.TextMatrix(endRow, 5)) > 0 Then
                    .TextMatrix(endRow, 5) = Format(ElevationHeights(RowIndex), "+#0.000000") & " M "
                End If
                .TextMatrix(endRow, 6) = Format(ElevationHeights(RowIndex), "#0.000000") & " M "
                .Row = endRow : .Col = 6 : .CellFontBold = True
                If Val(.TextMatrix(endRow, 6)) > 0 Then
                    .TextMatrix(endRow, 6) = Format(ElevationHeights(RowIndex), "+#0.000000") & " M "
                End If
                .TextMatrix(endRow, 7) = Format(ElevationHeights(RowIndex), "#0.000000")
                .Row = endRow : .Col = 7 : .CellFontBold = True
                If Val(.TextMatrix(endRow, 7)) > 0 Then
                    .TextMatrix(endRow, 7) = Format(ElevationHeights(RowIndex), "+#0.000000")
                End If
                ' Columns 2/3 and 5/6 hold the same text, and MergeRow lets the grid show such
                ' neighbouring cells in this row as one.
                .MergeRow(endRow) = True
            End With
        Next RowIndex
        ' The header boxes describe section 1 only. The grade and serial come from InstrumentGrade
        ' and InstrumentSerial, which are not set in this method.
        InstrumentType = 2
        TxtYQType.Text = "Leica DNA"
        TxtInstrumentGrade.Text = InstrumentGrade
        TxtInstrumentNumber.Text = InstrumentSerial
        If LineType(1) = "1" Then TxtFangXiang.Text = "往测"
        If LineType(1) = "2" Then TxtFangXiang.Text = "返测"
        TxtObserver.Text = GCYuan(1)
        TxtCezhanSum.Text = CezhanSum(1)
        TxtWendu.Text = "℃"
        TxtDate.Text = GuanCeRiqi(1)
        TxtStarTime.Text = StarTime(1)
        ListBox1.Focus()
        ' Throws on an empty list. The handler then shows the error and resets the progress bar.
        ListBox1.SelectedIndex = 0
        ' The success path ends with the same progress and status reset as the error handler.
        ToolStripStatusProgressBarBFB.Value = 0
        ToolStripStatusLabelINS.Text = "INS"
        Exit Sub
L0:
        ' Err.Description holds the message of the runtime error that sent control to L0.
        MsgBox("导入水准观测数据出错：" & Err.Description, MsgBoxStyle.Exclamation)
        ToolStripStatusProgressBarBFB.Value = 0
        ToolStripStatusLabelINS.Text = "INS"
        Exit Sub
    End Sub
End Class
