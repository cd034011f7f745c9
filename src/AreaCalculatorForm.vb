''' <summary>
''' Windows form that holds named points (name, x, y) in an MSFlexGrid, computes the area of the
''' polygon they enclose along with each side's length and azimuth, and writes a text report. Points
''' reach the grid from a comma-separated file through ButtonOpen, from ButtonAdd and ButtonDel, or
''' by typing into MHTxtBox. MHTxtBox is a text box that AxMSFlexGrid1_DblClick lays over the
''' current cell and MHTxtBox_KeyUp moves from cell to cell. ButtonJS reads the grid into the arrays
''' PtName, x and y and builds the report in TxtBoxMJJG, which ButtonSaveJG writes to disk. The
''' counters i, j and n are fields shared by every handler, and the report relies on the value i
''' keeps after a For loop ends.
''' </summary>
Public Class AreaCalculatorForm
    ''' <summary>
    ''' After a For loop ends, i holds one past the upper bound; ButtonJS reads that value to reach
    ''' the closing side and the closing point.
    ''' </summary>
    Dim i, j, n As Short
    ''' <summary>
    ''' Names and coordinates are indexed from 1 to match grid rows, so element 0 stays unused.
    ''' </summary>
    Dim PtName() As String
    Dim x() As Double
    Dim y() As Double
    Dim strPath As String


    Private Sub FrmJXMJJS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error GoTo err

        Call ResizeInit(Me)
        ' Column 0 holds the sequence number, column 1 the point name, and columns 2 and 3 the
        ' coordinates; row 0 is the fixed header.
        With AxMSFlexGrid1
            .Cols = 4
            .TextMatrix(0, 2) = "     X 坐标"
            .TextMatrix(0, 3) = "    Y 坐标"
            .TextMatrix(1, 0) = 1

            ' Widths are in twips, the grid's unit, at 1440 per inch.
            .ColWidth(0) = 600
            .ColWidth(1) = 1200
            .ColWidth(2) = 1600
            .ColWidth(3) = 1500
        End With
        MHTxtBox.Visible = False
        Exit Sub
' Any failure while the grid is set up ends here and reports the missing control file.
err:    MsgBox(" 缺少控件文件 【Msflxgrd.ocx】！  ", 16, "错误信息")
    End Sub

    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Loads points from a text file of name,x,y lines. It reads the file twice: first to count
    ''' lines up to the first blank one, then to parse them. n starts at 1 for the header row, so a
    ''' file of 5 lines gives n = 6; the cap lowers this to 4 grid rows, which hold only the first
    ''' three points.
    ''' </summary>
    Private Sub ButtonOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOpen.Click
        Dim msg(3) As String
        With OpenFileDialog1
            .Title = "请选择坐标文件"
            .Filter = "文本文件(*.txt  *.dat)|*.txt;*.dat|所有文件(*.*)|*.*"
            .FilterIndex = 1
            .ReadOnlyChecked = False
            .RestoreDirectory = True
            strPath = .RestoreDirectory()
            .FileName = ""
        End With
        Dim re As System.IO.StreamReader = Nothing
        Try
            If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dim sR As String = ""
                ' GB2312 decoding lets Chinese point names read correctly.
                re = New System.IO.StreamReader(OpenFileDialog1.FileName, System.Text.Encoding.GetEncoding("gb2312"))
                n = 1
                Do While (re.EndOfStream <> True)
                    sR = re.ReadLine()
                    ' Counting stops at the first blank line, so any lines after it are never
                    ' loaded.
                    If Trim(sR) = "" Then Exit Do
                    n = n + 1
                Loop
                re.Close()
                Dim PtName(n) As String
                Dim x(n), y(n) As Double
                re = New System.IO.StreamReader(OpenFileDialog1.FileName, System.Text.Encoding.GetEncoding("gb2312"))
                If n > 4 Then n = 4                                       ' 显示行大于 4 行无效
                With AxMSFlexGrid1
                    .Rows = n
                    For i = 1 To n - 1
                        ' A line with fewer than three fields indexes past msg, and a non-numeric
                        ' coordinate makes CDbl throw; both end in the Catch. Extra fields are
                        ' ignored.
                        msg = Split(re.ReadLine, ",")
                        PtName(i) = msg(0)
                        x(i) = CDbl(msg(1))
                        y(i) = CDbl(msg(2))
                        .TextMatrix(i, 0) = i
                        .TextMatrix(i, 1) = PtName(i)
                        .TextMatrix(i, 2) = Format(x(i), "#0.000")
                        .TextMatrix(i, 3) = Format(y(i), "#0.000")
                    Next
                End With
                re.Close()
                TxtBoxMJJG.Text = ""
                SetRowColor(AxMSFlexGrid1)
            End If
        Catch ex As Exception
            ' On any read or parse error the reader is closed, the grid is reset through
            ' ButtonClear_Click, and the message is shown.
            If re IsNot Nothing Then re.Close()
            Call ButtonClear_Click(sender, e)
            MessageBox.Show(Me, "打开的坐标文件格式错误，请仔细检查！  ", "错误文件信息", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Writes every grid row as a "name, x, y" line with three decimals, then opens the file in
    ''' Notepad. The text is built before the dialog opens, so an empty or non-numeric coordinate
    ''' cell makes CDbl throw and shows the error without asking for a file name.
    ''' </summary>
    Private Sub ButtonSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSave.Click
        Dim strVb1 As String = ""
        With SaveFileDialog1
            .Title = " 保存坐标文件"
            .Filter = "文本文件(*.txt)|*.txt|数据文件(*.dat)|*.dat|所有文件(*.*)|*.*"
            .FileName = ""
        End With

        Dim ShellID As Double
        Try
            With AxMSFlexGrid1
                n = .Rows - 1
                ReDim PtName(n), x(n), y(n)
                For i = 1 To n
                    PtName(i) = .TextMatrix(i, 1)
                    x(i) = CDbl(.TextMatrix(i, 2))
                    y(i) = CDbl(.TextMatrix(i, 3))
                    strVb1 = strVb1 & PtName(i) & ", " & Format(x(i), "#0.000") & ", " & Format(y(i), "#0.000") & vbCrLf
                Next
            End With
            If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                My.Computer.FileSystem.WriteAllText(SaveFileDialog1.FileName, strVb1, False)
                ' Window style 1 opens Notepad normal and focused; the path is quoted so spaces in
                ' it survive.
                ShellID = Shell("notepad.exe """ & SaveFileDialog1.FileName & """", 1)
            End If
        Catch
            MessageBox.Show(Me, "坐标文件格式错误，请仔细检查！  ", "错误文件信息", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub ButtonAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAdd.Click
        ' AddItem puts its argument in column 0, so each new row is numbered with its own index:
        ' with Rows = 3, the new row 3 gets "3".
        AxMSFlexGrid1.AddItem(AxMSFlexGrid1.Rows)
        SetRowColor(AxMSFlexGrid1)
    End Sub

    ''' <summary>
    ''' Blanks the name and coordinate cells, shrinks the grid to the header plus one row, and
    ''' writes 1 in column 0 of the current row. Any error jumps to err, which ends the handler with
    ''' only part of the grid cleared.
    ''' </summary>
    Private Sub ButtonClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClear.Click
        On Error GoTo err
        With AxMSFlexGrid1
            For i = 1 To .Rows - 1
                For j = 1 To 3
                    .Col = j
                    .Row = i
                    .Text = ""
                Next
            Next
            .Rows = 2
            .Col = 0
            .Text = 1
        End With
        TxtBoxMJJG.Text = ""
err:
    End Sub

    ''' <summary>
    ''' Treats the grid points, in order, as a closed polygon. It computes the area and each side's
    ''' length and azimuth, then writes a fixed-width report to TxtBoxMJJG.
    ''' </summary>
    Private Sub ButtonJS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonJS.Click
        Dim fX As Double, fY As Double
        Dim S, Xjs As Double
        Dim JLast, JM As Double
        Try
            Dim Ds(), DirAng() As Double
            Dim iAngdms() As Double
            Dim vVal(), vsum(), vDiff() As Double
            With AxMSFlexGrid1
                n = .Rows - 1
                ' The empty row that Enter after the last cell appends is not a point.
                If n > 1 AndAlso .TextMatrix(n, 1) & .TextMatrix(n, 2) & .TextMatrix(n, 3) = "" Then n = n - 1
                ReDim PtName(n), x(n), y(n), Ds(n), iAngdms(n), DirAng(n), vsum(n), vDiff(n), vVal(n)
                For i = 1 To n
                    My.Application.DoEvents()
                    PtName(i) = .TextMatrix(i, 1)
                    .Col = 2
                    ' Val turns a blank or non-numeric cell into 0 instead of throwing, so such a
                    ' point sits at the origin.
                    x(i) = Val(.TextMatrix(i, 2))
                    .Col = 3
                    y(i) = Val(.TextMatrix(i, 3))
                Next
                '''''''面积计算
                For i = 2 To n
                    ' This is the trapezoid form of the shoelace formula. For the square
                    ' (0,0),(0,10),(10,10),(10,0) the pair terms are 0, 0 and -100.
                    vVal(i - 1) = ((x(i - 1) + x(i)) * (y(i - 1) - y(i))) / (-2)
                    S = S + vVal(i - 1)
                Next
                ' After the loop i is n + 1, so i - n is 1 and this adds the closing term from
                ' point n back to point 1. For the square that term is 0, giving JM = -100.
                If i > n Then
                    JLast = ((x(n) + x(i - n)) * (y(n) - y(i - n))) / (-2)
                End If
                ' The sign of JM depends on the direction the points run; the report prints its
                ' absolute value.
                JM = S + JLast
                ' Multiplying by 0.0015 per square metre gives the figure printed with the 亩 unit.
                Xjs = JM * 0.0015
                '''''''计算边长、方位角
                For i = 1 To n - 1
                    fX = x(i + 1) - x(i)
                    fY = y(i + 1) - y(i)
                    Ds(i) = Math.Sqrt(fX ^ 2 + fY ^ 2)
                    CalculateAzimuth(fX, fY)
                    iAngdms(i) = DegreesToPackedDmsTruncated(CalculateAzimuth(fX, fY))
                Next
                ' After the loop above i equals n, so the closing side from point n back to point
                ' 1 fills slot n.
                fX = x(1) - x(n)
                fY = y(1) - y(n)
                Ds(i) = Math.Sqrt(fX ^ 2 + fY ^ 2)
                CalculateAzimuth(fX, fY)
                iAngdms(i) = DegreesToPackedDmsTruncated(CalculateAzimuth(fX, fY))
            End With
            TxtBoxMJJG.Text = Space(25) & "■ ■ 宗 地 面 积 计 算 ■ ■" & vbCrLf
            TxtBoxMJJG.Text = TxtBoxMJJG.Text & Space(25) & StrDup(29, "=") & vbCrLf & vbCrLf
            TxtBoxMJJG.Text = TxtBoxMJJG.Text & "序号" & Space(2) & "点名" & Space(10) & "x(m)" & Space(8) & "y(m)" & Space(10) & "距离(m)" & Space(8) & "方位角(dms)" & vbCrLf
            TxtBoxMJJG.Text = TxtBoxMJJG.Text & StrDup(38, "┄") & vbCrLf
            ' The cap applies only to the listing; the area was already computed from all n
            ' points.
            If (n > 4) Then n = 4
            For i = 1 To n
                TxtBoxMJJG.Text = TxtBoxMJJG.Text & LSet(i, 4) & Space(2) & LSet(PtName(i), 8) & Space(2) & RSet(Format(x(i), "#0.000"), 11) & Space(2) & RSet(Format(y(i), "#0.000"), 10) & vbCrLf
                ' The second line under each point shows the side that starts at that point.
                TxtBoxMJJG.Text = TxtBoxMJJG.Text & Space(44) & RSet(Format(Ds(i), "##0.000"), 9) & Space(4) & FormatDmsString(iAngdms(i)) & vbCrLf
            Next
            ' After the loop i is n + 1, so PtName(i - n) is the first point, which closes the
            ' ring in the listing.
            TxtBoxMJJG.Text = TxtBoxMJJG.Text & Space(6) & LSet(PtName(i - n), 8) & vbCrLf
            TxtBoxMJJG.Text = TxtBoxMJJG.Text & StrDup(38, "─") & vbCrLf
            ' JM / 10000 gives hectares.
            TxtBoxMJJG.Text = TxtBoxMJJG.Text & Space(1) & "宗地面积: " & Format(Math.Abs(JM), "#0.000 平方米") & Space(10) & _
                                                       "（" & Format(Math.Abs(JM / 10000), "#0.000 公顷") & Space(6) & Format(Math.Abs(Xjs), "#0.000 亩）") & vbCrLf
            TxtBoxMJJG.Text = TxtBoxMJJG.Text & StrDup(38, "━") & vbCrLf
            TxtBoxMJJG.Text = TxtBoxMJJG.Text & Space(1) & "计算者: " & Space(26) & "计算日期与时间: " & FormatDateTime(Now, DateFormat.LongDate) & Space(2) & FormatDateTime(Now, DateFormat.ShortTime)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "错误信息", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the report text as shown, overwriting the chosen file. FileName is not cleared here,
    ''' so the dialog offers the last name used.
    ''' </summary>
    Private Sub ButtonSaveJG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSaveJG.Click
        With SaveFileDialog1
            .Title = "保存结果文件"
            .Filter = "文本文件(*.txt)|*.txt|数据文件(*.dat)|*.dat|所有文件(*.*)|*.*"
        End With
        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            My.Computer.FileSystem.WriteAllText(SaveFileDialog1.FileName, TxtBoxMJJG.Text, False)
        End If
    End Sub

    ''' <summary>
    ''' Removes the selected row without renumbering column 0 of the rows after it. If RemoveItem
    ''' raises an error, err blanks the data cells, puts 1 in row 1 column 0, and shrinks the grid
    ''' to one data row.
    ''' </summary>
    Private Sub ButtonDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDel.Click
        On Error GoTo err
        AxMSFlexGrid1.RemoveItem(AxMSFlexGrid1.Row)
        Exit Sub
err:
        With Me.AxMSFlexGrid1
            For i = 1 To .Rows - 1
                For j As Integer = 0 To 3
                    .Col = j
                    .Row = i
                    .Text = ""
                    .Row = 1
                    .Col = 0
                    .Text = 1
                Next
            Next
            .Rows = 2
        End With
        TxtBoxMJJG.Text = ""
    End Sub

    Private Sub MHTxtBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MHTxtBox.TextChanged
        ' Each change is copied into the selected cell through Clip, so an edit takes effect
        ' without a separate commit step.
        AxMSFlexGrid1.Clip() = MHTxtBox.Text

    End Sub

    Private Sub MHTxtBox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MHTxtBox.LostFocus
        MHTxtBox.Visible = False
    End Sub

    ''' <summary>
    ''' After a key is released, moves to the neighbouring cell and reopens the editor there through
    ''' AxMSFlexGrid1_DblClick.
    ''' </summary>
    Private Sub MHTxtBox_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MHTxtBox.KeyUp

        Dim MaxColNum As Short = 4

        Select Case e.KeyCode
            Case Keys.Enter, Keys.Right
                ' With MaxColNum 4, moving right stays within columns 1 to 3. Past column 3 it
                ' wraps to column 1 of the next row, and on the last row it first appends a
                ' numbered row.
                If AxMSFlexGrid1.Col < MaxColNum - 1 Then
                    AxMSFlexGrid1.Col = AxMSFlexGrid1.Col + 1
                    AxMSFlexGrid1_DblClick(sender, e)
                Else
                    If AxMSFlexGrid1.Row < AxMSFlexGrid1.Rows - 1 Then
                        AxMSFlexGrid1.Col = 1
                        AxMSFlexGrid1.Row = AxMSFlexGrid1.Row + 1
                        AxMSFlexGrid1_DblClick(sender, e)
                    Else
                        With AxMSFlexGrid1
                            .Rows = .Rows + 1
                            .Col = 0
                            .Row = .Row + 1
                            .Text = .Row
                            SetRowColor(AxMSFlexGrid1)
                        End With
                        AxMSFlexGrid1_DblClick(sender, e)
                    End If
                End If
            Case Keys.Left
                If AxMSFlexGrid1.Col > 1 Then
                    AxMSFlexGrid1.Col = AxMSFlexGrid1.Col - 1
                    AxMSFlexGrid1_DblClick(sender, e)
                Else
                    If AxMSFlexGrid1.Row > 1 Then
                        ' From column 1, Left wraps to the last column of the previous row; on row
                        ' 1 nothing moves.
                        AxMSFlexGrid1.Col = AxMSFlexGrid1.Cols - 1
                        AxMSFlexGrid1.Row = AxMSFlexGrid1.Row - 1
                        AxMSFlexGrid1_DblClick(sender, e)
                    End If
                End If
            Case Keys.Up
                If AxMSFlexGrid1.Row > 1 Then
                    AxMSFlexGrid1.Row = AxMSFlexGrid1.Row - 1
                End If
                ' Up and Down keep the column and reopen the editor even when already at the first
                ' or last row.
                AxMSFlexGrid1_DblClick(sender, e)
            Case Keys.Down
                If AxMSFlexGrid1.Row < AxMSFlexGrid1.Rows - 1 Then
                    AxMSFlexGrid1.Row = AxMSFlexGrid1.Row + 1
                End If

                AxMSFlexGrid1_DblClick(sender, e)
            Case Else
        End Select

    End Sub

    ''' <summary>
    ''' Places MHTxtBox over the current cell and loads its text fully selected, so typing replaces
    ''' the value.
    ''' </summary>
    Private Sub AxMSFlexGrid1_DblClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AxMSFlexGrid1.DblClick
        With AxMSFlexGrid1
            ' MouseCol and MouseRow follow the pointer, so a keyboard-driven call also returns
            ' here when the pointer rests over the header row or the number column.
            If .MouseCol = 0 Or .MouseRow = 0 Then Exit Sub
            If AxMSFlexGrid1.Row = 0 Or AxMSFlexGrid1.Col > 4 Then Exit Sub
            ' Cell positions are in twips; dividing by 1440 / DPIValue scales them at DPIValue per
            ' inch. With 96, for example, the divisor is 15 and CellLeft 1800 becomes 120.
            MHTxtBox.Left = .Left + .CellLeft / (1440 / DPIValue)
            MHTxtBox.Top = .Top + .CellTop / (1440 / DPIValue)
            MHTxtBox.Height = .CellHeight / (1440 / DPIValue)
            MHTxtBox.Width = .CellWidth / (1440 / DPIValue)
            MHTxtBox.Text = .Clip()
            MHTxtBox.Visible = True
            MHTxtBox.Focus()
            MHTxtBox.SelectionStart = 0
            MHTxtBox.SelectionLength = Len(MHTxtBox.Text)
        End With
    End Sub

    ''' <summary>
    ''' Shades each even data row light yellow from column 1 to the last column. FillStyle 1 makes
    ''' CellBackColor cover the whole Col to ColSel selection rather than one cell. Odd rows are not
    ''' repainted, so they keep any earlier colour.
    ''' </summary>
    Sub SetRowColor(ByRef MSFlexGrid)
        Dim ctl As Object
        Dim i As Integer

        ctl = TypeName(MSFlexGrid)
        ' Any control whose type name is not AxMSFlexGrid, compared without regard to case, is
        ' left untouched.
        If StrConv(Trim(ctl), vbUpperCase) <> "AXMSFLEXGRID" Then Exit Sub

        MSFlexGrid.FillStyle = 1 ' 标明整行变色
        For i = 1 To MSFlexGrid.Rows - 1
            MSFlexGrid.Row = i
            If (i Mod 2 = 0) Then
                MSFlexGrid.Col = 1
                MSFlexGrid.ColSel = MSFlexGrid.Cols - 1
                MSFlexGrid.CellBackColor = Color.LightYellow
            End If
        Next
    End Sub

End Class
