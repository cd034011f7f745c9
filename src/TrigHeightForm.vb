''' <summary>
''' Loads, edits, saves and computes two kinds of trigonometric height line: a spur line that starts
''' from one known height (the controls numbered 1) and a connecting line that also ends on a second
''' known height (the controls numbered 2). Each Open handler reads a gb2312 text file into the text
''' boxes, and each Save handler writes the boxes back in the same layout. Each calculate button
''' works from the text boxes and combo boxes rather than the file, so edits made on screen are what
''' get computed. The calculation parses the observation lines, reduces each vertical reading to a
''' signed angle, derives a horizontal distance and a mean height difference per edge, and chains
''' heights from the start point; the connecting line also spreads its misclosure over the edges by
''' distance. The text report is written to disk and opened in Notepad, and FilePath, set by Open,
''' decides the folder it goes to.
''' </summary>
Public Class TrigHeightForm
    Dim FileName As String 'FileName存放要打开或保存文件名+路径
    Dim FilePath As String 'FilePath存放要打开或保存的文件路径
    ''' <summary>
    ''' Scratch buffer for comma-split lines, shared by all handlers; every Split replaces the whole
    ''' array, so the declared size does not limit how many fields a line may have.
    ''' </summary>
    Dim sLine(8) As String
    Dim yk As String
    ''' <summary>
    ''' Counter and edge count used by the Open handlers; the calculate handlers declare their own i
    ''' and n, which hide these fields.
    ''' </summary>
    Dim i, n As Short   ' i,n为整数
    ''' <summary>
    ''' Fills the paired combo boxes (11/21, 12/22, 13/23) with identical choices so both
    ''' calculations offer the same parameters; the calculation reads their Text through Val, so a
    ''' typed value is accepted as well.
    ''' </summary>
    Private Sub TrigHeightForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim j, k As Double
        Dim lat As Double = 19
        ' Increments before adding, so the first entry is 20 and the loop stops after adding 45,
        ' giving 26 whole-degree choices that become B.
        Do
            lat += 1
            ComboBox11.Items.Add(lat)
            ComboBox21.Items.Add(lat)
        Loop While lat < 45
        j = 0
        ' Choices start at 0.01 and step by 0.01 up to about 0.20; they become P, the coefficient
        ' inside DtaysinB.
        Do
            j += 0.01
            ComboBox12.Items.Add(Format(j, "0.00"))
            ComboBox22.Items.Add(Format(j, "0.00"))
        Loop While j < 0.2
        k = 0
        ' Choices from 0.01 up to about 0.10 become DRMGc, which scales every tolerance by the
        ' square root of distance in km.
        Do
            k += 0.01
            ComboBox13.Items.Add(Format(k, "0.00"))
            ComboBox23.Items.Add(Format(k, "0.00"))
        Loop While k < 0.1
    End Sub
    Private Sub Button1Open_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1Open.Click
        OpenFileDialog1.Title = " 请选择支线三角高程观测文件"
        OpenFileDialog1.Filter = "文本文件(*.txt)|*.txt|数据文件(*.dat)|*.dat|所有文件(*.*)|*.*"
        OpenFileDialog1.FilterIndex = 1
        OpenFileDialog1.ReadOnlyChecked = False
        OpenFileDialog1.RestoreDirectory = True
        OpenFileDialog1.FileName = ""
        ' Cancelling the dialog leaves every text box unchanged.
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            FilePath = System.IO.Path.GetDirectoryName(OpenFileDialog1.FileName) '获取打开文件的路径
            FileName = OpenFileDialog1.FileName '获取打开文件的文件名+路径
            '''''''利用Try语句检测文件是否能正常打开、如果有错误的话，这里检测到错误，跳转到Catch语句。
            Dim fs As System.IO.StreamReader = Nothing
            Try
                Dim Line As String
                fs = New System.IO.StreamReader(FileName, System.Text.Encoding.GetEncoding("gb2312"))
                TextBox1XLName.Text = fs.ReadLine()
                TextBox1JSZ.Text = fs.ReadLine()
                ' A header line without a comma makes Split return a single element, so sLine(1)
                ' throws and the Catch shows the message; boxes filled before that point keep
                ' their new text.
                sLine = Split(fs.ReadLine, ",")
                TextBox1N.Text = sLine(0)
                TextBox1MB.Text = sLine(1)
                '
                sLine = Split(fs.ReadLine, ",")
                TextBox1A.Text = sLine(0)
                TextBox1AH.Text = sLine(1)
                TextBox1PN.Text = ""
                ' n comes from the box just filled, so the header decides how many observation
                ' lines are taken; Val turns non-numeric text into 0, and then no observation line
                ' is read.
                n = Val(TextBox1N.Text)
                For i = 1 To n
                    Line = fs.ReadLine()
                    TextBox1PN.Text = TextBox1PN.Text & Line & vbCrLf
                Next
                '
                Line = fs.ReadLine()
                TextBox1PN.Text = TextBox1PN.Text & Line
                fs.Close()
                FileClose() '文件关闭
            Catch ex As Exception
                ' Any I/O, encoding or parse error is shown here, and the boxes keep whatever was
                ' filled before it.
                MessageBox.Show(ex.Message, "错误提示", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
                If fs IsNot Nothing Then fs.Close()
                FileClose() '文件关闭
            End Try
        Else
            Exit Sub
        End If
    End Sub

    Private Sub Button1Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1Close.Click
        '
        Me.Close()
        '
    End Sub

    Private Sub Button1Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1Save.Click
        '
        SaveFileDialog1.Title = "保存支线三角高程观测文件"
        SaveFileDialog1.Filter = "文本文件(*.txt)|*.txt|数据文件(*.dat)|*.dat|所有文件(*.*)|*.*"
        ' Rebuilds the Open layout from the boxes; the final tag line follows the observation
        ' block and is never read back, because Open stops after n + 1 lines.
        Dim wln As String = ""   '要写入文本文件的内容
        wln = TextBox1XLName.Text & vbCrLf
        wln = wln & TextBox1JSZ.Text & vbCrLf
        wln = wln & TextBox1N.Text & "," & TextBox1MB.Text & vbCrLf
        wln = wln & TextBox1A.Text & "," & TextBox1AH.Text & vbCrLf
        wln = wln & TextBox1PN.Text & vbCrLf
        wln = wln & "（支线三角高程）"
        '
        If SaveFileDialog1.ShowDialog = DialogResult.OK Then  '记录到文本文件
            ' False overwrites an existing file instead of appending to it.
            My.Computer.FileSystem.WriteAllText(SaveFileDialog1.FileName, wln, False)
        End If
        '
    End Sub
    Private Sub Button2Open_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2Open.Click
        OpenFileDialog1.Title = " 请选择附合三角高程观测文件"
        OpenFileDialog1.Filter = "文本文件(*.txt)|*.txt|数据文件(*.dat)|*.dat|所有文件(*.*)|*.*"
        OpenFileDialog1.FilterIndex = 1
        OpenFileDialog1.ReadOnlyChecked = False
        OpenFileDialog1.RestoreDirectory = True
        OpenFileDialog1.FileName = ""
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            FilePath = System.IO.Path.GetDirectoryName(OpenFileDialog1.FileName) '获取打开文件的路径
            FileName = OpenFileDialog1.FileName '获取打开文件的文件名+路径
            '''''''利用Try语句检测文件是否能正常打开、如果有错误的话，这里检测到错误，跳转到Catch语句。
            Dim fs As System.IO.StreamReader = Nothing
            Try
                Dim Line As String
                ' Same layout as the spur file with one extra header line, 'end point,end height',
                ' between the start line and the observations, so a spur file read here shifts
                ' every later line by one.
                fs = New System.IO.StreamReader(FileName, System.Text.Encoding.GetEncoding("gb2312"))
                TextBox2XLName.Text = fs.ReadLine()
                TextBox2JSZ.Text = fs.ReadLine()
                sLine = Split(fs.ReadLine, ",")
                TextBox2N.Text = sLine(0)
                TextBox2MB.Text = sLine(1)
                '
                sLine = Split(fs.ReadLine, ",")
                TextBox2A.Text = sLine(0)
                TextBox2AH.Text = sLine(1)
                '
                sLine = Split(fs.ReadLine, ",")
                TextBox2B.Text = sLine(0)
                TextBox2BH.Text = sLine(1)
                TextBox2PN.Text = ""
                ' As in the spur reader, the header's n decides how many observation lines are
                ' taken, and one more line follows for the end point.
                n = Val(TextBox2N.Text)
                For i = 1 To n
                    Line = fs.ReadLine()
                    TextBox2PN.Text = TextBox2PN.Text & Line & vbCrLf
                Next
                '
                Line = fs.ReadLine()
                TextBox2PN.Text = TextBox2PN.Text & Line
                fs.Close()
                FileClose() '文件关闭
            Catch ex As Exception
                MessageBox.Show(ex.Message, "错误提示", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
                If fs IsNot Nothing Then fs.Close()
                FileClose() '文件关闭
            End Try
        Else
            Exit Sub
        End If
    End Sub

    Private Sub Button2Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2Close.Click
        '
        Me.Close()
        '
    End Sub

    Private Sub Button2Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2Save.Click
        '
        SaveFileDialog1.Title = "保存附合三角高程观测文件"
        SaveFileDialog1.Filter = "文本文件(*.txt)|*.txt|数据文件(*.dat)|*.dat|所有文件(*.*)|*.*"
        ' Writes the header lines in the order Button2Open reads them, including the end point
        ' line, then the observation block and a tag line that Open ignores.
        Dim wln As String = ""   '要写入文本文件的内容
        wln = TextBox2XLName.Text & vbCrLf
        wln = wln & TextBox2JSZ.Text & vbCrLf
        wln = wln & TextBox2N.Text & "," & TextBox2MB.Text & vbCrLf
        wln = wln & TextBox2A.Text & "," & TextBox2AH.Text & vbCrLf
        wln = wln & TextBox2B.Text & "," & TextBox2BH.Text & vbCrLf
        wln = wln & TextBox2PN.Text & vbCrLf
        wln = wln & "（附合三角高程）"
        '
        If SaveFileDialog1.ShowDialog = DialogResult.OK Then  '记录到文本文件
            My.Computer.FileSystem.WriteAllText(SaveFileDialog1.FileName, wln, False)
        End If
        '
    End Sub

    ''' <summary>
    ''' Empties only the spur boxes; the combo-box choices and FilePath stay, so a later report
    ''' still goes to the folder of the last opened file.
    ''' </summary>
    Private Sub Button1Clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1Clear.Click
        '
        TextBox1XLName.Text = ""
        TextBox1JSZ.Text = ""
        TextBox1N.Text = ""
        TextBox1MB.Text = ""
        TextBox1A.Text = ""
        TextBox1AH.Text = ""
        TextBox1PN.Text = ""
        '
    End Sub

    ''' <summary>
    ''' Empties only the connecting-line boxes, including the end point and its height.
    ''' </summary>
    Private Sub Button2Clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2Clear.Click
        '
        TextBox2XLName.Text = ""
        TextBox2JSZ.Text = ""
        TextBox2N.Text = ""
        TextBox2MB.Text = ""
        TextBox2A.Text = ""
        TextBox2AH.Text = ""
        TextBox2B.Text = ""
        TextBox2BH.Text = ""
        TextBox2PN.Text = ""
        '
    End Sub

    ''' <summary>
    ''' Runs the whole spur computation from the on-screen data: check required boxes, parse, reduce
    ''' angles, compute distances and height differences, chain heights from the start height, then
    ''' write and open the report. With no second known height there is no misclosure check or
    ''' correction.
    ''' </summary>
    Private Sub Button1JiSuan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1JiSuan.Click
        '取文本框中数据
        Try
            ' Each required box is checked in turn; the first empty one gets focus and the
            ' computation stops. The observation box and the combo boxes are not checked.
            If TextBox1XLName.Text = "" Then
                MsgBox("【线路名称】不能为空，请输入！", vbOKOnly + vbExclamation + vbDefaultButton1, "提示信息")
                TextBox1XLName.Focus()
                Exit Sub
            End If
            If TextBox1JSZ.Text = "" Then
                MsgBox("【计算者】不能为空，请输入！", vbOKOnly + vbExclamation + vbDefaultButton1, "提示信息")
                TextBox1JSZ.Focus()
                Exit Sub
            End If
            If TextBox1N.Text = "" Then
                MsgBox("【边数】不能为空，请输入！", vbOKOnly + vbExclamation + vbDefaultButton1, "提示信息")
                TextBox1N.Focus()
                Exit Sub
            End If
            If TextBox1MB.Text = "" Then
                MsgBox("【测角中误差】不能为空，请输入！", vbOKOnly + vbExclamation + vbDefaultButton1, "提示信息")
                TextBox1MB.Focus()
                Exit Sub
            End If
            If TextBox1A.Text = "" Then
                MsgBox("【起算点】不能为空，请输入！", vbOKOnly + vbExclamation + vbDefaultButton1, "提示信息")
                TextBox1A.Focus()
                Exit Sub
            End If
            If TextBox1AH.Text = "" Then
                MsgBox("【起算点高程】不能为空，请输入！", vbOKOnly + vbExclamation + vbDefaultButton1, "提示信息")
                TextBox1AH.Focus()
                Exit Sub
            End If
            Dim xlname, jsz, aa, startPoint, dnanme As String
            Dim n As Integer
            Dim mb As Single
            Dim dn(), dn2() As String
            Dim Dxj(), Db1(), Db2(), Da1(), Da2(), Dc1(), Dc2() As Single
            Dim sjgc1(), DRxg1(), DRxg2(), Dhsum(), dh(), DR(), Dhm1(), Dhm2(), Dk1(), fangxiangjiao1(), fangxiangjiao2() As Double
            Dim Heighta As Double
            Dim xzb, yzb As Single
            '
            xlname = TextBox1XLName.Text
            jsz = TextBox1JSZ.Text
            ' Val reads the leading number of the text, so non-numeric text gives 0; with n = 0 no
            ' edge is computed and the end point is reported at the start height.
            n = Val(TextBox1N.Text)
            mb = Val(TextBox1MB.Text)
            startPoint = TextBox1A.Text
            Heighta = Val(TextBox1AH.Text)
            ' Arrays are sized n so indices 1 to n hold the edges; index 0 is only filled later,
            ' by the shift to 0-based indices.
            ReDim dn(n), dn2(n) : ReDim Dxj(n), Db1(n), Db2(n), Da1(n), Da2(n), Dc1(n), Dc2(n)
            ReDim DR(n), dh(n), sjgc1(n), Dhm2(n), Dhsum(n), Dk1(n), fangxiangjiao2(n), Dhm1(n), DRxg1(n), DRxg2(n), fangxiangjiao1(n)
            Dim i As Integer
            ' The report goes to FilePath, which is set only by the Open handlers. It therefore
            ' lands beside the last opened observation file, or in My Documents when none was
            ' opened, and is named after the line name.
            Dim reportFile As String
            '
            For i = 1 To n
                ' Each observation line needs eight comma-separated fields: point name, slope
                ' distance, forward vertical reading, forward instrument height, forward target
                ' height, backward vertical reading, backward instrument height, backward target
                ' height. A short line or too few lines raises an index error, and a non-numeric
                ' field fails the implicit conversion to Single; both end in the Catch.
                sLine = TextBox1PN.Lines(i - 1).ToString().Split(",")
                dn(i) = sLine(0)
                Dxj(i) = sLine(1)
                Db1(i) = sLine(2)
                Da1(i) = sLine(3)
                Da2(i) = sLine(4)
                Db2(i) = sLine(5)
                Dc1(i) = sLine(6)
                Dc2(i) = sLine(7)
            Next
            '
            sLine = TextBox1PN.Lines(i - 1).ToString().Split(",")
            dnanme = sLine(0)
            xzb = sLine(1)
            yzb = sLine(2)
            '
            reportFile = If(FilePath, My.Computer.FileSystem.SpecialDirectories.MyDocuments) & "\" & TextBox1XLName.Text & ".TXT" '获得文件名
            '计算使用的变量
            Dim B, P, DRMGc As Double
            ' B, P and DRMGc come from the combo boxes' Text, so an empty box gives 0: P = 0 keeps
            ' the full (1 - P) factor, and DRMGc = 0 makes every tolerance 0.
            B = Val(ComboBox11.Text)
            P = Val(ComboBox12.Text) '两差改正系数
            DRMGc = Val(ComboBox13.Text)
            '
            Dim jiaodu, SinB, CosB, Sin2B, Cos2B, Bm, BmDeg, Cos2Bm, Vticsec, MmiaC, DtaysinB As Double
            ' B passes through DegreesToPackedDmsTruncated and then DegreesToRadiansObject before
            ' Sin and Cos; Sin2B is the only part of this block that reaches Vticsec.
            jiaodu = DegreesToPackedDmsTruncated(B)
            SinB = Math.Sin(DegreesToRadiansObject(jiaodu))
            CosB = Math.Cos(DegreesToRadiansObject(jiaodu))
            Sin2B = SinB * SinB
            Cos2B = CosB * CosB
            BmDeg = DegreesToPackedDmsTruncated(Bm)
            Cos2Bm = Math.Cos(DegreesToRadiansObject(2 * BmDeg))
            ' Vticsec is built from fixed constants and Sin2B and truncated to whole units by Int;
            ' it is the only value from this block that affects the heights, through DtaysinB.
            Vticsec = Int(6378245.0 * Math.Sqrt(0.993306578377034) / (1 - 0.006693421622966 * Sin2B))
            MmiaC = Int(Vticsec * (1 - 0.003346710811483 * Cos2B * Cos2Bm))
            ' DtaysinB multiplies DR squared in every one-way height difference. Example: DR =
            ' 1000, P = 0.14 and a Vticsec of 6,400,000 give 1,000,000 × 0.86 / 12,800,000 ≈ 0.067
            ' added to each direction.
            DtaysinB = (1 - P) / (2 * Vticsec)
            '
            Dim Xingg As String
            Dim ys As Integer
            ' mb has to equal one of the listed values exactly to get a named grade in the report
            ' header; any other value, including 0 from non-numeric text, prints the catch-all
            ' label and the computation continues.
            Select Case mb
                Case Is = 1.5
                    Xingg = "三等导线"
                    ys = 60000
                Case Is = 2.5
                    Xingg = "四等导线"
                    ys = 40000
                Case Is = 5
                    Xingg = "一级导线"
                    ys = 14000
                Case Is = 8
                    Xingg = "二级导线"
                    ys = 10000
                Case Is = 12
                    Xingg = "三级导线"
                    ys = 6000
                Case Is = 20
                    Xingg = "一级图根导线"
                    ys = 4000
                Case Is = 30
                    Xingg = "二级图根导线"
                    ys = 2000
                Case Else
                    Xingg = "等外导线"
            End Select

            Dim dmia, dmib, jdabs As Double
            Dim Dhsum2, DRsum2, Dhxgrms As Double
            Dim DhHsums As String
