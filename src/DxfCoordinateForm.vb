''' <summary>
''' Fits a four-parameter plane similarity transform (shifts p and Q, scale k and a rotation) plus a
''' constant height offset to up to three common points, then applies it to one typed point or to
''' the coordinates in a DXF file's ENTITIES section. The grid is the hand-off for point data:
''' ButtonOpen and ButtonAdd1 fill it, ButtonJS4CS reads names and coordinates from columns 1–7 and
''' writes residuals to columns 8–10, and ButtonSave1 writes it back out. The parameter text boxes
''' are the other shared store: ButtonJS4CS or ButtonInCS fill them, and ButtonSVCS saves them.
''' Button3ZBZH and Button3DXFZH reparse the boxes into the fields p, Q, k, Kc and Ks, so a
''' transform can run only after parameters have been computed or imported.
''' </summary>
Public Class DxfCoordinateForm
    ''' <summary>
    ''' Shift constants of the transform: p is added to the converted X and Q to the converted Y.
    ''' ButtonJS4CS computes them, and both transform buttons reload them from the text boxes.
    ''' </summary>
    Dim p As Double
    Dim Q As Double
    Dim k As Double
    ''' <summary>
    ''' Ks and Kc are k·sin and k·cos of the rotation, the two coefficients the transform formulas
    ''' multiply by. Kq is the rotation in degrees folded into 0–360, and Kaa is the raw atan2 angle
    ''' before folding.
    ''' </summary>
    Dim Ks As Double
    Dim Kc As Double
    Dim Kq As Double
    Dim Kaa As Double
    Dim DH As Double
    ''' <summary>
    ''' ButtonOpen and ButtonSave1 share i and n as loop index and row count. ButtonJS4CS declares
    ''' its own locals with the same names, so it leaves these untouched.
    ''' </summary>
    Dim i As Integer, j As Integer, n As Integer

    Private Sub DxfCoordinateForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ResizeInit(Me)
        DataGridView1.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridView1.RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.EnableResizing
        ' The DXF conversion button stays off until ButtonDXFLL records a file path.
        Button3DXFZH.Enabled = False
        PictureBox1.Visible = False
        PictureBox2.Visible = False
        LabelInfo.Text = ""
        GroupBox5.Enabled = False '试用版无图形转换功能
        Button3DXFZH.Enabled = False

    End Sub

    Private Sub ButtonOpen_Click(sender As Object, e As EventArgs) Handles ButtonOpen.Click
        Dim Sread As IO.StreamReader = Nothing
        OpenFileDialog1.Title = "请选择坐标转换公共点文件"
        OpenFileDialog1.Filter = "文本文件(*.txt)|*.txt|数据文件(*.dat)|*.dat|所有文件(*.*)|*.*" 'FilterIndex属性用于选择初始的过滤器
        OpenFileDialog1.FilterIndex = 1
        OpenFileDialog1.ReadOnlyChecked = False
        OpenFileDialog1.RestoreDirectory = True
        OpenFileDialog1.FileName = ""
        Dim StrTemp As String

        Try
            If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                StrTemp = OpenFileDialog1.FileName
                Dim RT As String = ""

                ' The file is read twice. This first pass only counts lines and stops at the first
                ' blank one, so anything after a blank line is ignored. The count sizes the arrays
                ' below.
                Sread = New IO.StreamReader(StrTemp, System.Text.Encoding.GetEncoding("gb2312"))
                n = 0
                Do While Sread.EndOfStream = False
                    RT = Sread.ReadLine()
                    If Trim(RT) = "" Then Exit Do
                    n = n + 1
                Loop
                Sread.Close()
                DataGridView1.RowCount = 0
                TextBoxDx.Text = "" : TextBoxDy.Text = "" : TextBoxK.Text = "" : TextBoxA.Text = ""
                TextBoxMdx.Text = "" : TextBoxMdy.Text = "" : TextBoxMdh.Text = ""
                TextBoxdh.Text = ""

                ' The arrays are indexed from 1, so size n gives n+1 slots with slot 0 unused.
                ' They are sized before the three-point cap, so a longer file just leaves the tail
                ' slots empty.
                Dim str(n) As String
                Dim x1(n), y1(n), h1(n), x2(n), y2(n), h2(n) As Double
                Dim fss() As String

                Sread = New IO.StreamReader(StrTemp, System.Text.Encoding.GetEncoding("gb2312"))
                If n > 3 Then n = 3 '试用版最多做3个点
                With DataGridView1
                    .RowCount = n
                    For i = 1 To n
                        ' Each line must hold seven comma-separated fields: name, source X, Y, H,
                        ' then target X, Y, H. A short line or a non-numeric field raises an
                        ' exception, which the Catch turns into the error box; rows filled before
                        ' that point stay in the grid.
                        fss = Split(Sread.ReadLine(), ",")
                        str(i) = fss(0)
                        x1(i) = fss(1)
                        y1(i) = fss(2)
                        h1(i) = fss(3)
                        x2(i) = fss(4)
                        y2(i) = fss(5)
                        h2(i) = fss(6)
                        .Item(0, i - 1).Value = i
                        .Item(1, i - 1).Value = str(i)
                        ' Coordinates are shown with four decimals, e.g. 1234.5 becomes 1234.5000.
                        ' The calculation later reparses this text with Val.
                        .Item(2, i - 1).Value = Format$(x1(i), "###0.0000")
                        .Item(3, i - 1).Value = Format(y1(i), "###0.0000")
                        .Item(4, i - 1).Value = Format(h1(i), "###0.0000")
                        .Item(5, i - 1).Value = Format(x2(i), "###0.0000")
                        .Item(6, i - 1).Value = Format(y2(i), "###0.0000")
                        .Item(7, i - 1).Value = Format(h2(i), "###0.0000")
                    Next i
                End With
                Sread.Close()
                ' This notice appears after every successful load, even when the file had three
                ' points or fewer.
                MsgBox("试用版最多计算3个点，如果正常使用本软件，请与作者联系。", MsgBoxStyle.Exclamation, "温馨提示")
            Else
                Exit Sub
            End If
        Catch ex As Exception
            If Sread IsNot Nothing Then Sread.Close()
            MessageBox.Show(Me, "打开转换公共点文件错误，请检查文件是否正确！", "错误文件信息", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub ButtonAdd1_Click(sender As Object, e As EventArgs) Handles ButtonAdd1.Click
        ' This cap matches the three-point limit applied when a file is loaded.
        If DataGridView1.RowCount >= 3 Then
            MsgBox("试用版最多计算3个点，如果正常使用本系统，请与软件作者联系。", MsgBoxStyle.Exclamation, "温馨提示")
            Exit Sub
        End If
        DataGridView1.Rows.Add() '添加一行
        ' Column 0 gets the 1-based number of the row just added, matching the numbering
        ' ButtonOpen writes.
        DataGridView1(0, DataGridView1.RowCount - 1).Value = DataGridView1.RowCount
    End Sub

    Private Sub ButtonDel1_Click(sender As Object, e As EventArgs) Handles ButtonDel1.Click
        ' The calculation never reads the column 0 numbers, so deleting rows needs no renumbering
        ' for ButtonJS4CS to work.
        For Each r As DataGridViewRow In DataGridView1.SelectedRows
            If Not r.IsNewRow Then
                DataGridView1.Rows.Remove(r)
            End If
        Next
    End Sub

    Private Sub ButtonClear1_Click(sender As Object, e As EventArgs) Handles ButtonClear1.Click
        DataGridView1.RowCount = 0
    End Sub

    Private Sub ButtonSave1_Click(sender As Object, e As EventArgs) Handles ButtonSave1.Click
        SaveFileDialog1.Title = "保存坐标转换公共点文件"
        SaveFileDialog1.Filter = "文本文件(*.txt)|*.txt|数据文件(*.dat)|*.dat|所有文件(*.*)|*.*" 'FilterIndex属性用于选择初始的过滤器
        SaveFileDialog1.FileName = ""
        Dim Reid = SaveFileDialog1.FileName
        Try
            Dim str() As String
            Dim x1(), y1(), h1(), x2(), y2(), h2() As Double
            Dim wbstr As String = ""
            With DataGridView1
                ' The text is built before the dialog opens and stops at the first row whose name
                ' cell is empty. Val reads each cell's leading number, so a non-numeric cell is
                ' saved as 0.0000.
                n = .RowCount
                ReDim str(n), x1(n), y1(n), h1(n), x2(n), y2(n), h2(n)
                For i = 1 To n
                    str(i) = .Item(1, i - 1).Value
                    If str(i) = "" Then Exit For
                    x1(i) = Val(.Item(2, i - 1).Value)
                    y1(i) = Val(.Item(3, i - 1).Value)
                    h1(i) = Val(.Item(4, i - 1).Value)
                    x2(i) = Val(.Item(5, i - 1).Value)
                    y2(i) = Val(.Item(6, i - 1).Value)
                    h2(i) = Val(.Item(7, i - 1).Value)
                    ' Fields are joined with a comma and a space. ButtonOpen splits on the comma
                    ' alone, and the leading space does not stop the conversion to Double, so
                    ' saved files reload.
                    wbstr = wbstr & str(i) & ", " & Format$(x1(i), "#0.0000") & ", " & Format$(y1(i), "#0.0000") & ", " &
                            Format$(h1(i), "#0.0000") & ", " & Format$(x2(i), "#0.0000") & ", " & Format$(y2(i), "#0.0000") & ", " & Format$(h2(i), "#0.0000") & vbCrLf
                Next i
            End With
            If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' Any existing file is overwritten, then the file is opened in Notepad through
                ' Shell for review.
                My.Computer.FileSystem.WriteAllText(SaveFileDialog1.FileName, wbstr, False)
                Dim Level As Double = Shell("notepad.exe """ & SaveFileDialog1.FileName & """", AppWinStyle.NormalFocus)
            End If

        Catch

            MsgBox("输入数据格式有错误，请认真检查！", MsgBoxStyle.Exclamation, "警告信息")

        End Try
    End Sub

    Private Sub ButtonJS4CS_Click(sender As Object, e As EventArgs) Handles ButtonJS4CS.Click
        ' Any runtime error jumps to label 10, which ends the sub with no message. The text boxes
        ' and residual columns may then be left partly updated.
        On Error GoTo 10
        Dim v As Double, u As Double, m11 As Double, m12 As Double, C1 As Double, C2 As Double, _
            Dvx As Double, Dvy As Double, Vh1 As Double
        Dim i As Integer, n As Integer
        Dim str() As String
        Dim x1(), y1(), h1(), x2(), y2(), h2(), dhs() As Double
        Dim x2b(), y2b(), Vxb(), Vyb(), x2a(), y2a(), p1x(), q1y(), Vh() As Double
        With DataGridView1
            n = .RowCount
            ReDim str(n), x1(n), y1(n), h1(n), x2(n), y2(n), h2(n), dhs(n)
            For i = 1 To n
                ' An empty name stops the read and cuts the point count to the rows before it.
                If .Item(1, i - 1).Value = "" Then n = i - 1 : GoTo 30
                str(i) = .Item(1, i - 1).Value
                x1(i) = Val(.Item(2, i - 1).Value)
                y1(i) = Val(.Item(3, i - 1).Value)
                h1(i) = Val(.Item(4, i - 1).Value)
                x2(i) = Val(.Item(5, i - 1).Value)
                y2(i) = Val(.Item(6, i - 1).Value)
                h2(i) = Val(.Item(7, i - 1).Value)
                ' dhs holds each point's height difference, target minus source. Their mean
                ' becomes the height constant dh.
                dhs(i) = h2(i) - h1(i)
            Next i
        End With

30:
        ' From here on, n is the number of named rows, and all arrays are 1-based like the input
        ' arrays.
        ReDim x2b(n), y2b(n), Vxb(n), Vyb(n), x2a(n), y2a(n), p1x(n), q1y(n), Vh(n)
        Dim x1Sum As Double = 0, y1Sum As Double = 0, x2Sum As Double = 0, y2Sum As Double = 0
40:
        For i = 1 To n
            x1Sum = x1Sum + x1(i)
            y1Sum = y1Sum + y1(i)
            x2Sum = x2Sum + x2(i)
            y2Sum = y2Sum + y2(i)
50:
        Next i
        ' These are the centroids of both point sets. Subtracting them reduces the fit to rotation
        ' and scale through the origin; the shift is recovered at step five.
        Dim x1m As Double = x1Sum / n, y1m As Double = y1Sum / n, _
        x2m As Double = x2Sum / n, y2m As Double = y2Sum / n
60:
        For i = 1 To n
            ''第一步，计算重心化坐标
            p1x(i) = x1(i) - x1m
            q1y(i) = y1(i) - y1m
            x2a(i) = x2(i) - x2m
            y2a(i) = y2(i) - y2m
            ''第二步，计算MXY值
            m11 = m11 + p1x(i) * y2a(i)
            m12 = m12 + x2a(i) * q1y(i)
            v = v + x2a(i) * p1x(i)
            u = u + y2a(i) * q1y(i)
            ''第三步计算MXX平方和与MYY平方和。
            C1 = C1 + p1x(i) * p1x(i)
            C2 = C2 + q1y(i) * q1y(i)
70:
        Next i
        ' M22 = Σ(x1′² + y1′²). It is zero when all source points coincide, such as with a single
        ' point, and the Double divisions below then give NaN or infinity rather than raising an
        ' error.
        Dim L44 As Double = m11 - m12, L33 As Double = v + u, _
        M22 As Double = C1 + C2
        ''第四步，解算比例因子
        Ks = L44 / M22
        Kc = L33 / M22
        k = Math.Sqrt((L44 ^ 2 + L33 ^ 2)) / M22
        ' 57.29577951308238 is 180/π, so Kaa is in degrees, in the range −180 to 180.
        Kaa = Math.Atan2(L44, L33) * 57.29577951308238
        ''计算K角度，以°为单位
        If Kaa >= 0 Then
            Kq = Kaa
        ElseIf Kaa < 0 Then
            Kq = Kaa + 360
        End If
        Dim Kaa1 As Double = Math.Abs(Kaa)
        Dim erf As Double = DegreesToPackedDms(Kaa1), d As Double = Fix(erf),
        f As Double = Fix((erf - d) * 100), m As Double = (erf * 100 - Fix(erf * 100)) * 100
        ''第五步，解算平移常数
        p = x2m - Kc * x1m + Ks * y1m
        Q = y2m - Kc * y1m - Ks * x1m
        Dim mdi As Double = 0
80:
        For i = 1 To n
            x2b(i) = p + Kc * x1(i) - Ks * y1(i)
            y2b(i) = Q + Kc * y1(i) + Ks * x1(i)
            Vxb(i) = x2(i) - x2b(i)
            Vyb(i) = y2(i) - y2b(i)

            Dvx = Dvx + Vxb(i) * Vxb(i)
            Dvy = Dvy + Vyb(i) * Vyb(i)
            mdi = mdi + dhs(i)
90:
        Next i
        Dim Mdx As Double, Mdy As Double, MDh1 As Double
        ' The plane errors are root-mean-square residuals divided by n, not n − 1. With exactly
        ' fitting points they are zero.
        Mdx = Math.Sqrt(Dvx / n)
        Mdy = Math.Sqrt(Dvy / n)
        ''输出显示
        ''转换四参数
        Dim Dh0 As Double = mdi / n ''dh加常值
        TextBoxDx.Text = Format(p, "#0.0000000000000")
        TextBoxDy.Text = Format(Q, "#0.0000000000000")
        TextBoxK.Text = Format(k, "#0.000000000000000")
        ' TextBoxA receives the folded angle Kq in degrees, which is the form ButtonSVCS saves and
        ' the transform buttons read.
        TextBoxA.Text = Format(Kq, "#0.0000000000000")
        TextBoxdh.Text = Format(Dh0, "#0.000")
        '公共点中误差
        TextBoxMdx.Text = Format(Mdx, "±#0.000")
        TextBoxMdy.Text = Format(Mdy, "±#0.000")
        ' TextBoxMdh briefly holds the mean dh; the loop below replaces it with the RMS of the
        ' height residuals.
        TextBoxMdh.Text = Format(Dh0, "#0.000")

        With DataGridView1
            For i = 1 To n
                ' The height model is a constant offset, so each point's height residual is its
                ' own difference minus the mean.
                Vh(i) = dhs(i) - Dh0
                ' Residuals go to columns 8–10 of the same rows the coordinates were read from.
                .Item(8, i - 1).Value = Format$(Vxb(i), "#0.0000")
                .Item(9, i - 1).Value = Format(Vyb(i), "#0.0000")
                .Item(10, i - 1).Value = Format(Vh(i), "#0.0000")
                Vh1 = Vh1 + Vh(i) * Vh(i)
            Next i
            MDh1 = Math.Sqrt(Vh1 / n)
            TextBoxMdh.Text = Format(MDh1, "±#0.000")
        End With
        Exit Sub
10:
    End Sub

    Private Sub ButtonInCS_Click(sender As Object, e As EventArgs) Handles ButtonInCS.Click
        Dim sr As IO.StreamReader = Nothing
        ' Any failure jumps to label 10, including a file with fewer than five lines or a line
        ' without a comma.
        On Error GoTo 10
        OpenFileDialog1.Title = "请选择转换参数文件"
        OpenFileDialog1.Filter = "文本文件(*.txt)|*.txt|数据文件(*.dat)|*.dat|所有文件(*.*)|*.*" 'FilterIndex属性用于选择初始的过滤器
        OpenFileDialog1.FilterIndex = 1
        OpenFileDialog1.ReadOnlyChecked = False
        OpenFileDialog1.RestoreDirectory = True
        OpenFileDialog1.FileName = ""
        '文件对话框
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim Reid = OpenFileDialog1.FileName
            ' This file is read with the default encoding, unlike the GB2312 readers used for
            ' point and DXF files. Only the value after each line's first comma is used, so the
            ' label before it does not matter.
            sr = New IO.StreamReader(Reid)
            Dim text As String = sr.ReadLine '读入第一行到字符串
            Dim fss() As String
            fss = Split(text, ",")
            ' Lines are taken in the fixed order Dx, Dy, K, angle, dh, which is the order
            ' ButtonSVCS writes. Each value keeps the space that follows the comma, and Val
            ' ignores it later.
            TextBoxDx.Text = fss(1)
            text = sr.ReadLine
            fss = Split(text, ",")
            TextBoxDy.Text = fss(1)
            text = sr.ReadLine
            fss = Split(text, ",")
            TextBoxK.Text = fss(1)
            text = sr.ReadLine
            fss = Split(text, ",")
            TextBoxA.Text = fss(1)
            text = sr.ReadLine
            fss = Split(text, ",")
            TextBoxdh.Text = fss(1)

            sr.Close()
            Exit Sub
        End If
        Exit Sub
10:
        If sr IsNot Nothing Then sr.Close()
        TextBoxDx.Text = "" : TextBoxDy.Text = "" : TextBoxK.Text = "" : TextBoxA.Text = ""
        MsgBox("导入的转换参数文件错误！", MsgBoxStyle.Exclamation, "错误信息")
    End Sub

    Private Sub ButtonSVCS_Click(sender As Object, e As EventArgs) Handles ButtonSVCS.Click
        Dim mstr As String
        Dim Bool As Boolean
        ' Only the Dx box is checked before saving.
        Bool = TextBoxDx.Text = ""
        If Bool Then
            MsgBox("转换参数为空！  ", MsgBoxStyle.Exclamation, "警告信息")
            Exit Sub
        End If

        SaveFileDialog1.Title = "保存转换参数文件"
        SaveFileDialog1.Filter = "文本文件(*.txt)|*.txt|数据文件(*.dat)|*.dat|所有文件(*.*)|*.*" 'FilterIndex属性用于选择初始的过滤器
        mstr = ""
        ' Each line is a label, a comma and the value, so ButtonInCS can take field 1. The order
        ' here must match the order it reads back.
        mstr = mstr & "Dx＝, " & TextBoxDx.Text & vbCrLf
        mstr = mstr & "Dy＝, " & TextBoxDy.Text & vbCrLf
        mstr = mstr & " K＝, " & TextBoxK.Text & vbCrLf
        mstr = mstr & " a＝, " & TextBoxA.Text & vbCrLf
        ' The last line has no line break, but ButtonInCS still reads it as the fifth line.
        mstr = mstr & "高程加常值dh＝, " & TextBoxdh.Text
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            '文件对话框
            My.Computer.FileSystem.WriteAllText(SaveFileDialog1.FileName, mstr, False)
        End If
    End Sub

    Private Sub Button3ZBZH_Click(sender As Object, e As EventArgs) Handles Button3ZBZH.Click
        On Error GoTo 1
        ' This stops only when both shift boxes are empty, since And needs both conditions to be
        ' true.
        If TextBoxDx.Text = "" And TextBoxDy.Text = "" Then
            MsgBox("请先计算或导入转换参数！ ", MsgBoxStyle.Exclamation, "提示信息")
            Exit Sub
        End If
        ' A zero or non-numeric X or Y input makes the sub return silently, leaving the earlier
        ' output in place.
        If Val(TextBoxX1.Text) = 0 Or Val(TextBoxY1.Text) = 0 Then
            Exit Sub
        End If

        p = Val(TextBoxDx.Text)
        Q = Val(TextBoxDy.Text)
        k = Val(TextBoxK.Text)
        ' Kc and Ks are rebuilt from k and the stored angle rather than kept from the last
        ' calculation, so imported parameters work the same as computed ones. This overwrites the
        ' shared fields.
        Kc = k * Math.Cos(DegreesToRadians(TextBoxA.Text))
        Ks = k * Math.Sin(DegreesToRadians(TextBoxA.Text))
        ' These are the same formulas as the fit. With p = 10, Q = 20, k = 1 and an angle of 90°,
        ' input (1,2) gives X2 = 10 + 0·1 − 1·2 = 8 and Y2 = 20 + 0·2 + 1·1 = 21.
        TextBoxX2.Text = Format(p + Kc * Val(TextBoxX1.Text) - Ks * Val(TextBoxY1.Text), "#0.0000")
        TextBoxY2.Text = Format(Q + Kc * Val(TextBoxY1.Text) + Ks * Val(TextBoxX1.Text), "#0.0000")

        ' Height takes only the constant dh, with no dependence on plane position.
        TextBoxH2.Text = Format(Val(TextBoxH1.Text) + Val(TextBoxdh.Text), "#0.0000")

        Exit Sub
1:      '出现错误时清空输出坐标
        TextBoxX2.Text = "" : TextBoxY2.Text = "" : TextBoxH2.Text = ""
    End Sub
    Private Sub ButtonDXFLL_Click(sender As Object, e As EventArgs) Handles ButtonDXFLL.Click
        OpenFileDialog1.Title = "请选择需要转换的DXF图形文件"
        OpenFileDialog1.Filter = "DXF 文件(*.dxf)|*.dxf" 'FilterIndex属性用于选择初始的过滤器
        OpenFileDialog1.FilterIndex = 1
        OpenFileDialog1.ReadOnlyChecked = False
        OpenFileDialog1.RestoreDirectory = True
        OpenFileDialog1.FileName = ""
        Try
            If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dim StrTemp As String = OpenFileDialog1.FileName
                TextBoxDXFFile.Text = StrTemp
                ' Picking a file only records its path; conversion waits for Button3DXFZH, which
                ' is enabled here.
                Button3DXFZH.Enabled = True
            End If
        Catch ex As Exception
            MessageBox.Show(Me, "打开的DXF文件错误，请检查文件是否正确！", "错误文件信息", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub Button3DXFZH_Click(sender As Object, e As EventArgs) Handles Button3DXFZH.Click
        On Error GoTo 1
        If TextBoxDx.Text = "" And TextBoxDy.Text = "" Then
            MsgBox("请先计算或导入转换参数！ ", MsgBoxStyle.Exclamation, "提示信息")
            Exit Sub
        End If

        p = Val(TextBoxDx.Text)
        Q = Val(TextBoxDy.Text)
        k = Val(TextBoxK.Text)
        Kq = Val(TextBoxA.Text)
        Kc = k * Math.Cos(DegreesToRadians(Kq))
        Ks = k * Math.Sin(DegreesToRadians(Kq))
        ' Every action control is disabled while the loop runs, because Application.DoEvents
        ' inside the loop lets clicks through. They are re-enabled at the end or in the error
        ' path.
        ButtonOpen.Enabled = False : ButtonJS4CS.Enabled = False : ButtonSVCS.Enabled = False : ButtonInCS.Enabled = False
        Button3ZBZH.Enabled = False : Button3DXFZH.Enabled = False : ButtonClose.Enabled = False
        GroupBox1.Enabled = False : GroupBox2.Enabled = False : GroupBox3.Enabled = False
        GroupBox4.Enabled = False : GroupBox5.Enabled = False
        PictureBox1.Visible = True
        PictureBox2.Visible = True
        Dim fil1 As String = TextBoxDXFFile.Text
        ' The output file sits beside the input with the last four characters replaced, e.g.
        ' plan.dxf becomes plan_New.dxf. The writer overwrites any existing file of that name.
        Dim fil2 As String = Microsoft.VisualBasic.Left(fil1, Microsoft.VisualBasic.Len(fil1) - 4) & "_New.dxf"
        Dim DH As String = 0
        Dim Zbajzh1 As Double
        Dim mi As Long = 0
        Dim mstr As String
        Dim Title As String = 0
        Dim Zbajzh2 As Double
        Dim Zbajzh3 As Double
        Dim Sread As IO.StreamReader = New IO.StreamReader(fil1, System.Text.Encoding.GetEncoding("gb2312"))
        Dim Write As IO.StreamWriter = New IO.StreamWriter(fil2, False, System.Text.Encoding.GetEncoding("gb2312")) '文件写入器
        '循环读取文件行的程序，连续读取文件中的数据行
        Do While Sread.EndOfStream = False
            ''释放主线程资源，使界面不锁死
            Application.DoEvents()
            LabelInfo.Text = "正在进行图形坐标转换，请稍候..."
            mi = mi + 1
            mstr = Sread.ReadLine

            ' Title drives a three-state pass: 0 copies lines up to and including ENTITIES, 1
            ' rewrites coordinates until the first ENDSEC, and 2 copies the rest unchanged.
            Select Case Title
                Case 0
                    If mstr = "ENTITIES" Then
                        Write.WriteLine(mstr)
                        Title = 1
                    Else
                        Write.WriteLine(mstr)
                    End If
                Case 1
                    If mstr = "ENDSEC" Then
                        Write.WriteLine(mstr)
                        Title = 2
                    Else
                        ' mi counts lines from the start of the file, so odd lines are taken as
                        ' group codes and even lines as their values. This holds only while the
                        ' file alternates code and value lines throughout.
                        If mi Mod 2 = 1 Then
                            ' Only codes written exactly as " 10", " 11", " 20", " 21", " 30" and
                            ' " 31" are recognised. Any other code, including the same number
                            ' without the leading space, is copied and its value passed through
                            ' untouched.
                            Select Case mstr
                                Case " 10"
                                    DH = 1
                                Case " 11"
                                    DH = 2
                                Case " 20"
                                    DH = 3
                                Case " 21"
                                    DH = 4
                                Case " 30"
                                    DH = 5
                                Case " 31"
                                    DH = 6
                                Case Else
                                    DH = 0
                                    Write.WriteLine(mstr)
                            End Select
                        ElseIf mi Mod 2 = 0 Then
                            ' The X value under code 10 or 11 is held without writing anything.
                            ' The matching 20 or 21 then writes code and value for both X and Y at
                            ' once, so an X with no following Y is dropped.
                            Select Case DH
                                Case "0"
                                    Write.WriteLine(mstr)
                                Case "1"
                                    Zbajzh1 = Trim(Val(mstr))
                                Case "2"
                                    Zbajzh1 = Trim(Val(mstr))
                                Case "3"
                                    Zbajzh2 = Trim(Val(mstr))
                                    Write.WriteLine(" 10")
                                    ' DXF X is fed in as the survey Y and DXF Y as the survey X.
                                    ' The output X, Q + Kc·X + Ks·Y, is the y2 formula, and the
                                    ' output Y, p + Kc·Y − Ks·X, is the x2 formula.
                                    Write.WriteLine(Str(Q + Kc * Zbajzh1 + Ks * Zbajzh2))
                                    Write.WriteLine(" 20")
                                    Write.WriteLine(Str(p + Kc * Zbajzh2 - Ks * Zbajzh1))
                                Case "4"
                                    Zbajzh2 = Trim(Val(mstr))
                                    Write.WriteLine(" 11")
                                    Write.WriteLine(Str(Q + Kc * Zbajzh1 + Ks * Zbajzh2))
                                    Write.WriteLine(" 21")
                                    Write.WriteLine(Str(p + Kc * Zbajzh2 - Ks * Zbajzh1))
                                Case "5"
                                    Zbajzh3 = Trim(Val(mstr))
                                    Write.WriteLine(" 30")
                                    ' Elevations only get the dh constant added, read from the
                                    ' text box again for every value.
                                    Write.WriteLine(Str(Zbajzh3 + Val(TextBoxdh.Text)))
                                Case "6"
                                    Zbajzh3 = Trim(Val(mstr))
                                    Write.WriteLine(" 31")
                                    Write.WriteLine(Str(Zbajzh3 + Val(TextBoxdh.Text)))
                            End Select
                        End If
                    End If

                Case 2
                    Write.WriteLine(mstr)
            End Select
        Loop
        Sread.Close()
        Write.Close()
        Write = Nothing
        LabelInfo.Text = "DXF图形坐标转换完成！"
        PictureBox1.Visible = False : PictureBox2.Visible = False
        MsgBox("DXF图形坐标转换完成！  ", MsgBoxStyle.Information, "提示信息")
        LabelInfo.Text = ""
        ButtonOpen.Enabled = True : ButtonJS4CS.Enabled = True : ButtonSVCS.Enabled = True : ButtonInCS.Enabled = True
        Button3ZBZH.Enabled = True : Button3DXFZH.Enabled = True : ButtonClose.Enabled = True
        GroupBox1.Enabled = True : GroupBox2.Enabled = True : GroupBox3.Enabled = True : GroupBox4.Enabled = True : GroupBox5.Enabled = True
        Exit Sub
1:      '出现错误时恢复界面
        ' On error the files are closed, the error is shown and the form is closed before the
        ' controls are re-enabled.
        If Sread IsNot Nothing Then Sread.Close()
        ' Either stream may still be Nothing if the failure came before it was opened, e.g. an
        ' unreadable input path leaves the writer unopened.
        If Write IsNot Nothing Then Write.Close()
        MsgBox(Err.Description, MsgBoxStyle.Critical, "错误信息")
        Close()
        ButtonOpen.Enabled = True : ButtonJS4CS.Enabled = True : ButtonSVCS.Enabled = True : ButtonInCS.Enabled = True
        Button3ZBZH.Enabled = True : Button3DXFZH.Enabled = True : ButtonClose.Enabled = True
        GroupBox1.Enabled = True : GroupBox2.Enabled = True : GroupBox3.Enabled = True : GroupBox4.Enabled = True : GroupBox5.Enabled = True
        PictureBox1.Visible = False
        PictureBox2.Visible = False
    End Sub

    Private Sub ButtonClose_Click(sender As Object, e As EventArgs) Handles ButtonClose.Click
        Close()
    End Sub

End Class
