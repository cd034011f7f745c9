' Imports a fixed-column leveling observation file into the form. The chosen file is first copied
' into a temporary file beside it, leaving out flagged and repeated records. That copy is read
' once to count sections and stations. It is read again to split each station's five-line block
' into section-by-station arrays of point IDs, distances and readings. After the temporary file is
' deleted, the cleaned lines kept in shujuhang drive a pass that builds one grid per section;
' distance and height-difference totals are then written into each grid's last row, and the first
' section fills the header fields.
Partial Public Class FrmTrsLevel1234
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads OpenFileDialog1.FileName, so a file must already be chosen; all results go into
    ''' form-level arrays and controls rather than a return value.
    ''' </summary>
    Private Sub OpenTrimble_DiNi03()
        Dim stationCounter As Integer
        ' Any runtime error from here on jumps to L1.
        On Error GoTo L1
        Dim Path As String
        Dim S11() As String, S12() As String, S13() As String, S14() As String, S15() As String
        '以不同编码格式对文件进行预处理
        Path = OpenFileDialog1.FileName '返回路径
        Dim sPath As String = System.IO.Path.GetDirectoryName(Path) '目录路径
        Dim Wenjianming As String = sPath & "\" & "DiNi03.tmp"
        '载入文件
        '*******删除多余行*******
        Dim read As New System.IO.StreamReader(Path, System.Text.Encoding.GetEncoding("gb2312"))
        Dim line As String = ""
        ' Append False overwrites an earlier temp file of the same name; the writer's default
        ' UTF-8 encoding matches the UTF8 reader used on the copy next.
        Dim write As New System.IO.StreamWriter(Wenjianming, False)
        Do While (Not read.EndOfStream)
            line = read.ReadLine
            ' A line is dropped when characters 30–34 are "#####", or when the text from character
            ' 22 reads "Measurement repeated" or "Station repeated", so the five-line station
            ' blocks read later hold only kept lines.
            If Mid(line, 30, 5) = "#####" Or Mid(line, 22, 20) = "Measurement repeated" Or Mid(line, 22, 16) = "Station repeated" Then
            Else
                write.WriteLine(line)
            End If
        Loop
        read.Close()
        write.Close()
        ' Once write is Nothing, the L1 handler no longer tries to close it.
        write = Nothing


        '************************
        '******导入文件整理******
        '************************
        Dim read1 As New System.IO.StreamReader(Wenjianming, System.Text.Encoding.UTF8)
        LineCount = 0
        Do While Not read1.EndOfStream()
            LineCount = LineCount + 1
            ' shujuhang is 1-based and index 0 is never filled; ReDim Preserve grows it by one
            ' slot per line read.
            ReDim Preserve shujuhang(LineCount)
            shujuhang(LineCount) = read1.ReadLine()
            ' Reading stops at the first blank or whitespace-only line, which is still stored and
            ' counted in LineCount; lines after it are never seen by the passes over shujuhang.
            If Trim(shujuhang(LineCount)) = "" Then
                Exit Do
            End If
        Loop
        read1.Close()
        SectionCount = 0
        For RowIndex = 1 To LineCount
            dataSTR = shujuhang(RowIndex)
            ' A "TO  Start-Line" or "TO  Cont-Line " header at characters 18–31 opens a new
            ' section and restarts its station count.
            If Mid(dataSTR, 18, 14) = "TO  Start-Line" Or
                Mid(dataSTR, 18, 14) = "TO  Cont-Line " Then
                stationCounter = 0
                SectionCount = SectionCount + 1
                ReDim Preserve CezhanSum(SectionCount)
            ElseIf Mid(dataSTR, 73, 2) = "HD" Then '73,2
                stationCounter = stationCounter + 1
                ' Four "HD" lines (characters 73–74) make one station and the count is rounded
                ' down, e.g. 10 HD lines give Int(10 / 4) = 2 stations.
                CezhanSum(SectionCount) = Int(stationCounter / 4)
            End If
        Next
        ' Per-section arrays are indexed from 1 by section; the 2-D ones use LineCount as the
        ' station bound, since a section cannot hold more stations than the file has lines.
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
        ReDim ObservationPattern(SectionCount, LineCount)
        ReDim ForePointIds(SectionCount, LineCount)
        ReDim BackPointIds(SectionCount, LineCount)
        ReDim BackDiff1(SectionCount, LineCount)
        ReDim BackDiff2(SectionCount, LineCount)
        ReDim BackElevations1(SectionCount, LineCount)
        ReDim BackElevations2(SectionCount, LineCount)
        ReDim BackDistance1(SectionCount, LineCount)
        ReDim BackDistance2(SectionCount, LineCount)
        ReDim ForeDistance1(SectionCount, LineCount)
        ReDim ForeDistance2(SectionCount, LineCount)
        ReDim SectionDistances(SectionCount)
        ReDim ElevationHeights(SectionCount)
        ReDim MaxSightDistance(SectionCount)
        ReDim ForeBackDifferences(SectionCount)
        ReDim ActualMileages(SectionCount)
        ReDim MaxBlackRedReadingDiff(SectionCount)
        ReDim MaxBlackRedHeightDiff(SectionCount)
        ' Buffers for the five lines of one station block, refilled for every station of every
        ' section.
        ReDim S11(LineCount + 1)
        ReDim S12(LineCount + 1)
        ReDim S13(LineCount + 1)
        ReDim S14(LineCount + 1)
        ReDim S15(LineCount + 1)
        Dim Runid, rundh, accuracy As String
        ObservationPattern(1, 1) = ""
        SectionDistances(1) = 0 : ElevationHeights(1) = 0
        ToolStripStatusProgressBarBFB.Minimum = 0
        ' The bar is scaled to LineCount to match the row loop of the grid-building pass further
        ' down.
        ToolStripStatusProgressBarBFB.Maximum = (LineCount)
        ' Reopens the temp file from its start; this reader must stay in step with the CezhanSum
        ' counts from the pass above, because it reads exactly five lines per counted station.
        Dim read3 As New System.IO.StreamReader(Wenjianming, True)
        For RowIndex = 1 To SectionCount
            ' Skips lines up to and including the next section header. Exit Do leaves at the
            ' header. Exit For ends all sections when an empty line or end of file comes first,
            ' since ReadLine then returns Nothing, which compares equal to "".
            Do Until False