800:
            ' aa gathers the whole report in memory and is written to disk only once every section
            ' is built, so an exception midway leaves any earlier report file untouched.
            aa = ""
            aa = aa & Space(17) & "■ ■ 支 线 三 角 高 程 平 差 计 算 ■ ■" & vbCrLf
            aa = aa & Space(17) & StrDup(44, "=") & vbCrLf & vbCrLf
            aa = aa & Space(4) & "导线名称: " & xlname & vbTab & vbTab & vbTab & "等级:  " & Xingg & vbCrLf
            aa = aa & StrDup(38, "─") & vbCrLf & vbCrLf
            aa = aa & Space(27) & "◆ 已  知  数  据 ◆" & vbCrLf
            aa = aa & Space(27) & StrDup(10, "━") & vbCrLf
            aa = aa & Space(22) & "起算点: " & startPoint & vbTab & "Ha =" & Format(Heighta, " #######0.000") & vbCrLf & vbCrLf
            aa = aa & Space(27) & "◆ 观  测  数  据 ◆" & vbCrLf
            aa = aa & Space(27) & StrDup(10, "━") & vbCrLf
            aa = aa & Space(1) & "点 名" & Space(5) & "斜  距" & Space(4) & "垂直角往"
            aa = aa & Space(4) & "仪器高" & Space(4) & "镜 高" & Space(4) & "垂直角返"
            aa = aa & Space(4) & "仪器高" & Space(4) & "镜 高" & vbCrLf
            aa = aa & StrDup(40, "─") & vbCrLf

            For i = 1 To n
                aa = aa & Space(1) & dn(i)
                aa = aa & Space(4) & Format(Dxj(i), " ###0.000")
