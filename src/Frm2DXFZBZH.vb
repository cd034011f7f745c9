' Fits a plane four-parameter similarity transformation (two shifts, a scale and a rotation) to
' common points held in a grid. It then applies that transformation to single points and to the
' coordinate values of a DXF drawing. Common points come from a comma-separated file or are typed
' into the grid, and ButtonJS4CS_Click writes the fitted parameters to text boxes. Those boxes can
' be saved to a small text file or loaded from one. Both conversion handlers parse the parameters
' back from the text boxes rather than using the fields, so the boxes are the state shared by
' fitting, import and conversion.
Imports System.IO

Public Class Frm2DXFZBZH

    '全局变量
    Dim p As Double
    ''' <summary>
    ''' Q is the shift added to the transformed y, and p is the shift for x. The fit fills both, and
    ''' both are re-parsed from the text boxes before every conversion.
    ''' </summary>
    Dim Q As Double
    ''' <summary>
    ''' Scale factor, equal to sqrt(Kc² + Ks²) after a fit.
    ''' </summary>
    Dim k As Double
    ''' <summary>
    ''' Ks = k·sin(angle) and Kc = k·cos(angle). They enter the model x2 = p + Kc·x1 − Ks·y1 and y2
    ''' = Q + Kc·y1 + Ks·x1.
    ''' </summary>
    Dim Ks As Double
    Dim Kc As Double
    ''' <summary>
    ''' Kq is the rotation in degrees within 0..360, as shown in TextBoxA. Kaa is the raw Atan2
    ''' result in degrees.
    ''' </summary>
    Dim Kq As Double
    Dim Kaa As Double
    ''' <summary>
    ''' Loop counter shared by ButtonOpen_Click and ButtonSave_Click. ButtonJS4CS_Click declares its
    ''' own local i instead.
    ''' </summary>
    Dim i As Integer
    Dim j As Integer
    ''' <summary>
    ''' ButtonOpen_Click sets this to the number of data lines, capped to 3. ButtonSave_Click
    ''' overwrites it with the grid's row count.
    ''' </summary>
    Dim n As Integer
    Dim DXFFile1 As String

    Private Sub Frm2DXFZBZH_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '窗体自适应大小
        Call ResizeInit(Me)

        '设置DataGridView1行标题的宽
        DataGridView1.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridView1.RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.EnableResizing

        ' The conversion button stays disabled until ButtonDXFLL_Click stores a path, so the first
        ' conversion cannot start without a chosen file.
        Button2DXFZH.Enabled = False

        PictureBox1.Visible = False
        PictureBox2.Visible = False
        LabelInfo.Text = ""
        GroupBox5.Enabled = False
        Button2DXFZH.Enabled = False
    End Sub

    '打开公共点文件
    Private Sub ButtonOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOpen.Click
        ' Declared outside the Try so the Catch can close the reader if parsing fails partway
        ' through.
        Dim ODir As StreamReader = Nothing

        OpenFileDialog1.Title = "请选择坐标转换公共点文件"
        OpenFileDialog1.Filter = "文本文件(*.txt)|*.txt|数据文件(*.dat)|*.dat|所有文件(*.*)|*.*"
        OpenFileDialog1.FilterIndex = 1
        OpenFileDialog1.ReadOnlyChecked = False
        OpenFileDialog1.RestoreDirectory = True
        OpenFileDialog1.FileName = ""

        Try
            If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dim ODirName As String = OpenFileDialog1.FileName
                Dim temp As String
                Dim sgrp1(), sgrp2() As String
                Dim Ry1(), Rx1(), Ry2(), Rx2() As Double

                temp = ""
                ' The GB2312 code page is used so Chinese point names decode correctly. The file
                ' is read twice: once here to size the arrays, and once below to parse.
                ODir = New StreamReader(ODirName, System.Text.Encoding.GetEncoding("gb2312"))

                '获取数据数量
                n = 0
                ' The first pass counts lines up to the first blank line. The blank
                ' line itself is not counted in n.
                While Not (ODir.EndOfStream)
                    n = n + 1
                    temp = ODir.ReadLine

                    If Trim(temp) = "" Then
                        n = n - 1
                        Exit While
                    End If
                End While
                ODir.Close()

                '清空原表内容
                DataGridView1.RowCount = 0

                ' The arrays are 1-based and index 0 is unused. They are sized before the cap is
                ' applied, so a file with 5 data lines gets 6 slots while only 3 are filled.
                ReDim sgrp1(n), Rx1(n), Ry1(n), Rx2(n), Ry2(n)

                ODir = New StreamReader(ODirName, System.Text.Encoding.GetEncoding("gb2312"))

                ' The grid holds at most three points. Extra lines in the file are ignored.
                If n > 3 Then
                    n = 3
                End If

                With DataGridView1
                    '设置DataGridView1动态行数
                    .RowCount = n
                    '写入数据
                    For i = 1 To n
                        ' Each line must read "name,x1,y1,x2,y2": the source coordinates, then the
                        ' target coordinates. A line with fewer than five fields, or with
                        ' non-numeric coordinates, throws, and the Catch reports it. Rows already
                        ' filled stay in the grid.
                        sgrp2 = Split(ODir.ReadLine, ",")
                        sgrp1(i) = sgrp2(0)
                        Rx1(i) = sgrp2(1)
                        Ry1(i) = sgrp2(2)
                        Rx2(i) = sgrp2(3)
                        Ry2(i) = sgrp2(4)

                        ' Column 0 gets the 1-based sequence number. Columns 2–5 get the
                        ' coordinates with four decimals. Columns 6 and 7 stay empty until
                        ' ButtonJS4CS_Click writes the residuals.
                        .Item(0, i - 1).Value = i
                        .Item(1, i - 1).Value = sgrp1(i)
                        .Item(2, i - 1).Value = Format(Rx1(i), "#0.0000")
                        .Item(3, i - 1).Value = Format(Ry1(i), "#0.0000")
                        .Item(4, i - 1).Value = Format(Rx2(i), "#0.0000")
                        .Item(5, i - 1).Value = Format(Ry2(i), "#0.0000")

                    Next
                End With
                ODir.Close()

                ' The old parameters and errors are cleared because they belonged to the previous
                ' point set.
                TextBoxDx.Text = ""
                TextBoxDy.Text = ""
                TextBoxK.Text = ""
                TextBoxA.Text = ""
                TextBoxMdx.Text = ""
                TextBoxMdy.Text = ""
                MsgBox("试用版最多计算3个点，如果正常使用本软件，请与作者联系。", vbExclamation, "温馨提示")
            Else
                Exit Sub
            End If
        Catch ex As Exception
            If ODir IsNot Nothing Then ODir.Close()
            MessageBox.Show(Me, "打开转换公共点文件错误，请检查文件是否正确！", "错误文件信息", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    '数据表格中添加现行
    Private Sub ButtonAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAdd.Click
        ' Applies the same three-row cap used when loading a file. The new row gets its 1-based
        ' number in column 0.
        If DataGridView1.RowCount >= 3 Then
            MsgBox("试用版最多计算3个点，如果正常使用本系统，请与软件作者联系。", vbExclamation, "温馨提示")
            Exit Sub
        Else
            DataGridView1.Rows.Add()
            DataGridView1(0, DataGridView1.RowCount - 1).Value = DataGridView1.RowCount
        End If
    End Sub

    '数据表格中删除现行
    Private Sub ButtonDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDel.Click
        For Each rowToDel As DataGridViewRow In DataGridView1.SelectedRows
            ' The grid's uncommitted placeholder row cannot be removed, so it is skipped.
            If Not rowToDel.IsNewRow Then
                DataGridView1.Rows.Remove(rowToDel)
            End If
        Next
    End Sub

    '数据表格中删除所有行
    Private Sub ButtonClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClear.Click
        DataGridView1.RowCount = 0
    End Sub

    '保存数据表格中的内容到文件中
    Private Sub ButtonSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSave.Click
        SaveFileDialog1.Title = "保存坐标转换公共点文件"
        SaveFileDialog1.Filter = "文本文件(*.txt)|*.txt|数据文件(*.dat)|*.dat|所有文件(*.*)|*.*"
        SaveFileDialog1.FileName = ""

        Dim str As Double
        Dim SavefileName As String = SaveFileDialog1.FileName

        Try
            Dim temp As String = ""
            With DataGridView1
                '获取数据数量
                n = .RowCount
                '定义数组
                Dim sgrp1(n) As String, Vx1(n), Vy1(n), Vx2(n), Vy2(n) As Double

                ' Rows are written until the first empty point name. Val turns non-numeric cells
                ' into 0 instead of failing. Each line reads "name, x1, y1, x2, y2", which
                ' ButtonOpen_Click can read back because the leading space after each comma is
                ' accepted by the numeric conversion.
                For i = 1 To n
                    '从DataGridView1中读取数据
                    sgrp1(i) = CType(.Item(1, i - 1).Value, String)
                    '点名为空时结束读取
                    If sgrp1(i) = "" Then
                        Exit For
                    End If

                    Vx1(i) = Val(.Item(2, i - 1).Value)
                    Vy1(i) = Val(.Item(3, i - 1).Value)
                    Vx2(i) = Val(.Item(4, i - 1).Value)
                    Vy2(i) = Val(.Item(5, i - 1).Value)

                    temp = temp + sgrp1(i) + ", " + Format(Vx1(i), "#0.0000") + ", " + Format(Vy1(i), "#0.0000") + ", " + Format(Vx2(i), "#0.0000") + ", " + Format(Vy2(i), "#0.0000") + vbNewLine
                Next
            End With

            ' The text is built before the dialog opens, so cancelling discards it. After the file
            ' is written, Notepad opens it.
            If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                My.Computer.FileSystem.WriteAllText(SaveFileDialog1.FileName, temp, False)
                str = Shell("notepad.exe """ + SaveFileDialog1.FileName + """", AppWinStyle.NormalFocus)
            End If
        Catch
            MsgBox("输入数据格式有错误，请认真检查！", vbExclamation, "警告信息")
            Exit Sub
        End Try
    End Sub

    '计算坐标转换四参数
    Private Sub ButtonJS4CS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonJS4CS.Click
        ' Fits the parameters by least squares on centroid-reduced coordinates, then computes each
        ' point's residuals and the RMS errors. Example with (0,0)→(10,20) and (1,0)→(10,21): the
        ' means are (0.5,0) and (10,20.5). That gives Ax11=0.5, By11=0, Kcdt=0.5, hence Ks=1,
        ' Kc=0, k=1 and angle 90°. Then p=10, Q=20, and both residuals are 0.
        Dim i As Integer
        Dim N_RowCount As Integer
        Dim Sgrp1() As String
        Dim Rx1(), Ry1(), Rx2(), Ry2() As Double
        Dim Cx1(), Cy1(), Cx2(), Cy2() As Double
        Dim Cal_X(), Cal_Y(), ME_X(), ME_Y() As Double
        Dim Sc1, Sc2, Sc3, Sc4 As Double
        Dim MeanX1, MeanY1, MeanX2, MeanY2 As Double
        Dim AN1, AN2, BN1, BN2, N0, N1 As Double
        Dim Ax11, By11, Kcdt As Double
        Dim a1min, Ddegree, d_ddegree, m_Minute, s_seconds As Double
        Dim Error_X, Error_Y As Double
        Dim me_x1, me_y1 As Double

        Try
            With DataGridView1
                '获取数据数量
                N_RowCount = .RowCount
                '定义数组
                ReDim Sgrp1(N_RowCount), Rx1(N_RowCount), Ry1(N_RowCount), Rx2(N_RowCount), Ry2(N_RowCount)
                '从DataGridView1中读取数据
                For i = 1 To N_RowCount
                    ' A row with an empty point name ends the read. The count is cut to the rows
                    ' before it, so rows after it are also left out of the sums.
                    If .Item(1, i - 1).Value = "" Then
                        N_RowCount = i - 1
                        ' Jumps past the rest of the read loop straight to the array allocation,
                        ' with the row count already shortened.
                        GoTo 30
                    End If
                    Sgrp1(i) = CType(.Item(1, i - 1).Value, String)
                    Rx1(i) = Val(.Item(2, i - 1).Value)
                    Ry1(i) = Val(.Item(3, i - 1).Value)
                    Rx2(i) = Val(.Item(4, i - 1).Value)
                    Ry2(i) = Val(.Item(5, i - 1).Value)
                Next
            End With
30:         ReDim Cal_X(N_RowCount), Cal_Y(N_RowCount), ME_X(N_RowCount), ME_Y(N_RowCount), Cx2(N_RowCount), Cy2(N_RowCount), Cx1(N_RowCount), Cy1(N_RowCount)

            '计算平均值-----------------------------------------------------------------------
            Sc1 = 0
            ' Each click starts the sums from zero. AN1..N1 are locals, so they also start at zero
            ' on each call.
            Sc2 = 0
            Sc3 = 0
            Sc4 = 0

40:         For i = 1 To N_RowCount
                Sc1 = Sc1 + Rx1(i)
                Sc2 = Sc2 + Ry1(i)
                Sc3 = Sc3 + Rx2(i)
                Sc4 = Sc4 + Ry2(i)
50:         Next i
            MeanX1 = Sc1 / N_RowCount
            MeanY1 = Sc2 / N_RowCount
            MeanX2 = Sc3 / N_RowCount
            MeanY2 = Sc4 / N_RowCount

            '计算重心化坐标及法方程系数-----------------------------------------------------------------------
60:         For i = 1 To N_RowCount
                ' Subtracting the means removes the translation, so the normal equations involve
                ' only Kc and Ks.
                Cx1(i) = Rx1(i) - MeanX1
                Cy1(i) = Ry1(i) - MeanY1
                Cx2(i) = Rx2(i) - MeanX2
                Cy2(i) = Ry2(i) - MeanY2

                AN1 = AN1 + Cx1(i) * Cy2(i)
                AN2 = AN2 + Cx2(i) * Cy1(i)
                BN1 = BN1 + Cx2(i) * Cx1(i)
                BN2 = BN2 + Cy2(i) * Cy1(i)

                N0 = N0 + Cx1(i) * Cx1(i)
                N1 = N1 + Cy1(i) * Cy1(i)
70:         Next i

            ' Closed-form solution on the reduced coordinates. Ks = Σ(x1·y2 − x2·y1) / Σ(x1² +
            ' y1²) and Kc = Σ(x1·x2 + y1·y2) / Σ(x1² + y1²).
            Ax11 = AN1 - AN2
            By11 = BN1 + BN2

            Kcdt = N0 + N1
            Ks = Ax11 / Kcdt
            Kc = By11 / Kcdt

            ' Scale is the length of the (Kc, Ks) vector. The angle is Atan2(Ks, Kc), converted to
            ' degrees by the factor 180/π.
            k = Math.Sqrt(Ax11 ^ 2 + By11 ^ 2) / Kcdt

            ' Atan2 returns −180..180 degrees. Negative results are shifted by 360 so that TextBoxA
            ' shows 0..360.
            Kaa = Math.Atan2(Ax11, By11) * 57.29577951308238
            If Kaa >= 0 Then
                Kq = Kaa
            ElseIf Kaa < 0 Then
                Kq = Kaa + 360
            End If

            a1min = Math.Abs(Kaa)
            Ddegree = DegreesToPackedDms(a1min)

            '角度转化
            d_ddegree = Fix(Ddegree)
            m_Minute = Fix((Ddegree - d_ddegree) * 100)
            s_seconds = (Ddegree * 100 - Fix(Ddegree * 100)) * 100

            '计算平移参数-----------------------------------------------------------------------
            p = MeanX2 - Kc * MeanX1 + Ks * MeanY1
            Q = MeanY2 - Kc * MeanY1 - Ks * MeanX1

            '计算公共点残差
80:         For i = 1 To N_RowCount
                ' Uses the same formulas as Button2ZBZH_Click, so the residuals show how well the
                ' fitted model reproduces each point.
                Cal_X(i) = p + Kc * Rx1(i) - Ks * Ry1(i)

                Cal_Y(i) = Q + Kc * Ry1(i) + Ks * Rx1(i)

                ' Each residual is the observed target coordinate minus the computed one.
                ME_X(i) = Rx2(i) - Cal_X(i)
                ME_Y(i) = Ry2(i) - Cal_Y(i)

                '累计计算x改正数的平方和
                Error_X = Error_X + ME_X(i) * ME_X(i)
                '累计计算y改正数的平方和
                Error_Y = Error_Y + ME_Y(i) * ME_Y(i)
90:         Next i

            '中误差计算
            me_x1 = Math.Sqrt(Error_X / N_RowCount)
            ' Root mean square over N_RowCount points. For example, x residuals 0.003 and −0.004
            ' give sqrt(0.000025 / 2) ≈ ±0.004.
            me_y1 = Math.Sqrt(Error_Y / N_RowCount)
            '数值输出
            TextBoxDx.Text = Format(p, "#0.000000000000")
            ' The conversions parse these boxes back, so the values are written with 12–15
            ' decimals to keep precision.
            TextBoxDy.Text = Format(Q, "#0.000000000000")
            TextBoxK.Text = Format(k, "#0.000000000000000")
            TextBoxA.Text = Format(Kq, "#0.000000000000")

            '误差输出
            TextBoxMdx.Text = Format(me_x1, "±#0.000")
            TextBoxMdy.Text = Format(me_y1, "±#0.000")

            With DataGridView1
                For i = 1 To N_RowCount
                    ' DoEvents keeps the window responsive. Residuals go into columns 6 and 7 of
                    ' the rows that took part in the fit.
                    System.Windows.Forms.Application.DoEvents()
                    .Item(6, i - 1).Value = Format(ME_X(i), "###0.0000")
                    .Item(7, i - 1).Value = Format(ME_Y(i), "###0.0000")
                Next i
            End With
        Catch ex As Exception
            MessageBox.Show(Me, "坐标公共点文件错误，请仔细检查！  ", "错误文件信息", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    '保存转换四参数
    Private Sub ButtonSVCS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSVCS.Click
        ' Writes four lines, "label, value", for Dx, Dy, K and a. ButtonInCS_Click takes the text
        ' after the first comma of each of the first four lines, so the order and the commas must
        ' stay. The last line has no line break.
        Dim temp As String
        ' Only Dx is checked for emptiness.
        If TextBoxDx.Text = "" Then
            MsgBox("转换参数为空！  ", vbExclamation, "警告信息")
            Exit Sub
        End If
        SaveFileDialog1.Title = "保存转换参数文件"
        SaveFileDialog1.Filter = "文本文件(*.txt)|*.txt|数据文件(*.dat)|*.dat|所有文件(*.*)|*.*"

        temp = ""
        temp = temp & "Dx＝, " & TextBoxDx.Text & vbCrLf
        temp = temp & "Dy＝, " & TextBoxDy.Text & vbCrLf
        temp = temp & " K＝, " & TextBoxK.Text & vbCrLf
        temp = temp & " a＝, " & TextBoxA.Text
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            My.Computer.FileSystem.WriteAllText(SaveFileDialog1.FileName, temp, False)
        End If
    End Sub

    '导入转换四参数
    Private Sub ButtonInCS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonInCS.Click
        ' A line without a comma, or a file with fewer than four lines, makes index 1 fall out of
        ' range. That jumps to L0, which clears all four boxes.
        On Error GoTo L0
        Dim inFileName, strT As String
        Dim strOutCsFile() As String
        Dim PointN As System.IO.StreamReader = Nothing
        ' 设置打开文件对话框。
        With OpenFileDialog1
            .Title = "请选择转换参数文件"
            .Filter = "文本文件(*.txt)|*.txt|数据文件(*.dat)|*.dat|所有文件(*.*)|*.*"
            .FilterIndex = 1
            .ReadOnlyChecked = False
            .RestoreDirectory = True
            .FileName = ""
        End With
        '  显示一个对话框，允许用户打开一个文件。
        If OpenFileDialog1.ShowDialog = DialogResult.OK Then
            '  给打开文件赋值
            inFileName = OpenFileDialog1.FileName
            ' Values are copied as text without a numeric check. The conversion handlers parse
            ' them later.
            PointN = New System.IO.StreamReader(inFileName)
            strT = PointN.ReadLine()
            strOutCsFile = Split(strT, ",")
            TextBoxDx.Text = strOutCsFile(1)

            strT = PointN.ReadLine()
            strOutCsFile = Split(strT, ",")
            TextBoxDy.Text = strOutCsFile(1)

            strT = PointN.ReadLine()
            strOutCsFile = Split(strT, ",")
            TextBoxK.Text = strOutCsFile(1)

            strT = PointN.ReadLine()
            strOutCsFile = Split(strT, ",")
            TextBoxA.Text = strOutCsFile(1)

            PointN.Close()
        End If
        Exit Sub
L0:
        If PointN IsNot Nothing Then PointN.Close()
        TextBoxDx.Text = ""
        TextBoxDy.Text = ""
        TextBoxK.Text = ""
        TextBoxA.Text = ""
        MsgBox("导入的转换参数文件错误！", vbExclamation, "错误信息")
    End Sub

    '坐标转换
    Private Sub Button2ZBZH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2ZBZH.Click
        On Error GoTo L0
        ' Only blocks when both shifts are empty.
        If TextBoxDx.Text = "" And TextBoxDy.Text = "" Then
            MsgBox("请先计算或导入转换四参数！ ", vbExclamation, "提示信息")
            Exit Sub
        End If

        ' Val returns 0 for blank or non-numeric input. Conversion is therefore skipped when
        ' either coordinate is blank, non-numeric or exactly zero.
        If Val(TextBoxX1.Text) = 0 Or Val(TextBoxY1.Text) = 0 Then
            Exit Sub
        End If
        ' Implicit string-to-Double conversion. Non-numeric parameter text raises an error that
        ' jumps to L0 and clears the outputs.
        p = TextBoxDx.Text
        Q = TextBoxDy.Text
        k = TextBoxK.Text
        ' Kc and Ks are rebuilt from the scale and the angle in TextBoxA, giving the same model as
        ' the fit. Example: with k=1 and a=90, Kc≈0 and Ks=1, so (1,0) maps to (p, Q+1).
        Kc = k * Math.Cos(DegreesToRadians(TextBoxA.Text))
        Ks = k * Math.Sin(DegreesToRadians(TextBoxA.Text))

        TextBoxX2.Text = Format(p + Kc * Val(TextBoxX1.Text) - Ks * Val(TextBoxY1.Text), "#######0.0000")
        TextBoxY2.Text = Format(Q + Kc * Val(TextBoxY1.Text) + Ks * Val(TextBoxX1.Text), "#######0.0000")
        Exit Sub
L0:
        TextBoxX2.Text = ""
        TextBoxY2.Text = ""
    End Sub

    '打开DXF图形文件
    Private Sub ButtonDXFLL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDXFLL.Click
        OpenFileDialog1.Title = "请选择需要转换的DXF图形文件"
        OpenFileDialog1.Filter = "DXF 文件(*.dxf)|*.dxf"
        OpenFileDialog1.FilterIndex = 1
        OpenFileDialog1.ReadOnlyChecked = False
        OpenFileDialog1.RestoreDirectory = True
        OpenFileDialog1.FileName = ""

        Try
            If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' Only remembers the path and enables conversion. The file is opened in
                ' Button2DXFZH_Click.
                Dim DXFFile As String = OpenFileDialog1.FileName
                TextBoxDXFFile.Text = DXFFile
                Button2DXFZH.Enabled = True
            End If
        Catch ex As Exception
            MessageBox.Show(Me, "打开的DXF文件错误，请检查文件是否正确！", "错误文件信息", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    '进行DXF文件的坐标转换
    Private Sub Button2DXFZH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2DXFZH.Click
        ' Streams the DXF line by line into a new file, rewriting only the coordinate values
        ' inside the ENTITIES section. Everything else is copied unchanged.
        Dim sr As StreamReader
        Dim sw As StreamWriter
        Dim str1, Flg As String

        Dim dx As Long
        Dim X1, Y1 As Double
        Dim Mode12 As String
        Dim InFile, OutFile As String

        On Error GoTo L0
        If TextBoxDx.Text = "" And TextBoxDy.Text = "" Then
            MsgBox("请先计算或导入转换参数！ ", vbExclamation, "提示信息")
            Exit Sub
        End If
        p = TextBoxDx.Text
        Q = TextBoxDy.Text
        k = TextBoxK.Text
        Kq = TextBoxA.Text
        Kc = k * Math.Cos(DegreesToRadians(Kq))
        Ks = k * Math.Sin(DegreesToRadians(Kq))

        ' Input is locked for the whole run because DoEvents in the loop would otherwise let
        ' clicks through. Both the success path and L0 unlock it again.
        ButtonOpen.Enabled = False
        ButtonJS4CS.Enabled = False
        ButtonSVCS.Enabled = False
        ButtonInCS.Enabled = False
        Button2ZBZH.Enabled = False
        Button2DXFZH.Enabled = False
        ButtonClose.Enabled = False

        GroupBox1.Enabled = False
        GroupBox2.Enabled = False
        GroupBox3.Enabled = False
        GroupBox4.Enabled = False
        GroupBox5.Enabled = False

        PictureBox1.Visible = True
        PictureBox2.Visible = True

        InFile = TextBoxDXFFile.Text
        ' The last four characters are replaced, so "map.dxf" becomes "map_New.dxf". An existing
        ' output file is overwritten.
        OutFile = Strings.Left(InFile, Len(InFile) - 4) + "_New.dxf"

        ' The state values are the strings "0".."4". Mode12 "0" copies lines through "ENTITIES",
        ' "1" rewrites coordinates until "ENDSEC", and "2" copies the rest.
        Flg = CType(0, String)
        Mode12 = CType(0, String)

        dx = 0
        sr = New StreamReader(InFile, System.Text.Encoding.GetEncoding("gb2312"))
        sw = New StreamWriter(OutFile, False, System.Text.Encoding.GetEncoding("gb2312"))

        Do Until sr.EndOfStream
            System.Windows.Forms.Application.DoEvents()
            LabelInfo.Text = "正在进行图形坐标转换，请稍候..."

            ' dx counts every line from the start of the file. DXF alternates group-code and value
            ' lines, so an odd dx is a code and an even dx is its value. This pairing holds only
            ' if every line from the first onward belongs to a pair.
            dx = dx + 1
            str1 = sr.ReadLine()
            Select Case Mode12
                Case CType(0, String)
                    If str1 = "ENTITIES" Then
                        sw.WriteLine(str1)
                        Mode12 = CType(1, String)
                    Else
                        sw.WriteLine(str1)
                    End If

                Case CType(1, String)
                    If str1 = "ENDSEC" Then
                        sw.WriteLine(str1)
                        Mode12 = CType(2, String)
                    Else
                        If dx Mod 2 = 1 Then
                            ' The codes " 10"/" 20" (first point) and " 11"/" 21" (second point)
                            ' must match exactly, including the leading space. Their code lines
                            ' are held back for now. Any other code, including " 30" for Z, is
                            ' copied and resets Flg, so its value is copied too.
                            Select Case str1
                                Case " 10"
                                    Flg = CType(1, String)
                                Case " 11"
                                    Flg = CType(2, String)
                                Case " 20"
                                    Flg = CType(3, String)
                                Case " 21"
                                    Flg = CType(4, String)
                                Case Else
                                    Flg = CType(0, String)
                                    sw.WriteLine(str1)
                            End Select
                        ElseIf dx Mod 2 = 0 Then
                            Select Case Flg
                                Case CType(0, String)
                                    sw.WriteLine(str1)
                                Case CType(1, String)
                                    ' The drawing X value is kept in Y1. Nothing is written until
                                    ' the matching 20 or 21 value arrives.
                                    Y1 = Trim(Val(str1))

                                Case CType(2, String)
                                    Y1 = Trim(Val(str1))

                                Case CType(3, String)
                                    ' The drawing Y becomes X1, and both pairs are written with
                                    ' transformed values. Example: k=1, angle 0, p=100, Q=200
                                    ' turns 10=5, 20=7 into 10=205, 20=107. Str writes a period
                                    ' decimal separator and a leading space for non-negative
                                    ' numbers.
                                    X1 = Trim(Val(str1))

                                    sw.WriteLine(" 10")
                                    sw.WriteLine(Str(Q + Kc * Y1 + Ks * X1))
                                    sw.WriteLine(" 20")
                                    sw.WriteLine(Str(p + Kc * X1 - Ks * Y1))

                                Case CType(4, String)
                                    X1 = Trim(Val(str1))
                                    sw.WriteLine(" 11")
                                    sw.WriteLine(Str(Q + Kc * Y1 + Ks * X1))
                                    sw.WriteLine(" 21")
                                    sw.WriteLine(Str(p + Kc * X1 - Ks * Y1))
                            End Select
                        End If
                    End If

                Case CType(2, String)
                    ' Lines after the entities section's ENDSEC are copied unchanged.
                    sw.WriteLine(str1)
            End Select
        Loop

        ' Closing the writer flushes the buffer. The output file is complete only after this call.
        sr.Close()
        sw.Close()
        sw = Nothing
        LabelInfo.Text = "DXF图形坐标转换完成！"

        PictureBox1.Visible = False
        PictureBox2.Visible = False
        MsgBox("DXF图形坐标转换完成！  ", vbInformation, "提示信息")
        LabelInfo.Text = ""

        ButtonOpen.Enabled = True
        ButtonJS4CS.Enabled = True
        ButtonSVCS.Enabled = True
        ButtonInCS.Enabled = True
        Button2ZBZH.Enabled = True
        Button2DXFZH.Enabled = True
        ButtonClose.Enabled = True

        GroupBox1.Enabled = True
        GroupBox2.Enabled = True
        GroupBox3.Enabled = True
        GroupBox4.Enabled = True
        GroupBox5.Enabled = True
        Exit Sub

L0:
        ' On any error the form itself is closed, and the controls are re-enabled.
        Close()

        ButtonOpen.Enabled = True
        ButtonJS4CS.Enabled = True
        ButtonSVCS.Enabled = True
        ButtonInCS.Enabled = True
        Button2ZBZH.Enabled = True
        Button2DXFZH.Enabled = True
        ButtonClose.Enabled = True

        GroupBox1.Enabled = True
        GroupBox2.Enabled = True
        GroupBox3.Enabled = True
        GroupBox4.Enabled = True
        GroupBox5.Enabled = True

        PictureBox1.Visible = False
        PictureBox2.Visible = False
    End Sub

    '关闭程序窗体
    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        Close()
    End Sub

    ''' <summary>
    ''' Shades every second non-fixed row of an object whose type name is AxMSFlexGrid, using late
    ''' binding. Any other object returns at once.
    ''' </summary>
    Public Sub SetRowColor(ByRef MSFlexGrid As Object)
        Dim i As Integer
        Dim GridType As Object = TypeName(MSFlexGrid)
        If StrConv(Trim(GridType), VbStrConv.Uppercase) <> "AXMSFLEXGRID" Then
            Exit Sub
        End If
        With MSFlexGrid
            .FillStyle = 1

            For i = 1 To .Rows - 1
                .Row = i
                If (i Mod 2) = 0 Then    '设置隔行换色的颜色（不含固定行）
                    ' Col=1 and ColSel set to the last column span the row from column 1 onward
                    ' before the back color is set. Row 0 and column 0 are left untouched.
                    .Col = 1
                    .ColSel = .Cols - 1
                    .CellBackColor = Color.LightGray
                End If
            Next i
        End With
    End Sub

End Class
