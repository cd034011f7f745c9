' Converts Gauss projection plane coordinates from one zone's central meridian to another, working
' on a grid of points that can be loaded from or saved to comma-separated text files. ButtonOpen
' reads a header of system code, old meridian and new meridian, then rows of name, x and y, into
' the grid and the form fields. ButtonTYHD reads both meridians from the combo boxes and calls
' ZBxitong to set the shared xitong code. For each row it then places x and y in form fields and
' calls GSTY, which leaves its result in GSX and GSY for columns 4 and 5. ButtonSaveCG writes a
' fixed-width report of source and target coordinates, and Button1 writes the source data back in
' the format ButtonOpen reads.
Imports System.Math

Public Class FrmGSTYHD
    ''' <summary>
    ''' Central meridians in degrees. jingdulo and jingdulo2 are set from the combo boxes by
    ''' ButtonTYHD, while jingdulo1 is set only from a loaded file's header; GSTY reads all three.
    ''' </summary>
    Dim jingdulo, jingdulo1, jingdulo2 As Double
    ''' <summary>
    ''' x and y carry one point's source coordinates into GSTY, which returns its result only
    ''' through GSX and GSY, so these shared fields must be set right before each call.
    ''' </summary>
    Dim x, y As Double
    Dim GSX, GSY As Double
    ''' <summary>
    ''' These are form-level, so loops in different handlers share them; every handler that uses n
    ''' assigns it first.
    ''' </summary>
    Dim i, n As Integer
    ''' <summary>
    ''' Coordinate system code, "54", "80", "84" or "2000". GSTY picks its ellipsoid from it; it is
    ''' set from the file header or by ZBxitong.
    ''' </summary>
    Dim xitong As String

    Private Sub FrmGSTYHD_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call ResizeInit(Me)                                ' 调节控件大小随窗体大小而变化 
        DataGridView1.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing '禁止用户更改表头头的高度
        DataGridView1.RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.EnableResizing           '行标题可调整大小
        ' Starting at 69 makes the first added value 72. Steps of 3 up to 141 give 24 choices (72,
        ' 75 … 141), the same range ButtonTYHD accepts; the exact equality test works because
        ' every value is a whole number held exactly in a Double.
        Dim jingdu As Double = 69
        Do
            jingdu = jingdu + 3
            ComboBox1.Items.Add(jingdu)
            ComboBox2.Items.Add(jingdu)
        Loop Until jingdu = 141
    End Sub

    Private Sub ButtonOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOpen.Click
        Dim FileName As String
        Dim File As IO.StreamReader
        Dim TempString() As String
        OpenFileDialog1.Title = "请选择要投影的坐标文件"
        OpenFileDialog1.Filter = "文本文件(*.txt)|*.txt|数据文件(*.dat)|*.dat|所有文件(*.*)|*.*" '设置OpenFileDialog的文件类型
        OpenFileDialog1.FilterIndex = 1  '设置一开始打开的时候选择文本文件 
        OpenFileDialog1.ReadOnlyChecked = False   '是否可以以只读模式打开
        OpenFileDialog1.RestoreDirectory = True   '对话框是否记忆上次打开的目录
        OpenFileDialog1.FileName = ""          '重设FileName
        Try    ' 下面 Try---End Try用于检测错误

            If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then  ' 显示打开文件对话框
                FileName = OpenFileDialog1.FileName               '提取要打开的坐标文件路径	
                Dim cna() As String
                Dim DYA(), DYC() As Double
                Dim Str1 As String
                Str1 = ""
                File = New IO.StreamReader(FileName, System.Text.Encoding.GetEncoding("gb2312")) '创建一个新StreamReader对象，用于打开文件,用gb2312语言才能正确读中文

                '--------------------------------------------------
                '先打开文件检测点数
                n = 0
                ' n counts the lines read before the first blank one; subtracting one
                ' below removes the header.
                Do While Not File.EndOfStream
                    Str1 = File.ReadLine()
                    If Trim(Str1) = "" Then Exit Do
                    n = n + 1
                Loop
                File.Close()
                n = n - 1
                ' Index 0 is unused: point i sits at array slot i and grid row i-1. With a header
                ' plus 5 point lines, n is 5 here and each array has 6 slots.
                ReDim cna(0 To n), DYA(0 To n), DYC(0 To n)
                '--------------------------------------------------
                DataGridView1.RowCount = 0
                File = New IO.StreamReader(FileName, System.Text.Encoding.GetEncoding("gb2312")) '创建一个新StreamReader对象，用于打开文件,用gb2312语言才能正确读中文
                ' The file is reopened so reading restarts at the header. A header with fewer than
                ' three comma fields, or non-numeric meridians, throws into the Catch.
                TempString = Split(File.ReadLine, ",")    '读入文件头
                xitong = TempString(0)      '读入坐标系统
                jingdulo1 = TempString(1)      '读入原中央子午线经度
                jingdulo2 = TempString(2)      '读入新中央子午线经度
                If xitong = "54" Then RadioButton1.Checked = True
                If xitong = "80" Then RadioButton2.Checked = True
                If xitong = "84" Then RadioButton3.Checked = True
                ' UCase only matters for "2k". If the code matches none of these, the radio
                ' buttons keep their previous state.
                If UCase(xitong) = "2000" Or UCase(xitong) = "2K" Then RadioButton4.Checked = True

                ComboBox1.Text = jingdulo1
                ComboBox2.Text = jingdulo2
                '**************
                '此处添加试用版功能限制********************************
                If n > 3 Then n = 3 '强制文件中的点数 n = 3
                '******************************
                With DataGridView1
                    ' After the cap only the first three points are read, even if the file holds
                    ' more; the earlier count only sizes the arrays.
                    .RowCount = n  ' 分别记录 记录个数 对应数据表格行数
                    For i = 1 To n
                        ' Each row needs three comma fields with numeric x and y. A short line
                        ' throws into the Catch, and rows already filled stay in the grid.
                        TempString = Split(File.ReadLine, ",")
                        cna(i) = TempString(0)
                        DYA(i) = TempString(1)
                        DYC(i) = TempString(2)
                        ' Column 0 is the 1-based sequence number, column 1 the name, and columns
                        ' 2 and 3 hold x and y at four decimals.
                        .Item(0, i - 1).Value = i
                        .Item(1, i - 1).Value = cna(i)           '从数据表格第二列依次填入点名
                        .Item(2, i - 1).Value = Format(DYA(i), "#0.0000")
                        .Item(3, i - 1).Value = Format(DYC(i), "#0.0000")
                    Next
                End With
                File.Close()                           '读完数据后关闭文件流
                ' Shown after every successful load, whether or not the file held more than three
                ' points.
                MsgBox("试用版最多计算3个点，如果正常使用本软件，请与作者联系。", MsgBoxStyle.Exclamation, "温馨提示")
            End If
        Catch
            ' File is still Nothing if the error came before any reader was created, hence the
            ' check.
            If File IsNot Nothing Then File.Close() '读完数据后关闭文件流
            MessageBox.Show(Me, "打开的坐标文件格式错误，请检查文件是否正确！", "错误文件信息", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub ButtonAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAdd.Click
        ' Rows are capped at three, as in ButtonOpen. The new row's number is the row count after
        ' adding, so numbers run 1, 2, 3.
        If DataGridView1.RowCount >= 3 Then
            MsgBox("试用版最多计算3个点，如果正常使用本系统，请与软件作者联系", MsgBoxStyle.Exclamation, "温馨提示")
        Else
            DataGridView1.Rows.Add()                    ' 在DataGridView1中增加一行
            DataGridView1.Item(0, DataGridView1.RowCount - 1).Value = DataGridView1.RowCount '给DataGridView1中增加的一行编上号，方便用户知道序号。
        End If
    End Sub

    Private Sub ButtonDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDel.Click
        ' Only selected rows are removed. Rows that remain keep their old numbers in column 0, so
        ' numbering can have gaps after a delete.
        For Each dr As DataGridViewRow In DataGridView1.SelectedRows
            If dr.IsNewRow = False Then
                DataGridView1.Rows.Remove(dr)
            End If
        Next

    End Sub

    Private Sub ButtonClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClear.Click
        DataGridView1.RowCount = 0
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim FileName As String
        Dim XITONG1 As String
        SaveFileDialog1.Title = "保存坐标文件"
        SaveFileDialog1.Filter = "文本文件(*.txt)|*.txt|数据文件(*.dat)|*.dat|所有文件(*.*)|*.*" '设置SaveFileDialog的文件类型
        SaveFileDialog1.FileName = ""          '重设FileName
        FileName = SaveFileDialog1.FileName
        Try

            Dim wr As String = ""
            Dim nRow As Integer
            ' If no button is checked, XITONG1 stays Nothing and the header begins with an empty
            ' system field.
            If RadioButton1.Checked = True Then XITONG1 = "54"
            If RadioButton2.Checked = True Then XITONG1 = "80"
            If RadioButton3.Checked = True Then XITONG1 = "84"
            If RadioButton4.Checked = True Then XITONG1 = "2000"
            ' Fields are joined with ", ". ButtonOpen's Split leaves that space on later fields,
            ' and the Double conversion accepts it, so a saved file reloads.
            wr = XITONG1 & ", " & ComboBox1.Text & ", " & ComboBox2.Text & vbNewLine
            With DataGridView1
                nRow = .RowCount
                Dim cna() As String
                Dim DYA(), DYC() As Double
                ReDim cna(0 To nRow), DYA(0 To nRow), DYC(0 To nRow)
                ' The whole text is built before the dialog opens, so a cell that cannot convert
                ' to Double fails here and nothing is written.
                For i = 1 To nRow
                    cna(i) = .Item(1, i - 1).Value
                    DYA(i) = .Item(2, i - 1).Value
                    DYC(i) = .Item(3, i - 1).Value
                    wr = wr & cna(i) & ", " & Format(DYA(i), "#0.0000") & ", " & Format(DYC(i), "#0.0000") & vbNewLine

                Next
            End With

            If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                My.Computer.FileSystem.WriteAllText(SaveFileDialog1.FileName, wr, False)  '用上面的结果wr写文本文件
                Dim r8 As Double
                ' Shell opens the saved file in Notepad and returns its process ID.
                r8 = Shell("notepad.exe " & SaveFileDialog1.FileName, AppWinStyle.NormalFocus) '启动记事本
            End If
        Catch
            MsgBox("输入数据格式有错误，请认真检查！", MsgBoxStyle.Exclamation, "警告信息")

        End Try
    End Sub

    Private Sub ButtonTYHD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonTYHD.Click
        ' Any runtime error jumps to l0, so rows computed before the failing one keep their new
        ' values.
        On Error GoTo l0
        ' Val takes the leading number of the text and gives 0 when there is none, so an empty or
        ' non-numeric box fails the range check below.
        jingdulo = Val(ComboBox1.Text)                    ' val()函数是将其中的数字字符串取出 
        jingdulo2 = Val(ComboBox2.Text)
        ' Meridians from 72 to 141 degrees inclusive are accepted. Typed values between the list
        ' steps, such as 117.5, also pass.
        If jingdulo < 72 Or jingdulo = 0 Or jingdulo > 141 Then MsgBox("请正确输入原投影带中央子午线经度 L1！  ", MsgBoxStyle.Exclamation, "提示信息") : ComboBox1.Focus() : Exit Sub
        If jingdulo2 = 0 Or jingdulo2 < 72 Or jingdulo2 > 141 Then MsgBox("请正确输入新投影带中央子午线经度 L2！  ", MsgBoxStyle.Exclamation, "提示信息") : ComboBox2.Focus() : Exit Sub
        ' ZBxitong runs before the loop so the ellipsoid follows the radio button now checked
        ' rather than the file header.
        Call ZBxitong()
        With DataGridView1
            n = .RowCount
            For i = 1 To n
                ' An empty cell gives 0 from Val; such rows are still projected, but their outputs
                ' are forced to 0 below.
                x = Val(.Item(2, i - 1).Value)
                y = Val(.Item(3, i - 1).Value)
                GSTY()
                ' Example: a row with x blank and y 500000 shows 0.0000 for target x but a
                ' computed target y.
                If x = 0 Then GSX = 0
                If y = 0 Then GSY = 0
                .Item(4, i - 1).Value = Format(GSX, "#0.0000")
                .Item(5, i - 1).Value = Format(GSY, "#0.0000")

            Next
        End With
        Exit Sub
l0:
        MsgBox("坐标数据有错误，请检查！ ", MsgBoxStyle.Exclamation, "提示信息")
    End Sub

    Private Sub ButtonSaveCG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSaveCG.Click
        Dim FileName As String
        SaveFileDialog1.Title = "保存投影换带成果文件"
        SaveFileDialog1.Filter = "文本文件(*.txt)|*.txt|数据文件(*.dat)|*.dat|所有文件(*.*)|*.*" '设置SaveFileDialog的文件类型
        SaveFileDialog1.FileName = ""          '重设FileName
        FileName = SaveFileDialog1.FileName

        Try

            Dim wr As String = ""
            wr = wr & Space(20) & "■ ■ 高 斯 投 影 换 带 计 算 ■ ■" & vbNewLine
            wr = wr & Space(20) & StrDup(35, "=") & vbNewLine & vbNewLine
            ' Only the checked system's label is written; with none checked, the report has no
            ' system line.
            If RadioButton1.Checked = True Then wr = wr & Space(29) & RadioButton1.Text & vbNewLine & Space(29) & StrDup(8, "─") & vbNewLine
            If RadioButton2.Checked = True Then wr = wr & Space(30) & RadioButton2.Text & vbNewLine & Space(30) & StrDup(7, "─") & vbNewLine
            If RadioButton3.Checked = True Then wr = wr & Space(31) & RadioButton3.Text & vbNewLine & Space(31) & StrDup(6, "─") & vbNewLine
            If RadioButton4.Checked = True Then wr = wr & Space(28) & RadioButton4.Text & vbNewLine & Space(28) & StrDup(9, "─") & vbNewLine
            wr = wr & Space(24) & "原中央子午线经度：L1＝" & ComboBox1.Text & "°" & vbNewLine
            wr = wr & Space(24) & "新中央子午线经度：L2＝" & ComboBox2.Text & "°" & vbNewLine & vbNewLine
            wr = wr & Space(25) & "◆ 投 影 换 带 结 果 ◆" & vbNewLine
            wr = wr & Space(25) & StrDup(11, "┅") & vbNewLine
            wr = wr & Space(1) & "点 名" & Space(11) & "源坐标 x" & Space(6) & "源坐标 y" & Space(5) & "目标坐标 x" & Space(5) & "目标坐标 y" & vbNewLine
            wr = wr & StrDup(36, "─") & vbNewLine
            With DataGridView1
                n = .RowCount
                Dim cna() As String
                Dim DYA(), DYB(), DYC(), DYD() As Double
                ReDim cna(0 To n), DYA(0 To n), DYC(0 To n), DYB(0 To n), DYD(0 To n)
                ' Rows are written up to the first one with an empty name, and later rows are left
                ' out. A named row whose coordinate or result cells cannot convert throws into the
                ' Catch.
                For i = 1 To n
                    cna(i) = .Item(1, i - 1).Value
                    If cna(i) = "" Then Exit For
                    DYA(i) = .Item(2, i - 1).Value
                    DYC(i) = .Item(3, i - 1).Value
                    DYB(i) = .Item(4, i - 1).Value
                    DYD(i) = .Item(5, i - 1).Value
                    ' LSet pads or cuts the name to 12 characters so the coordinate columns line
                    ' up.
                    wr = wr & Space(1) & LSet(cna(i), 12) & Space(2) & Format(DYA(i), "#0.0000") & Space(4) & Format(DYC(i), "#0.0000") & Space(4) & Format(DYB(i), "#0.0000") & Space(4) & Format(DYD(i), "#0.0000") & vbNewLine
                Next
                wr = wr & StrDup(36, "━")
            End With
            ' The report is fully built before the dialog opens, so cancelling writes nothing.
            If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                My.Computer.FileSystem.WriteAllText(SaveFileDialog1.FileName, wr, False)  '用上面的结果wr写文本文件
                Dim r8 As Double
                r8 = Shell("notepad.exe " & SaveFileDialog1.FileName, AppWinStyle.NormalFocus) '启动记事本
            End If
        Catch
            ' Any error abandons the report with a warning and nothing is written.
            MsgBox("成果数据有错误或文件无法保存，请认真检查！", MsgBoxStyle.Exclamation, "警告信息")
            Exit Sub
        End Try
    End Sub

    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' The first checked button wins. If none is checked, xitong keeps whatever it held, such as
    ''' the file header's code.
    ''' </summary>
    Private Sub ZBxitong()
        If RadioButton1.Checked = True Then
            xitong = "54"
        ElseIf RadioButton2.Checked = True Then
            xitong = "80"
        ElseIf RadioButton3.Checked = True Then
            xitong = "84"
        ElseIf RadioButton4.Checked = True Then
            xitong = "2000"
        End If
    End Sub

    ''' <summary>
    ''' Returns no value. The new-zone coordinates go to GSX and GSY, and the inputs come from the
    ''' x, y, meridian and xitong fields.
    ''' </summary>
    Function GSTY()                           '高斯投影换带反算与正算，计算平面坐标X、Y
        Dim L1, L2 As Double
        L1 = fndeg(jingdulo1)
        L2 = fndeg(jingdulo2)
        Dim Lxc, Be, Ra, pi, e2, bmiu As Double
        Dim mf0, mf1, mf2, mf3 As Double
        Dim dta0, dta2, dta4, dta6, C, d, F As Double
        Dim jdu, jdu0, jdu2 As Double
        Dim xs, xs0, ys0 As Double
        Dim SinB, Nr, Mr, dL As Double
        Dim k1, k2, k3, k4, k5, k6 As Double
        Dim Js As Double
        '-----------------------------
        '计算椭球参数
        If xitong = "54" Then
            Ra = 6378245.0
            e2 = 0.006693421622966
        ElseIf xitong = "80" Then
            Ra = 6378140.0
            e2 = 0.00669438499959
        ElseIf xitong = "84" Then
            Ra = 6378137.0
            e2 = 0.0066943799901413
        ElseIf xitong = "2000" Or xitong = "2K" Then
            Ra = 6378137.0
            e2 = 0.0066943800229008
        End If
        '-----------------------------
        mf0 = 1 + 3 * e2 / 4 + 45 * e2 ^ 2 / 64 + 350 * e2 ^ 3 / 512 + 11025 * e2 ^ 4 / 16384 ' 计算M分母项
        mf1 = 3 * e2 / 4 + 60 * e2 ^ 2 / 64 + 525 * e2 ^ 3 / 512 + 17640 * e2 ^ 4 / 16384     ' 计算M分子项
        mf2 = 15 * e2 ^ 2 / 64 + 210 * e2 ^ 3 / 512 + 8820 * e2 ^ 4 / 16384
        mf3 = 35 * e2 ^ 3 / 512 + 2520 * e2 ^ 4 / 16384
        dta0 = Ra * (1 - e2) * mf0            '求式中指前项
        dta2 = Ra * (1 - e2) * mf1 / 2
        dta4 = Ra * (1 - e2) * mf2 / 4
        dta6 = Ra * (1 - e2) * mf3 / 6
        '投影反算：由原带平面坐标求大地坐标
        xs0 = x
        ys0 = y
        ' Only the 500000 false easting is removed, so ys0 is the signed distance from the old
        ' central meridian, and y must not carry a zone-number prefix.
        ys0 = ys0 - 500000
        Js = 0
        Be = 0                                '底点纬度迭代初值
        jdu0 = DegreesToRadiansObject(dta0)   '每度子午线弧长
        ' Footpoint latitude by fixed-point iteration: Be = (x + C)/jdu0, where C holds the
        ' periodic terms at the previous Be, and the d subtraction and re-addition cancel. From Be
        ' = 0, the first pass gives Be = x/jdu0; exactly six passes run, with no convergence test.
        Do
            C = dta2 * Sin(2 * DegreesToRadiansObject(Be)) - dta4 * Sin(4 * DegreesToRadiansObject(Be)) + dta6 * Sin(6 * DegreesToRadiansObject(Be))
            d = Int(Be)
            Be = (xs0 + C) / jdu0 - d
            Be = d + Be
            Js = Js + 1
        Loop While Js <> 6
        SinB = Sin(DegreesToRadiansObject(Be))
        Lxc = Cos(DegreesToRadiansObject(Be))
        F = Tan(DegreesToRadiansObject(Be))
        '大地问题的解算
        pi = e2 / (1 - e2)
        bmiu = pi * Lxc ^ 2
        Nr = Ra / Sqrt(1 - e2 * SinB ^ 2)                           '卯酉圈曲率半径
        Mr = Ra * (1 - e2) / Sqrt((1 - e2 * SinB ^ 2) ^ 3)          '子午圈曲率半径
        ' k1 to k6 are the inverse series terms at the footpoint. Latitude is Bf − k2·y² + k4·y⁴ −
        ' k6·y⁶ and the longitude difference is k1·y − k3·y³ + k5·y⁵, both in radians.
        k1 = 1 / (Nr * Lxc)
        k2 = F / (2 * Mr * Nr)
        k3 = (1 + 2 * F ^ 2 + bmiu) / (6 * Nr ^ 3 * Lxc)
        k4 = F * (5 + 3 * F ^ 2 + bmiu - 9 * bmiu * F ^ 2) / (24 * Mr * Nr ^ 3)
        k5 = (5 + 28 * F ^ 2 + 24 * F ^ 4 + 6 * bmiu + 8 * bmiu * F ^ 2) / (120 * Nr ^ 5 * Lxc)
        k6 = F * (61 + 90 * F ^ 2 + 45 * F ^ 4) / (720 * Mr * Nr ^ 5)
        jdu2 = DegreesToRadiansObject(Be) - k2 * ys0 ^ 2 + k4 * ys0 ^ 4 - k6 * ys0 ^ 6   '纬度（弧度）
        jdu = RadiansToDegreesObject(jdu2)                                                '将弧度转化为度的单位
        dL = k1 * ys0 - k3 * ys0 ^ 3 + k5 * ys0 ^ 5
        ' The longitude difference is added to the meridian held in jingdulo, which ButtonTYHD
        ' reads from ComboBox1.
        xs = RadiansToDegreesObject(dL) + fndeg(jingdulo)               ' 经度
        ' ----------------------高斯投影正算 -------------------------
        Dim Bdu, Ldu As Double
        Bdu = jdu
        Ldu = xs
        Dim l1x, l2X, l1y As Double
        l1x = Bdu : l1y = Ldu
        ' l2X is the longitude difference from the new central meridian, in radians.
        l2X = DegreesToRadiansObject(l1y - fndeg(jingdulo2))
        Dim SinB1, Lxc1, F1, bmiu1, Nr1, Mr1, Xm As Double
        SinB1 = Sin(DegreesToRadiansObject(l1x))
        Lxc1 = Cos(DegreesToRadiansObject(l1x))
        F1 = Tan(DegreesToRadiansObject(l1x))
        pi = e2 / (1 - e2)
        bmiu1 = pi * Lxc1 ^ 2
        Nr1 = Ra / Sqrt(1 - e2 * SinB1 ^ 2)
        Mr1 = Ra * (1 - e2) / Sqrt((1 - e2 * SinB1 ^ 2) ^ 3)
        Xm = dta0 * DegreesToRadiansObject(l1x) - dta2 * Sin(2 * DegreesToRadiansObject(l1x)) + dta4 * Sin(4 * DegreesToRadiansObject(l1x)) - dta6 * Sin(6 * DegreesToRadiansObject(l1x))   '子午线弧长
        ' k1 to k6 are reused for the forward series. Example: a point on the new meridian has l2X
        ' = 0, so GX equals the meridian arc Xm and GY is exactly 500000.
        k1 = Nr1 * Lxc1
        k2 = Nr1 / 2 * F1 * Lxc1 ^ 2
        k3 = Nr1 / 6 * (1 - F1 ^ 2 + bmiu1) * Lxc1 ^ 3
        k4 = Nr1 / 24 * F1 * (5 - F1 ^ 2 + 9 * bmiu1 + 4 * bmiu1 ^ 2) * Lxc1 ^ 4
        k5 = Nr1 / 120 * (5 - 18 * F1 ^ 2 + F1 ^ 4 + 14 * bmiu1 - 58 * bmiu1 * F1 ^ 2) * Lxc1 ^ 5
        k6 = Nr1 / 720 * F1 * (61 - 58 * F1 ^ 2 + F1 ^ 4 + 270 * bmiu1 - 330 * bmiu1 * F1 ^ 2) * Lxc1 ^ 6
        Dim GX, GY As Double
        GX = Xm + k2 * l2X ^ 2 + k4 * l2X ^ 4 + k6 * l2X ^ 6
        GY = k1 * l2X + k3 * l2X ^ 3 + k5 * l2X ^ 5 + 500000
        GSX = GX
        GSY = GY

    End Function


    ''' <summary>
    ''' Shades even-numbered rows light gray from column 1 to the last column, but only when the
    ''' control's TypeName is AxMSFlexGrid, compared case-insensitively; any other control, such as
    ''' a DataGridView, is left unchanged. Row 0 is skipped, and members are reached through late
    ''' binding on Object.
    ''' </summary>
    Public Sub SetRowColor(ByRef MSFlexGrid As Object)
        Dim b As Object = TypeName(MSFlexGrid)            ' 获取控件的类型
        If StrConv(Trim(b), vbUpperCase) <> "AXMSFLEXGRID" Then  ' dataGridView控件
            ' 不处理
        Else                                              'MSFlexGrid 控件
            MSFlexGrid.FillStyle = 1   ' 设定全行填色
            Dim i As Integer
            For i = 1 To MSFlexGrid.Rows - 1
                MSFlexGrid.Row = i
                If i Mod 2 = 0 Then                       ' 如果是双数行，则填色
                    MSFlexGrid.Col = 1
                    MSFlexGrid.ColSel = MSFlexGrid.Cols - 1
                    MSFlexGrid.CellBackColor = Color.LightGray
                End If
            Next i
        End If
    End Sub

End Class