810:
                ' A reading of exactly 0 marks a direction as not observed, so its angle and
                ' heights are left out of the row; positive readings under 30 get an explicit plus
                ' sign.
                If Db1(i) = 0 Then
                Else
                    If 0 < Db1(i) And Db1(i) < 30 Then
                        aa = aa & Space(4) & Format(Db1(i), "+##0.0000#")
                    Else
                        aa = aa & Space(4) & Format(Db1(i), "##0.0000#")
                    End If
                    aa = aa & Space(4) & Format(Da1(i), " ###0.000")
                    aa = aa & Space(4) & Format(Da2(i), " #0.000")
                End If
820:
                ' The row's vbCrLf is emitted only in this backward branch, so when Db2 is 0 the
                ' next point continues on the same line of the table.
                If Db2(i) = 0 Then
                Else
                    If 0 < Db2(i) And Db2(i) < 30 Then
                        aa = aa & Space(4) & Format(Db2(i), "+##0.0000#")
                    Else
                        aa = aa & Space(4) & Format(Db2(i), "##0.0000#")
                    End If
                    aa = aa & Space(4) & Format(Dc1(i), " #0.000")
                    aa = aa & Space(4) & Format(Dc2(i), " #0.000") & vbCrLf
                End If
830:
            Next i
            ' The end-point line is printed with its xzb and yzb values as read, not with a
            ' height.
            aa = aa & Space(1) & dnanme & vbTab & vbTab & xzb & vbTab & yzb & vbCrLf & vbCrLf