5:
                dataSTR = read3.ReadLine()
                If dataSTR = "" Then Exit For
                ' The code at characters 36–43 of any skipped line sets ComboBox4: aBFFB or aFBBF
                ' gives 1, BFFB gives 2 and BBFF gives 3. A later match overwrites an earlier one,
                ' and with no match the previous selection stays.
                If Trim(Mid(dataSTR, 36, 8)) = "aBFFB" Or Trim(Mid(dataSTR, 36, 8)) = "aFBBF" Then
                    ComboBox4.SelectedIndex = 1
                End If
                If Trim(Mid(dataSTR, 36, 8)) = "BFFB" Then
                    ComboBox4.SelectedIndex = 2
                End If
                If Trim(Mid(dataSTR, 36, 8)) = "BBFF" Then
                    ComboBox4.SelectedIndex = 3
                End If
                ' The limit text boxes are copied into this section's slots on every skipped line,
                ' so each section gets the same values.
                MaxSightDistance(RowIndex) = Val(TxtSightLength.Text)
                ForeBackDifferences(RowIndex) = Val(TxtPlannedLength.Text)
                ActualMileages(RowIndex) = Val(TxtActualMileage.Text)
                MaxBlackRedReadingDiff(RowIndex) = Val(TxtDSC.Text)
                MaxBlackRedHeightDiff(RowIndex) = Val(TxtHeightDiffTotal.Text)
                If Mid(dataSTR, 18, 14) = "TO  Start-Line" Or
                Mid(dataSTR, 18, 14) = "TO  Cont-Line " Then
                    Exit Do
                End If
            Loop
