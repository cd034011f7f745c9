' Imports leveling CSV text files into the form's shared per-section arrays and grids. Each
' routine reads lines into shujuhang up to the first blank line. It then counts section and
' station rows to size the arrays, and walks the rows a second time, dispatching on the
' three-character row code. B01 opens a section, B02 names it and creates its grid, B20 and B05
' add conditions and end time, and station rows store readings, extend running distance and height
' sums, and call AddData. After the pass, each grid gets a totals row, and section 1's fields plus
' the last instrument read go into the text boxes. OpenSJ_CSV1 expects one B03 row per station;
' OpenSJ_CSV2 pairs a back and a fore B21 row.
Imports System.Text
Imports System.IO

Imports System.Math

Partial Public Class FrmTrsLevel1234
    Inherits Form

    ''' <summary>
    ''' Reads a file where each station is one B03 row, fills the per-section arrays, builds one
    ''' grid per section, then writes totals and first-section details. Any runtime error jumps to
    ''' rrrr and shows its description, so a bad row stops the import partway with a message.
    ''' </summary>
    Private Sub OpenSJ_CSV1()
        On Error GoTo rrrr

        ' The file is decoded with the GB2312 code page so Chinese text in names and condition
        ' fields reads correctly.
        Dim objstreamreader As New IO.StreamReader(FileName, Encoding.GetEncoding("gb2312"))
        LineCount = 0
        ' Lines are stored from index 1 with outer spaces trimmed. Reading stops at the first
        ' blank line, but that line is still counted in LineCount, so later passes meet one empty
        ' row whose code matches no case.
        Do While Not objstreamreader.EndOfStream
            LineCount = LineCount + 1
            ReDim Preserve shujuhang(LineCount)
            shujuhang(LineCount) = Trim(objstreamreader.ReadLine)
            If Trim(shujuhang(LineCount)) = "" Then Exit Do
        Loop
        Call objstreamreader.Close()

        ' This first pass only sizes arrays. SectionCount counts B02 rows and PointCount counts
        ' every B03 row in the file, so the station dimension fits even the longest section. Both
        ' counters are then reset and reused as running indexes.
        SectionCount = 0
        PointCount = 0
        Dim CXX() As String
        For RowIndex = 1 To LineCount
            If Microsoft.VisualBasic.Left(shujuhang(RowIndex), 3) = "B02" Then
                SectionCount = SectionCount + 1
            ElseIf Microsoft.VisualBasic.Left(shujuhang(RowIndex), 3) = "B03" Then
                PointCount = PointCount + 1
            End If
        Next
        ' Per-section arrays run from 0 to SectionCount; sections are stored from index 1, so
        ' index 0 is touched only by the zeroing below.
        ReDim CezhanSum(SectionCount)
        ReDim CLDengji(SectionCount)
        ReDim LineName(SectionCount)
        ReDim GCYuan(SectionCount)
        ReDim LineType(SectionCount)
        ReDim GuanCeRiqi(SectionCount)
        ReDim StarTime(SectionCount)
        ReDim EndTime(SectionCount)
        ReDim StarP(SectionCount)
        ReDim EndP(SectionCount)
        ReDim TianQi(SectionCount)
        ReDim FengLi(SectionCount)
        ReDim Wendu(SectionCount)
        ReDim SunFangXiang(SectionCount)
        ReDim ChengXiang(SectionCount)
        ReDim FengXiang(SectionCount)
        ReDim BiaoChiNum(SectionCount)

        ReDim CXX(LineCount)

        ' Station arrays are indexed as (section, station within section), both counted from 1.
        ReDim ObservationPattern(SectionCount, PointCount)
        ReDim ForePointIds(SectionCount, PointCount)
        ReDim BackPointIds(SectionCount, PointCount)
        ReDim BackDistance1(SectionCount, PointCount)
        ReDim BackDistance2(SectionCount, PointCount)
        ReDim ForeDistance1(SectionCount, PointCount)
        ReDim ForeDistance2(SectionCount, PointCount)
        ReDim BackDiff1(SectionCount, PointCount)
        ReDim BackDiff2(SectionCount, PointCount)
        ReDim BackElevations1(SectionCount, PointCount)
        ReDim BackElevations2(SectionCount, PointCount)

        ReDim SectionDistances(SectionCount)
        ReDim ElevationHeights(SectionCount)

        ReDim MaxSightDistance(SectionCount)
        ReDim ForeBackDifferences(SectionCount)
        ReDim ActualMileages(SectionCount)
        ReDim MaxBlackRedReadingDiff(SectionCount)
        ReDim MaxBlackRedHeightDiff(SectionCount)




        SectionCount = 0
        PointCount = 0
        SectionDistances(SectionCount) = 0
        ElevationHeights(SectionCount) = 0
        ObservationPattern(0, 0) = ""
        ' The progress range equals the row count, so RowIndex can serve directly as the bar's
        ' value.
        ToolStripStatusProgressBarBFB.Minimum = 0
        ToolStripStatusProgressBarBFB.Maximum = LineCount
        For RowIndex = 1 To LineCount
            ' DoEvents lets queued window messages, including user input, be handled between rows.
            Application.DoEvents()
            dataSTR = Microsoft.VisualBasic.Left(shujuhang(RowIndex), 3)
            ' Split cuts on plain commas; element 0 holds the row code, so CXX(n) is the nth value
            ' after it.
            CXX = Split(shujuhang(RowIndex), ",")
            Select Case dataSTR
                ' A B01 row starts a new section. SectionCount advances only here, so B02, B20,
                ' B03 and B05 rows write into whatever section the latest B01 opened.
                Case "B01"
                    CumulativeHeight = 0
                    SectionCount = SectionCount + 1
                    ' The grade string is compared with a number, so it is converted numerically:
                    ' grades 1 to 4 select ComboBox4 index 0 to 3, e.g. "3" gives index 2. Other
                    ' numbers leave the selection as it was, and non-numeric text raises an error
                    ' that ends the import at rrrr.
                    If CXX(1) = 1 Then ComboBox4.SelectedIndex = 0
                    If CXX(1) = 2 Then ComboBox4.SelectedIndex = 1
                    If CXX(1) = 3 Then ComboBox4.SelectedIndex = 2
                    If CXX(1) = 4 Then ComboBox4.SelectedIndex = 3
                    ' The five limits are copied from the text boxes as they stand at this row,
                    ' after ComboBox4 was set, so each section keeps its own snapshot. Val turns
                    ' empty or non-numeric text into 0.
                    MaxSightDistance(SectionCount) = Val(TxtSightLength.Text)
                    ForeBackDifferences(SectionCount) = Val(TxtPlannedLength.Text)
                    ActualMileages(SectionCount) = Val(TxtActualMileage.Text)
                    MaxBlackRedReadingDiff(SectionCount) = Val(TxtDSC.Text)
                    MaxBlackRedHeightDiff(SectionCount) = Val(TxtHeightDiffTotal.Text)
                    ' The grade is stored with the 等 suffix, so grade 3 becomes "3等" in the list
                    ' entry.
                    CLDengji(SectionCount) = CXX(1) & "等"
                    ' The instrument fields are single values rather than per-section ones, so
                    ' each B01 overwrites them and the last one read is what the text boxes show
                    ' after the import.
                    YQType = CXX(2)
                    InstrumentGrade = CXX(3)
                    YQName = CXX(4)
                    InstrumentSerial = CXX(5)
                ' B02 resets the station counter so numbering restarts at 1 for this section. The
                ' start point comes from CXX(3) and the end point from CXX(5).
                Case "B02"
                    PointCount = 0
                    LineName(SectionCount) = CXX(1)
                    LineType(SectionCount) = CXX(2)
                    StarP(SectionCount) = CXX(3)
                    EndP(SectionCount) = CXX(5)
                    ' Entries are added in file order, one per B02, with name, grade, start and
                    ' end separated by tabs.
                    ListBox1.Items.Add(LineName(SectionCount) & vbTab & "  " & CLDengji(SectionCount) & vbTab & StarP(SectionCount) & vbTab & EndP(SectionCount))
                    GroupBox5.Text = "测段路线 (" & SectionCount & "条)"
                    ' Each B02 creates a fresh grid with the same size and position inside
                    ' GroupBoxGRID, so the grids lie on top of each other. ReDim Preserve keeps
                    ' earlier grids while slot SectionCount receives the new one.
                    Dim flexGrid As New AxMSFlexGridLib.AxMSFlexGrid
                    ReDim Preserve MyMsFlexGridArray(SectionCount)
                    Me.Controls.Add(flexGrid)
                    MyMsFlexGridArray(SectionCount) = flexGrid
                    MyMsFlexGridArray(SectionCount).Parent = GroupBoxGRID
                    MyMsFlexGridArray(SectionCount).Top = 22
                    MyMsFlexGridArray(SectionCount).Left = 450
                    MyMsFlexGridArray(SectionCount).Width = 880
                    MyMsFlexGridArray(SectionCount).Height = 800
                    ' AddTital runs only after the new grid is stored in
                    ' MyMsFlexGridArray(SectionCount), so any use it makes of the current
                    ' section's grid finds this one.
                    AddTital()
                ' A B20 row carries the section's conditions at fixed positions 2 to 10.
                Case "B20"
                    TianQi(SectionCount) = CXX(2)
                    FengLi(SectionCount) = CXX(3)
                    FengXiang(SectionCount) = CXX(4)
                    Wendu(SectionCount) = CXX(5)
                    StarTime(SectionCount) = CXX(6)
                    GuanCeRiqi(SectionCount) = CXX(7)
                    GCYuan(SectionCount) = CXX(8)
                    SunFangXiang(SectionCount) = CXX(9)
                    ChengXiang(SectionCount) = CXX(10)

                Case "B03"
                    ' This is the station number within the section; the first-pass total
                    ' guarantees it never exceeds the second array dimension.
                    PointCount = PointCount + 1

                    ' Back point id, distances and values sit at positions 3, 4/8 and 5/9, and
                    ' fore point id, distances and values at 12, 13/17 and 14/18. Val yields 0 for
                    ' empty fields.
                    BackPointIds(SectionCount, PointCount) = CXX(3)
                    BackDistance1(SectionCount, PointCount) = Val(CXX(4))
                    BackDistance2(SectionCount, PointCount) = Val(CXX(8))
                    BackDiff1(SectionCount, PointCount) = Val(CXX(5))
                    BackDiff2(SectionCount, PointCount) = Val(CXX(9))

                    ForePointIds(SectionCount, PointCount) = CXX(12)
                    ForeDistance1(SectionCount, PointCount) = Val(CXX(13))
                    ForeDistance2(SectionCount, PointCount) = Val(CXX(17))
                    BackElevations1(SectionCount, PointCount) = Val(CXX(14))
                    BackElevations2(SectionCount, PointCount) = Val(CXX(18))
                    ' After the section's last B03, CezhanSum holds its station count.
                    CezhanSum(SectionCount) = PointCount
                    '路线单测段两个测站之间往返数据的顺序是"后—前—前—后"与“前—后—后—前”依次交叉变化
                    '而且这样交叉变化不仅存在于一个测段两个测站之间，也存在于不同的测站之间，也存在于不同测段的测站之间
                    '如果是往测, 奇数测站为"后—前—前—后"，偶数测站为"前—后—后—前"
                    '如果是返测, 奇数测站为"前—后—后—前"，偶数测站为"后—前—前—后"
                    If LineType(SectionCount) = "1" Then
                        ' Parity is taken from the station number within its section. For a type
                        ' "1" line, station 1 gets BFFB and station 2 gets FBBF. Any type other
                        ' than "1" or "2" leaves the pattern unset.
                        If PointCount Mod 2 = 0 Then ObservationPattern(SectionCount, PointCount) = "FBBF" Else ObservationPattern(SectionCount, PointCount) = "BFFB"
                    ElseIf LineType(SectionCount) = "2" Then
                        If PointCount Mod 2 = 0 Then ObservationPattern(SectionCount, PointCount) = "BFFB" Else ObservationPattern(SectionCount, PointCount) = "FBBF"
                    End If
                    ' Each station adds the mean of its two back distances plus the mean of its
                    ' two fore distances. Example: back 30.1 and 30.3 with fore 29.9 and 30.1 add
                    ' 30.2 + 30.0 = 60.2.
                    SectionDistances(SectionCount) = SectionDistances(SectionCount) + (BackDistance1(SectionCount, PointCount) + BackDistance2(SectionCount, PointCount)) / 2 + (ForeDistance1(SectionCount, PointCount) + ForeDistance2(SectionCount, PointCount)) / 2

                    ' Each station adds the mean of two differences, each formed as back value
                    ' minus fore value. For 1.500 − 1.200 and 1.600 − 1.300 it adds 0.15 + 0.15 =
                    ' 0.30. The sum is signed, so a descending line accumulates negative values.
                    ElevationHeights(SectionCount) = ElevationHeights(SectionCount) + (BackDiff1(SectionCount, PointCount) - BackElevations1(SectionCount, PointCount)) / 2 + (BackDiff2(SectionCount, PointCount) - BackElevations2(SectionCount, PointCount)) / 2

                    ' AddData is called after every array for this station and both running sums
                    ' are updated, so it sees the station complete.
                    AddData()

                Case "B05"

                    ' B05 supplies the section's end time from position 4.
                    EndTime(SectionCount) = CXX(4)
            End Select

            ToolStripStatusProgressBarBFB.Value = RowIndex
            ' The percentage is truncated: row 3 of 8 gives 37.5, shown as 37%.
            LabelBFB.Text = Int(RowIndex / LineCount * 100) & "%"
            ToolStripStatusLabelFile.Text = "正在导入水准观测数据并进行水准手簿整理，请稍候..."
            ToolStripStatusLabelINS.Text = Int(RowIndex / LineCount * 100) & "%"
            Me.Refresh()

        Next

        ' Totals overwrite columns 0 to 7 of whatever row is last in each grid; grid N and sum N
        ' belong to the same section.
        For RowIndex = 1 To SectionCount
            With MyMsFlexGridArray(RowIndex)
                endRow = .Rows - 1
                .TextMatrix(endRow, 0) = "测段"
                .TextMatrix(endRow, 1) = "∑D"
                .Row = endRow : .Col = 1 : .CellFontBold = True
                ' The distance sum is divided by 1000 for the Km label, so 1234.5 shows as "1.2345
                ' Km". Columns 2 and 3 carry the same value.
                .TextMatrix(endRow, 2) = Format(SectionDistances(RowIndex) / 1000, "#0.0000") & " Km"
                .Row = endRow : .Col = 2 : .CellFontBold = True
                .TextMatrix(endRow, 3) = Format(SectionDistances(RowIndex) / 1000, "#0.0000") & " Km"
                .Row = endRow : .Col = 3 : .CellFontBold = True
                .TextMatrix(endRow, 4) = "  ∑H"
                .Row = endRow : .Col = 4 : .CellFontBold = True
                ' Format gives negative sums a minus sign but positive ones no plus. The cell is
                ' therefore read back with Val and rewritten with a leading "+" when above zero:
                ' 0.3 becomes "+0.300000 M ", −0.3 stays "-0.300000 M ", and zero stays unsigned.
                .TextMatrix(endRow, 5) = Format(ElevationHeights(RowIndex), "#0.000000") & " M "
                .Row = endRow : .Col = 5 : .CellFontBold = True
                If Val(.TextMatrix(endRow, 5)) > 0 Then .TextMatrix(endRow, 5) = Format(ElevationHeights(RowIndex), "+#0.000000") & " M "
                .TextMatrix(endRow, 6) = Format(ElevationHeights(RowIndex), "#0.000000") & " M "
                .Row = endRow : .Col = 6 : .CellFontBold = True
                If Val(.TextMatrix(endRow, 6)) > 0 Then .TextMatrix(endRow, 6) = Format(ElevationHeights(RowIndex), "+#0.000000") & " M "
                ' Column 7 repeats the height sum without a unit, using the same sign rule.
                .TextMatrix(endRow, 7) = Format(ElevationHeights(RowIndex), "#0.000000")
                .Row = endRow : .Col = 7 : .CellFontBold = True
                If Val(.TextMatrix(endRow, 7)) > 0 Then .TextMatrix(endRow, 7) = Format(ElevationHeights(RowIndex), "+#0.000000")
                ' MergeRow marks the totals row as mergeable, so adjacent cells with equal text,
                ' such as the paired distance cells, can show as one when the grid merges cells.
                .MergeRow(endRow) = True
            End With
        Next
        ' Only section 1 is shown here. If the file has no section, LineType(1) raises an error
        ' and the import ends with a message.
        TxtYQType.Text = YQName
        TxtInstrumentGrade.Text = InstrumentGrade
        TxtInstrumentNumber.Text = InstrumentSerial
        ' A line type other than "1" or "2" leaves TxtFangXiang unchanged.
        If LineType(1) = "1" Then
            TxtFangXiang.Text = "往测"
        End If
        If LineType(1) = "2" Then
            TxtFangXiang.Text = "返测"
        End If
        TxtObserver.Text = GCYuan(1)
        TxtCezhanSum.Text = CezhanSum(1)
        TxtTianQi.Text = TianQi(1)
        TxtFengLi.Text = FengLi(1)
        TxtFengXiang.Text = FengXiang(1)
        TxtWendu.Text = Wendu(1) & "℃"
        TxtDate.Text = GuanCeRiqi(1)
        TxtStarTime.Text = StarTime(1)
        TxtEndTime.Text = EndTime(1)
        TxtSUNFangXiang.Text = SunFangXiang(1)
        TxtChengXiang.Text = ChengXiang(1)

        ' InstrumentType is set to 3 only on this success path; an error earlier leaves it as it
        ' was.
        InstrumentType = 3
        ListBox1.Focus()
        ' If ListBox1 is empty, this raises an error that the handler reports.
        ListBox1.SelectedIndex = 0
        ' The progress bar resets only on success; after an error it keeps the last row reached.
        ToolStripStatusProgressBarBFB.Value = 0
        ToolStripStatusLabelINS.Text = "INS"
        Exit Sub
rrrr:
        ' Arrays, list entries and grids filled before the failing row stay in place after the
        ' message.
        MsgBox(Err.Description)
    End Sub

    ''' <summary>
    ''' Performs the same import as OpenSJ_CSV1 for files that split each station over two B21 rows,
    ''' a back row (CXX(1) "1") followed by a fore row (CXX(1) "2"). The B01, B02, B20 and B05 rows,
    ''' the totals rows and the section 1 display are handled as in OpenSJ_CSV1, with the same error
    ''' path to rrrr.
    ''' </summary>
    Private Sub OpenSJ_CSV2()
        On Error GoTo rrrr

        Dim objstreamreader As New IO.StreamReader(FileName, Encoding.GetEncoding("gb2312"))
        LineCount = 0
        ' Reading follows the same rule: trimmed lines stored from index 1, stopping at the first
        ' blank line, which is still counted.
        Do While Not objstreamreader.EndOfStream
            LineCount = LineCount + 1
            ReDim Preserve shujuhang(LineCount)
            shujuhang(LineCount) = Trim(objstreamreader.ReadLine)
            If Trim(shujuhang(LineCount)) = "" Then Exit Do
        Loop
        Call objstreamreader.Close()

        SectionCount = 0
        PointCount = 0
        Dim CXX() As String
        ' Back and fore B21 rows are counted alike here, then halved below to size the station
        ' dimension.
        For RowIndex = 1 To LineCount
            If Microsoft.VisualBasic.Left(shujuhang(RowIndex), 3) = "B02" Then
                SectionCount = SectionCount + 1
            ElseIf Microsoft.VisualBasic.Left(shujuhang(RowIndex), 3) = "B21" Then
                PointCount = PointCount + 1
            End If
        Next
        ' Two B21 rows make one station, rounded up, so 10 rows give 5, 7 rows give 4, and 5
        ' rows give 3.
        PointCount = (PointCount + 1) \ 2
        ' Arrays are sized as in the B03 import, with PointCount now the halved B21 count.
        ReDim CezhanSum(SectionCount)
        ReDim CLDengji(SectionCount)
        ReDim LineName(SectionCount)
        ReDim GCYuan(SectionCount)
        ReDim LineType(SectionCount)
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

        ReDim CXX(LineCount)

        ReDim ObservationPattern(SectionCount, PointCount)
        ReDim ForePointIds(SectionCount, PointCount)
        ReDim BackPointIds(SectionCount, PointCount)
        ReDim BackDistance1(SectionCount, PointCount)
        ReDim BackDistance2(SectionCount, PointCount)
        ReDim ForeDistance1(SectionCount, PointCount)
        ReDim ForeDistance2(SectionCount, PointCount)
        ReDim BackDiff1(SectionCount, PointCount)
        ReDim BackDiff2(SectionCount, PointCount)
        ReDim BackElevations1(SectionCount, PointCount)
        ReDim BackElevations2(SectionCount, PointCount)


        ReDim SectionDistances(SectionCount)
        ReDim ElevationHeights(SectionCount)

        ReDim MaxSightDistance(SectionCount)
        ReDim ForeBackDifferences(SectionCount)
        ReDim ActualMileages(SectionCount)
        ReDim MaxBlackRedReadingDiff(SectionCount)
        ReDim MaxBlackRedHeightDiff(SectionCount)
        ' Counters restart as running indexes; index 0 of the sums is zeroed but never belongs to
        ' a section.
        SectionCount = 0
        PointCount = 0
        SectionDistances(SectionCount) = 0
        ElevationHeights(SectionCount) = 0
        ToolStripStatusProgressBarBFB.Minimum = 0
        ToolStripStatusProgressBarBFB.Maximum = LineCount
        For RowIndex = 1 To LineCount
            Application.DoEvents()
            dataSTR = Microsoft.VisualBasic.Left(shujuhang(RowIndex), 3)
            CXX = Split(shujuhang(RowIndex), ",")
            Select Case dataSTR
                Case "B01"
                    CumulativeHeight = 0
                    ' Each B01 again opens a section, sets the grade, snapshots the limits and
                    ' overwrites the instrument fields.
                    SectionCount = SectionCount + 1
                    If CXX(1) = 1 Then ComboBox4.SelectedIndex = 0
                    If CXX(1) = 2 Then ComboBox4.SelectedIndex = 1
                    If CXX(1) = 3 Then ComboBox4.SelectedIndex = 2
                    If CXX(1) = 4 Then ComboBox4.SelectedIndex = 3
                    MaxSightDistance(SectionCount) = Val(TxtSightLength.Text)
                    ForeBackDifferences(SectionCount) = Val(TxtPlannedLength.Text)
                    ActualMileages(SectionCount) = Val(TxtActualMileage.Text)
                    MaxBlackRedReadingDiff(SectionCount) = Val(TxtDSC.Text)
                    MaxBlackRedHeightDiff(SectionCount) = Val(TxtHeightDiffTotal.Text)
                    CLDengji(SectionCount) = CXX(1) & "等"
                    YQType = CXX(2)
                    InstrumentGrade = CXX(3)
                    YQName = CXX(4)
                    InstrumentSerial = CXX(5)
                Case "B02"
                    PointCount = 0
                    LineName(SectionCount) = CXX(1)
                    LineType(SectionCount) = CXX(2)
                    StarP(SectionCount) = CXX(3)
                    EndP(SectionCount) = CXX(5)
                    ListBox1.Items.Add(LineName(SectionCount) & vbTab & "  " & CLDengji(SectionCount) & vbTab & StarP(SectionCount) & vbTab & EndP(SectionCount))
                    GroupBox5.Text = "测段路线 (" & SectionCount & "条)"
                    Dim flexGrid As New AxMSFlexGridLib.AxMSFlexGrid
                    ' Grid slot N again belongs to section N and is created when that section's
                    ' B02 row is reached.
                    ReDim Preserve MyMsFlexGridArray(SectionCount)
                    Me.Controls.Add(flexGrid)
                    MyMsFlexGridArray(SectionCount) = flexGrid
                    MyMsFlexGridArray(SectionCount).Parent = GroupBoxGRID
                    MyMsFlexGridArray(SectionCount).Top = 22
                    MyMsFlexGridArray(SectionCount).Left = 450
                    MyMsFlexGridArray(SectionCount).Width = 880
                    MyMsFlexGridArray(SectionCount).Height = 800
                    AddTital()
                Case "B20"
                    TianQi(SectionCount) = CXX(2)
                    FengLi(SectionCount) = CXX(3)
                    FengXiang(SectionCount) = CXX(4)
                    Wendu(SectionCount) = CXX(5)
                    StarTime(SectionCount) = CXX(6)
                    GuanCeRiqi(SectionCount) = CXX(7)
                    GCYuan(SectionCount) = CXX(8)
                    SunFangXiang(SectionCount) = CXX(9)
                    ChengXiang(SectionCount) = CXX(10)

                ' Only CXX(1) values "1" and "2" are acted on; other B21 rows change nothing but
                ' progress.
                Case "B21"
                    If CXX(1) = "1" Then
                        ' A back row opens the next station. The counter advances here rather than
                        ' on the fore row, so each fore row is stored under the station opened by
                        ' the latest back row.
                        PointCount = PointCount + 1
                        ' A back row carries the point id at 2, a single distance at 3 and two
                        ' values at 4 and 5.
                        BackPointIds(SectionCount, PointCount) = CXX(2)
                        BackDistance1(SectionCount, PointCount) = Val(CXX(3))
                        BackDiff1(SectionCount, PointCount) = Val(CXX(4))
                        BackDiff2(SectionCount, PointCount) = Val(CXX(5))
                    ElseIf CXX(1) = "2" Then
                        ForePointIds(SectionCount, PointCount) = CXX(2)
                        ForeDistance1(SectionCount, PointCount) = Val(CXX(3))
                        BackElevations1(SectionCount, PointCount) = Val(CXX(4))
                        BackElevations2(SectionCount, PointCount) = Val(CXX(5))
                        ' The station count and sums are updated on the fore row, so a back row
                        ' with no fore row after it adds nothing to CezhanSum or the totals.
                        CezhanSum(SectionCount) = PointCount
                        ' Each side has one distance, so copying it into the second slot makes the
                        ' shared mean formula return that distance: back 30.2 and fore 30.0 add
                        ' 60.2.
                        BackDistance2(SectionCount, PointCount) = BackDistance1(SectionCount, PointCount)
                        ForeDistance2(SectionCount, PointCount) = ForeDistance1(SectionCount, PointCount)
                        '路线单测段两个测站之间往返数据的顺序是"后—前—前—后"与“前—后—后—前”依次交叉变化
                        '而且这样交叉变化不仅存在于一个测段两个测站之间，也存在于不同的测站之间，也存在于不同测段的测站之间
                        '如果是往测, 奇数测站为"后—前—前—后"，偶数测站为"前—后—后—前"
                        '如果是返测, 奇数测站为"前—后—后—前"，偶数测站为"后—前—前—后"
                        If LineType(SectionCount) = "1" Then
                            ' Pattern parity uses the station number set by the back row.
                            If PointCount Mod 2 = 0 Then ObservationPattern(SectionCount, PointCount) = "FBBF" Else ObservationPattern(SectionCount, PointCount) = "BFFB"
                        ElseIf LineType(SectionCount) = "2" Then
                            If PointCount Mod 2 = 0 Then ObservationPattern(SectionCount, PointCount) = "BFFB" Else ObservationPattern(SectionCount, PointCount) = "FBBF"
                        End If
                        SectionDistances(SectionCount) = SectionDistances(SectionCount) + (BackDistance1(SectionCount, PointCount) + BackDistance2(SectionCount, PointCount)) / 2 + (ForeDistance1(SectionCount, PointCount) + ForeDistance2(SectionCount, PointCount)) / 2
                        ' The height sum is (back 1 − fore 1)/2 + (back 2 − fore 2)/2, using the
                        ' back row's two values against the fore row's two, so differences of 0.3
                        ' and 0.3 add 0.3.
                        ElevationHeights(SectionCount) = ElevationHeights(SectionCount) + (BackDiff1(SectionCount, PointCount) - BackElevations1(SectionCount, PointCount)) / 2 + (BackDiff2(SectionCount, PointCount) - BackElevations2(SectionCount, PointCount)) / 2
                        ' AddData runs once per complete back and fore pair, after both halves are
                        ' stored.
                        AddData()
                    End If

                Case "B05"

                    ' The end time again comes from position 4 of the B05 row.
                    EndTime(SectionCount) = CXX(4)
            End Select

            ToolStripStatusProgressBarBFB.Value = RowIndex
            LabelBFB.Text = Int(RowIndex / LineCount * 100) & "%"
            ToolStripStatusLabelFile.Text = "正在导入水准观测数据并进行水准手簿整理，请稍候..."
            ToolStripStatusLabelINS.Text = Int(RowIndex / LineCount * 100) & "%"
            Me.Refresh()

        Next

        ' Totals rows are written as in OpenSJ_CSV1, from sums gathered on fore rows.
        For RowIndex = 1 To SectionCount
            With MyMsFlexGridArray(RowIndex)
                endRow = .Rows - 1
                .TextMatrix(endRow, 0) = "测段"
                .TextMatrix(endRow, 1) = "∑D"
                .Row = endRow : .Col = 1 : .CellFontBold = True
                .TextMatrix(endRow, 2) = Format(SectionDistances(RowIndex) / 1000, "#0.0000") & " Km"
                .Row = endRow : .Col = 2 : .CellFontBold = True
                .TextMatrix(endRow, 3) = Format(SectionDistances(RowIndex) / 1000, "#0.0000") & " Km"
                .Row = endRow : .Col = 3 : .CellFontBold = True
                .TextMatrix(endRow, 4) = "  ∑H"
                .Row = endRow : .Col = 4 : .CellFontBold = True
                .TextMatrix(endRow, 5) = Format(ElevationHeights(RowIndex), "#0.000000") & " M "
                .Row = endRow : .Col = 5 : .CellFontBold = True
                If Val(.TextMatrix(endRow, 5)) > 0 Then .TextMatrix(endRow, 5) = Format(ElevationHeights(RowIndex), "+#0.000000") & " M "
                .TextMatrix(endRow, 6) = Format(ElevationHeights(RowIndex), "#0.000000") & " M "
                .Row = endRow : .Col = 6 : .CellFontBold = True
                If Val(.TextMatrix(endRow, 6)) > 0 Then .TextMatrix(endRow, 6) = Format(ElevationHeights(RowIndex), "+#0.000000") & " M "
                .TextMatrix(endRow, 7) = Format(ElevationHeights(RowIndex), "#0.000000")
                .Row = endRow : .Col = 7 : .CellFontBold = True
                If Val(.TextMatrix(endRow, 7)) > 0 Then .TextMatrix(endRow, 7) = Format(ElevationHeights(RowIndex), "+#0.000000")
                .MergeRow(endRow) = True
            End With
        Next
        ' Header fields again come from section 1 and the last B01 row read.
        TxtYQType.Text = YQName
        TxtInstrumentGrade.Text = InstrumentGrade
        TxtInstrumentNumber.Text = InstrumentSerial
        If LineType(1) = "1" Then
            TxtFangXiang.Text = "往测"
        End If
        If LineType(1) = "2" Then
            TxtFangXiang.Text = "返测"
        End If
        TxtObserver.Text = GCYuan(1)
        TxtCezhanSum.Text = CezhanSum(1)
        TxtTianQi.Text = TianQi(1)
        TxtFengLi.Text = FengLi(1)
        TxtFengXiang.Text = FengXiang(1)
        TxtWendu.Text = Wendu(1) & "℃"
        TxtDate.Text = GuanCeRiqi(1)
        TxtStarTime.Text = StarTime(1)
        TxtEndTime.Text = EndTime(1)
        TxtSUNFangXiang.Text = SunFangXiang(1)
        TxtChengXiang.Text = ChengXiang(1)

        InstrumentType = 3
        ListBox1.Focus()
        ListBox1.SelectedIndex = 0
        ToolStripStatusProgressBarBFB.Value = 0
        ' The INS label returns to its idle text only when the import completes.
        ToolStripStatusLabelINS.Text = "INS"
        Exit Sub
' Any error lands here and the import stops with a message.
rrrr:
        ' No status reset runs on this path, so the labels keep the last percentage shown.
        MsgBox(Err.Description)


    End Sub

End Class