50:
            ' Reduces each forward reading to a signed angle near zero. fndeg gets the absolute
            ' value; readings in (0, 30) keep its result, those in (-30, 0) are negated, those in
            ' (240, 300) become the result minus 270, and those in (60, 120) become 90 minus the
            ' result, so if fndeg returns 95.5 the angle is -5.5. A reading of 0 gives 0, and
            ' readings in none of these bands keep fndeg's result.
            For i = 1 To n
                jdabs = Math.Abs(Db1(i))
                dmia = fndeg(jdabs)
                If Db1(i) > 0 And Db1(i) < 30 Then
                    dmia = dmia
                ElseIf Db1(i) < 0 And Db1(i) > -30 Then
                    dmia = -dmia
                ElseIf Db1(i) > 240 And Db1(i) < 300 Then
                    dmia = dmia - 270
                ElseIf Db1(i) > 60 And Db1(i) < 120 Then
                    dmia = 90 - dmia
                ElseIf Db1(i) = 90 Or Db1(i) = 0 Then
                    dmia = 0
                End If
                fangxiangjiao1(i) = dmia
            Next i
60:
            ' The backward readings go through the same bands, so both directions end up on one
            ' signed scale before they are averaged.
            For i = 1 To n
                jdabs = Math.Abs(Db2(i))
                dmib = fndeg(jdabs)
                If Db2(i) > 0 And Db2(i) < 30 Then
                    dmib = dmib
                ElseIf Db2(i) < 0 And Db2(i) > -30 Then
                    dmib = -dmib
                ElseIf Db2(i) > 240 And Db2(i) < 300 Then
                    dmib = dmib - 270
                ElseIf Db2(i) > 60 And Db2(i) < 120 Then
                    dmib = 90 - dmib
                ElseIf Db2(i) = 90 Or Db2(i) = 0 Then
                    dmib = 0
                End If
                fangxiangjiao2(i) = dmib
            Next i
            '计算平距及高差
70:
            ' Horizontal distance per direction: the slope distance times the cosine term, scaled
            ' by (1 + yzb/1000), plus xzb. Example: Dxj = 500 with a cosine of 1, yzb = 2 and xzb
            ' = 0.01 give 500 × 1.002 + 0.01 = 501.01.
            For i = 1 To n
                DRxg1(i) = Dxj(i) * Math.Cos(DegreesToRadiansObject(fangxiangjiao1(i))) * (1 + yzb / 1000) + xzb
                DRxg2(i) = Dxj(i) * Math.Cos(DegreesToRadiansObject(fangxiangjiao2(i))) * (1 + yzb / 1000) + xzb
                ' A zero angle means that direction is missing, so DR takes the other direction's
                ' distance; with both present it is their mean. When both are zero the first
                ' branch takes DRxg2.
                If fangxiangjiao1(i) = 0 Then
                    DR(i) = DRxg2(i)
                ElseIf fangxiangjiao2(i) = 0 Then
                    DR(i) = DRxg1(i)
                ElseIf fangxiangjiao1(i) = 0 And fangxiangjiao2(i) = 0 Then
                    DR(i) = (DRxg1(i) + DRxg2(i)) / 2.0
                Else : DR(i) = (DRxg1(i) + DRxg2(i)) / 2.0
                End If
                ' One-way height difference: the sine term plus instrument height minus target
                ' height plus the DR-squared correction; both directions use the same DR and so
                ' get the same correction.
                Dhm1(i) = Dxj(i) * Math.Sin(DegreesToRadiansObject(fangxiangjiao1(i))) + Da1(i) - Da2(i) + DR(i) * DR(i) * DtaysinB
                Dhm2(i) = Dxj(i) * Math.Sin(DegreesToRadiansObject(fangxiangjiao2(i))) + Dc1(i) - Dc2(i) + DR(i) * DR(i) * DtaysinB
                ' The backward difference runs the opposite way, so the mean is (Dhm1 - Dhm2)/2
                ' and a backward-only edge uses -Dhm2. Example: Dhm1 = 12.345 and Dhm2 = -12.355
                ' give dh = 12.350.
                If fangxiangjiao1(i) = 0 And fangxiangjiao2(i) = 0 Then
                    dh(i) = 0
                ElseIf fangxiangjiao1(i) = 0 Then
                    dh(i) = -Dhm2(i)
                ElseIf fangxiangjiao2(i) = 0 Then
                    dh(i) = Dhm1(i)
                Else : dh(i) = (Dhm1(i) - Dhm2(i)) / 2.0
                End If
                '
                If fangxiangjiao1(i) = 0 Then
                    ' Dhsum is the forward-plus-backward discrepancy printed in the table (-0.010
                    ' in the example above); it is 0 whenever either direction is missing, since
                    ' there is nothing to compare.
                    Dhsum(i) = 0
                ElseIf fangxiangjiao2(i) = 0 Then
                    Dhsum(i) = 0
                Else : Dhsum(i) = Dhm1(i) + Dhm2(i)
                End If
                ' Dk1 is the allowed discrepancy for one edge, DRMGc times the square root of DR
                ' in km, e.g. 0.04 × √0.64 = 0.032 for DR = 640; it is only printed, and no edge
                ' is rejected for exceeding it.
                Dk1(i) = DRMGc * Math.Sqrt(DR(i) / 1000.0)
