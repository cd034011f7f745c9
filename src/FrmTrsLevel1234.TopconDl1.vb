' Imports one Topcon DL1 levelling file into the form's per-section arrays and builds one flex
' grid per section. The file is read into shujuhang, then a first pass counts sections and reading
' lines to size the arrays. A second pass walks the lines again: "c" records open a section and
' its grid, "v" records close it, and g/i/j/h records fill the back and fore readings for each
' station. A final pass averages each station's paired readings into section distance and height
' totals, calls AddData per station, writes a totals row to each grid and copies the first
' section's header data into the form's text boxes. State is shared through class-level arrays and
' counters (SectionCount, PointCount, RowIndex), which the loops set before calling AddTital and
' AddData.
Option Explicit On
Imports System
Imports System.IO

Partial Public Class FrmTrsLevel1234
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Needs FileName set to the file to import, and reads ComboBox4 and the tolerance text boxes
    ''' on every line, so those should be filled in before calling.
    ''' </summary>
    Private Sub OpenTopconDL1()
        ' These are per-section station indices: backCount advances on a "g" record and foreCount
        ' on an "i" record, while "h" and "j" records reuse the current index for that station's
        ' second reading.
        Dim backCount, foreCount As Int32
        ' Any runtime error jumps to Errhandle and leaves the sub after showing the error, keeping
        ' whatever was filled in up to that point.
        On Error GoTo Errhandle

        ' 处理Topcon DL1仪器数据文件,一次处理单个文件
        ' 这里要注意,单个文件由多测段组成,并且不同测段的结构是不同的

        '第一步:设置数组的大小,用来放DL1文件的数据
        LineCount = 0 '记录文件的行数
        Dim xuhang As String
        Dim sr1 As System.IO.StreamReader

        ' Lines are stored 1-based and trimmed; reading stops at the first blank line, which is
        ' itself stored and counted in LineCount.
        sr1 = New System.IO.StreamReader(FileName)
        Do While sr1.EndOfStream <> True
            LineCount = LineCount + 1
            ReDim Preserve shujuhang(0 To LineCount)
            shujuhang(LineCount) = Trim(sr1.ReadLine)
            xuhang = Trim(shujuhang(LineCount))
            If xuhang = "" Then Exit Do
        Loop
        sr1.Close()

        SectionCount = 0
        PointCount = 0
        ' This first pass only sizes the arrays: each line starting with "c" is one section, and
        ' lines whose second field is A8, B8, C8 or I8 are counted as readings.
        For RowIndex = 1 To LineCount
            dataSTR = Strings.Left(shujuhang(RowIndex), 1)
            Dim dwt() As String
            dwt = Split(shujuhang(RowIndex), ",")
            If dataSTR = "c" Then
                SectionCount = SectionCount + 1
            Else
                If dwt(1) = "A8" Or dwt(1) = "B8" Or dwt(1) = "C8" Or dwt(1) = "I8" Then
                    PointCount = PointCount + 1
                End If
            End If
        Next RowIndex
        ' There are four readings per station, so the point dimension is the whole-file reading
        ' count divided by four, e.g. 42 reading lines give 10. Because it is a total over all
        ' sections, it bounds any single section.
        PointCount = Int(PointCount / 4)
        ' Sections are numbered from 1; index 0 only receives values written before the first "c"
        ' line.
        ReDim CLDengji(0 To SectionCount)
        ReDim CezhanSum(0 To SectionCount)
        ReDim LineName(0 To SectionCount)
        ReDim GCYuan(0 To SectionCount)
        ReDim LineType(0 To SectionCount)
        ReDim GuanCeRiqi(0 To SectionCount)
        ReDim StarTime(0 To SectionCount)
        ReDim EndTime(0 To SectionCount)
        ReDim StarP(0 To SectionCount)
        ReDim EndP(0 To SectionCount)
        ReDim TianQi(0 To SectionCount)
        ReDim FengLi(0 To SectionCount)
        ReDim Wendu(0 To SectionCount)
        ReDim SunFangXiang(0 To SectionCount)
        ReDim ChengXiang(0 To SectionCount)
        ReDim FengXiang(0 To SectionCount)
        ReDim BiaoChiNum(0 To SectionCount)
        Dim sj() As String
        ReDim sj(0 To LineCount)

        ReDim ObservationPattern(0 To SectionCount, 0 To PointCount)
        ReDim ForePointIds(0 To SectionCount, 0 To PointCount)
        ReDim BackPointIds(0 To SectionCount, 0 To PointCount)

        ReDim BackDiff1(0 To SectionCount, 0 To PointCount)
        ReDim BackDiff2(0 To SectionCount, 0 To PointCount)
        ReDim BackElevations1(0 To SectionCount, 0 To PointCount)
        ReDim BackElevations2(0 To SectionCount, 0 To PointCount)
        ReDim BackDistance1(0 To SectionCount, 0 To PointCount)
        ReDim BackDistance2(0 To SectionCount, 0 To PointCount)
        ReDim ForeDistance1(0 To SectionCount, 0 To PointCount)
        ReDim ForeDistance2(0 To SectionCount, 0 To PointCount)

        ReDim SectionDistances(0 To SectionCount)
        ReDim ElevationHeights(0 To SectionCount)
        ReDim MaxSightDistance(0 To SectionCount)
        ReDim ForeBackDifferences(0 To SectionCount)
        ReDim ActualMileages(0 To SectionCount)
        ReDim MaxBlackRedReadingDiff(0 To SectionCount)
        ReDim MaxBlackRedHeightDiff(0 To SectionCount)

        ' Reset so the second pass can renumber sections as it meets each "c" line.
        SectionCount = 0
        SectionDistances(SectionCount) = 0
        ElevationHeights(SectionCount) = 0
        ObservationPattern(1, 1) = ""
        ToolStripStatusProgressBarBFB.Minimum = 0
        ToolStripStatusProgressBarBFB.Maximum = LineCount
        For RowIndex = 1 To LineCount
            ' Lets the form repaint and handle input during a long import.
            Application.DoEvents()
            '第二步:确定当前记录数,在多少测段.如果整个文件中有多个测段则重复循环，直到文件结束
            dataSTR = Strings.Left(shujuhang(RowIndex), 1)
            Dim dwt() As String
            dwt = Split(shujuhang(RowIndex), ",")

            Select Case dataSTR
                ' Field 20 holds date and time as fixed-width digits: characters 1–6 become a
                ' slash-separated date and 7–10 an hh:mm start time. Field 2 is the section name
                ' and field 18 the start point.
                Case "c"
                    CumulativeHeight = 0
                    SectionCount = SectionCount + 1
                    PointCount = 0
                    backCount = 0
                    foreCount = 0
                    YQName = "TopCON DL"
                    ' Each section gets its own grid, kept in MyMsFlexGridArray at the section's
                    ' index and placed inside GroupBoxGRID; AddTital runs once per new grid,
                    ' before any of its data rows are added.
                    Dim NewMyMsFlexGrid As AxMSFlexGridLib.AxMSFlexGrid = New AxMSFlexGridLib.AxMSFlexGrid

                    ReDim Preserve MyMsFlexGridArray(0 To SectionCount)
                    Me.Controls.Add(NewMyMsFlexGrid)
                    MyMsFlexGridArray(SectionCount) = NewMyMsFlexGrid

                    MyMsFlexGridArray(SectionCount).Parent = Me.GroupBoxGRID
                    MyMsFlexGridArray(SectionCount).Top = 22
                    MyMsFlexGridArray(SectionCount).Left = 450
                    MyMsFlexGridArray(SectionCount).Width = 880
                    MyMsFlexGridArray(SectionCount).Height = 800

                    AddTital()
                    LineName(SectionCount) = dwt(2)
                    GuanCeRiqi(SectionCount) = Mid(dwt(20), 1, 2) + "/" + Mid(dwt(20), 3, 2) + "/" + Mid(dwt(20), 5, 2)
                    StarTime(SectionCount) = Mid(dwt(20), 7, 2) + ":" + Mid(dwt(20), 9, 2)
                    StarP(SectionCount) = dwt(18)
                Case "v"
                    ' The section's end point is the fore point id at the last back-station index,
                    ' and field 4 gives the end time from characters 7–10.
                    EndP(SectionCount) = ForePointIds(SectionCount, backCount)
                    EndTime(SectionCount) = Mid(dwt(4), 7, 2) + ":" + Mid(dwt(4), 9, 2)
                    ListBox1.Items.Add(LineName(SectionCount) + vbTab + "  " + CLDengji(SectionCount) + vbTab + StarP(SectionCount) + vbTab + EndP(SectionCount))
                    GroupBox5.Text = "测段路线 (" & SectionCount & "条)"
                    GCYuan(SectionCount) = "[观测员]"
                Case Else

            End Select

            ' These settings are rewritten for the current section on every line, so each section
            ' takes the values currently in the form controls.
            If ComboBox4.SelectedIndex = 0 Then CLDengji(SectionCount) = "1等"
            If ComboBox4.SelectedIndex = 1 Then CLDengji(SectionCount) = "2等"
            If ComboBox4.SelectedIndex = 2 Then CLDengji(SectionCount) = "3等"
            If ComboBox4.SelectedIndex = 3 Then CLDengji(SectionCount) = "4等"

            MaxSightDistance(SectionCount) = Val(TxtSightLength.Text)
            ForeBackDifferences(SectionCount) = Val(TxtPlannedLength.Text)
            ActualMileages(SectionCount) = Val(TxtActualMileage.Text)
            MaxBlackRedReadingDiff(SectionCount) = Val(TxtDSC.Text)
            MaxBlackRedHeightDiff(SectionCount) = Val(TxtHeightDiffTotal.Text)

            ' Pattern letters are appended in record order, so a station read g, i, j, h becomes
            ' "BFFB" and one read i, g, h, j becomes "FBBF". Readings are divided by 100000 and
            ' distances by 1000, e.g. "145230" becomes 1.4523 and "30250" becomes 30.25.
            If dwt(1) = "A8" Or dwt(1) = "B8" Or dwt(1) = "C8" Then
                Select Case dataSTR
                    Case "g"
                        backCount = backCount + 1
                        BackPointIds(SectionCount, backCount) = dwt(7)
                        BackDiff1(SectionCount, backCount) = Val(dwt(2)) / 100000
                        BackDistance1(SectionCount, backCount) = Val(dwt(3)) / 1000
                        ObservationPattern(SectionCount, backCount) = ObservationPattern(SectionCount, backCount) + "B"
                    Case "i"
                        foreCount = foreCount + 1
                        ForePointIds(SectionCount, foreCount) = dwt(7)
                        BackElevations1(SectionCount, foreCount) = Val(dwt(2)) / 100000
                        ForeDistance1(SectionCount, foreCount) = Val(dwt(3)) / 1000
                        ObservationPattern(SectionCount, foreCount) = ObservationPattern(SectionCount, foreCount) + "F"
                    Case "j"
                        ForePointIds(SectionCount, foreCount) = dwt(7)
                        BackElevations2(SectionCount, foreCount) = Val(dwt(2)) / 100000
                        ForeDistance2(SectionCount, foreCount) = Val(dwt(3)) / 1000
                        ObservationPattern(SectionCount, foreCount) = ObservationPattern(SectionCount, foreCount) + "F"
                    Case "h"
                        BackPointIds(SectionCount, backCount) = dwt(7)
                        BackDiff2(SectionCount, backCount) = Val(dwt(2)) / 100000
                        BackDistance2(SectionCount, backCount) = Val(dwt(3)) / 1000
                        ObservationPattern(SectionCount, backCount) = ObservationPattern(SectionCount, backCount) + "B"
                End Select
                ' PointCount here counts this section's A8/B8/C8 readings; every four of them make
                ' one station in CezhanSum.
                PointCount = PointCount + 1
            End If
            ' E8 records overwrite the readings of the current station without advancing either
            ' index or adding a pattern letter.
            If dwt(1) = "E8" Then
                Select Case dataSTR
                    Case "g"
                        BackPointIds(SectionCount, backCount) = dwt(7)
                        BackDiff1(SectionCount, backCount) = Val(dwt(2)) / 100000
                        BackDistance1(SectionCount, backCount) = Val(dwt(3)) / 1000
                    Case "i"
                        ForePointIds(SectionCount, foreCount) = dwt(7)
                        BackElevations1(SectionCount, foreCount) = Val(dwt(2)) / 100000
                        ForeDistance1(SectionCount, foreCount) = Val(dwt(3)) / 1000
                    Case "j"
                        ForePointIds(SectionCount, foreCount) = dwt(7)
                        BackElevations2(SectionCount, foreCount) = Val(dwt(2)) / 100000
                        ForeDistance2(SectionCount, foreCount) = Val(dwt(3)) / 1000
                    Case "h"
                        BackPointIds(SectionCount, backCount) = dwt(7)
                        BackDiff2(SectionCount, backCount) = Val(dwt(2)) / 100000
                        BackDistance2(SectionCount, backCount) = Val(dwt(3)) / 1000
                End Select
            End If

            ' I8 records also overwrite the current station; the decrement and the later increment
            ' leave PointCount unchanged.
            If dwt(1) = "I8" Then
                PointCount = PointCount - 1
                Select Case dataSTR
                    Case "g"
                        BackPointIds(SectionCount, backCount) = dwt(7)
                        BackDiff1(SectionCount, backCount) = Val(dwt(2)) / 100000
                        BackDistance1(SectionCount, backCount) = Val(dwt(3)) / 1000
                    Case "i"
                        ForePointIds(SectionCount, foreCount) = dwt(7)
                        BackElevations1(SectionCount, foreCount) = Val(dwt(2)) / 100000
                        ForeDistance1(SectionCount, foreCount) = Val(dwt(3)) / 1000
                    Case "j"
                        ForePointIds(SectionCount, foreCount) = dwt(7)
                        BackElevations2(SectionCount, foreCount) = Val(dwt(2)) / 100000
                        ForeDistance2(SectionCount, foreCount) = Val(dwt(3)) / 1000
                    Case "h"
                        BackPointIds(SectionCount, backCount) = dwt(7)
                        BackDiff2(SectionCount, backCount) = Val(dwt(2)) / 100000
                        BackDistance2(SectionCount, backCount) = Val(dwt(3)) / 1000
                End Select
                PointCount = PointCount + 1
            End If
            CezhanSum(SectionCount) = Int(PointCount / 4)

            ' Progress is RowIndex over LineCount as a percentage, e.g. row 50 of 200 shows 25%.
            ToolStripStatusProgressBarBFB.Value = RowIndex
            LabelBFB.Text = Int(RowIndex / LineCount * 100) & "%"
            ToolStripStatusLabelFile.Text = "正在导入水准观测数据并进行水准手簿整理，请稍候..."
            ToolStripStatusLabelINS.Text = Int(RowIndex / LineCount * 100) & "%"
            Me.Refresh()
        Next RowIndex

        ' Masum keeps the section count because SectionCount is reused as the loop counter below.
        Dim Masum As Int32 = SectionCount  '测段总数

        For SectionCount = 1 To Masum
            CumulativeHeight = 0
            ' PointCount is the station index here, so AddData is called with SectionCount and
            ' PointCount set to the current section and station.
            For PointCount = 1 To CezhanSum(SectionCount)
                ' Distance adds the mean of the two back distances plus the mean of the two fore
                ' distances: back 30.0 and 30.2 with fore 29.8 and 30.0 adds 30.1 + 29.9 = 60.0.
                ' Height adds half of each back-minus-fore pair: (1.5 − 1.2)/2 + (1.6 − 1.3)/2 =
                ' 0.3.
                SectionDistances(SectionCount) = SectionDistances(SectionCount) + (BackDistance1(SectionCount, PointCount) + BackDistance2(SectionCount, PointCount)) / 2 + (ForeDistance1(SectionCount, PointCount) + ForeDistance2(SectionCount, PointCount)) / 2
                ElevationHeights(SectionCount) = ElevationHeights(SectionCount) + (BackDiff1(SectionCount, PointCount) - BackElevations1(SectionCount, PointCount)) / 2 + (BackDiff2(SectionCount, PointCount) - BackElevations2(SectionCount, PointCount)) / 2

                AddData()
            Next PointCount
            ' The direction type comes only from the first station's pattern; any other pattern
            ' leaves LineType empty.
            If ObservationPattern(SectionCount, 1) = "BFFB" Then LineType(SectionCount) = "1"
            If ObservationPattern(SectionCount, 1) = "FBBF" Then LineType(SectionCount) = "2"
        Next SectionCount
        ' After the For loop the counter is one past Masum, so this brings SectionCount back to
        ' the number of sections.
        SectionCount = SectionCount - 1
        For RowIndex = 1 To SectionCount
            With MyMsFlexGridArray(RowIndex)
                ' The totals go in the last row of each section's grid; each cell is made bold by
                ' first selecting it through Row and Col.
                endRow = .Rows - 1
                .TextMatrix(endRow, 0) = "测段"
                .TextMatrix(endRow, 1) = "∑D"
                .Row = endRow
                .Col = 1
                .CellFontBold = True
                ' ∑D is shown in kilometres by dividing the summed distance by 1000, e.g. 1234.5
                ' becomes "1.2345 Km".
                .TextMatrix(endRow, 2) = Format(SectionDistances(RowIndex) / 1000, "#0.0000") + " Km"
                .Row = endRow
                .Col = 2
                .CellFontBold = True
                .TextMatrix(endRow, 3) = Format(SectionDistances(RowIndex) / 1000, "#0.0000") + " Km"
                .Row = endRow
                .Col = 3
                .CellFontBold = True
                .TextMatrix(endRow, 4) = "  ∑H"
                .Row = endRow
                .Col = 4
                .CellFontBold = True
                .TextMatrix(endRow, 5) = Format(ElevationHeights(RowIndex), "#0.000000") + " M "
                .Row = endRow
                .Col = 5
                .CellFontBold = True
                ' The value is re-read from the cell text and, when positive, rewritten with a
                ' leading plus, so 0.3 shows "+0.300000 M " while zero and negative values stay
                ' unsigned.
                If Val(.TextMatrix(endRow, 5)) > 0 Then .TextMatrix(endRow, 5) = Format(ElevationHeights(RowIndex), "+#0.000000") + " M "
                .TextMatrix(endRow, 6) = Format(ElevationHeights(RowIndex), "#0.000000") + " M "

                .Row = endRow
                .Col = 6
                .CellFontBold = True
                If Val(.TextMatrix(endRow, 6)) > 0 Then .TextMatrix(endRow, 6) = Format(ElevationHeights(RowIndex), "+#0.000000") + " M "
                .TextMatrix(endRow, 7) = Format(ElevationHeights(RowIndex), "#0.000000")
                .Row = endRow
                .Col = 7
                .CellFontBold = True
                If Val(.TextMatrix(endRow, 7)) > 0 Then .TextMatrix(endRow, 7) = Format(ElevationHeights(RowIndex), "+#0.000000")
                ' Marks the totals row for merging, so neighbouring cells with the same text can
                ' display as one.
                .MergeRow(endRow) = True
            End With
            GCYuan(RowIndex) = "[观测员]"
        Next RowIndex

        '增加仪器名称
        TxtYQType.Text = "TopCON DL"
        TxtInstrumentGrade.Text = YQType
        TxtInstrumentNumber.Text = InstrumentGrade
        ' The form's header fields show only the first section's values; LineType "1" shows 往测 and
        ' "2" shows 返测.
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
        ' Only the first section's grid is made visible here, and its ListBox1 entry is selected.
        MyMsFlexGridArray(1).Visible = True
        InstrumentType = 4
        ListBox1.Focus()
        ListBox1.SelectedIndex = 0
        ToolStripStatusProgressBarBFB.Value = 0
        ToolStripStatusLabelINS.Text = "INS"

        ' Leaves before the handler so a successful import shows no message.
        Exit Sub
Errhandle:
        MsgBox(Err.Description, MsgBoxStyle.Critical)

    End Sub

End Class
