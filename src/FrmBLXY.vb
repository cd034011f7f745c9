''' <summary>
''' Converts points between geodetic latitude/longitude and Gauss–Krüger plane coordinates on one of
''' four reference ellipsoids, and provides a grid for entering, loading and saving the points.
''' Opening a text file reads a header line that sets the direction, the coordinate system and the
''' central meridian, then fills the grid with point rows. The conversion button copies each row's
''' inputs into the shared fields KB/KL or Px/Py and calls ZBxitong to set aa and e1. It then runs
''' ConvertGeodeticToPlane or ConvertPlaneToGeodetic, which write their results back into those same
''' fields. Results land in grid columns 4 and 5 and can be saved as a raw data file or as a
''' formatted report opened in Notepad.
''' </summary>
Public Class FrmBLXY

    ''' <summary>
    ''' KB/KL (latitude, longitude) and Px/Py (plane x, y) are the only channel between the click
    ''' handler and the two conversion functions: each function reads one pair and overwrites the
    ''' other, so inputs must be loaded immediately before every call.
    ''' </summary>
    Dim KB, KL As Double     '大地坐标转平面直角坐标，赋初值
    Dim Px, Py As Double
    Dim jingdulo As Double
    Dim fx As String
    Dim xitong As String
    ''' <summary>
    ''' aa and e1 are set only by ZBxitong and read by both conversion functions, so ZBxitong must
    ''' run before either conversion.
    ''' </summary>
    Dim aa, e1 As Double     '定义参考椭球参数

    Private Sub FrmBLXY_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Jd As Double

        ResizeInit(Me)

        DataGridView1.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridView1.RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.EnableResizing

        ' Jd is incremented before it is added, so the list runs 72, 75, … 141, which is 24
        ' central meridians in 3° steps; the loop ends because 141 − 69 is a multiple of 3.
        Jd = 69
        Do
            Jd = Jd + 3
            ComboBox1.Items.Add(Jd)
        Loop Until Jd = 141
    End Sub

    ''' <summary>
    ''' Only the headers and widths change: columns 2–3 become the geodetic input and 4–5 the plane
    ''' output. Cell values are left untouched.
    ''' </summary>
    Private Sub RadioButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton5.Click
        With DataGridView1
            .Columns(2).HeaderText = "纬度 B"
            .Columns(2).Width = 130
            .Columns(3).HeaderText = "经度 L"
            .Columns(3).Width = 140
            .Columns(4).HeaderText = "坐标 X"
            .Columns(4).Width = 120
            .Columns(5).HeaderText = "坐标 Y"
            .Columns(5).Width = 110

        End With
    End Sub

    ''' <summary>
    ''' This is the mirror of RadioButton5_Click: plane input in columns 2–3 and geodetic output in
    ''' 4–5.
    ''' </summary>
    Private Sub RadioButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton6.Click
        With DataGridView1
            .Columns(2).HeaderText = "坐标 X"
            .Columns(2).Width = 120
            .Columns(3).HeaderText = "坐标 Y"
            .Columns(3).Width = 110
            .Columns(4).HeaderText = "纬度 B"
            .Columns(4).Width = 130
            .Columns(5).HeaderText = "经度 L"
            .Columns(5).Width = 140
        End With
    End Sub


    ''' <summary>
    ''' The file is read twice. The first pass only counts lines so the arrays can be sized, and the
    ''' second pass parses the header and the point rows.
    ''' </summary>
    Private Sub ButtonOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOpen.Click
        Dim fnjw As String
        Dim tmp() As String         '定义临时数据
        Dim datas As String      '定义数据变量
        Dim sr0 As IO.StreamReader = Nothing
        Dim nub, n As Integer
        Dim xh() As String        '定义数组为测站点数保存
        Dim x0() As Double
        Dim y0() As Double
        Dim B(), L() As Double
        Dim jingdu As Double

        Try
            With OpenFileDialog1
                .Title = "请选择要转换的坐标文件"
                .Filter = "文本文件(*.txt)|*.txt|数据文件(*.dat)|*.dat|所有文件(*.*)|*.*"
                .FilterIndex = 1
                .ReadOnlyChecked = False
                .RestoreDirectory = True
                .FileName = ""
            End With
            If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                fnjw = OpenFileDialog1.FileName
                datas = ""    '读取少数几行数据，只为判断文件数据格式
                sr0 = New System.IO.StreamReader(fnjw, System.Text.Encoding.GetEncoding("gb2312"))
                n = 0
                ' Counting stops at the first empty line, so anything after a blank line is
                ' ignored. The count includes the header line.
                While Not sr0.EndOfStream
                    datas = sr0.ReadLine
                    If datas = "" Then Exit While
                    n = n + 1
                End While
                sr0.Close()

                DataGridView1.RowCount = 0     '清除原有数据
                ' Subtracting the header gives the number of point rows. The arrays are then used
                ' from index 1 to n, and index 0 stays unused.
                n = n - 1
                ReDim xh(n)       '控制器点数变化
                ReDim x0(n)
                ReDim y0(n)
                ReDim B(n)
                ReDim L(n)
                sr0 = New System.IO.StreamReader(fnjw, System.Text.Encoding.GetEncoding("gb2312"))
                ' The header is expected as "direction, system, meridian", for example "Z, 80,
                ' 117". Assigning tmp(2) to a Double throws on non-numeric text, which ends in the
                ' Catch block.
                tmp = Split(sr0.ReadLine, ",")
                fx = tmp(0)
                xitong = Trim(tmp(1))
                jingdu = tmp(2)
                If UCase(fx) = "Z" Then
                    RadioButton5.Checked = True
                    ' Setting Checked in code does not raise Click, so the handler is called
                    ' directly to relabel the columns.
                    RadioButton5_Click(sender, e)
                End If
                If UCase(fx) = "F" Then
                    RadioButton6.Checked = True
                    RadioButton6_Click(sender, e)
                End If
                If xitong = "54" Then RadioButton1.Checked = True
                If xitong = "80" Then RadioButton2.Checked = True
                If xitong = "84" Then RadioButton3.Checked = True
                ' The 2000 system is accepted under either the code "2000" or "2K", in any case.
                If xitong = "2000" Or UCase(xitong) = "2K" Then RadioButton4.Checked = True
                ComboBox1.Text = jingdu

                ' Only the first three point rows are loaded. For example, a header plus five rows
                ' gives n = 5, which is cut to 3.
                If n > 3 Then n = 3
                With DataGridView1
                    .RowCount = n        '给定已有数据的行数
                    For nub = 1 To n
                        ' Each row is "name, first value, second value". Angles are shown with
                        ' nine decimals and plane coordinates with four. Fewer than three fields,
                        ' or non-numeric values, throw and reach the Catch block.
                        If RadioButton5.Checked = True Then
                            tmp = Split(sr0.ReadLine, ",")
                            xh(nub) = tmp(0)
                            B(nub) = tmp(1)
                            L(nub) = tmp(2)
                            .Item(0, nub - 1).Value = nub
                            .Item(1, nub - 1).Value = xh(nub)
                            .Item(2, nub - 1).Value = Format(B(nub), "###0.000000000")
                            .Item(3, nub - 1).Value = Format(L(nub), "###0.000000000")
                        End If
                        If RadioButton6.Checked = True Then
                            tmp = Split(sr0.ReadLine, ",")
                            xh(nub) = tmp(0)
                            x0(nub) = tmp(1)
                            y0(nub) = tmp(2)
                            .Item(0, nub - 1).Value = nub
                            .Item(1, nub - 1).Value = xh(nub)
                            .Item(2, nub - 1).Value = Format(x0(nub), "###0.0000")
                            .Item(3, nub - 1).Value = Format(y0(nub), "###0.0000")
                        End If
                    Next
                End With
                sr0.Close()
            End If
            ' The limit message is shown after the dialog closes, whether or not a file was
            ' opened.
            MsgBox("试用版最多计算3个点，如果正常使用本软件，请与作者联系。", MsgBoxStyle.Exclamation, "温馨提示")
        Catch ex As Exception
            If sr0 IsNot Nothing Then sr0.Close()
            MessageBox.Show(Me, "打开的坐标文件格式错误，请检查文件是否正确！", "错误文件信息", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
    End Sub
    '增加数据表中的行数
    Private Sub ButtonAdd1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAdd1.Click
        ' Manual row entry is capped at the same three rows as file loading.
        If DataGridView1.RowCount >= 3 Then
            MsgBox("试用版最多计算3个点，如果正常使用本系统，请与软件作者联系。", MsgBoxStyle.Exclamation, "温馨提示")
            Exit Sub
        End If
        DataGridView1.Rows.Add()
        ' Column 0 holds the 1-based row number. It is written only when a row is added.
        DataGridView1.Item(0, DataGridView1.RowCount() - 1).Value = DataGridView1.RowCount()
    End Sub
    '删除数据表中的行数
    Private Sub ButtonDel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDel1.Click
        Dim drv As DataGridViewRow
        ' The placeholder new row is skipped. Remaining rows keep their old numbers in column 0.
        For Each drv In DataGridView1.SelectedRows
            If Not drv.IsNewRow Then
                DataGridView1.Rows.Remove(drv)
            End If
        Next
    End Sub
    '清空数据表中内容
    Private Sub ButtonClear1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClear1.Click
        DataGridView1.RowCount = 0
    End Sub
    '保存数据表中内容
    Private Sub ButtonSave1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSave1.Click
        Dim fntxt, tmp2 As String
        Dim t1 As String
        Dim i As Integer
        Dim szjd As Integer
        Dim datas As String
        Dim d1() As String
        Dim X1(), Y1() As Double

        SaveFileDialog1.Title = "保存坐标文件"
        SaveFileDialog1.Filter = "文本文件(*.txt)|*.txt|数据文件(*.dat)|*.dat|所有文件(*.*)|*.*"
        SaveFileDialog1.FileName = ""
        fntxt = SaveFileDialog1.FileName
        Try
            datas = ""
            ' The header mirrors the format ButtonOpen reads, so a saved file can be reopened. The
            ' system code is trimmed on reading and the meridian is parsed as a number, so the
            ' spaces after the commas do no harm.
            If RadioButton5.Checked = True Then tmp2 = "Z"
            If RadioButton6.Checked = True Then tmp2 = "F"
            If RadioButton1.Checked = True Then t1 = "54"
            If RadioButton2.Checked = True Then t1 = "80"
            If RadioButton3.Checked = True Then t1 = "84"
            If RadioButton4.Checked = True Then t1 = "2000"
            datas = tmp2 & ", " & t1 & ", " & ComboBox1.Text & vbCrLf
            With DataGridView1
                szjd = .RowCount
                ReDim d1(szjd)
                ReDim X1(szjd)
                ReDim Y1(szjd)
                For i = 1 To szjd
                    d1(i) = .Item(1, i - 1).Value
                    ' Only the name and the two input columns are saved; converted results in
                    ' columns 4–5 are not written. An empty or non-numeric cell fails the Double
                    ' conversion and is reported by the Catch block.
                    X1(i) = .Item(2, i - 1).Value
                    Y1(i) = .Item(3, i - 1).Value
                    If RadioButton5.Checked = True Then
                        datas = datas & d1(i) & ", " & Format(X1(i), "#0.000000000") & ", " & Format(Y1(i), "#0.000000000") & vbCrLf
                    Else
                        datas = datas & d1(i) & ", " & Format(X1(i), "#0.0000") & ", " & Format(Y1(i), "#0.0000") & vbCrLf
                    End If
                Next
            End With

            If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                My.Computer.FileSystem.WriteAllText(SaveFileDialog1.FileName, datas, False)
                ' The saved file is opened in Notepad with a normal window so the user can check
                ' it.
                Dim result As Double = Shell("notepad.exe """ & SaveFileDialog1.FileName & """", 1)
            End If
        Catch
            MsgBox("输入数据格式有错误，请认真检查！", MsgBoxStyle.Exclamation, "警告信息")
        End Try
    End Sub
    '坐标换算
    Private Sub ButtonZBHS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonZBHS.Click
        ' Any runtime error in the loop, such as an unparsable cell, jumps to the message at the
        ' end instead of throwing.
        On Error GoTo ERRORcuowu
        Dim x1, y1 As Double
        Dim i As Integer
        Dim X2, Y2 As Double
        Dim szjd As Integer
        With DataGridView1
            szjd = .RowCount
            If RadioButton5.Checked = True Then     '大地坐标转平面直角坐标
                ' Val takes the leading number of the combo text, so an empty or non-numeric entry
                ' gives 0 and the user is prompted instead.
                jingdulo = Val(ComboBox1.Text)
                If jingdulo = 0 Then
                    MsgBox("请设置投影带中央子午线经度 L！ ", MsgBoxStyle.Exclamation, "提示信息")
                    ComboBox1.Focus()
                    Exit Sub
                End If
                jingdulo = fndeg(jingdulo)
                ' The ellipsoid must be chosen after the meridian check and before the loop,
                ' because both conversion functions read aa and e1.
                Call ZBxitong()
                For i = 1 To szjd
                    x1 = Val(.Item(2, i - 1).Value)
                    y1 = Val(.Item(3, i - 1).Value)
                    KB = x1
                    KL = y1
                    Call ConvertGeodeticToPlane()
                    ' An empty or zero input cell gives Val = 0, and its output is forced to 0
                    ' instead of the series result, so blank cells show 0.
                    If x1 = 0 Then
                        Px = 0
                    End If
                    If y1 = 0 Then
                        Py = 0
                    End If
                    .Item(4, i - 1).Value = Format(Px, "#0.0000")
                    .Item(5, i - 1).Value = Format(Py, "#0.0000")
                Next
            End If
            If RadioButton6.Checked = True Then    '平面直角坐标转大地坐标
                jingdulo = Val(ComboBox1.Text)
                If jingdulo = 0 Then
                    MsgBox("请设置投影带中央子午线经度 L！ ", MsgBoxStyle.Exclamation, "提示信息")
                    ComboBox1.Focus()
                    Exit Sub
                End If
                jingdulo = fndeg(jingdulo)
                Call ZBxitong()
                For i = 1 To szjd
                    X2 = Val(.Item(2, i - 1).Value)
                    Y2 = Val(.Item(3, i - 1).Value)
                    Px = X2
                    Py = Y2
                    ' The function writes KB and KL, which are read back just below. Any values
                    ' left from an earlier geodetic-to-plane run are overwritten.
                    Call ConvertPlaneToGeodetic()
                    If X2 = 0 Then
                        KB = 0
                    End If
                    If Y2 = 0 Then
                        KL = 0
                    End If
                    .Item(4, i - 1).Value = Format(KB, "#0.000000000")
                    .Item(5, i - 1).Value = Format(KL, "#0.000000000")
                Next
            End If
        End With
        Exit Sub
ERRORcuowu:
        MsgBox("打开的文件数据格式有误，请仔细检查！", MsgBoxStyle.Exclamation)
    End Sub
    '保存坐标转换成果文件
    Private Sub ButtonSaveCG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSaveCG.Click
        Dim fntxt As String                '文件名
        Dim datas As String                '要存入的数据为字符串
        Dim tmp1, tmp2 As String            '定义临时字符串
        Dim szjd1 As Integer               '起算点数
        Dim kbs, kls, PxS, PyS As Double
        Dim i As Integer
        Dim dtxt As String
        Try
            SaveFileDialog1.Title = "保存坐标转换成果文件"
            SaveFileDialog1.Filter = "文本文件(*.txt)|*.txt|数据文件(*.dat)|*.dat|所有文件(*.*)|*.*"
            SaveFileDialog1.FileName = ""
            fntxt = SaveFileDialog1.FileName
            With DataGridView1
                szjd1 = .RowCount
                datas = ""
                tmp2 = ""
                ' The report has a centred title, the system name taken from the checked radio
                ' button's text, the central meridian, and then a column table whose order follows
                ' the conversion direction.
                datas = datas & Space(25) & "■ ■  大地坐标与平面坐标相互换算  ■ ■" + vbCrLf
                datas = datas & Space(25) & StrDup(40, "=") + vbCrLf + vbCrLf
                If RadioButton1.Checked = True Then
                    datas = datas & Space(32) & "坐标系统：" & RadioButton1.Text
                    ' The dotted underline length differs for each system, sized to its label.
                    tmp2 = StrDup(13, "┄")
                End If
                If RadioButton2.Checked = True Then
                    datas = datas & Space(32) & "坐标系统：" & RadioButton2.Text
                    tmp2 = StrDup(12, "┄")
                End If
                If RadioButton3.Checked = True Then
                    datas = datas & Space(32) & "坐标系统：" & RadioButton3.Text
                    tmp2 = StrDup(11, "┄")
                End If
                If RadioButton4.Checked = True Then
                    datas = datas & Space(32) & "坐标系统：" & RadioButton4.Text
                    tmp2 = StrDup(14, "┄")
                End If
                datas = datas & Space(32) & tmp1 + vbCrLf
                datas = datas & Space(32) & tmp2 + vbCrLf
                datas = datas & Space(35) & "中央子午线经度：" & ComboBox1.Text & "°" & vbCrLf & vbCrLf
                If RadioButton5.Checked = True Then
                    datas = datas & Space(1) & "点名" & Space(11) & "纬  度 B" & Space(15) & "经  度 L" & Space(11) & "坐  标 x" & Space(8) & "坐  标 y" & vbCrLf
                    datas = datas & StrDup(42, "─") + vbCrLf
                    For i = 1 To szjd1
                        dtxt = .Item(1, i - 1).Value
                        kbs = .Item(2, i - 1).Value
                        kls = .Item(3, i - 1).Value
                        PxS = .Item(4, i - 1).Value
                        PyS = .Item(5, i - 1).Value
                        ' Names are padded or cut to 10 characters by LSet. Angles pass through
                        ' FormatDmsString, with longitude right-aligned in 19 characters by RSet,
                        ' and plane values get four decimals.
                        datas = datas & Space(1) & LSet(dtxt, 10) & FormatDmsString(kbs) & RSet(FormatDmsString(kls), 19) & Space(4) & Format(PxS, "#0.0000") & Space(4) & Format(PyS, "#0.0000") & vbCrLf
                    Next
                ElseIf RadioButton6.Checked = True Then
                    datas = datas & Space(1) & "点名" & Space(10) & "坐  标 x" & Space(8) & "坐  标 y" & Space(9) & "纬  度 B" & Space(14) & "经  度 L" & vbCrLf
                    datas = datas & StrDup(42, "─") + vbCrLf

                    For i = 1 To szjd1
                        dtxt = .Item(1, i - 1).Value
                        PxS = .Item(2, i - 1).Value
                        PyS = .Item(3, i - 1).Value
                        kbs = .Item(4, i - 1).Value
                        kls = .Item(5, i - 1).Value
                        datas = datas & Space(1) & LSet(dtxt, 10) & Space(2) & Format(PxS, "#0.0000") & Space(4) & Format(PyS, "#0.0000") & Space(3) & FormatDmsString(kbs) & RSet(FormatDmsString(kls), 19) & vbCrLf
                    Next
                End If
                datas = datas & StrDup(42, "━") + vbCrLf
            End With

            If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                My.Computer.FileSystem.WriteAllText(SaveFileDialog1.FileName, datas, False)
                Dim result As Double = Shell("notepad.exe """ & SaveFileDialog1.FileName & """", 1)
            End If
        Catch
            MsgBox("输入数据格式有错误，请认真检查！", MsgBoxStyle.Exclamation, "警告信息")
        End Try
    End Sub

    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Sets the semi-major axis aa and the first eccentricity squared e1 from the checked system
    ''' button. If none is checked, aa and e1 keep their previous values.
    ''' </summary>
    Private Sub ZBxitong()
        If RadioButton1.Checked = True Then
            aa = 6378245 '参考椭球长半径
            e1 = 0.006693421622966 '第一偏心率平方
        ElseIf RadioButton2.Checked = True Then '80西安坐标系
            aa = 6378140 '参考椭球长半径
            e1 = 0.00669438499959 '第一偏心率平方
        ElseIf RadioButton3.Checked = True Then
            aa = 6378137 '参考椭球长半径
            e1 = 0.0066943799901413 '第一偏心率平方
        ElseIf RadioButton4.Checked = True Then
            aa = 6378137 '参考椭球长半径
            e1 = 0.0066943800229008 '第一偏心率平方
        End If
    End Sub
    '大地坐标（B,L）转换为平面直角坐标（x,y）
    Function ConvertGeodeticToPlane()
        Dim A0, A1, A2, A3, A4, A5, A6, A7, x0, y0, B0, L0, DL As Double
        Dim hu0, hu1, ee, wt, e22, eita, CosB, SinB, Tanb, mm, hud, huL As Double

        Dim a11, a12, a13, a14, a15, a16 As Double
        ' A0–A3 are series coefficients in e1 for meridian arc length. A4–A7 scale them by aa(1 −
        ' e1), so the arc is A4·B − A5·sin2B + A6·sin4B − A7·sin6B with B in radians, as computed
        ' in hud below.
        A0 = 1 + 3 * e1 / 4 + 45 * e1 ^ 2 / 64 + 350 * e1 ^ 3 / 512 + 11025 * e1 ^ 4 / 16384  '求子午线弧长参数
        A1 = 3 * e1 / 4 + 60 * e1 ^ 2 / 64 + 525 * e1 ^ 3 / 512 + 17640 * e1 ^ 4 / 16384
        A2 = 15 * e1 ^ 2 / 64 + 210 * e1 ^ 3 / 512 + 8820 * e1 ^ 4 / 16384
        A3 = 35 * e1 ^ 3 / 512 + 2520 * e1 ^ 4 / 16384
        A4 = aa * (1 - e1) * A0
        A5 = aa * (1 - e1) * A1 / 2
        A6 = aa * (1 - e1) * A2 / 4
        A7 = aa * (1 - e1) * A3 / 6
        B0 = PackedDmsToDegrees(KB)
        L0 = PackedDmsToDegrees(KL)
        ' DL is the longitude difference from the central meridian, converted to radians for the
        ' series.
        DL = DegreesToRadiansObject(L0 - DegreesToPackedDmsTruncated(jingdulo))
        SinB = Math.Sin(DegreesToRadiansObject(B0))
        CosB = Math.Cos(DegreesToRadiansObject(B0))
        Tanb = Math.Tan(DegreesToRadiansObject(B0))
        ' ee is the second eccentricity squared, wt is ee·cos²B, and mm is the prime-vertical
        ' radius N = aa / √(1 − e1·sin²B).
        ee = e1 / (1 - e1)
        wt = ee * CosB ^ 2
        mm = aa / Math.Sqrt(1 - e1 * SinB ^ 2)
        hud = A4 * DegreesToRadiansObject(B0) - A5 * Math.Sin(2 * DegreesToRadiansObject(B0)) + A6 * Math.Sin(4 * DegreesToRadiansObject(B0)) - A7 * Math.Sin(6 * DegreesToRadiansObject(B0))
        a11 = mm * CosB
        a12 = mm / 2 * Tanb * CosB ^ 2
        a13 = mm / 6 * (1 - Tanb ^ 2 + wt) * CosB ^ 3
        a14 = mm / 24 * Tanb * (5 - Tanb ^ 2 + 9 * wt + 4 * wt ^ 2) * CosB ^ 4
        a15 = mm / 120 * (5 - 18 * Tanb ^ 2 + Tanb ^ 4 + 14 * wt - 58 * wt * Tanb ^ 2) * CosB ^ 5
        a16 = mm / 720 * Tanb * (61 - 58 * Tanb ^ 2 + Tanb ^ 4 + 270 * wt - 330 * wt * Tanb ^ 2) * CosB ^ 6
        ' Px is the meridian arc plus even powers of DL, and Py is odd powers plus a 500000 m
        ' false easting. A point on the central meridian (DL = 0) gives Px = meridian arc length
        ' and Py = 500000 exactly; on the equator it also gives Px = 0.
        Px = hud + a12 * DL ^ 2 + a14 * DL ^ 4 + a16 * DL ^ 6
        Py = a11 * DL + a13 * DL ^ 3 + a15 * DL ^ 5 + 500000
    End Function
    '平面直角坐标（x,y）转换为大地坐标（B,L）
    Function ConvertPlaneToGeodetic()
        Dim A0, A1, A2, A3, A4, A5, A6, A7, x0, y0, B0, L0, DL As Double

        Dim hu0, hu1, ee, wt, e22, eita, CosB, SinB, Tanb, mm, hud, huL As Double
        Dim a21, a22, a23, a24, a25, a26 As Double
        Dim iii As Integer
        A0 = 1 + 3 * e1 / 4 + 45 * e1 ^ 2 / 64 + 350 * e1 ^ 3 / 512 + 11025 * e1 ^ 4 / 16384       '求子午线弧长参数
        A1 = 3 * e1 / 4 + 60 * e1 ^ 2 / 64 + 525 * e1 ^ 3 / 512 + 17640 * e1 ^ 4 / 16384
        A2 = 15 * e1 ^ 2 / 64 + 210 * e1 ^ 3 / 512 + 8820 * e1 ^ 4 / 16384
        A3 = 35 * e1 ^ 3 / 512 + 2520 * e1 ^ 4 / 16384
        A4 = aa * (1 - e1) * A0
        A5 = aa * (1 - e1) * A1 / 2
        A6 = aa * (1 - e1) * A2 / 4
        A7 = aa * (1 - e1) * A3 / 6
        ' Inverse projection: the false easting is removed, the footpoint latitude is found from
        ' x, and series in y give latitude and the longitude difference.
        x0 = Px
        y0 = Py
        y0 = y0 - 500000
        iii = 0
        B0 = 0
        ' hu0 is the arc length per degree of latitude. Each pass sets B0 = (x + periodic arc
        ' terms at the previous B0) / hu0, in degrees, starting from 0. There are six fixed passes
        ' and no convergence test. For example, x = 0 keeps B0 at 0.
        hu0 = DegreesToRadiansObject(A4)
        Do
            hu1 = A5 * Math.Sin(2 * DegreesToRadiansObject(B0)) - A6 * Math.Sin(4 * DegreesToRadiansObject(B0)) + A7 * Math.Sin(6 * DegreesToRadiansObject(B0))
            ' Splitting B0 into its whole part hud and adding it back leaves B0 equal to (x0 +
            ' hu1) / hu0.
            hud = Int(B0)
            B0 = (x0 + hu1) / hu0 - hud
            B0 = hud + B0
            iii = iii + 1
        Loop Until iii = 6
        SinB = Math.Sin(DegreesToRadiansObject(B0))
        CosB = Math.Cos(DegreesToRadiansObject(B0))
        Tanb = Math.Tan(DegreesToRadiansObject(B0))
        ee = e1 / (1 - e1)
        wt = ee * CosB ^ 2
        mm = aa / Math.Sqrt(1 - e1 * SinB ^ 2)
        ' eita is the meridian radius of curvature M = aa(1 − e1) / (1 − e1·sin²B)^1.5. It is
        ' paired with mm (N) in the even-power latitude terms.
        eita = aa * (1 - e1) / Math.Sqrt((1 - e1 * SinB ^ 2) ^ 3)
        a21 = 1 / (mm * CosB)
        a22 = Tanb / (2 * eita * mm)
        a23 = (1 + 2 * Tanb ^ 2 + wt) / (6 * mm ^ 3 * CosB)
        a24 = Tanb * (5 + 3 * Tanb ^ 2 + wt - 9 * wt * Tanb ^ 2) / (24 * eita * mm ^ 3)
        a25 = (5 + 28 * Tanb ^ 2 + 24 * Tanb ^ 4 + 6 * wt + 8 * wt * Tanb ^ 2) / (120 * mm ^ 5 * CosB)
        a26 = Tanb * (61 + 90 * Tanb ^ 2 + 45 * Tanb ^ 4) / (720 * eita * mm ^ 5)
        ' huL is the latitude in radians, corrected from the footpoint by even powers of y. DL is
        ' the longitude offset in radians from odd powers of y.
        huL = DegreesToRadiansObject(B0) - a22 * y0 ^ 2 + a24 * y0 ^ 4 - a26 * y0 ^ 6
        DL = a21 * y0 - a23 * y0 ^ 3 + a25 * y0 ^ 5    'L计算
        KB = DegreesToPackedDmsTruncated(RadiansToDegreesObject(huL) + 0.00000001)    '弧度换度,,按四舍五入一般无差
        ' The longitude offset is added to fndeg(jingdulo) to give an absolute longitude before
        ' conversion into KL.
        KL = DegreesToPackedDmsTruncated(RadiansToDegreesObject(DL) + fndeg(jingdulo) + 0.00000001)
    End Function
End Class