80:
            Next i
840:
            aa = aa & Space(24) & "◇ 平 距、高 差 计 算 结 果 ◇" & vbCrLf
            aa = aa & Space(24) & StrDup(15, "━") & vbCrLf
            aa = aa & Space(5) & "点 名" & Space(3) & "平   距" & Space(4) & "往高差" & Space(3) & "返高差"
            aa = aa & Space(3) & "高差中数" & Space(3) & "往返差" & Space(3) & "允许值" & vbCrLf
            aa = aa & Space(5) & StrDup(33, "─")
            ' The table shows three decimals, while the height chain below keeps the unrounded
            ' Double values.
            For i = 1 To n
                aa = aa & vbCrLf & Space(5) & dn(i)
                aa = aa & Space(4) & Format(DR(i), " ##0.000")
                aa = aa & Space(4) & Format(Dhm1(i), "###0.000")
                aa = aa & Space(4) & Format(Dhm2(i), "###0.000")
                aa = aa & Space(4) & Format(dh(i), "###0.000")
                aa = aa & Space(4) & Format(Dhsum(i), "#0.000")
                aa = aa & Space(4) & Format(Dk1(i), "#0.000")
            Next i
            '计算三角高程测量
150:
            ' Shifts the edge data to 0-based indices. Walking upward is what makes the in-place
            ' copy work, because DR(i + 1) is read before its own turn to be overwritten. DR(n)
            ' and dh(n) still hold the last edge afterwards, but no later loop reads index n of
            ' these arrays.
            For i = 0 To n - 1
                dn2(i) = dn(i + 1)
                DR(i) = DR(i + 1)
                dh(i) = dh(i + 1)
            Next i
            '线路全长
180:
            ' DRsum2 is the line length printed in the footer, and Dhsum2 the sum of the mean
            ' height differences.
            Dhsum2 = 0 : DRsum2 = 0
            For i = 0 To n - 1
                Dhsum2 = Dhsum2 + dh(i)
                DRsum2 = DRsum2 + DR(i)
            Next i
            DhHsums = Format(DRsum2, "######.000")
190:
            Dhxgrms = DRMGc * Math.Sqrt(DRsum2 / 1000.0)
195:
            ' Heights are chained from the start: sjgc1(i) = sjgc1(i - 1) + dh(i - 1), so sjgc1(n)
            ' is the end point. Example: Ha = 100.000 with dh = 2.5 and -1.2 gives 102.500 and
            ' then 101.300 at the end point.
            sjgc1(0) = Heighta
            For i = 1 To n
                sjgc1(i) = sjgc1(i - 1) + dh(i - 1)
            Next i
900:
            aa = aa & vbCrLf & vbCrLf & Space(20) & "◇ 三 角 高 程 计 算 成 果 ◇" & vbCrLf
            aa = aa & Space(20) & StrDup(15, "━") & vbCrLf
910:
            aa = aa & Space(23) & "点 名" & vbTab & vbTab & "高程H(m)" & vbCrLf
            aa = aa & Space(22) & StrDup(28, "-") & vbCrLf
            ' dn2(i), the name on observation line i + 1, is paired with sjgc1(i), the height
            ' before that edge, so each observation line's name is reported as the station its
            ' edge starts from and the end point line supplies the last name.
            For i = 0 To n - 1
                aa = aa & Space(24) & dn2(i)
                aa = aa & vbTab & vbTab & Format(sjgc1(i), "###0.000") & vbCrLf
920:
            Next i
            aa = aa & Space(24) & dnanme & vbTab & vbTab & Format(sjgc1(n), "###0.000") & vbCrLf & vbCrLf
940:
            aa = aa & Space(20) & "▲ 三 角 高 程 线 路 全 长 与 边 数 ▲" & vbCrLf
            aa = aa & Space(20) & StrDup(18, "━") & vbCrLf
            aa = aa & Space(3) & "线路全长: [D] = " & Format(DRsum2, "####0.000m") & Space(15) & "线路边条数: N = " & n & " 条" & vbCrLf
950:
            aa = aa & StrDup(75, "=") & vbCrLf
