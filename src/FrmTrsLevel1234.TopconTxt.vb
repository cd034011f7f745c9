' Imports a Topcon leveling text export into the form's per-section arrays and builds one flex
' grid per section. OpenTopconTXT keeps only the header, job, end and long reading lines, writing
' them to TPL.TMP. It drops entries cancelled by "Operation Error" and rewrites the temp file. It
' then reads that file back section by section, four lines per station, parsing fixed columns into
' the back and fore arrays, and makes a second pass for job headers, grids and station counts.
' Section sums follow, written into each grid's last row, and section 1 fills the form's text
' boxes.
Imports System.IO

Partial Public Class FrmTrsLevel1234
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Arrays here are 1-based; index 0 is never filled. SectionCount, LineCount, PointCount and
    ''' the result arrays are not declared in this method, so they are shared with AddTital and
    ''' AddData.
    ''' </summary>
    Private Sub OpenTopconTXT()
        Dim dtST() As String
        ' Any run-time error jumps to tt, which shows the message, closes the reader and tries to
        ' remove TPL.TMP. Whatever was filled stays.
        On Error GoTo tt

        SectionCount = 0 '测段和测站计数器归零
        LineCount = 0 '数据行数归零

        ' Every raw line is loaded into shujuhang first, so the filter below can index lines
        ' freely.
        Dim readText As New StreamReader(FileName) '读取插入文档
        Do Until readText.EndOfStream '文本尾部
            LineCount += 1
            ReDim Preserve shujuhang(LineCount)
            shujuhang(LineCount) = readText.ReadLine
        Loop
        readText.Close()


        ' The temp file sits in the folder of the file picked in OpenFileDialog1.
        Dim COMPASXSTR = System.IO.Path.GetDirectoryName(OpenFileDialog1.FileName) & "\TPL.TMP"

        Dim readTextM As New StreamWriter(COMPASXSTR, False)
        For RowIndex = 1 To LineCount
            ' Header tests use fixed columns of the untrimmed line, while the kept copy is
            ' trimmed. Station reading lines are kept only by being longer than 75 characters.
            If Microsoft.VisualBasic.Strings.Left(Trim(shujuhang(RowIndex)), 8) = "Leveling" Or Mid(shujuhang(RowIndex), 4, 4) = "JOB#" Or Mid(shujuhang(RowIndex), 4, 4) = "END " Or Mid(shujuhang(RowIndex), 2, 9) = "Operation" Or Len(shujuhang(RowIndex)) > 75 Then
                readTextM.WriteLine(Trim(shujuhang(RowIndex)))
            End If
        Next
        readTextM.Close()

        LineCount = 0
        readText = New StreamReader(COMPASXSTR, False) '读取插入文档
        Do Until readText.EndOfStream '文本尾部
            LineCount += 1
            ReDim Preserve dtST(LineCount)
            dtST(LineCount) = Trim(readText.ReadLine)
            ' Reading stops at the first blank line, and that blank entry is kept at index
            ' LineCount as an end marker.
            If Trim(dtST(LineCount)) = "" Then Exit Do
        Loop
        readText.Close()

        Dim dtST2() As String
        ' One spare slot past LineCount is never written, so it stays Nothing, which VB compares
        ' equal to "", and the write loop below is certain to stop.
        ReDim dtST2(LineCount + 1)
        Dim kk = 1
        For RowIndex = 1 To LineCount
            ' The error line is stored and kk steps back one, so the next line overwrites the
            ' entry kept before the error. Example: A, B, "Operation Error", C leaves A then C in
            ' slots 1 and 2.
            If dtST(RowIndex) = "Operation Error" Then
                dtST2(kk) = dtST(RowIndex)
                kk = kk - 1
            Else
                dtST2(kk) = dtST(RowIndex)
                kk = kk + 1
            End If
        Next

        LineCount = 0
        Dim readTextM1 As New StreamWriter(COMPASXSTR, False)
        ' The compacted lines overwrite the temp file up to and including the first empty entry,
        ' and LineCount becomes that entry's index.
        Do
            LineCount += 1
            readTextM1.WriteLine(Trim(dtST2(LineCount)))
            If dtST2(LineCount) = "" Then Exit Do
        Loop
        readTextM1.Close()

        For RowIndex = 1 To LineCount
            dataSTR = Microsoft.VisualBasic.Strings.Left(dtST2(RowIndex), 8)
            Select Case dataSTR
                Case "Leveling"
                    kk = 0
                    SectionCount = SectionCount + 1
                    ReDim Preserve CezhanSum(SectionCount)
                Case Else
                    kk = kk + 1
            End Select
            ' Set on every row, so the last row before the next "Leveling" fixes the count.
            ' Example: JOB#, 8 reading lines and END give kk = 10, so Int(8 / 4) = 2 stations. A
            ' trailing blank makes kk 11, and the result is still 2.
            CezhanSum(SectionCount) = Int((kk - 2) / 4)
        Next

        '定义线路数组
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

        '定义数据库数组
        ReDim BiaoChiNum(SectionCount)
        ' Station arrays use LineCount as their second bound. A section never has more stations
        ' than there are lines, so every station index fits.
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

        Dim human1(LineCount + 1) As String
        Dim human2(LineCount + 1) As String
        Dim human3(LineCount + 1) As String
        Dim human4(LineCount + 1) As String
        ObservationPattern(1, 1) = ""
        SectionDistances(1) = 0 '测段距离累加（总和）
        ElevationHeights(1) = 0 '测段高差累加（总和）

        ToolStripStatusProgressBarBFB.Minimum = 0
        ToolStripStatusProgressBarBFB.Maximum = LineCount

        ' Each section in the temp file is a Leveling line, a JOB# line, four lines per station
        ' and an END line.
        readText = New StreamReader(COMPASXSTR, True) '读取插入文档
        For RowIndex = 1 To SectionCount
            ' The second read skips the JOB# line. An empty result means the lines ran out, so
            ' parsing ends early.
            dataSTR = readText.ReadLine
            dataSTR = readText.ReadLine
            If dataSTR = "" Then Exit For
            For ColumnCursor = 1 To CezhanSum(RowIndex)

                human1(ColumnCursor) = readText.ReadLine
                human2(ColumnCursor) = readText.ReadLine
                human3(ColumnCursor) = readText.ReadLine
                human4(ColumnCursor) = readText.ReadLine

                ' Indexes 0 to 2 read each line by its blank columns. Index 3 uses a fixed line
                ' order instead.
                If ComboBox4.SelectedIndex < 3 Then
                    Dim BackDistStr1, ForeDistStr1, BackReadStr1, ForeReadStr1 As String
                    Dim BackDistStr2, ForeDistStr2, BackReadStr2, ForeReadStr2 As String
                    Dim BackDistStr3, ForeDistStr3, BackReadStr3, ForeReadStr3 As String
                    Dim BackDistStr4, ForeDistStr4, BackReadStr4, ForeReadStr4 As String
                    '带尺1
                    BackDistStr1 = Mid(human1(ColumnCursor), 16, 7)
                    ForeDistStr1 = Mid(human1(ColumnCursor), 26, 7)
                    BackReadStr1 = Mid(human1(ColumnCursor), 34, 7)
                    ForeReadStr1 = Mid(human1(ColumnCursor), 41, 7)
                    If Trim(BackDistStr1) = "" Then
                        ForePointIds(RowIndex, ColumnCursor) = Trim(Microsoft.VisualBasic.Strings.Left(human1(ColumnCursor), 11))
                        ForeDistance1(RowIndex, ColumnCursor) = Val(ForeDistStr1)
                        BackElevations1(RowIndex, ColumnCursor) = Val(ForeReadStr1)
                        ObservationPattern(RowIndex, ColumnCursor) = ObservationPattern(RowIndex, ColumnCursor) & "F"
                    Else
                        If Trim(ForeDistStr1) = "" Then
                            BackPointIds(RowIndex, ColumnCursor) = Trim(Microsoft.VisualBasic.Strings.Left(human1(ColumnCursor), 11))
                            BackDistance1(RowIndex, ColumnCursor) = Val(BackDistStr1)
                            BackDiff1(RowIndex, ColumnCursor) = Val(BackReadStr1)
                            ObservationPattern(RowIndex, ColumnCursor) = ObservationPattern(RowIndex, ColumnCursor) & "B"
                        End If
                    End If

                    '带尺2
                    BackDistStr2 = Mid(human2(ColumnCursor), 16, 7)
                    ForeDistStr2 = Mid(human2(ColumnCursor), 26, 7)
                    BackReadStr2 = Mid(human2(ColumnCursor), 34, 7)
                    ForeReadStr2 = Mid(human2(ColumnCursor), 41, 7)
                    If Trim(BackDistStr2) = "" Then
                        ForePointIds(RowIndex, ColumnCursor) = Trim(Microsoft.VisualBasic.Strings.Left(human2(ColumnCursor), 11))
                        ForeDistance1(RowIndex, ColumnCursor) = Val(ForeDistStr2)
                        BackElevations1(RowIndex, ColumnCursor) = Val(ForeReadStr2)
                        ObservationPattern(RowIndex, ColumnCursor) = ObservationPattern(RowIndex, ColumnCursor) & "F"
                    Else
                        If Trim(ForeDistStr2) = "" Then
                            BackPointIds(RowIndex, ColumnCursor) = Trim(Microsoft.VisualBasic.Strings.Left(human2(ColumnCursor), 11))
                            BackDistance1(RowIndex, ColumnCursor) = Val(BackDistStr2)
                            BackDiff1(RowIndex, ColumnCursor) = Val(BackReadStr2)
                            ObservationPattern(RowIndex, ColumnCursor) = ObservationPattern(RowIndex, ColumnCursor) & "B"
                        End If
                    End If

                    '带尺3
                    BackDistStr3 = Mid(human3(ColumnCursor), 16, 7)
                    ForeDistStr3 = Mid(human3(ColumnCursor), 26, 7)
                    BackReadStr3 = Mid(human3(ColumnCursor), 34, 7)
                    ForeReadStr3 = Mid(human3(ColumnCursor), 41, 7)
                    If Trim(BackDistStr3) = "" Then
                        ForePointIds(RowIndex, ColumnCursor) = Trim(Microsoft.VisualBasic.Strings.Left(human3(ColumnCursor), 11))
                        ForeDistance2(RowIndex, ColumnCursor) = Val(ForeDistStr3)
                        BackElevations2(RowIndex, ColumnCursor) = Val(ForeReadStr3)
                        ObservationPattern(RowIndex, ColumnCursor) = ObservationPattern(RowIndex, ColumnCursor) & "F"
                    Else
                        If Trim(ForeDistStr3) = "" Then
                            BackPointIds(RowIndex, ColumnCursor) = Trim(Microsoft.VisualBasic.Strings.Left(human3(ColumnCursor), 11))
                            BackDistance2(RowIndex, ColumnCursor) = Val(BackDistStr3)
                            BackDiff2(RowIndex, ColumnCursor) = Val(BackReadStr3)
                            ObservationPattern(RowIndex, ColumnCursor) = ObservationPattern(RowIndex, ColumnCursor) & "B"
                            EndP(RowIndex) = BackPointIds(RowIndex, ColumnCursor)
                        End If
                    End If
                    '带尺4
                    BackDistStr4 = Mid(human4(ColumnCursor), 16, 7)
                    ForeDistStr4 = Mid(human4(ColumnCursor), 26, 7)
                    BackReadStr4 = Mid(human4(ColumnCursor), 34, 7)
                    ForeReadStr4 = Mid(human4(ColumnCursor), 41, 7)
                    ' The fourth line tests the fore distance first. A line with both distances
                    ' blank is therefore taken as a back line here, while the first three lines
                    ' take such a line as a fore line.
                    If Trim(ForeDistStr4) = "" Then
                        BackPointIds(RowIndex, ColumnCursor) = Trim(Microsoft.VisualBasic.Strings.Left(human4(ColumnCursor), 11))
                        BackDistance2(RowIndex, ColumnCursor) = Val(BackDistStr4)
                        BackDiff2(RowIndex, ColumnCursor) = Val(BackReadStr4)
                        ObservationPattern(RowIndex, ColumnCursor) = ObservationPattern(RowIndex, ColumnCursor) & "B"
                    Else
                        If Trim(BackDistStr4) = "" Then
                            ForePointIds(RowIndex, ColumnCursor) = Trim(Microsoft.VisualBasic.Strings.Left(human4(ColumnCursor), 11))
                            ForeDistance2(RowIndex, ColumnCursor) = Val(ForeDistStr4)
                            BackElevations2(RowIndex, ColumnCursor) = Val(ForeReadStr4)
                            ObservationPattern(RowIndex, ColumnCursor) = ObservationPattern(RowIndex, ColumnCursor) & "F"
                        End If
                    End If

                    ' After every station, the section's end point becomes that station's fore
                    ' point id, so the last station decides EndP.
                    EndP(RowIndex) = ForePointIds(RowIndex, ColumnCursor)

                ElseIf ComboBox4.SelectedIndex = 3 Then
                    Dim LIDgeshi As String
                    Dim ChaoDuan, LiShiJia, LiShiChaZhi, StarGaoChengZhi As String
                    Dim BiaochiHeiMianStr, BiaochiHongMianStr As String
                    Dim ComdataSTR3 As String
                    LIDgeshi = Mid(human1(ColumnCursor), 16, 7)
                    LiShiJia = Mid(human1(ColumnCursor), 34, 7)
                    ComdataSTR3 = Mid(human2(ColumnCursor), 16, 7)
                    LiShiChaZhi = Mid(human2(ColumnCursor), 34, 7)
                    BiaochiHeiMianStr = Mid(human3(ColumnCursor), 26, 7)
                    StarGaoChengZhi = Mid(human3(ColumnCursor), 42, 7)
                    BiaochiHongMianStr = Mid(human4(ColumnCursor), 26, 7)
                    ChaoDuan = Mid(human4(ColumnCursor), 42, 7)

                    BackPointIds(RowIndex, ColumnCursor) = Trim(Microsoft.VisualBasic.Strings.Left(human1(ColumnCursor), 11))
                    BackDistance1(RowIndex, ColumnCursor) = Val(LIDgeshi)
                    BackDiff1(RowIndex, ColumnCursor) = Val(LiShiJia)
                    BackPointIds(RowIndex, ColumnCursor) = Trim(Microsoft.VisualBasic.Strings.Left(human2(ColumnCursor), 11))
                    BackDistance2(RowIndex, ColumnCursor) = Val(ComdataSTR3)
                    BackDiff2(RowIndex, ColumnCursor) = Val(LiShiChaZhi)
                    ForePointIds(RowIndex, ColumnCursor) = Trim(Microsoft.VisualBasic.Strings.Left(human3(ColumnCursor), 11))
                    ForeDistance1(RowIndex, ColumnCursor) = Val(BiaochiHeiMianStr)
                    BackElevations1(RowIndex, ColumnCursor) = Val(StarGaoChengZhi)
                    ForePointIds(RowIndex, ColumnCursor) = Trim(Microsoft.VisualBasic.Strings.Left(human4(ColumnCursor), 11))
                    ForeDistance2(RowIndex, ColumnCursor) = Val(BiaochiHongMianStr)
                    BackElevations2(RowIndex, ColumnCursor) = Val(ChaoDuan)
                    EndP(RowIndex) = ForePointIds(RowIndex, ColumnCursor)
                    ObservationPattern(RowIndex, ColumnCursor) = "BBFF"
                End If
            Next ColumnCursor
            ' Skips the section's END line so the next pass starts at its Leveling line.
            dataSTR = readText.ReadLine
            ' After the For loop, ColumnCursor is CezhanSum + 1, so the slot just past the last
            ' station is blanked.
            ObservationPattern(RowIndex, ColumnCursor) = ""
            GCYuan(RowIndex) = "[观测员]"
        Next RowIndex
        readText.Close()

        ' The temp file is deleted on success. The error path checks that the file exists before
        ' deleting it.
        Kill(COMPASXSTR)

        SectionCount = 0
        kk = 0
        ToolStripStatusProgressBarBFB.Maximum = LineCount
        For RowIndex = 1 To LineCount
            Application.DoEvents()
            ' The second pass walks dtST2 in memory and recounts sections from zero, so
            ' SectionCount matches the first pass only when both see the same Leveling lines.
            dataSTR = Microsoft.VisualBasic.Strings.Left(dtST2(RowIndex), 4)
            Select Case dataSTR
                Case "Leve"
                    CumulativeHeight = 0
                    kk = 1
                    SectionCount = SectionCount + 1
                    ' Each new grid is added to the form and then moved into GroupBoxGRID. All
                    ' grids share the same position and size.
                    Dim MyMsFlexGrid As New AxMSFlexGridLib.AxMSFlexGrid
                    ReDim Preserve MyMsFlexGridArray(SectionCount)
                    Me.Controls.Add(MyMsFlexGrid)
                    MyMsFlexGridArray(SectionCount) = MyMsFlexGrid
                    MyMsFlexGridArray(SectionCount).Parent = GroupBoxGRID
                    MyMsFlexGridArray(SectionCount).Top = 22
                    MyMsFlexGridArray(SectionCount).Left = 450
                    MyMsFlexGridArray(SectionCount).Width = 880
                    MyMsFlexGridArray(SectionCount).Height = 800
                    Call AddTital()

                    If ComboBox4.SelectedIndex = 0 Then CLDengji(SectionCount) = "1等"
                    If ComboBox4.SelectedIndex = 1 Then CLDengji(SectionCount) = "2等"
                    If ComboBox4.SelectedIndex = 2 Then CLDengji(SectionCount) = "3等"
                    If ComboBox4.SelectedIndex = 3 Then CLDengji(SectionCount) = "4等"
                    ' Tolerances are copied per section from the text boxes. Val turns non-numeric
                    ' text into 0.
                    MaxSightDistance(SectionCount) = Val(TxtSightLength.Text)
                    ForeBackDifferences(SectionCount) = Val(TxtPlannedLength.Text)
                    ActualMileages(SectionCount) = Val(TxtActualMileage.Text)
                    MaxBlackRedReadingDiff(SectionCount) = Val(TxtDSC.Text)
                    MaxBlackRedHeightDiff(SectionCount) = Val(TxtHeightDiffTotal.Text)
                Case "JOB#"
                    ' JOB# lines carry fixed fields: name at 6, start point at 26, date at 34 and
                    ' start time at 46.
                    LineName(SectionCount) = Trim(Mid(dtST2(RowIndex), 6, 8))
                    StarP(SectionCount) = Trim(Mid(dtST2(RowIndex), 26, 8))
                    GuanCeRiqi(SectionCount) = Trim(Mid(dtST2(RowIndex), 34, 10))
                    StarTime(SectionCount) = Trim(Mid(dtST2(RowIndex), 46, 5))
                    GCYuan(SectionCount) = "[观测员]"
                Case "END "
                    EndTime(SectionCount) = Microsoft.VisualBasic.Strings.Right(dtST2(RowIndex), 5)
                    ' The list row is tab-separated. EndP was set by the parse loop above, so it
                    ' is already filled here.
                    ListBox1.Items.Add(LineName(SectionCount) & Chr(9) & "  " & CLDengji(SectionCount) & Chr(9) & StarP(SectionCount) & Chr(9) & EndP(SectionCount))
                    GroupBox5.Text = "测段路线 (" & CStr(SectionCount) & "条)"
                    YQName = "TopCON DL"
                Case Else
                    kk = kk + 1
            End Select
            ' kk starts at 1 on the Leveling line, and the JOB# and END lines do not add to it.
            ' Example: 8 reading lines give kk = 9, and Int(9 / 4) = 2, matching the first count.
            CezhanSum(SectionCount) = Int(kk / 4)
            ToolStripStatusProgressBarBFB.Value = RowIndex
            LabelBFB.Text = Int((RowIndex / LineCount) * 100) & "%"
            ToolStripStatusLabelFile.Text = "正在导入水准观测数据并进行水准手簿整理，请稍候..."
            ToolStripStatusLabelINS.Text = Int((RowIndex / LineCount) * 100) & "%"
            Me.Refresh()
        Next
        ' kk keeps the count because SectionCount is reused as the loop variable. The loop leaves
        ' it at kk + 1, which the later step back corrects.
        kk = SectionCount
        For SectionCount = 1 To kk
            CumulativeHeight = 0
            For PointCount = 1 To CezhanSum(SectionCount)
                ' Each station adds the mean of its two back distances plus the mean of its two
                ' fore distances.
                SectionDistances(SectionCount) = SectionDistances(SectionCount) + (BackDistance1(SectionCount, PointCount) + BackDistance2(SectionCount, PointCount)) / 2 + (ForeDistance1(SectionCount, PointCount) + ForeDistance2(SectionCount, PointCount)) / 2
                ' Each station adds the mean of the two back-minus-fore differences. Example: back
                ' 1.5000 and 1.5002 with fore 1.2000 and 1.2002 adds 0.15 + 0.15 = 0.3.
                ElevationHeights(SectionCount) = ElevationHeights(SectionCount) + (BackDiff1(SectionCount, PointCount) - BackElevations1(SectionCount, PointCount)) / 2 + (BackDiff2(SectionCount, PointCount) - BackElevations2(SectionCount, PointCount)) / 2
                ' AddData runs once per station, with SectionCount and PointCount set to that
                ' section and station.
                Call AddData()
            Next PointCount
            ' Direction comes from the section's first reading line. A blank fore distance
            ' gives "1" and a blank back distance gives "2".
            If Trim(Mid(SectionFirstReading(dtST2, SectionCount), 26, 7)) = "" Then
                LineType(SectionCount) = "1"
            End If
            If Trim(Mid(SectionFirstReading(dtST2, SectionCount), 16, 7)) = "" Then
                LineType(SectionCount) = "2"
            End If
        Next SectionCount

        SectionCount = SectionCount - 1
        For RowIndex = 1 To SectionCount
            With MyMsFlexGridArray(RowIndex)
                endRow = .Rows - 1
                .set_TextMatrix(endRow, 0, "测段")
                .set_TextMatrix(endRow, 1, "∑D")
                .Row = endRow
                .Col = 1
                .CellFontBold = True

                ' Distances are divided by 1000, so 1234.5 becomes "1.2345 Km". The same value
                ' goes into columns 2 and 3.
                .set_TextMatrix(endRow, 2, Format((SectionDistances(RowIndex) / 1000), "#0.0000") & " Km")
                .Row = endRow
                .Col = 2
                .CellFontBold = True

                .set_TextMatrix(endRow, 3, Format((SectionDistances(RowIndex) / 1000), "#0.0000") & " Km")
                .Row = endRow
                .Col = 3
                .CellFontBold = True

                .set_TextMatrix(endRow, 4, "  ∑H")
                .Row = endRow
                .Col = 4
                .CellFontBold = True

                .set_TextMatrix(endRow, 5, Format(ElevationHeights(RowIndex), "#0.000000") & " M ")
                .Row = endRow
                .Col = 5
                .CellFontBold = True
                ' Val reads the leading number of "0.300000 M ", so positive totals are rewritten
                ' with a "+" sign. Negative totals keep their own sign, and zero gets none.
                If Val(.get_TextMatrix(endRow, 5)) > 0 Then .set_TextMatrix(endRow, 5, Format(ElevationHeights(RowIndex), "+#0.000000") & " M ")
                .set_TextMatrix(endRow, 6, Format(ElevationHeights(RowIndex), "#0.000000") & " M ")
                .Row = endRow
                .Col = 6
                .CellFontBold = True
                If Val(.get_TextMatrix(endRow, 6)) > 0 Then .set_TextMatrix(endRow, 6, Format(ElevationHeights(RowIndex), "+#0.000000") & " M ")

                .set_TextMatrix(endRow, 7, Format(ElevationHeights(RowIndex), "#0.000000"))
                .Row = endRow
                .Col = 7
                .CellFontBold = True
                If Val(.get_TextMatrix(endRow, 7)) > 0 Then .set_TextMatrix(endRow, 7, Format(ElevationHeights(RowIndex), "+#0.000000"))

                ' Merging lets equal adjacent cells in the summary row display as one.
                .set_MergeRow(endRow, True)
            End With

        Next RowIndex
        GroupBox5.Text = "测段路线 (" & CStr(SectionCount) & "条)"
        TxtYQType.Text = "TopCON DL"
        TxtInstrumentGrade.Text = YQType
        TxtInstrumentNumber.Text = InstrumentGrade
        ' Direction is shown for section 1 only. If LineType is neither "1" nor "2", the text box
        ' is left as it was.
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
        InstrumentType = 4
        ListBox1.Focus()
        ' With no sections this raises an error, and On Error jumps to tt.
        ListBox1.SelectedIndex = 0

        ToolStripStatusProgressBarBFB.Value = 0
        ToolStripStatusLabelINS.Text = "INS"
        ' Exit Sub keeps the success path from running into the handler.
        Exit Sub
tt:
        MsgBox(Err.Description, MsgBoxStyle.Exclamation)
        ' Any arrays and grids filled before the error are kept.
        ReleaseTempFile(readText, COMPASXSTR)
    End Sub

    ''' <summary>
    ''' Any exception during cleanup is swallowed, so the error handler cannot raise a second error.
    ''' </summary>
    Private Sub ReleaseTempFile(ByVal reader As StreamReader, ByVal tempFile As String)
        Try
            If reader IsNot Nothing Then reader.Close()
            ' Deletion checks File.Exists first, so a temp file already removed by Kill is
            ' skipped.
            If tempFile <> "" AndAlso File.Exists(tempFile) Then File.Delete(tempFile)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns the first reading line of the given section: the line two after that section's
    ''' Leveling line, past the JOB# line.
    ''' </summary>
    Private Function SectionFirstReading(ByVal lines() As String, ByVal section As Integer) As String
        Dim found As Integer = 0
        ' Stopping at Length - 3 keeps i + 2 within the last index of the array.
        For i As Integer = 1 To lines.Length - 3
            If Microsoft.VisualBasic.Strings.Left(lines(i), 8) = "Leveling" Then
                found += 1
                If found = section Then Return lines(i + 2)
            End If
        Next
        ' When no such section exists, the result is "". Both column tests then find blanks, the
        ' second one wins, and LineType becomes "2".
        Return ""
    End Function

End Class