10:
            ' Each station is five consecutive lines. S11 is read but not parsed; S12 to S15 carry
            ' the four readings.
            For ColumnCursor = 1 To CezhanSum(RowIndex)
                S11(ColumnCursor) = read3.ReadLine
                S12(ColumnCursor) = read3.ReadLine
                S13(ColumnCursor) = read3.ReadLine
                S14(ColumnCursor) = read3.ReadLine
                S15(ColumnCursor) = read3.ReadLine
                If ComboBox4.SelectedIndex < 3 Then
                    rundh = Mid(S12(ColumnCursor), 50, 2) '第二行 辨别B F Rb Rf
                    If rundh = "Rb" Then
                        ' Fields: point ID at characters 22–29, distance at 81–89, reading at
                        ' 60–66. Val turns a blank or non-numeric field into 0.
                        BackPointIds(RowIndex, ColumnCursor) = Trim(Mid(S12(ColumnCursor), 22, 8))
                        Runid = Trim(Mid(S12(ColumnCursor), 81, 9))
                        accuracy = Mid(S12(ColumnCursor), 60, 7)
                        BackDistance1(RowIndex, ColumnCursor) = Val(Runid)
                        BackDiff1(RowIndex, ColumnCursor) = Val(accuracy)
                        ObservationPattern(RowIndex, ColumnCursor) = ObservationPattern(RowIndex, ColumnCursor) & "B"  'BFFB
                    ElseIf rundh = "Rf" Then
                        ForePointIds(RowIndex, ColumnCursor) = Trim(Mid(S12(ColumnCursor), 22, 8))
                        Runid = Trim(Mid(S12(ColumnCursor), 81, 9))
                        accuracy = Mid(S12(ColumnCursor), 60, 7)
                        ForeDistance1(RowIndex, ColumnCursor) = Val(Runid)
                        ' A fore reading is kept in BackElevations1 and a back reading in
                        ' BackDiff1; the height sum later subtracts the former from the latter.
                        BackElevations1(RowIndex, ColumnCursor) = Val(accuracy)
                        ObservationPattern(RowIndex, ColumnCursor) = ObservationPattern(RowIndex, ColumnCursor) & "F"  'BFFB
                    End If
                    rundh = Mid(S13(ColumnCursor), 50, 2) '第三行辨别B F Rb Rf
                    If rundh = "Rb" Then
                        BackPointIds(RowIndex, ColumnCursor) = Trim(Mid(S13(ColumnCursor), 22, 8))
                        Runid = Trim(Mid(S13(ColumnCursor), 81, 9))
                        accuracy = Mid(S13(ColumnCursor), 60, 7)
                        BackDistance1(RowIndex, ColumnCursor) = Val(Runid)
                        BackDiff1(RowIndex, ColumnCursor) = Val(accuracy)
                        ObservationPattern(RowIndex, ColumnCursor) = ObservationPattern(RowIndex, ColumnCursor) & "B"
                    ElseIf rundh = "Rf" Then
                        ForePointIds(RowIndex, ColumnCursor) = Trim(Mid(S13(ColumnCursor), 22, 8))
                        Runid = Trim(Mid(S13(ColumnCursor), 81, 9))
                        accuracy = Mid(S13(ColumnCursor), 60, 7)
                        ForeDistance1(RowIndex, ColumnCursor) = Val(Runid)
                        BackElevations1(RowIndex, ColumnCursor) = Val(accuracy)
                        ObservationPattern(RowIndex, ColumnCursor) = ObservationPattern(RowIndex, ColumnCursor) & "F"
                    End If
                    '分开后三行  BFFB

                    rundh = Mid(S14(ColumnCursor), 50, 2) '第四行 辨别B F Rb Rf
                    If rundh = "Rb" Then
                        BackPointIds(RowIndex, ColumnCursor) = Trim(Mid(S14(ColumnCursor), 22, 8))
                        Runid = Trim(Mid(S14(ColumnCursor), 81, 9))
                        accuracy = Mid(S14(ColumnCursor), 60, 7)
                        BackDistance2(RowIndex, ColumnCursor) = Val(Runid)
                        BackDiff2(RowIndex, ColumnCursor) = Val(accuracy)
                        ObservationPattern(RowIndex, ColumnCursor) = ObservationPattern(RowIndex, ColumnCursor) & "B" 'FBBF
                    ElseIf rundh = "Rf" Then
                        ForePointIds(RowIndex, ColumnCursor) = Trim(Mid(S14(ColumnCursor), 22, 8))
                        Runid = Trim(Mid(S14(ColumnCursor), 81, 9))
                        accuracy = Mid(S14(ColumnCursor), 60, 7)
                        ForeDistance2(RowIndex, ColumnCursor) = Val(Runid)
                        BackElevations2(RowIndex, ColumnCursor) = Val(accuracy)
                        ObservationPattern(RowIndex, ColumnCursor) = ObservationPattern(RowIndex, ColumnCursor) & "F" 'FBBF
                    End If

                    rundh = Mid(S15(ColumnCursor), 50, 2) '第五行 辨别B F Rb Rf
                    Runid = Trim(Mid(S15(ColumnCursor), 81, 9))
                    accuracy = Mid(S15(ColumnCursor), 60, 7)
                    If rundh = "Rb" Then
                        BackPointIds(RowIndex, ColumnCursor) = Trim(Mid(S15(ColumnCursor), 22, 8))
                        BackDistance2(RowIndex, ColumnCursor) = Val(Runid)
                        BackDiff2(RowIndex, ColumnCursor) = Val(accuracy)
                        ObservationPattern(RowIndex, ColumnCursor) = ObservationPattern(RowIndex, ColumnCursor) & "B" 'FBBF
                    ElseIf rundh = "Rf" Then
                        ForePointIds(RowIndex, ColumnCursor) = Trim(Mid(S15(ColumnCursor), 22, 8))
                        ForeDistance2(RowIndex, ColumnCursor) = Val(Runid)
                        BackElevations2(RowIndex, ColumnCursor) = Val(accuracy)
                        ObservationPattern(RowIndex, ColumnCursor) = ObservationPattern(RowIndex, ColumnCursor) & "F"
                    End If
                ElseIf ComboBox4.SelectedIndex = 3 Then
                    Runid = Trim(Mid(S12(ColumnCursor), 81, 9))
                    accuracy = Mid(S12(ColumnCursor), 60, 7)
                    BackPointIds(RowIndex, ColumnCursor) = Trim(Mid(S12(ColumnCursor), 22, 8))
                    BackDistance1(RowIndex, ColumnCursor) = Val(Runid)
                    BackDiff1(RowIndex, ColumnCursor) = Val(accuracy)

                    Runid = Trim(Mid(S13(ColumnCursor), 81, 9))
                    accuracy = Mid(S13(ColumnCursor), 60, 7)
                    BackPointIds(RowIndex, ColumnCursor) = Trim(Mid(S13(ColumnCursor), 22, 8))
                    BackDistance2(RowIndex, ColumnCursor) = Val(Runid)
                    BackDiff2(RowIndex, ColumnCursor) = Val(accuracy)

                    Runid = Trim(Mid(S14(ColumnCursor), 81, 9))
                    accuracy = Mid(S14(ColumnCursor), 60, 7)
                    ForePointIds(RowIndex, ColumnCursor) = Trim(Mid(S14(ColumnCursor), 22, 8))
                    ForeDistance1(RowIndex, ColumnCursor) = Val(Runid)
                    BackElevations1(RowIndex, ColumnCursor) = Val(accuracy)

                    Runid = Trim(Mid(S15(ColumnCursor), 81, 9))
                    accuracy = Mid(S15(ColumnCursor), 60, 7)
                    ForePointIds(RowIndex, ColumnCursor) = Trim(Mid(S15(ColumnCursor), 22, 8))
                    ForeDistance2(RowIndex, ColumnCursor) = Val(Runid)
                    BackElevations2(RowIndex, ColumnCursor) = Val(accuracy)
                    ObservationPattern(RowIndex, ColumnCursor) = "BBFF"
                End If
                ' StarP takes the first station's back point. EndP is overwritten at each station,
                ' so after the loop it holds the last station's fore point.
                StarP(RowIndex) = BackPointIds(RowIndex, 1)
                EndP(RowIndex) = ForePointIds(RowIndex, ColumnCursor)
            Next
            ' Times are taken from characters 35–40 of the first station's second line and the
            ' last station's fifth line, while the buffers still hold this section's blocks.
            StarTime(RowIndex) = Mid(S12(1), 35, 6)
            EndTime(RowIndex) = Mid(S15(CezhanSum(RowIndex)), 35, 6)
            ' After the For loop, ColumnCursor is CezhanSum + 1, so this clears the pattern slot
            ' just past the section's last station.
            ObservationPattern(RowIndex, ColumnCursor) = ""
        Next
        read3.Close()
        ' The temp file is deleted here; the remaining steps work from shujuhang and the filled
        ' arrays.
        Kill(Wenjianming)
        '**********!!!!!现在开始往表格里填写数据!!!!!**********
        SectionCount = 0 : stationCounter = 0
        For RowIndex = 1 To LineCount
            ' DoEvents lets the form repaint and show progress during the long loop.
            System.Windows.Forms.Application.DoEvents()
            dataSTR = Mid(shujuhang(RowIndex), 18, 14)
            '18,14
            Select Case dataSTR
                Case "TO  Start-Line" '起始计算
                    CumulativeHeight = 0
                    stationCounter = 1
                    SectionCount = SectionCount + 1
                    ' Each header creates a grid, adds it to the form, reparents it into
                    ' GroupBoxGRID at a fixed position and stores it as
                    ' MyMsFlexGridArray(SectionCount).
                    Dim MsFlexGrid1 As New AxMSFlexGridLib.AxMSFlexGrid
                    ReDim Preserve MyMsFlexGridArray(SectionCount)
                    Me.Controls.Add(MsFlexGrid1)
                    MyMsFlexGridArray(SectionCount) = MsFlexGrid1
                    MyMsFlexGridArray(SectionCount).Parent = GroupBoxGRID
                    MyMsFlexGridArray(SectionCount).Top = 22
                    MyMsFlexGridArray(SectionCount).Left = 450
                    MyMsFlexGridArray(SectionCount).Width = 880
                    MyMsFlexGridArray(SectionCount).Height = 800
                    AddTital()
                    '先判断观测等级
                    If ComboBox4.SelectedIndex = 0 Then
                        CLDengji(SectionCount) = "1等"
                    End If
                    If ComboBox4.SelectedIndex = 1 Then
                        CLDengji(SectionCount) = "2等"
                    End If
                    If ComboBox4.SelectedIndex = 2 Then
                        CLDengji(SectionCount) = "3等"
                    End If
                    If ComboBox4.SelectedIndex = 3 Then
                        CLDengji(SectionCount) = "4等"
                    End If
                    LineName(SectionCount) = "Line_" & SectionCount
                ' Handled exactly like a Start-Line header: a new section, grid and name.
                Case "TO  Cont-Line " '继续测段
                    CumulativeHeight = 0
                    stationCounter = 1
                    SectionCount = SectionCount + 1
                    Dim MsFlexGrid1 As New AxMSFlexGridLib.AxMSFlexGrid
                    ReDim Preserve MyMsFlexGridArray(SectionCount)
                    Me.Controls.Add(MsFlexGrid1)
                    MyMsFlexGridArray(SectionCount) = MsFlexGrid1
                    MyMsFlexGridArray(SectionCount).Parent = GroupBoxGRID
                    MyMsFlexGridArray(SectionCount).Top = 22
                    MyMsFlexGridArray(SectionCount).Left = 450
                    MyMsFlexGridArray(SectionCount).Width = 880
                    MyMsFlexGridArray(SectionCount).Height = 800
                    AddTital()
                    '先判断观测等级
                    If ComboBox4.SelectedIndex = 0 Then
                        CLDengji(SectionCount) = "1等"
                    End If
                    If ComboBox4.SelectedIndex = 1 Then
                        CLDengji(SectionCount) = "2等"
                    End If
                    If ComboBox4.SelectedIndex = 2 Then
                        CLDengji(SectionCount) = "3等"
                    End If
                    If ComboBox4.SelectedIndex = 3 Then
                        CLDengji(SectionCount) = "4等"
                    End If
                    LineName(SectionCount) = "Line_" & SectionCount
                Case "TO  End-Line  "
                    ' An End-Line header lists the current section with its grade and the start
                    ' and end points found during parsing.
                    ListBox1.Items.Add(LineName(SectionCount) & vbTab & "  " & CLDengji(SectionCount) & vbTab & StarP(SectionCount) & vbTab & EndP(SectionCount))
                    GroupBox5.Text = "测段路线 (" & SectionCount & "条)"
                    YQName = "Trimble DiNi03"
                Case Else
                    stationCounter = stationCounter + 1
            End Select
            ToolStripStatusProgressBarBFB.Value = RowIndex
            ' Percent is truncated, e.g. row 50 of 200 gives Int(25.0) = 25%.
            LabelBFB.Text = Int(RowIndex / LineCount * 100) & "%"
            ToolStripStatusLabelFile.Text = "正在导入水准观测数据并进行水准手簿整理，请稍候..."
            ToolStripStatusLabelINS.Text = Int(RowIndex / LineCount * 100) & "%"
            Me.Refresh()
        Next

        '现在开始填表格剩下一部分
        stationCounter = SectionCount
        For SectionCount = 1 To stationCounter
            CumulativeHeight = 0  '每个测段都要清零一次
            ' Per station, distance adds the mean of the two back distances and the mean of the
            ' two fore distances. Height adds half of each (back − fore) difference, e.g. backs
            ' 1.5000/1.5002 and fores 1.2000/1.2004 add 0.15 + 0.1499 = 0.2999.
            For PointCount = 1 To CezhanSum(SectionCount)
                SectionDistances(SectionCount) = SectionDistances(SectionCount) + (BackDistance1(SectionCount, PointCount) + BackDistance2(SectionCount, PointCount)) / 2 + (ForeDistance1(SectionCount, PointCount) + ForeDistance2(SectionCount, PointCount)) / 2 '测段距离累计
                ElevationHeights(SectionCount) = ElevationHeights(SectionCount) + (BackDiff1(SectionCount, PointCount) - BackElevations1(SectionCount, PointCount)) / 2 + (BackDiff2(SectionCount, PointCount) - BackElevations2(SectionCount, PointCount)) / 2 '测段高差累计
                ' AddData runs with SectionCount and PointCount on the current station, after the
                ' running totals already include it.
                AddData()
            Next
            ' The section type comes from its first station's pattern: BFFB gives "1", FBBF gives
            ' "2", and any other pattern leaves it empty.
            If ObservationPattern(SectionCount, 1) = "BFFB" Then
                LineType(SectionCount) = "1"
            End If
            If ObservationPattern(SectionCount, 1) = "FBBF" Then
                LineType(SectionCount) = "2"
            End If
        Next
        ' A For loop leaves its variable one past the limit, so this restores the section total.
        SectionCount = SectionCount - 1 '测段循环加1次致m=m+1
        For RowIndex = 1 To SectionCount '总测段总数
            With MyMsFlexGridArray(RowIndex)
                ' Totals go in each grid's last row. Setting Row and Col before CellFontBold picks
                ' the cell that is made bold.
                endRow = .Rows - 1
                .TextMatrix(endRow, 0) = "测段"
                .TextMatrix(endRow, 1) = "∑D"
                .Row = endRow
                .Col = 1
                .CellFontBold = True
                ' Distances are summed in metres and shown in kilometres with four decimals, e.g.
                ' 1234.5 m gives "1.2345 Km".
                .TextMatrix(endRow, 2) = Format(SectionDistances(RowIndex) / 1000, "#0.0000") & " Km"
                .Row = endRow
                .Col = 2
                .CellFontBold = True
                .TextMatrix(endRow, 3) = Format(SectionDistances(RowIndex) / 1000, "#0.0000") & " Km"
                .Row = endRow
                .Col = 3
                .CellFontBold = True

                .TextMatrix(endRow, 4) = "  ∑H"
                .Row = endRow
                .Col = 4
                .CellFontBold = True
                .TextMatrix(endRow, 5) = Format(ElevationHeights(RowIndex), "#0.000000") & " M "
                .Row = endRow
                .Col = 5
                .CellFontBold = True
                ' Val reads the leading number of the formatted text, so "0.299900 M " gives
                ' 0.2999 > 0 and the cell is rewritten with a "+" sign. Zero and negative totals
                ' keep the plain format.
                If Val(.TextMatrix(endRow, 5)) > 0 Then
                    .TextMatrix(endRow, 5) = Format(ElevationHeights(RowIndex), "+#0.000000") & " M "
                End If
                .TextMatrix(endRow, 6) = Format(ElevationHeights(RowIndex), "#0.000000") & " M "
                .Row = endRow
                .Col = 6
                .CellFontBold = True
                If Val(.TextMatrix(endRow, 6)) > 0 Then
                    .TextMatrix(endRow, 6) = Format(ElevationHeights(RowIndex), "+#0.000000") & " M "
                End If
                .TextMatrix(endRow, 7) = Format(ElevationHeights(RowIndex), "#0.000000")
                .Row = endRow
                .Col = 7
                .CellFontBold = True
                If Val(.TextMatrix(endRow, 7)) > 0 Then
                    .TextMatrix(endRow, 7) = Format(ElevationHeights(RowIndex), "+#0.000000")
                End If
                .MergeRow(endRow) = True
            End With
            GCYuan(RowIndex) = "[观测员]"
        Next
        ' The header fields below show only the first section's values.
        GroupBox5.Text = "测段路线 (" & SectionCount & "条)"
        TxtYQType.Text = "Trimble Dini03"
        TxtInstrumentGrade.Text = YQType
        TxtInstrumentNumber.Text = InstrumentGrade
        ' Type "1" gives 往测 and "2" gives 返测; any other value leaves the text box as it was.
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
        TxtWendu.Text = Wendu(1) & "℃"
        TxtDate.Text = GuanCeRiqi(1)
        TxtStarTime.Text = StarTime(1)
        TxtEndTime.Text = EndTime(1)
        InstrumentType = 4
        '显示内容
        ListBox1.Focus()
        ' Selecting index 0 needs at least one End-Line entry in ListBox1; with none, the
        ' assignment throws and control goes to L1.
        ListBox1.SelectedIndex = 0
        ToolStripStatusProgressBarBFB.Value = 0
        ToolStripStatusLabelINS.Text = "INS"
        ' Keeps normal completion from falling into the error handler.
        Exit Sub
L1:
        ' write is already Nothing once copying finished, so it is closed here only when the error
        ' happened during the first pass.
        If write IsNot Nothing Then write.Close()
        If read3 IsNot Nothing Then read3.Close()
        ReleaseTempFile(read1, Wenjianming)
        MsgBox("观测文件格式有错误！", MsgBoxStyle.Critical, "错误文件")
    End Sub

End Class