960:
            ' The timestamp comes from the local clock in the current culture's long date and time
            ' formats.
            aa = aa & Space(2) & "计算者: " & jsz & vbTab & vbTab & "计算日期时间: " & FormatDateTime(Now(), DateFormat.LongDate) & Space(1) & FormatDateTime(Now(), DateFormat.LongTime)
            '保存到文件
            Dim iTextWriter As New System.IO.StreamWriter(reportFile, False)
            iTextWriter.WriteLine(aa)
            iTextWriter.Close()
            iTextWriter = Nothing
            '打开文件
            Dim Rtn As Double
            ' The path is quoted so folders or line names containing spaces stay one argument to
            ' Notepad.
            Rtn = Shell("notepad.exe """ & reportFile & """", AppWinStyle.NormalFocus)
            '
        Catch ex As Exception
            ' Any parse, index, I/O or Shell failure anywhere in the computation lands here; the
            ' report file is written only when every step before it succeeded.
            MessageBox.Show(ex.Message, "错误提示", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub

    ''' <summary>
    ''' Same pipeline as the spur calculation, plus a known end height: after summing the raw
    ''' differences it measures the misclosure, warns when it exceeds the tolerance, spreads a
    ''' correction over the edges in proportion to distance, and reports the adjusted heights
    ''' together with the misclosure.
    ''' </summary>
    Private Sub Button2JiSuan_Click(sender As System.Object, e As System.EventArgs) Handles Button2JiSuan.Click
        '取文本框中数据
        Try
            If TextBox2XLName.Text = "" Then
                MsgBox("【线路名称】不能为空，请输入！", vbOKOnly + vbExclamation + vbDefaultButton1, "提示信息")
                TextBox2XLName.Focus()
                Exit Sub
            End If
            If TextBox2JSZ.Text = "" Then
                MsgBox("【计算者】不能为空，请输入！", vbOKOnly + vbExclamation + vbDefaultButton1, "提示信息")
                TextBox2JSZ.Focus()
                Exit Sub
            End If
            If TextBox2N.Text = "" Then
                MsgBox("【边数】不能为空，请输入！", vbOKOnly + vbExclamation + vbDefaultButton1, "提示信息")
                TextBox2N.Focus()
                Exit Sub
            End If
            If TextBox2MB.Text = "" Then
                MsgBox("【测角中误差】不能为空，请输入！", vbOKOnly + vbExclamation + vbDefaultButton1, "提示信息")
                TextBox2MB.Focus()
                Exit Sub
            End If
            If TextBox2A.Text = "" Then
                MsgBox("【起算点】不能为空，请输入！", vbOKOnly + vbExclamation + vbDefaultButton1, "提示信息")
                TextBox2A.Focus()
                Exit Sub
            End If
            If TextBox2AH.Text = "" Then
                MsgBox("【起算点高程】不能为空，请输入！", vbOKOnly + vbExclamation + vbDefaultButton1, "提示信息")
                TextBox2AH.Focus()
                Exit Sub
            End If
            ' The connecting line also requires the end point name and height, which the
            ' misclosure needs.
            If TextBox2B.Text = "" Then
                MsgBox("【闭合点】不能为空，请输入！", vbOKOnly + vbExclamation + vbDefaultButton1, "提示信息")
                TextBox2B.Focus()
                Exit Sub
            End If
            If TextBox2BH.Text = "" Then
                MsgBox("【闭合点高程】不能为空，请输入！", vbOKOnly + vbExclamation + vbDefaultButton1, "提示信息")
                TextBox2BH.Focus()
                Exit Sub
            End If
            Dim xlname, jsz, aa, startPoint, endPoint, dnanme As String
            Dim n As Integer
            Dim mb As Single
            Dim dn(), dn2() As String
            Dim Dxj(), Db1(), Db2(), Da1(), Da2(), Dc1(), Dc2() As Single
            Dim sjgc1(), DRxg1(), DRxg2(), Dhsum(), dh(), DR(), Dhm1(), Dhm2(), Dk1(), fangxiangjiao1(), fangxiangjiao2() As Double
            Dim Heighta As Double
            Dim Heightb As Double
            Dim Hz As Double
            Dim b0 As Double
            Dim xzb, yzb As Single
            '
            xlname = TextBox2XLName.Text
            jsz = TextBox2JSZ.Text
            ' n, mb and both heights go through Val, so text that is not a number becomes 0
            ' instead of raising an error.
            n = Val(TextBox2N.Text)
            mb = Val(TextBox2MB.Text)
            startPoint = TextBox2A.Text
            Heighta = Val(TextBox2AH.Text)
            endPoint = TextBox2B.Text
            Heightb = Val(TextBox2BH.Text)
            ReDim dn(n), dn2(n) : ReDim Dxj(n), Db1(n), Db2(n), Da1(n), Da2(n), Dc1(n), Dc2(n)
            ReDim DR(n), dh(n), sjgc1(n), Dhm2(n), Dhsum(n), Dk1(n), fangxiangjiao2(n), Dhm1(n), DRxg1(n), DRxg2(n), fangxiangjiao1(n)
            Dim i As Integer
            Dim reportFile As String
            '
            For i = 1 To n
                ' Same eight-field observation layout as the spur line; the Lines entry after them
                ' holds the end point name, xzb and yzb.
                sLine = TextBox2PN.Lines(i - 1).ToString().Split(",")
                dn(i) = sLine(0)
                Dxj(i) = sLine(1)
                Db1(i) = sLine(2)
                Da1(i) = sLine(3)
                Da2(i) = sLine(4)
                Db2(i) = sLine(5)
                Dc1(i) = sLine(6)
                Dc2(i) = sLine(7)
            Next
            '
            sLine = TextBox2PN.Lines(i - 1).ToString().Split(",")
            dnanme = sLine(0)
            xzb = sLine(1)
            yzb = sLine(2)
            '
            reportFile = If(FilePath, My.Computer.FileSystem.SpecialDirectories.MyDocuments) & "\" & TextBox2XLName.Text & ".TXT" '获得文件名
            '计算使用的变量
            Dim B, P, DRMGc As Double
            B = Val(ComboBox21.Text)
            P = Val(ComboBox22.Text) '两差改正系数
            DRMGc = Val(ComboBox23.Text)
            '
            Dim jiaodu, SinB, CosB, Sin2B, Cos2B, Bm, BmDeg, Cos2Bm, Vticsec, MmiaC, DtaysinB As Double
            jiaodu = DegreesToPackedDmsTruncated(B)
            SinB = Math.Sin(DegreesToRadiansObject(jiaodu))
            CosB = Math.Cos(DegreesToRadiansObject(jiaodu))
            Sin2B = SinB * SinB
            Cos2B = CosB * CosB
            BmDeg = DegreesToPackedDmsTruncated(Bm)
            Cos2Bm = Math.Cos(DegreesToRadiansObject(2 * BmDeg))
            ' Vticsec and DtaysinB are derived exactly as in the spur calculation, here from
            ' ComboBox21 and ComboBox22.
            Vticsec = Int(6378245.0 * Math.Sqrt(0.993306578377034) / (1 - 0.006693421622966 * Sin2B))
            MmiaC = Int(Vticsec * (1 - 0.003346710811483 * Cos2B * Cos2Bm))
            DtaysinB = (1 - P) / (2 * Vticsec)
            '
            Dim Xingg As String
            Dim ys As Integer
            Select Case mb
                Case Is = 1.5
                    Xingg = "三等导线"
                    ys = 60000
                Case Is = 2.5
                    Xingg = "四等导线"
                    ys = 40000
                Case Is = 5
                    Xingg = "一级导线"
                    ys = 14000
                Case Is = 8
                    Xingg = "二级导线"
                    ys = 10000
                Case Is = 12
                    Xingg = "三级导线"
                    ys = 6000
                Case Is = 20
                    Xingg = "一级图根导线"
                    ys = 4000
                Case Is = 30
                    Xingg = "二级图根导线"
                    ys = 2000
                Case Else
                    Xingg = "等外导线"
            End Select

            Dim dmia, dmib, jdabs As Double
            Dim Dhsum2, DRsum2, Dhxgrms As Double
            Dim DhHsums, Dhm As String
800:
            aa = ""
            aa = aa & Space(17) & "■ ■ 附 合 三 角 高 程 平 差 计 算 ■ ■" & vbCrLf
            aa = aa & Space(17) & StrDup(44, "=") & vbCrLf & vbCrLf
            aa = aa & Space(4) & "导线名称: " & xlname & vbTab & vbTab & vbTab & "等级:  " & Xingg & vbCrLf
            aa = aa & StrDup(38, "─") & vbCrLf & vbCrLf
            aa = aa & Space(27) & "◆ 已  知  数  据 ◆" & vbCrLf
            aa = aa & Space(27) & StrDup(10, "━") & vbCrLf
            aa = aa & Space(22) & "起算点: " & startPoint & vbTab & "Ha =" & Format(Heighta, " #######0.000") & vbCrLf
            ' The end point name from the header box is printed here; the name on the last
            ' observation line is printed separately below.
            aa = aa & Space(22) & "闭合点: " & endPoint & vbTab & "Hb =" & Format(Heightb, " #######0.000") & vbCrLf & vbCrLf
            aa = aa & Space(27) & "◆ 观  测  数  据 ◆" & vbCrLf
            aa = aa & Space(27) & StrDup(10, "━") & vbCrLf
            aa = aa & Space(1) & "点 名" & Space(5) & "斜  距" & Space(4) & "垂直角往"
            aa = aa & Space(4) & "仪器高" & Space(4) & "镜 高" & Space(4) & "垂直角返"
            aa = aa & Space(4) & "仪器高" & Space(4) & "镜 高" & vbCrLf
            aa = aa & StrDup(40, "─") & vbCrLf

            For i = 1 To n
                aa = aa & Space(1) & dn(i)
                aa = aa & Space(4) & Format(Dxj(i), " ###0.000")
810:
                If Db1(i) = 0 Then
                Else
                    If 0 < Db1(i) And Db1(i) < 30 Then
                        aa = aa & Space(4) & Format(Db1(i), "+##0.0000#")
                    Else
                        aa = aa & Space(4) & Format(Db1(i), "##0.0000#")
                    End If
                    aa = aa & Space(4) & Format(Da1(i), " ###0.000")
                    aa = aa & Space(4) & Format(Da2(i), " #0.000")
                End If
820:
                If Db2(i) = 0 Then
                Else
                    If 0 < Db2(i) And Db2(i) < 30 Then
                        aa = aa & Space(4) & Format(Db2(i), "+##0.0000#")
                    Else
                        aa = aa & Space(4) & Format(Db2(i), "##0.0000#")
                    End If
                    aa = aa & Space(4) & Format(Dc1(i), " #0.000")
                    aa = aa & Space(4) & Format(Dc2(i), " #0.000") & vbCrLf
                End If
830:
            Next i
            aa = aa & Space(1) & dnanme & vbTab & vbTab & xzb & vbTab & yzb & vbCrLf & vbCrLf
50:
            ' Readings are reduced with the same bands as in the spur calculation, and the two
            ' copies have to be changed together or the two reports will disagree.
            For i = 1 To n
                jdabs = Math.Abs(Db1(i))
                dmia = fndeg(jdabs)
                If Db1(i) > 0 And Db1(i) < 30 Then
                    dmia = dmia
                ElseIf Db1(i) < 0 And Db1(i) > -30 Then
                    dmia = -dmia
                ElseIf Db1(i) > 240 And Db1(i) < 300 Then
                    dmia = dmia - 270
                ElseIf Db1(i) > 60 And Db1(i) < 120 Then
                    dmia = 90 - dmia
                ElseIf Db1(i) = 90 Or Db1(i) = 0 Then
                    dmia = 0
                End If
                fangxiangjiao1(i) = dmia
            Next i
60:
            For i = 1 To n
                jdabs = Math.Abs(Db2(i))
                dmib = fndeg(jdabs)
                If Db2(i) > 0 And Db2(i) < 30 Then
                    dmib = dmib
                ElseIf Db2(i) < 0 And Db2(i) > -30 Then
                    dmib = -dmib
                ElseIf Db2(i) > 240 And Db2(i) < 300 Then
                    dmib = dmib - 270
                ElseIf Db2(i) > 60 And Db2(i) < 120 Then
                    dmib = 90 - dmib
                ElseIf Db2(i) = 90 Or Db2(i) = 0 Then
                    dmib = 0
                End If
                fangxiangjiao2(i) = dmib
            Next i
            '计算平距及高差
70:
            ' Distance, height difference, discrepancy and per-edge tolerance follow the spur
            ' formulas line for line.
            For i = 1 To n
                DRxg1(i) = Dxj(i) * Math.Cos(DegreesToRadiansObject(fangxiangjiao1(i))) * (1 + yzb / 1000) + xzb
                DRxg2(i) = Dxj(i) * Math.Cos(DegreesToRadiansObject(fangxiangjiao2(i))) * (1 + yzb / 1000) + xzb
                If fangxiangjiao1(i) = 0 Then
                    DR(i) = DRxg2(i)
                ElseIf fangxiangjiao2(i) = 0 Then
                    DR(i) = DRxg1(i)
                ElseIf fangxiangjiao1(i) = 0 And fangxiangjiao2(i) = 0 Then
                    DR(i) = (DRxg1(i) + DRxg2(i)) / 2.0
                Else : DR(i) = (DRxg1(i) + DRxg2(i)) / 2.0
                End If
                Dhm1(i) = Dxj(i) * Math.Sin(DegreesToRadiansObject(fangxiangjiao1(i))) + Da1(i) - Da2(i) + DR(i) * DR(i) * DtaysinB
                Dhm2(i) = Dxj(i) * Math.Sin(DegreesToRadiansObject(fangxiangjiao2(i))) + Dc1(i) - Dc2(i) + DR(i) * DR(i) * DtaysinB
                If fangxiangjiao1(i) = 0 And fangxiangjiao2(i) = 0 Then
                    dh(i) = 0
                ElseIf fangxiangjiao1(i) = 0 Then
                    dh(i) = -Dhm2(i)
                ElseIf fangxiangjiao2(i) = 0 Then
                    dh(i) = Dhm1(i)
                Else : dh(i) = (Dhm1(i) - Dhm2(i)) / 2.0
                End If
                '
                If fangxiangjiao1(i) = 0 Then
                    Dhsum(i) = 0
                ElseIf fangxiangjiao2(i) = 0 Then
                    Dhsum(i) = 0
                Else : Dhsum(i) = Dhm1(i) + Dhm2(i)
                End If
                Dk1(i) = DRMGc * Math.Sqrt(DR(i) / 1000.0)
80:
            Next i
840:
            aa = aa & Space(24) & "◇ 平 距、高 差 计 算 结 果 ◇" & vbCrLf
            aa = aa & Space(24) & StrDup(15, "━") & vbCrLf
            aa = aa & Space(5) & "点 名" & Space(3) & "平   距" & Space(4) & "往高差" & Space(3) & "返高差"
            aa = aa & Space(3) & "高差中数" & Space(3) & "往返差" & Space(3) & "允许值" & vbCrLf
            aa = aa & Space(5) & StrDup(33, "─")
            For i = 1 To n
                aa = aa & vbCrLf & Space(5) & dn(i)
                aa = aa & Space(4) & Format(DR(i), " ##0.000")
                aa = aa & Space(4) & Format(Dhm1(i), "###0.000")
                aa = aa & Space(4) & Format(Dhm2(i), "###0.000")
                aa = aa & Space(4) & Format(dh(i), "###0.000")
                aa = aa & Space(4) & Format(Dhsum(i), "#0.000")
                aa = aa & Space(4) & Format(Dk1(i), "#0.000")
            Next i
            '计算三角高程测量
150:
            ' The upward in-place shift again depends on reading index i + 1 before that slot is
            ' overwritten.
            For i = 0 To n - 1
                dn2(i) = dn(i + 1)
                DR(i) = DR(i + 1)
                dh(i) = dh(i + 1)
            Next i
            '附合线路全长
180:
            Dhsum2 = 0 : DRsum2 = 0
            For i = 0 To n - 1
                Dhsum2 = Dhsum2 + dh(i)
                DRsum2 = DRsum2 + DR(i)
            Next i
            DhHsums = Format(DRsum2, "######.000")
190:
            ' Hz is the misclosure, the computed end height minus the known one. Example: Ha =
            ' 100.000, summed dh = 25.030 and Hb = 125.000 give Hz = +0.030.
            Hz = Heighta + Dhsum2 - Heightb
            Dhm = Format(Hz, " #0.000")
            ' The tolerance grows with the square root of the line length in km: DRMGc = 0.04 over
            ' 2250 m gives 0.04 × 1.5 = 0.060, so the 0.030 above passes. Exceeding it only shows
            ' a warning; the adjustment and the report still go ahead.
            Dhxgrms = DRMGc * Math.Sqrt(DRsum2 / 1000.0)
            If Dhxgrms < Math.Abs(Hz) Then
                MsgBox("超限警告: 高程闭合差超限！" & vbCrLf & Format(Math.Abs(Hz), "###0.000") & " m > " & Format(Dhxgrms, " ###0.000") & " m    ", vbOKOnly + vbExclamation + vbDefaultButton1, "超限警告")
            End If
            '强制闭合
            '<<-------------高差改正V(I)-->>
195:
            ' b0 is the correction per metre, and each edge gets b0 × DR(i), so the corrections
            ' total -Hz and the chained end height matches Hb up to rounding. With the numbers
            ' above, a 900 m edge gets -0.030 × 900 / 2250 = -0.012.
            b0 = -1 * Hz / DRsum2
            For i = 0 To n - 1
                dh(i) = dh(i) + b0 * DR(i)
            Next i
            ' Heights are chained from the corrected differences; the raw dh values are
            ' overwritten by the loop above, while Hz still holds the misclosure before
            ' correction.
            sjgc1(0) = Heighta
            For i = 1 To n
                sjgc1(i) = sjgc1(i - 1) + dh(i - 1)
            Next i
900:
            aa = aa & vbCrLf & vbCrLf & Space(20) & "◇ 三 角 高 程 计 算 成 果 ◇" & vbCrLf
            aa = aa & Space(20) & StrDup(15, "━") & vbCrLf
910:
            aa = aa & Space(23) & "点 名" & vbTab & vbTab & "高程H(m)" & vbCrLf
            aa = aa & Space(22) & StrDup(28, "-") & vbCrLf
            For i = 0 To n - 1
                aa = aa & Space(24) & dn2(i)
                aa = aa & vbTab & vbTab & Format(sjgc1(i), "###0.000") & vbCrLf
920:
            Next i
            aa = aa & Space(24) & dnanme & vbTab & vbTab & Format(sjgc1(n), "###0.000") & vbCrLf & vbCrLf
940:
            aa = aa & Space(20) & "▲ 三 角 高 程 线 路 全 长 与 边 数 ▲" & vbCrLf
            aa = aa & Space(20) & StrDup(18, "━") & vbCrLf
            aa = aa & Space(3) & "线路全长: [D] = " & Format(DRsum2, "####0.000m") & vbTab & vbTab & "线路边条数: N = " & n & " 条" & vbCrLf
            ' The footer pairs the tolerance with the uncorrected misclosure, which gets a plus
            ' sign when positive.
            aa = aa & Space(3) & "线路高程闭合差允许值: fh = ±" & Format(Dhxgrms, "#0.000m")
            aa = aa & vbTab & "线路高程闭合差:  fh = "
            If 0.0 < Hz Then
                aa = aa & Format(Hz, "+#0.000m") & vbCrLf
            Else : aa = aa & Format(Hz, "#0.000m") & vbCrLf
            End If
950:
            aa = aa & StrDup(75, "=") & vbCrLf
960:
            aa = aa & Space(2) & "计算者: " & jsz & vbTab & vbTab & "计算日期时间: " & FormatDateTime(Now(), DateFormat.LongDate) & Space(1) & FormatDateTime(Now(), DateFormat.LongTime)
            '保存到文件
            Dim iTextWriter As New System.IO.StreamWriter(reportFile, False)
            iTextWriter.WriteLine(aa)
            iTextWriter.Close()
            iTextWriter = Nothing
            '打开文件
            Dim Rtn As Double
            Rtn = Shell("notepad.exe """ & reportFile & """", AppWinStyle.NormalFocus)
            '
        Catch ex As Exception
            MessageBox.Show(ex.Message, "错误提示", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub
End Class
