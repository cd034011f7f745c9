' Builds and checks one station's four-row block in the section grid for a two-reading leveling
' record. Each block starts at row PointCount*4, and column 0 holds the station number. AddData
' reads the shared per-section and per-station arrays, writes distances, readings and height
' differences, marks limit breaches in red with a remark in column 10, and adds the station's mean
' height difference to CumulativeHeight. It needs the previous station's block to be filled
' already. The two button handlers only show a message box.
Option Strict Off
Option Explicit On

Imports System.Math
Imports System.Text.Encoding
Imports System.Array
Partial Public Class FrmTrsLevel1234
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Call once per station, in order, with SectionCount and PointCount set. Later stations read
    ''' this block's cumulative distance difference, and every call adds to CumulativeHeight, so
    ''' calling it twice for the same station counts that height twice.
    ''' </summary>
    Public Sub AddData()
        With MyMsFlexGridArray(SectionCount)
            ' The grid ends one row past this block, so .Rows - 2 is the block's last row
            ' (PointCount*4 + 3), where the whole-station remarks are written.
            .Rows = (PointCount * 4) + 5
            .TextMatrix((PointCount * 4) + 0, 0) = PointCount
            .TextMatrix((PointCount * 4) + 1, 0) = PointCount
            .TextMatrix((PointCount * 4) + 2, 0) = PointCount
            .TextMatrix((PointCount * 4) + 3, 0) = PointCount
            ' Row 2 of columns 1 and 2 holds the back and fore sight distances, each half the sum
            ' of two distance readings, shown with one decimal.
            .TextMatrix((PointCount * 4) + 2, 1) = Format(Val(BackDistance1(SectionCount, PointCount) + BackDistance2(SectionCount, PointCount)) / 2, "#0.0")
            .TextMatrix((PointCount * 4) + 2, 2) = Format(Val(ForeDistance1(SectionCount, PointCount) + ForeDistance2(SectionCount, PointCount)) / 2, "#0.0")
            If Val(.TextMatrix((PointCount * 4) + 2, 1)) > MaxSightDistance(SectionCount) Then
                .Row = (PointCount * 4) + 2 : .Col = 1 : .CellForeColor = Color.Red
                ' Column 10 holds one remark per row, so a fore-distance breach replaces a
                ' back-distance remark on the same row.
                .TextMatrix((PointCount * 4) + 2, 10) = "后视距超限"
            End If
            If Val(.TextMatrix((PointCount * 4) + 2, 2)) > MaxSightDistance(SectionCount) Then
                .Row = (PointCount * 4) + 2 : .Col = 2 : .CellForeColor = Color.Red
                .TextMatrix((PointCount * 4) + 2, 10) = "前视距超限"
            End If
            ' The per-station distance difference is back minus fore, read back from the formatted
            ' cells, for example 30.3 - 29.8 = +0.5. The second format only adds a "+" when the
            ' value is zero or more.
            .TextMatrix((PointCount * 4) + 3, 1) = Format(Val(.TextMatrix((PointCount * 4) + 2, 1)) - Val(.TextMatrix((PointCount * 4) + 2, 2)), "#0.0")
            If Val(.TextMatrix((PointCount * 4) + 3, 1)) >= 0 Then .TextMatrix((PointCount * 4) + 3, 1) = Format(Val(.TextMatrix((PointCount * 4) + 2, 1)) - Val(.TextMatrix((PointCount * 4) + 2, 2)), "+#0.0")
            ' The running difference adds this station's difference to the previous block's row 3,
            ' column 2, for example +0.5 + (-1.2) = -0.7. This is why the previous station must
            ' already be in the grid.
            .TextMatrix((PointCount * 4) + 3, 2) = Format(Val(.TextMatrix((PointCount * 4) + 3, 1)) + Val(.TextMatrix(((PointCount - 1) * 4) + 3, 2)), "#0.0")
            If Val(.TextMatrix((PointCount * 4) + 3, 2)) >= 0 Then .TextMatrix((PointCount * 4) + 3, 2) = Format(Val(.TextMatrix((PointCount * 4) + 3, 1)) + Val(.TextMatrix(((PointCount - 1) * 4) + 3, 2)), "+#0.0")
            If Math.Abs(Val(.TextMatrix((PointCount * 4) + 3, 1))) > ForeBackDifferences(SectionCount) Then
                .Row = (PointCount * 4) + 3 : .Col = 1 : .CellForeColor = Color.Red
                .TextMatrix((PointCount * 4) + 3, 10) = "前后视距差超限"
            End If
            ' ActualMileages(SectionCount) is the limit for the running distance difference.
            If Math.Abs(Val(.TextMatrix((PointCount * 4) + 3, 2))) > ActualMileages(SectionCount) Then
                .Row = (PointCount * 4) + 3 : .Col = 2 : .CellForeColor = Color.Red
                .TextMatrix((PointCount * 4) + 3, 10) = "视距累计差超限"
            End If
            .TextMatrix((PointCount * 4) + 0, 3) = "后(" & BackPointIds(SectionCount, PointCount) & ")"
            .TextMatrix((PointCount * 4) + 1, 3) = "前(" & ForePointIds(SectionCount, PointCount) & ")"
            .TextMatrix((PointCount * 4) + 2, 3) = "后－前"
            ' Columns 4 and 5 are the two reading sets. In each set, row 0 is the back reading,
            ' row 1 the fore reading, and row 2 is back minus fore.
            .TextMatrix((PointCount * 4) + 0, 4) = Format(Val(BackDiff1(SectionCount, PointCount)), "#0.00000")
            .TextMatrix((PointCount * 4) + 1, 4) = Format(Val(BackElevations1(SectionCount, PointCount)), "#0.00000")
            .TextMatrix((PointCount * 4) + 0, 5) = Format(Val(BackDiff2(SectionCount, PointCount)), "#0.00000")
            .TextMatrix((PointCount * 4) + 1, 5) = Format(Val(BackElevations2(SectionCount, PointCount)), "#0.00000")
            .TextMatrix((PointCount * 4) + 2, 4) = Format(Val(BackDiff1(SectionCount, PointCount)) - Val(BackElevations1(SectionCount, PointCount)), "#0.00000")
            If Val(.TextMatrix((PointCount * 4) + 2, 4)) >= 0 Then .TextMatrix((PointCount * 4) + 2, 4) = Format(Val(BackDiff1(SectionCount, PointCount)) - Val(BackElevations1(SectionCount, PointCount)), "+#0.00000")
            .TextMatrix((PointCount * 4) + 2, 5) = Format(Val(BackDiff2(SectionCount, PointCount)) - Val(BackElevations2(SectionCount, PointCount)), "#0.00000")
            If Val(.TextMatrix((PointCount * 4) + 2, 5)) >= 0 Then .TextMatrix((PointCount * 4) + 2, 5) = Format(Val(BackDiff2(SectionCount, PointCount)) - Val(BackElevations2(SectionCount, PointCount)), "+#0.00000")
            ' Readings above dushuB or below dushuA are colored red, but no remark is written for
            ' them.
            If Val(.TextMatrix((PointCount * 4) + 0, 4)) > dushuB Or Val(.TextMatrix((PointCount * 4) + 0, 4)) < dushuA Then
                .Row = (PointCount * 4) + 0 : .Col = 4 : .CellForeColor = Color.Red
            End If
            If Val(.TextMatrix((PointCount * 4) + 1, 4)) > dushuB Or Val(.TextMatrix((PointCount * 4) + 1, 4)) < dushuA Then
                .Row = (PointCount * 4) + 1 : .Col = 4 : .CellForeColor = Color.Red
            End If
            If Val(.TextMatrix((PointCount * 4) + 0, 5)) > dushuB Or Val(.TextMatrix((PointCount * 4) + 0, 5)) < dushuA Then
                .Row = (PointCount * 4) + 0 : .Col = 5 : .CellForeColor = Color.Red
            End If
            If Val(.TextMatrix((PointCount * 4) + 1, 5)) > dushuB Or Val(.TextMatrix((PointCount * 4) + 1, 5)) < dushuA Then
                .Row = (PointCount * 4) + 1 : .Col = 5 : .CellForeColor = Color.Red
            End If

            ' Column 6 compares the two sets in thousandths of the reading unit, for example
            ' (1.52345 - 1.52310) * 1000 = +0.35. Rows 0 and 1 are then checked against
            ' MaxBlackRedReadingDiff, and row 2 against MaxBlackRedHeightDiff.
            .TextMatrix((PointCount * 4) + 0, 6) = Format((Val(.TextMatrix((PointCount * 4) + 0, 4)) - Val(.TextMatrix((PointCount * 4) + 0, 5))) * 1000, "#0.00")
            If Val(.TextMatrix((PointCount * 4) + 0, 6)) >= 0 Then .TextMatrix((PointCount * 4) + 0, 6) = Format((Val(.TextMatrix((PointCount * 4) + 0, 4)) - Val(.TextMatrix((PointCount * 4) + 0, 5))) * 1000, "+#0.00")
            .TextMatrix((PointCount * 4) + 1, 6) = Format((Val(.TextMatrix((PointCount * 4) + 1, 4)) - Val(.TextMatrix((PointCount * 4) + 1, 5))) * 1000, "#0.00")
            If Val(.TextMatrix((PointCount * 4) + 1, 6)) >= 0 Then .TextMatrix((PointCount * 4) + 1, 6) = Format((Val(.TextMatrix((PointCount * 4) + 1, 4)) - Val(.TextMatrix((PointCount * 4) + 1, 5))) * 1000, "+#0.00")
            .TextMatrix((PointCount * 4) + 2, 6) = Format((Val(.TextMatrix((PointCount * 4) + 2, 4)) - Val(.TextMatrix((PointCount * 4) + 2, 5))) * 1000, "#0.00")
            If Val(.TextMatrix((PointCount * 4) + 2, 6)) >= 0 Then .TextMatrix((PointCount * 4) + 2, 6) = Format((Val(.TextMatrix((PointCount * 4) + 2, 4)) - Val(.TextMatrix((PointCount * 4) + 2, 5))) * 1000, "+#0.00")

            If Math.Abs(Val(.TextMatrix((PointCount * 4) + 0, 6))) > MaxBlackRedReadingDiff(SectionCount) Then
                .Row = (PointCount * 4) + 0 : .Col = 6 : .CellForeColor = Color.Red
                .TextMatrix((PointCount * 4) + 0, 10) = "基辅分划读数之差超限"
            End If
            If Math.Abs(Val(.TextMatrix((PointCount * 4) + 1, 6))) > MaxBlackRedReadingDiff(SectionCount) Then
                .Row = (PointCount * 4) + 1 : .Col = 6 : .CellForeColor = Color.Red
                .TextMatrix((PointCount * 4) + 1, 10) = "基辅分划读数之差超限"
            End If
            If Math.Abs(Val(.TextMatrix((PointCount * 4) + 2, 6))) > MaxBlackRedHeightDiff(SectionCount) Then
                .Row = (PointCount * 4) + 2 : .Col = 6 : .CellForeColor = Color.Red
                .TextMatrix((PointCount * 4) + 2, 10) = "基辅分划高差之差超限"
            End If
            ' If the back or fore point id repeats the previous station's id, the previous block's
            ' columns 0–7 are shaded. The previous block is rows (PointCount-1)*4 and up. The
            ' remark goes on this block's last row, and this block takes the previous station's
            ' number.
            If BackPointIds(SectionCount, PointCount - 1) = BackPointIds(SectionCount, PointCount) Or ForePointIds(SectionCount, PointCount - 1) = ForePointIds(SectionCount, PointCount) Then
                For RowIndex = 0 To 3
                    For ColumnCursor = 0 To 7
                        .Row = (PointCount - 1) * 4 + RowIndex : .Col = ColumnCursor : .CellBackColor = Color.GreenYellow
                        .TextMatrix(.Rows - 2, 10) = "重测上一站//单程双转点"
                        .Row = .Rows - 2 : .Col = 10 : .CellForeColor = Color.Red
                    Next
                Next
                .TextMatrix((PointCount * 4) + 0, 0) = PointCount - 1
                .TextMatrix((PointCount * 4) + 1, 0) = PointCount - 1
                .TextMatrix((PointCount * 4) + 2, 0) = PointCount - 1
                .TextMatrix((PointCount * 4) + 3, 0) = PointCount - 1
            End If
            ' Separately from the section limit, a height-difference gap between sets of more than
            ' 10 shades this whole block and asks for its raw data to be checked. That remark
            ' replaces any remark from the step above.
            If Math.Abs(Val(.TextMatrix((PointCount * 4) + 2, 6))) > 10 Then
                For RowIndex = 0 To 3
                    For ColumnCursor = 0 To 7
                        .Row = (PointCount * 4) + RowIndex : .Col = ColumnCursor : .CellBackColor = Color.GreenYellow
                        .TextMatrix(.Rows - 2, 10) = "请检查本站原始数据"
                        .Row = .Rows - 2 : .Col = 10 : .CellForeColor = Color.Red
                    Next
                Next
            End If
            ' The station's mean height difference is the average of the two sets' back-minus-fore
            ' values, for example (+0.12345 + 0.12355) / 2 = +0.123500. It is repeated on all four
            ' rows of column 7.
            .TextMatrix((PointCount * 4) + 0, 7) = Format((Val(.TextMatrix((PointCount * 4) + 2, 4)) + Val(.TextMatrix((PointCount * 4) + 2, 5))) / 2, "#0.000000")
            If Val(.TextMatrix((PointCount * 4) + 0, 7)) >= 0 Then .TextMatrix((PointCount * 4) + 0, 7) = Format((Val(.TextMatrix((PointCount * 4) + 2, 4)) + Val(.TextMatrix((PointCount * 4) + 2, 5))) / 2, "+#0.000000")
            .TextMatrix((PointCount * 4) + 1, 7) = Format((Val(.TextMatrix((PointCount * 4) + 2, 4)) + Val(.TextMatrix((PointCount * 4) + 2, 5))) / 2, "#0.000000")
            If Val(.TextMatrix((PointCount * 4) + 1, 7)) >= 0 Then .TextMatrix((PointCount * 4) + 1, 7) = Format((Val(.TextMatrix((PointCount * 4) + 2, 4)) + Val(.TextMatrix((PointCount * 4) + 2, 5))) / 2, "+#0.000000")
            .TextMatrix((PointCount * 4) + 2, 7) = Format((Val(.TextMatrix((PointCount * 4) + 2, 4)) + Val(.TextMatrix((PointCount * 4) + 2, 5))) / 2, "#0.000000")
            If Val(.TextMatrix((PointCount * 4) + 2, 7)) >= 0 Then .TextMatrix((PointCount * 4) + 2, 7) = Format((Val(.TextMatrix((PointCount * 4) + 2, 4)) + Val(.TextMatrix((PointCount * 4) + 2, 5))) / 2, "+#0.000000")
            .TextMatrix((PointCount * 4) + 3, 7) = Format((Val(.TextMatrix((PointCount * 4) + 2, 4)) + Val(.TextMatrix((PointCount * 4) + 2, 5))) / 2, "#0.000000")
            If Val(.TextMatrix((PointCount * 4) + 3, 7)) >= 0 Then .TextMatrix((PointCount * 4) + 3, 7) = Format((Val(.TextMatrix((PointCount * 4) + 2, 4)) + Val(.TextMatrix((PointCount * 4) + 2, 5))) / 2, "+#0.000000")
            ' CumulativeHeight is form-level state that persists between calls. The formatted
            ' string from row 3 is converted to a number implicitly, which works because Option
            ' Strict is Off. Resetting CumulativeHeight is the caller's job.
            CumulativeHeight = CumulativeHeight + .TextMatrix((PointCount * 4) + 3, 7)
            ' Column 8 shows the running height after this station on all four rows, with a "+"
            ' prefix when it is zero or more.
            .TextMatrix((PointCount * 4) + 0, 8) = Format(CumulativeHeight, "#0.000000")
            If CumulativeHeight >= 0 Then .TextMatrix((PointCount * 4) + 0, 8) = Format(CumulativeHeight, "+#0.000000")
            .TextMatrix((PointCount * 4) + 1, 8) = Format(CumulativeHeight, "#0.000000")
            If CumulativeHeight >= 0 Then .TextMatrix((PointCount * 4) + 1, 8) = Format(CumulativeHeight, "+#0.000000")
            .TextMatrix((PointCount * 4) + 2, 8) = Format(CumulativeHeight, "#0.000000")
            If CumulativeHeight >= 0 Then .TextMatrix((PointCount * 4) + 2, 8) = Format(CumulativeHeight, "+#0.000000")
            .TextMatrix((PointCount * 4) + 3, 8) = Format(CumulativeHeight, "#0.000000")
            If CumulativeHeight >= 0 Then .TextMatrix((PointCount * 4) + 3, 8) = Format(CumulativeHeight, "+#0.000000")
            ' Column 9 copies the station's observation pattern value onto each row of the block.
            .TextMatrix((PointCount * 4) + 0, 9) = ObservationPattern(SectionCount, PointCount)
            .TextMatrix((PointCount * 4) + 1, 9) = ObservationPattern(SectionCount, PointCount)
            .TextMatrix((PointCount * 4) + 2, 9) = ObservationPattern(SectionCount, PointCount)
            .TextMatrix((PointCount * 4) + 3, 9) = ObservationPattern(SectionCount, PointCount)
        End With
    End Sub

    Private Sub ButtonSaveGaoCha_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSaveGaoCha.Click
        ' The handler only shows the message and exits, and On Error Resume Next ignores any error
        ' the message box raises.
        On Error Resume Next
        MsgBox("试用版没有此功能，如果需要此功能，请购买正版", MsgBoxStyle.Exclamation, "温馨提示！")
        Exit Sub
    End Sub
    Private Sub ButtonQCCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonQCCheck.Click
        ' Any error from the message box jumps to L0, the handler's end, so nothing is reported.
        On Error GoTo L0
        MsgBox("试用版没有此功能，如果需要此功能，请购买正版", MsgBoxStyle.Exclamation, "温馨提示！")
        Exit Sub
L0:
    End Sub

End Class
