' Fits a four-parameter plane similarity transformation (two shifts, a scale and a rotation) from
' common points, then applies it to other points. Common points go into DataGridView1, either from
' a file or typed in. ButtonJs4CS fits the parameters, writes them to the text boxes and puts
' residuals in columns 6 and 7. The text boxes, not the fields, carry parameters between handlers:
' they are saved or imported as a four-line file, and ButtonZBZH re-parses them to fill
' DataGridView2 columns 4 and 5. Fields n and i are scratch counters reused by several handlers.
' Both grids are held to three rows.
Imports System.Math

Public Class PlaneCoordinateForm

    ''' <summary>
    ''' p and Q are the X and Y shifts and k is the scale. ButtonJs4CS sets them from the fit, and
    ''' ButtonZBZH overwrites them from the text boxes.
    ''' </summary>
    Dim p, Q, k As Double '转换参数
    ''' <summary>
    ''' Kc is k·cosA and Ks is k·sinA, the two coefficients of the transform. Kaa is the fitted
    ''' angle in degrees, signed. Kq is that angle moved into the range 0 to under 360.
    ''' </summary>
    Dim Ks, Kc, Kq, Kaa As Double '转换参数
    ''' <summary>
    ''' These counters are shared across handlers, so each loop overwrites what another left behind.
    ''' ButtonJs4CS declares its own local i instead.
    ''' </summary>
    Dim i, j, n As Integer
    ''' <summary>
    ''' Fixes the column header height and lets the user drag the row header width on both grids.
    ''' </summary>
    Private Sub PlaneCoordinateForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DataGridView1.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridView2.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridView1.RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.EnableResizing
        DataGridView2.RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.EnableResizing
    End Sub

    ''' <summary>
    ''' Loads common points into DataGridView1 from a comma-separated file, one point per line:
    ''' name, source x, source y, target X, target Y. The file is read in two passes. The first
    ''' counts lines up to the first blank line, and the second parses them. Only the first three
    ''' are loaded.
    ''' </summary>
    Private Sub ButtonOpen1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOpen1.Click
        Dim FileName As String
        Dim F1 As System.IO.StreamReader = Nothing

        OpenFileDialog1.Title = "请选择坐标转换公共点文件"
        OpenFileDialog1.Filter = "文本文件(*.txt)|*.txt|数据文件(*.dat)|*.dat|所有文件(*.*)|*.*"
        OpenFileDialog1.FilterIndex = 1
        OpenFileDialog1.ReadOnlyChecked = False
        OpenFileDialog1.RestoreDirectory = True
        OpenFileDialog1.FileName = ""
        Dim J1 As String
        Dim NamePH() As String
        Dim DX0(), DY0(), x0(), y0() As Double
        Dim Arr00() As String
        Try
            If OpenFileDialog1.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                FileName = OpenFileDialog1.FileName
                ' The old parameters and RMS values no longer match the new points, so they are
                ' cleared. Empty RMS boxes also leave the common-point section out of the saved
                ' report.
                TextBoxP.Text = ""
                TextBoxQ.Text = ""
                TextBoxK.Text = ""
                TextBoxA.Text = ""
                TextBoxMdx.Text = ""
                TextBoxMdy.Text = ""
                J1 = ""
                F1 = New System.IO.StreamReader(FileName, System.Text.Encoding.GetEncoding("gb2312"))
                n = 0
                ' This first pass only counts. It stops at the end of the file or at the first
                ' blank line, so any lines after a blank one are never loaded.
                While F1.Peek > -1
                    J1 = F1.ReadLine
                    If Trim(J1) = "" Then
                        Exit While
                    End If
                    n = n + 1
                End While
                F1.Close()
                DataGridView1.RowCount = 0
                ' The arrays get n+1 slots and slot 0 is left empty, so array index i matches grid
                ' row i-1.
                ReDim NamePH(n), DX0(n), DY0(n), x0(n), y0(n)
                F1 = New System.IO.StreamReader(FileName, System.Text.Encoding.GetEncoding("gb2312"))
                ' Caps the count at three. Lines beyond the third are skipped, and the notice
                ' below is shown after every successful load.
                If n > 3 Then
                    n = 3
                End If
                With DataGridView1
                    .RowCount = n
                    i = 1
                    Do While i <= n
                        ' A line with fewer than five fields throws IndexOutOfRange, and a
                        ' non-numeric field makes CDbl throw. Either way the Catch shows the
                        ' error, and the grid keeps the rows already filled.
                        Arr00 = Split(F1.ReadLine, ",")
                        NamePH(i) = Arr00(0)
                        DX0(i) = CDbl(Arr00(1))
                        DY0(i) = CDbl(Arr00(2))
                        x0(i) = CDbl(Arr00(3))
                        y0(i) = CDbl(Arr00(4))
                        .Item(0, i - 1).Value = i
                        .Item(1, i - 1).Value = NamePH(i)
                        .Item(2, i - 1).Value = Format(DX0(i), "#0.0000")
                        .Item(3, i - 1).Value = Format(DY0(i), "#0.0000")
                        .Item(4, i - 1).Value = Format(x0(i), "#0.0000")
                        .Item(5, i - 1).Value = Format(y0(i), "#0.0000")

                        i = i + 1
                    Loop
                End With
                F1.Close()
                MsgBox("试用版最多计算3个点，如果正常使用本软件，请与作者联系。", MsgBoxStyle.Exclamation, "温馨提示")
            Else
                Exit Sub
            End If
        Catch ex As Exception
            If F1 IsNot Nothing Then F1.Close()
            MessageBox.Show(Me, "打开转换公共点文件错误，请检查文件是否正确！", "错误文件信息", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Loads points to convert into DataGridView2 from lines of the form name, x, y, using the same
    ''' two-pass read capped at three rows.
    ''' </summary>
    Private Sub ButtonOpen2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOpen2.Click
        Dim FileName As String
        OpenFileDialog1.Title = "请选择要转换的坐标文件"
        OpenFileDialog1.Filter = "文本文件(*.txt)|*.txt|数据文件(*.dat)|*.dat|所有文件(*.*)|*.*"
        OpenFileDialog1.FilterIndex = 1
        OpenFileDialog1.ReadOnlyChecked = False
        OpenFileDialog1.RestoreDirectory = True
        OpenFileDialog1.FileName = ""
        Dim J1 As String
        Dim NamePH() As String
        Dim X2(), Y2() As Double
        Dim Arr00() As String
        Dim F1 As System.IO.StreamReader = Nothing

        Try
            If OpenFileDialog1.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                FileName = OpenFileDialog1.FileName
                J1 = ""
                F1 = New System.IO.StreamReader(FileName, System.Text.Encoding.GetEncoding("gb2312"))
                n = 0
                ' Here n is increased before the line is tested, so the blank line that ends the
                ' loop is itself counted.
                While Not F1.EndOfStream
                    n = n + 1
                    J1 = F1.ReadLine
                    If Trim(J1) = "" Then
                        Exit While
                    End If
                End While
                F1.Close()
                DataGridView2.RowCount = 0
                ReDim NamePH(n), X2(n), Y2(n)
                F1 = New System.IO.StreamReader(FileName, System.Text.Encoding.GetEncoding("gb2312"))
                If n > 3 Then
                    n = 3
                End If
                With DataGridView2
                    .RowCount = n
                    i = 1
                    Do While i <= n
                        Arr00 = Split(F1.ReadLine, ",")
                        NamePH(i) = Arr00(0)
                        X2(i) = CDbl(Arr00(1))
                        Y2(i) = CDbl(Arr00(2))

                        .Item(0, i - 1).Value = i
                        .Item(1, i - 1).Value = NamePH(i)
                        .Item(2, i - 1).Value = Format(X2(i), "#0.0000")
                        .Item(3, i - 1).Value = Format(Y2(i), "#0.0000")

                        i = i + 1
                    Loop
                End With
                F1.Close()
                MsgBox("试用版最多计算3个点，如果正常使用本软件，请与作者联系。", MsgBoxStyle.Exclamation, "温馨提示")
            End If
            Exit Sub
        Catch ex As Exception
            If F1 IsNot Nothing Then F1.Close()
            MessageBox.Show(Me, "打开的坐标文件格式错误，请检查文件是否正确！", "错误文件信息", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' With no arguments, FileClose closes files opened through the Visual Basic FileOpen
            ' function. The StreamReader F1 is closed separately above.
            FileClose()
        End Try
    End Sub

    ''' <summary>
    ''' Least-squares fit of the transform X = p + Kc·x − Ks·y, Y = Q + Kc·y + Ks·x. Source
    ''' coordinates come from columns 2 and 3 and target coordinates from columns 4 and 5.
    ''' Coordinates are first reduced to their centroids, so the rotation and scale can be solved in
    ''' closed form before the shifts.
    ''' </summary>
    Private Sub ButtonJs4CS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonJs4CS.Click
        Dim m, i As Integer
        Dim x01(), y01(), X2(), Y2() As Double '原公共点坐标
        Dim x1(), y1(), dX01(), dY01() As Double
        Dim dx(), dy(), x20(), y20() As Double
        Dim NamePH() As String
        Dim a, b, c1, d1, c2, C0, D0 As Double
        Dim VxVy, Vxx As Double
        Dim SumDxY, SumYDy, SumDx2, SumDy2 As Double
        Dim FgdX, FgdY As Double
        Dim DX0, DY0 As Double
        Dim Mdx, Mdy As Double
        Dim xs0, ys0, xt0, yt0 As Double
        Try
            With DataGridView1
                m = .RowCount
                ReDim NamePH(m), x01(m), y01(m), X2(m), Y2(m)
                i = 1
                Do While i <= m
                    ' An empty name ends the input, and m shrinks to the rows read so far. A blank
                    ' row in the middle therefore drops every row after it.
                    If .Item(1, i - 1).Value = "" Then
                        m = i - 1
                        Exit Do
                    End If
                    NamePH(i) = .Item(1, i - 1).Value
                    ' Val reads the leading number and ignores trailing text, so "12a" becomes 12
                    ' instead of raising an error.
                    x01(i) = Val(.Item(2, i - 1).Value)
                    y01(i) = Val(.Item(3, i - 1).Value)
                    X2(i) = Val(.Item(4, i - 1).Value)
                    Y2(i) = Val(.Item(5, i - 1).Value)
                    i = i + 1
                Loop
            End With

30:         ReDim x1(m), y1(m), dX01(m), dY01(m)
            ReDim dx(m), dy(m), x20(m), y20(m)
            FgdX = 0
            FgdY = 0
            DX0 = 0
            DY0 = 0
40:         For i = 1 To m
                FgdX = FgdX + x01(i)
                FgdY = FgdY + y01(i)
                DX0 = DX0 + X2(i)
                DY0 = DY0 + Y2(i)
50:         Next i
            ' These are the centroids. With no rows, m is 0 and these Double divisions give NaN
            ' instead of throwing, so NaN reaches the text boxes.
            xs0 = FgdX / m
            xt0 = DX0 / m
            ys0 = FgdY / m
            yt0 = DY0 / m
60:         For i = 1 To m
                dx(i) = x01(i) - xs0
                x20(i) = X2(i) - xt0
                dy(i) = y01(i) - ys0
                y20(i) = Y2(i) - yt0
                SumDxY = SumDxY + dx(i) * y20(i)
                VxVy = VxVy + x20(i) * dy(i)
                Vxx = Vxx + x20(i) * dx(i)
                SumYDy = SumYDy + y20(i) * dy(i)
                SumDx2 = SumDx2 + dx(i) * dx(i)
                SumDy2 = SumDy2 + dy(i) * dy(i)
70:         Next i
            ' VxVy becomes Σ(dx·Y′ − dy·X′), the Ks numerator, and Vxx becomes Σ(dx·X′ + dy·Y′),
            ' the Kc numerator. FgdY is reused as the denominator Σ(dx² + dy²). Example: source
            ' (0,0),(10,0) to target (100,200),(100,220) gives centroids (5,0) and (100,210). The
            ' numerators are 100 and 0 over 50, so Ks = 2, Kc = 0, k = 2 and the angle is 90°.
            VxVy = (SumDxY - VxVy)
            Vxx = (Vxx + SumYDy)
            FgdY = (SumDx2 + SumDy2)
            Ks = VxVy / (FgdY)
            Kc = (Vxx) / FgdY
            ' All three share one denominator, so k equals √(Ks² + Kc²) as long as the sum of
            ' squares is nonzero.
            k = Sqrt(VxVy ^ 2 + Vxx ^ 2) / FgdY
            ' This is the full-circle arctangent, between −180 and 180 degrees. Negative values get
            ' 360 added, so Kq is shown as a non-negative angle.
            Kaa = Atan2(VxVy, Vxx) * (180 / PI)
            If Kaa >= 0 Then
                Kq = Kaa
            ElseIf Kaa < 0 Then
                Kq = Kaa + 360
            End If

            c1 = Abs(Kaa)
            c2 = DegreesToPackedDms(c1)
            a = Fix(c2)
            b = Fix((c2 - a) * 100)
            d1 = (c2 * 100 - Fix(c2 * 100)) * 100

            ' The shifts make the source centroid land on the target centroid. In the example, p =
            ' 100 − 0·5 + 2·0 = 100 and Q = 210 − 0·0 − 2·5 = 200, which maps (10,0) to (100,220).
            p = xt0 - Kc * xs0 + Ks * ys0
            Q = yt0 - Kc * ys0 - Ks * xs0
80:         For i = 1 To m
                ' Applies the fitted transform to each source point. The residual is the target
                ' minus that result, and it is 0 in both axes for the two-point example.
                x1(i) = p + Kc * x01(i) - Ks * y01(i)
                y1(i) = Q + Kc * y01(i) + Ks * x01(i)
                dX01(i) = X2(i) - x1(i)
                dY01(i) = Y2(i) - y1(i)
                Mdx = Mdx + dX01(i) * dX01(i)
                Mdy = Mdy + dY01(i) * dY01(i)
90:         Next i
            ' This is the RMS residual per axis, dividing by the number of points m.
            C0 = Sqrt(Mdx / m)
            D0 = Sqrt(Mdy / m)
            ' These formatted strings are what ButtonSaveCS writes and what ButtonZBZH parses
            ' back. Later conversions therefore use p and Q rounded to 13 decimals, k to 15 and
            ' the angle to 12.
            TextBoxP.Text = Format(p, "#0.0000000000000")
            TextBoxQ.Text = Format(Q, "#0.0000000000000")
            TextBoxK.Text = Format(k, "#0.000000000000000")
            TextBoxA.Text = Format(Kq, "#0.000000000000")
            TextBoxMdx.Text = Format(C0, "±#0.0000")
            TextBoxMdy.Text = Format(D0, "±#0.0000")
            With DataGridView1
                For i = 1 To m
                    ' Lets the form handle pending window messages while the residual cells are
                    ' written.
                    Application.DoEvents()
                    .Item(6, i - 1).Value = Format(dX01(i), "###0.0000")
                    .Item(7, i - 1).Value = Format(dY01(i), "###0.0000")
                Next i
            End With
        Catch ex As Exception
            MessageBox.Show(Me, "坐标公共点文件错误，请仔细检查！  ", "错误文件信息", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the four parameters as "label, value" lines in the order P, Q, K, A. ButtonInCS
    ''' relies on that order and on the value following the first comma.
    ''' </summary>
    Private Sub ButtonSaveCS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSaveCS.Click
        Dim Str1 As String
        ' Only TextBoxP is checked, so a missing Q, K or A is still written as an empty value.
        If TextBoxP.Text = "" Then
            MsgBox("转换参数为空！  ", MsgBoxStyle.Exclamation, "警告信息")
            Exit Sub
        End If
        SaveFileDialog1.Title = "保存转换参数文件"
        SaveFileDialog1.Filter = "文本文件(*.txt)|*.txt|数据文件(*.dat)|*.dat|所有文件(*.*)|*.*"
        Str1 = ""
        Str1 = Str1 & "Dx＝, " & TextBoxP.Text & vbCrLf
        Str1 = Str1 & "Dy＝, " & TextBoxQ.Text & vbCrLf
        Str1 = Str1 & " K＝, " & TextBoxK.Text & vbCrLf
        Str1 = Str1 & " a＝, " & TextBoxA.Text
        If SaveFileDialog1.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            My.Computer.FileSystem.WriteAllText(SaveFileDialog1.FileName, Str1, False)
        End If
    End Sub

    ''' <summary>
    ''' Reads a parameter file written by ButtonSaveCS. From each of the first four lines it takes
    ''' the text after the first comma, spaces included.
    ''' </summary>
    Private Sub ButtonInCS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonInCS.Click
        Dim FileName As String
        Dim JP As String
        Dim arr2() As String
        Dim f As System.IO.StreamReader = Nothing
        ' Any failure jumps to L0, including a file with fewer than four lines or a line without a
        ' comma, which makes arr2(1) out of range. L0 clears all four boxes, so half-imported
        ' parameters never remain.
        On Error GoTo L0
        OpenFileDialog1.Title = "请选择转换参数文件"
        OpenFileDialog1.Filter = "文本文件(*.txt)|*.txt|数据文件(*.dat)|*.dat|所有文件(*.*)|*.*"
        OpenFileDialog1.FilterIndex = 1
        OpenFileDialog1.ReadOnlyChecked = False
        OpenFileDialog1.RestoreDirectory = True
        OpenFileDialog1.FileName = ""
        If OpenFileDialog1.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            FileName = OpenFileDialog1.FileName
            ' No encoding is given, so the default is used. This matches WriteAllText in
            ' ButtonSaveCS, which also writes without one.
            f = New System.IO.StreamReader(FileName)
            JP = ""
            JP = f.ReadLine
            arr2 = Split(JP, ",")
            TextBoxP.Text = arr2(1)
            JP = f.ReadLine
            arr2 = Split(JP, ",")
            TextBoxQ.Text = arr2(1)
            JP = f.ReadLine
            arr2 = Split(JP, ",")
            TextBoxK.Text = arr2(1)
            JP = f.ReadLine
            arr2 = Split(JP, ",")
            TextBoxA.Text = arr2(1)
            f.Close()
        End If
        Exit Sub
L0:
        If f IsNot Nothing Then f.Close()
        TextBoxP.Text = ""
        TextBoxQ.Text = ""
        TextBoxK.Text = ""
        TextBoxA.Text = ""
        MsgBox("导入的转换参数文件错误！", MsgBoxStyle.Exclamation, "错误信息")
    End Sub

    ''' <summary>
    ''' Converts every row of DataGridView2 with the parameters currently in the text boxes and
    ''' writes X and Y into columns 4 and 5.
    ''' </summary>
    Private Sub ButtonZBZH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonZBZH.Click
        Dim NamePH() As String
        Dim x01, y01, X1, Y1, X2, Y2, jL, jB As Double '原公共点坐标
        Dim m As Integer
        On Error GoTo L0
        ' The guard stops only when both P and Q are empty. An empty K or A instead fails the
        ' conversion and jumps to L0.
        If TextBoxP.Text = "" And TextBoxQ.Text = "" Then
            MsgBox("请先计算或导入转换四参数！ ", MsgBoxStyle.Exclamation, "提示信息")
            Exit Sub
        End If
        ' This is an implicit String-to-Double conversion. Non-numeric text jumps to L0, which
        ' shows a message and keeps the rows already converted.
        p = TextBoxP.Text '坐标转换参数
        Q = TextBoxQ.Text
        k = TextBoxK.Text
        Kq = TextBoxA.Text
        ' Rebuilding Kc and Ks from the scale and angle lets typed or imported parameters work the
        ' same as freshly fitted ones. For k = 2 and an angle of 90°, this gives Kc ≈ 0 and Ks =
        ' 2.
        Kc = k * Cos(DegreesToRadians(Kq)) '计算kcosA
        Ks = k * Sin(DegreesToRadians(Kq)) '计算KsinA
        With DataGridView2
            m = .RowCount
            For i = 1 To m
                x01 = Val(.Item(2, i - 1).Value)
                y01 = Val(.Item(3, i - 1).Value)
                ' This is the same formula ButtonJs4CS fitted. Val(x01) turns the Double into text
                ' and back, and x01 holds the cell value parsed by Val.
                X1 = p + Kc * Val(x01) - Ks * Val(y01)
                Y1 = Q + Kc * Val(y01) + Ks * Val(x01)
                ' A zero source coordinate, which is also what a blank cell parses to, yields 0
                ' instead of the shift. An empty row therefore shows 0.0000 rather than p and Q.
                If x01 = 0 Then X1 = 0
                If y01 = 0 Then Y1 = 0
                .Item(4, i - 1).Value = Format(X1, "#0.0000")
                .Item(5, i - 1).Value = Format(Y1, "#0.0000")
            Next i
        End With
        Exit Sub
L0:
        MsgBox("转换参数格式错误，请认真检查！", MsgBoxStyle.Exclamation, "错误信息")
    End Sub

    ''' <summary>
    ''' Builds a fixed-width report from both grids, saves it, and opens it in Notepad. Any error
    ''' ends the handler with a message.
    ''' </summary>
    Private Sub ButtonSaveZHCG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSaveZHCG.Click
        ' The dialog's file name is blanked before this copy is taken, so FilePathName is always
        ' empty. The chosen path is read from the dialog after ShowDialog.
        Dim FilePathName As String
        Dim NamePH() As String
        Dim x01(), y01(), X1(), Y1(), Vx(), Vy() As Double '原公共点坐标
        Dim aa As Double
        If TextBoxP.Text = "" Then
            MsgBox("请先完成坐标转换！  ", MsgBoxStyle.Exclamation, "警告信息")
            Exit Sub
        End If
        SaveFileDialog1.Title = "保存坐标转换成果文件"
        SaveFileDialog1.Filter = "文本文件(*.txt)|*.txt|数据文件(*.dat)|*.dat|所有文件(*.*)|*.*"
        SaveFileDialog1.FileName = ""
        FilePathName = SaveFileDialog1.FileName
        Try
            Dim Str1 As String
            Str1 = ""
            Str1 = Str1 & Space(26) & "■ ■  平 面 坐 标 转 换  ■ ■" & vbCrLf
            Str1 = Str1 & Space(26) & StrDup(16, "━") & vbCrLf
            ' The common-point section needs both RMS boxes filled. Only ButtonJs4CS fills them,
            ' and loading a common-point file clears them.
            If TextBoxMdx.Text <> "" And TextBoxMdy.Text <> "" Then
                Str1 = Str1 & Space(1) & "重合点" & Space(8) & "源坐标 x" & Space(7) & "源坐标 y" & Space(6) & "目标坐标 x" & Space(4) & "目标坐标 y" & Space(7) & "Vx" & Space(6) & "Vy" & vbCrLf
                Str1 = Str1 & StrDup(45, "─") & vbCrLf
                With DataGridView1
                    n = .RowCount
                    ReDim NamePH(n), x01(n), y01(n), X1(n), Y1(n), Vx(n), Vy(n)
                    For i = 1 To n
                        NamePH(i) = .Item(1, i - 1).Value
                        ' Both sections stop at the first row with an empty name.
                        If NamePH(i) = "" Then Exit For
                        x01(i) = Val(.Item(2, i - 1).Value)
                        y01(i) = Val(.Item(3, i - 1).Value)
                        X1(i) = Val(.Item(4, i - 1).Value)
                        Y1(i) = Val(.Item(5, i - 1).Value)
                        Vx(i) = Val(.Item(6, i - 1).Value)
                        Vy(i) = Val(.Item(7, i - 1).Value)
                        ' LSet and RSet pad to a fixed width and cut longer text, keeping the left
                        ' part. A 10-character name such as ABCDEFGHIJ is printed as ABCDEFGH.
                        Str1 = Str1 & Space(2) & LSet(NamePH(i), 8) & RSet(Format(x01(i), "#0.0000"), 15) & RSet(Format(y01(i), "#0.0000"), 14) & RSet(Format(X1(i), "#0.0000"), 15) & RSet(Format(Y1(i), "#0.0000"), 15) & RSet(Format(Vx(i), "#0.0000"), 10) & RSet(Format(Vy(i), "#0.0000"), 8) & vbCrLf
                    Next i
                End With
                Str1 = Str1 & StrDup(45, "┈") & vbCrLf
                Str1 = Str1 & Space(2) & "公共点残差中误差：" & Space(52) & TextBoxMdx.Text & Space(1) & TextBoxMdy.Text & vbCrLf
                Str1 = Str1 & StrDup(45, "━") & vbCrLf & vbCrLf
            End If
            Str1 = Str1 & Space(30) & "◆ 坐 标 转 换 结 果 ◆" & vbCrLf
            Str1 = Str1 & Space(30) & StrDup(11, "━") & vbCrLf
            Str1 = Str1 & Space(1) & "转换点" & Space(8) & "源坐标 x" & Space(7) & "源坐标 y" & Space(6) & "目标坐标 x" & Space(5) & "目标坐标 y" & vbCrLf
            Str1 = Str1 & StrDup(36, "─") & vbCrLf
            With DataGridView2
                n = .RowCount
                ReDim NamePH(n), x01(n), y01(n), X1(n), Y1(n)
                For i = 1 To n
                    NamePH(i) = .Item(1, i - 1).Value
                    If NamePH(i) = "" Then Exit For
                    x01(i) = Val(.Item(2, i - 1).Value)
                    y01(i) = Val(.Item(3, i - 1).Value)
                    X1(i) = Val(.Item(4, i - 1).Value)
                    Y1(i) = Val(.Item(5, i - 1).Value)
                    Str1 = Str1 & Space(2) & LSet(NamePH(i), 8) & RSet(Format(x01(i), "#0.0000"), 15) & RSet(Format(y01(i), "#0.0000"), 14) & RSet(Format(X1(i), "#0.0000"), 15) & RSet(Format(Y1(i), "#0.0000"), 15) & vbCrLf
                Next i
            End With
            Str1 = Str1 & StrDup(72, "=")

            ' The whole report is built before the dialog opens, so Cancel discards it. Any error
            ' while reading the grids reaches the Catch before a file is chosen.
            If SaveFileDialog1.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                My.Computer.FileSystem.WriteAllText(SaveFileDialog1.FileName, Str1, False)
                aa = Shell("notepad.exe """ & SaveFileDialog1.FileName & """", AppWinStyle.NormalFocus)
            End If
        Catch ex As Exception
            MsgBox("保存坐标转换成果文件错误！", MsgBoxStyle.Exclamation, "错误信息")
        End Try
    End Sub

    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Shades every even data row light gray, from column 1 to the last column. It works only when
    ''' the late-bound object's type name is AxMSFlexGrid, ignoring case, and returns without change
    ''' otherwise.
    ''' </summary>
    Public Sub SetRowColor(ByRef MSFlexGrid As Object)
        Dim strType, v As Object, i As Integer

        strType = TypeName(MSFlexGrid)
        If StrConv(Trim(strType), vbUpperCase) <> "AXMSFLEXGRID" Then
            Exit Sub
        End If

        ' FillStyle 1 makes the CellBackColor assignment apply to the whole Col..ColSel range of
        ' the current row, not just one cell.
        MSFlexGrid.FillStyle = 1
        For i = 1 To MSFlexGrid.Rows - 1
            MSFlexGrid.Row = i
            If i Mod 2 = 0 Then
                MSFlexGrid.Col = 1
                MSFlexGrid.ColSel = MSFlexGrid.Cols - 1
                MSFlexGrid.CellBackColor = Color.LightGray
            End If
        Next
    End Sub
    Private Sub ButtonCSJS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Adds an empty common-point row while the grid holds fewer than three rows, and numbers it
    ''' with the new row count.
    ''' </summary>
    Private Sub ButtonAdd1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAdd1.Click
        If DataGridView1.RowCount >= 3 Then
            MsgBox("试用版最多计算3个点，如果正常使用本系统，请与软件作者联系。", MsgBoxStyle.Exclamation, "温馨提示")
        Else
            DataGridView1.Rows.Add()
            DataGridView1.Item(0, DataGridView1.RowCount - 1).Value = DataGridView1.RowCount
        End If
    End Sub

    ''' <summary>
    ''' Removes the selected rows but skips the new-row placeholder. The remaining rows keep their
    ''' old numbers in column 0.
    ''' </summary>
    Private Sub ButtonDel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDel1.Click
        Dim r As DataGridViewRow
        For Each r In DataGridView1.SelectedRows
            If r.IsNewRow Then
            Else
                DataGridView1.Rows.Remove(r)
            End If
        Next
    End Sub

    Private Sub ButtonClear1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClear1.Click
        DataGridView1.RowCount = 0
    End Sub

    Private Sub ButtonDel2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDel2.Click
        Dim r As DataGridViewRow
        For Each r In DataGridView2.SelectedRows
            If r.IsNewRow Then
            Else
                DataGridView2.Rows.Remove(r)
            End If
        Next
    End Sub

    Private Sub ButtonClear2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClear2.Click
        DataGridView2.RowCount = 0
    End Sub

    Private Sub ButtonAdd2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAdd2.Click
        If DataGridView2.RowCount >= 3 Then
            MsgBox("试用版最多计算3个点，如果正常使用本系统，请与软件作者联系。", MsgBoxStyle.Exclamation, "温馨提示")
        Else
            DataGridView2.Rows.Add()
            DataGridView2.Item(0, DataGridView2.RowCount - 1).Value = DataGridView2.RowCount
        End If
    End Sub

    ''' <summary>
    ''' Writes DataGridView1 as name, x, y, X, Y lines, the layout ButtonOpen1 parses, then opens
    ''' the file in Notepad. CDbl in the loader accepts the space after each comma.
    ''' </summary>
    Private Sub ButtonSave1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSave1.Click
        Dim FilePathName As String
        SaveFileDialog1.Title = "保存坐标转换公共点文件"
        SaveFileDialog1.Filter = "文本文件(*.txt)|*.txt|数据文件(*.dat)|*.dat|所有文件(*.*)|*.*"
        SaveFileDialog1.FileName = ""
        FilePathName = SaveFileDialog1.FileName

        Try
            Dim NamePH() As String
            Dim x01(), y01(), X1(), Y1() As Double '原公共点坐标
            Dim str As String
            Dim Cs As Double
            str = ""
            With DataGridView1
                n = .RowCount
                ReDim NamePH(n), x01(n), y01(n), X1(n), Y1(n)
                For i = 1 To n
                    NamePH(i) = .Item(1, i - 1).Value
                    If NamePH(i) = "" Then Exit For
                    x01(i) = Val(.Item(2, i - 1).Value)
                    y01(i) = Val(.Item(3, i - 1).Value)
                    X1(i) = Val(.Item(4, i - 1).Value)
                    Y1(i) = Val(.Item(5, i - 1).Value)
                    ' Rows are written up to the first empty name, which matches where ButtonJs4CS
                    ' stops reading.
                    str = str & NamePH(i) & ", " & Format(x01(i), "#0.0000") & ", " & Format(y01(i), "#0.0000") & ", " & Format(X1(i), "#0.0000") & ", " & Format(Y1(i), "#0.0000") & vbCrLf
                Next i
            End With
            If SaveFileDialog1.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                My.Computer.FileSystem.WriteAllText(SaveFileDialog1.FileName, str, False)
                Cs = Shell("notepad.exe """ & SaveFileDialog1.FileName & """", AppWinStyle.NormalFocus)
            End If


        Catch ex As Exception
            MsgBox("输入数据格式有错误，请认真检查！", MsgBoxStyle.Exclamation, "警告信息")
        End Try
    End Sub

    ''' <summary>
    ''' Writes DataGridView2 as name, x, y lines, the layout ButtonOpen2 parses, then opens the file
    ''' in Notepad.
    ''' </summary>
    Private Sub ButtonSave2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSave2.Click
        Dim FilePathName As String
        SaveFileDialog1.Title = "保存待转换坐标文件"
        SaveFileDialog1.Filter = "文本文件(*.txt)|*.txt|数据文件(*.dat)|*.dat|所有文件(*.*)|*.*"
        SaveFileDialog1.FileName = ""
        FilePathName = SaveFileDialog1.FileName

        Try
            Dim NamePH() As String
            Dim x01(), y01() As Double '转换点坐标
            Dim str As String
            Dim Cs As Double
            str = ""
            With DataGridView2
                n = .RowCount
                ReDim NamePH(n), x01(n), y01(n)
                For i = 1 To n
                    NamePH(i) = .Item(1, i - 1).Value
                    If NamePH(i) = "" Then Exit For
                    x01(i) = Val(.Item(2, i - 1).Value)
                    y01(i) = Val(.Item(3, i - 1).Value)
                    ' The converted X and Y in columns 4 and 5 are not saved here. Only the
                    ' ButtonSaveZHCG report includes them.
                    str = str & NamePH(i) & ", " & Format(x01(i), "#0.0000") & ", " & Format(y01(i), "#0.0000") & vbCrLf
                Next i
            End With
            If SaveFileDialog1.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                My.Computer.FileSystem.WriteAllText(SaveFileDialog1.FileName, str, False)
                Cs = Shell("notepad.exe """ & SaveFileDialog1.FileName & """", AppWinStyle.NormalFocus)
            End If

        Catch ex As Exception
            MsgBox("输入数据格式有错误，请认真检查！", MsgBoxStyle.Exclamation, "警告信息")
        End Try
    End Sub

End Class
