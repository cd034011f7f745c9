Imports System.IO
Public Class FrmJZDJS
    ''' <summary>
    ''' Holds the folder of the last opened observation file. It stays Nothing until a file is
    ''' opened, and the report path below relies on that.
    ''' </summary>
    Dim FilePath As String
    Dim xm As String, jsz As String, am As String, bm As String
    Dim xa As Double, ya As Double, xb As Double, yb As Double
    Dim xc As Double, yc As Double, xd As Double, yd As Double
    Dim ha As Double, yh As Double
    Dim qm() As String, PtName() As String
    Dim b() As Double, t() As Double, s() As Double, j() As Double
    Dim x() As Double, y() As Double, sLine(4) As String
    ''' <summary>
    ''' The point count and the loop counter are shared by Open and the calculation, and each
    ''' handler overwrites them. As Short values they cannot exceed 32767.
    ''' </summary>
    Dim i As Short, n As Short
    ''' <summary>
    ''' Reads a GB2312 text file in this order: parcel number, calculator, point count, a station
    ''' line "name,X,Y,ha,yh", an orientation line "name,X,Y", then n lines "name,b,t,s,j". The
    ''' values go into the text boxes, which the calculation later reads back instead of these
    ''' fields.
    ''' </summary>
    Private Sub ButtonOpen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonOpen.Click
        OpenFileDialog1.Title = " 请选择观测文件"
        OpenFileDialog1.Filter = "文本文件(*.txt)|*.txt|数据文件(*.dat)|*.dat|所有文件(*.*)|*.*"
        OpenFileDialog1.FilterIndex = 1
        OpenFileDialog1.ReadOnlyChecked = False
        OpenFileDialog1.RestoreDirectory = True
        OpenFileDialog1.FileName = ""
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            FilePath = Path.GetDirectoryName(OpenFileDialog1.FileName)
            Dim ss As System.IO.StreamReader = Nothing
            Try
                ss = New System.IO.StreamReader(OpenFileDialog1.FileName, System.Text.Encoding.GetEncoding("gb2312"))
                ' This local ha hides the field of the same name, so the height read here reaches
                ' only TextBoxAH and not the field.
                Dim ha As Double
                TextBoxZDName.Text = ss.ReadLine
                TextBoxJSZ.Text = ss.ReadLine
                TextBoxN.Text = ss.ReadLine
                n = Val(TextBoxN.Text)
                sLine = Split(ss.ReadLine, ",")
                am = sLine(0)
                ' Assigning the split string to a Double converts it implicitly. A non-numeric
                ' field, or a line with too few commas, throws and lands in the Catch, which
                ' reports a format error.
                xa = sLine(1)
                ya = sLine(2)
                ha = sLine(3)
                yh = sLine(4)
                sLine = Split(ss.ReadLine, ",")
                bm = sLine(0)
                xb = sLine(1)
                yb = sLine(2)

                TextBoxA.Text = am
                TextBoxAX.Text = xa
                TextBoxAY.Text = ya
                TextBoxAH.Text = ha
                TextBoxYH.Text = yh
                TextBoxB.Text = bm
                TextBoxBX.Text = xb
                TextBoxBY.Text = yb

                ' The arrays run from 0 to n. The loop fills 1 to n, so index 0 is left unused.
                ReDim qm(n), b(n), t(n), s(n), j(n), PtName(n), x(n), y(n)
                TextBoxPN.Text = ""
                For i = 1 To n
                    sLine = Split(ss.ReadLine, ",")
                    qm(i) = sLine(0)
                    b(i) = sLine(1)
                    t(i) = sLine(2)
                    s(i) = sLine(3)
                    j(i) = sLine(4)
                    ' Each observation is echoed rounded to four decimals for b and t and three
                    ' for s and j. Because the calculation parses this text, any extra digits in
                    ' the file never reach it.
                    TextBoxPN.Text = TextBoxPN.Text & qm(i) & "," & Format(b(i), "0.0000") & "," & Format(t(i), "0.0000") & "," & Format(s(i), "0.000") & "," & Format(j(i), "0.000") & vbCrLf
                Next
                ss.Close()
                FileClose()
            Catch ex As Exception
                If ss IsNot Nothing Then ss.Close()
                MessageBox.Show(Me, "打开的坐标文件格式错误，请仔细检查！  ", "错误文件信息", MessageBoxButtons.OK, MessageBoxIcon.Error)
                TextBoxPN.Text = ""
                Exit Sub
            End Try
        Else
            Exit Sub
        End If
    End Sub

    Private Sub ButtonClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Rebuilds the file from the text boxes in the same line layout that Open reads, so a saved
    ''' file can be reopened. TextBoxPN already ends each line with CrLf, so no separator is added
    ''' after it.
    ''' </summary>
    Private Sub ButtonSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonSave.Click
        SaveFileDialog1.Title = "保存界址点观测文件"
        SaveFileDialog1.Filter = "文本文件(*.txt)|*.txt|数据文件(*.dat)|*.dat|所有文件(*.*)|*.*"
        Dim iRetVal As Double
        Dim Mystr As String = ""         '' 数据内容
        Mystr = TextBoxZDName.Text & vbCrLf
        Mystr = Mystr & TextBoxJSZ.Text & vbCrLf
        Mystr = Mystr & TextBoxN.Text & vbCrLf
        Mystr = Mystr & TextBoxA.Text & "," & TextBoxAX.Text & "," & TextBoxAY.Text & "," & TextBoxAH.Text & "," & TextBoxYH.Text & vbCrLf
        Mystr = Mystr & TextBoxB.Text & "," & TextBoxBX.Text & "," & TextBoxBY.Text & vbCrLf
        Mystr = Mystr & TextBoxPN.Text
        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            My.Computer.FileSystem.WriteAllText(SaveFileDialog1.FileName, Mystr, False)
            ' Opens the file just written in Notepad so it can be checked at once.
            iRetVal = Shell("notepad.exe " & SaveFileDialog1.FileName, vbNormalFocus)
        End If
    End Sub

    ''' <summary>
    ''' Only the text boxes are emptied. The form's fields keep their values until the next Open or
    ''' calculation overwrites them.
    ''' </summary>
    Private Sub ButtonClear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonClear.Click
        TextBoxZDName.Text = ""
        TextBoxJSZ.Text = ""
        TextBoxN.Text = ""
        TextBoxPN.Text = ""
        TextBoxA.Text = ""
        TextBoxAX.Text = ""
        TextBoxAY.Text = ""
        TextBoxAH.Text = ""
        TextBoxB.Text = ""
        TextBoxBX.Text = ""
        TextBoxBY.Text = ""
        TextBoxYH.Text = ""
    End Sub

    ''' <summary>
    ''' Validates the inputs, reduces each observation to a horizontal distance and an elevation,
    ''' and turns the station-to-orientation azimuth plus each direction reading into coordinates.
    ''' It then writes a text report named after the parcel and opens it in Notepad.
    ''' </summary>
    Private Sub ButtonJiSuan_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonJiSuan.Click
        ' The checks run in order and stop at the first empty box, moving focus there. Only
        ' emptiness is checked, so a non-numeric coordinate becomes 0 through Val.
        If TextBoxZDName.Text = "" Then
            MsgBox("【宗地号】不能为空，请输入！", MsgBoxStyle.Exclamation, "提示信息")
            TextBoxZDName.Focus()
            Exit Sub
        End If
        If TextBoxJSZ.Text = "" Then
            MsgBox("【计算者】不能为空，请输入！", MsgBoxStyle.Exclamation, "提示信息")
            TextBoxJSZ.Focus()
            Exit Sub
        End If
        If TextBoxN.Text = "" Then
            MsgBox("【点数】不能为空，请输入！", MsgBoxStyle.Exclamation, "提示信息")
            TextBoxN.Focus()
            Exit Sub
        End If
        If TextBoxA.Text = "" Then
            MsgBox("【测站点】不能为空，请输入！", MsgBoxStyle.Exclamation, "提示信息")
            TextBoxA.Focus()
            Exit Sub
        End If
        If TextBoxB.Text = "" Then
            MsgBox("【定向点】不能为空，请输入！", MsgBoxStyle.Exclamation, "提示信息")
            TextBoxB.Focus()
            Exit Sub
        End If
        If TextBoxPN.Text = "" Then
            MsgBox("观测数据不能为空！", MsgBoxStyle.Exclamation, "错误文件信息")
            Exit Sub
        End If
        Dim sBE(4) As String
        Try
            Dim SaveFileName As String
            ' These locals hide the fields of the same names. The fields xa, ya, ha, xb, yb and n
            ' are still the ones overwritten below.
            Dim xm As String, jsz As String, am As String, bm As String
            Dim yh As Double
            Dim PtName() As String, qm() As String
            Dim b() As Double, t() As Double, s() As Single, j() As Single
            Dim lt() As Single, ZhaoAzimuth() As Single
            Dim ZhaoDistance() As Double, AngleCeZhan() As Double
            Dim PtX() As Double, PtY() As Double
            Dim ZhaoHeight() As Double, lb() As Double
            '' 读取数据
            ''------------------------------------------
            xm = TextBoxZDName.Text
            jsz = TextBoxJSZ.Text
            n = Val(TextBoxN.Text)
            am = TextBoxA.Text
            xa = Val(TextBoxAX.Text)
            ya = Val(TextBoxAY.Text)
            ha = Val(TextBoxAH.Text)
            yh = Val(TextBoxYH.Text)
            bm = TextBoxB.Text
            xb = Val(TextBoxBX.Text)
            yb = Val(TextBoxBY.Text)
            ' Caps the report at 10 points, which is the limit the message near the end announces.
            If n > 10 Then
                n = 10
            End If
            ReDim PtName(n), qm(n), ZhaoDistance(n), s(n), b(n), j(n), lt(n), t(n), AngleCeZhan(n), ZhaoDistance(n), PtX(n), PtY(n), ZhaoHeight(n), lb(n), ZhaoAzimuth(n)
            For i = 1 To n
                ' Line i-1 of TextBoxPN holds point i. If the box has fewer than n lines, or a
                ' line has fewer than five fields, indexing throws and the Catch shows the
                ' message.
                sBE = TextBoxPN.Lines(i - 1).ToString().Split(",")
                qm(i) = sBE(0)
                b(i) = Val(sBE(1))
                t(i) = Val(sBE(2))
                s(i) = Val(sBE(3))
                j(i) = Val(sBE(4))
            Next
            ''-------------------------------------------
            Dim HalfAngle As Double, VAngle As Double
55:         For i = 1 To n
                HalfAngle = Math.Abs(t(i))
                VAngle = fndeg(HalfAngle)
                ' The branch is chosen by the range of the raw reading t. For example, t = 265
                ' gives fndeg(265) − 270. Because 90 already falls in the 60–120 branch, only
                ' exactly 0 reaches the last branch. A t outside every range, such as 45, keeps
                ' the unsigned fndeg value.
                If t(i) > 0 And t(i) < 30 Then
                    VAngle = VAngle
                ElseIf t(i) < 0 And t(i) > -30 Then
                    VAngle = -VAngle
                ElseIf t(i) > 240 And t(i) < 300 Then
                    VAngle = VAngle - 270
                ElseIf t(i) > 60 And t(i) < 120 Then
                    VAngle = 90 - VAngle
                ElseIf t(i) = 90 Or t(i) = 0 Then
                    VAngle = 0
                End If
                ' ZhaoDistance holds the signed angle in degrees here, and the next loop reads it
                ' as such.
                ZhaoDistance(i) = VAngle
            Next

70:         For i = 1 To n   ' 求水平距离
                ' The horizontal distance is s·cos(angle). For example, s = 100 with an angle of
                ' 30 gives 86.603.
                lt(i) = s(i) * Math.Cos(DegreesToRadiansObject(ZhaoDistance(i)))
                ' The height difference is s·sin(angle) + yh − j(i). The same example gives 50 +
                ' yh − j(i).
                lb(i) = s(i) * (Math.Sin(DegreesToRadiansObject(ZhaoDistance(i)))) + yh - j(i)
80:         Next i   ' 计算高差


            For i = 1 To n   ' 加上测站点的高差
                ' Adding ha turns the difference into an absolute height. lb stays indexed from 1.
                lb(i) = ha + lb(i)
            Next i   ' 计算高程   二
150:        For i = 0 To n - 1  ' 排列起始数  四
                ' Shifts the names, b and lt from 1-based to 0-based, so point k sits at k−1. lb
                ' stays 1-based, and PtX and PtY are written at i+1. This is why the report pairs
                ' PtName(i−1) with PtX(i), PtY(i) and lb(i).
                PtName(i) = qm(i + 1)
                b(i) = b(i + 1)
                lt(i) = lt(i + 1)
                ZhaoHeight(i) = ZhaoHeight(i + 1)
            Next

            For i = 0 To n
                ' b(n) is converted too, but after the shift nothing reads it.
                b(i) = fndeg(b(i))
            Next   ' 换算成度.分秒  五
            Dim l1 As Double, l2 As Double, AF As Double
160:        l1 = xb - xa
            l2 = yb - ya
            AF = CalculateAzimuth(l1, l2)

180:        For i = 0 To n - 1
                AngleCeZhan(i) = AF + b(i)  ' 计算照准方向角 1
                ' Only one wrap is applied. For example, AF = 350 and b = 20 give 370, which
                ' becomes 10. Results outside −360 to 720 would stay out of range.
                If AngleCeZhan(i) < 0 Then    ' 化为0-360之间
                    AngleCeZhan(i) = AngleCeZhan(i) + 360
                ElseIf AngleCeZhan(i) > 360 Then
                    AngleCeZhan(i) = AngleCeZhan(i) - 360
                Else
                    AngleCeZhan(i) = AngleCeZhan(i)
                End If
                ' X advances with the cosine and Y with the sine of the direction. For example, a
                ' direction of 90 gives X = xa and Y = ya + lt.
                PtX(i + 1) = xa + lt(i) * Math.Cos(DegreesToRadiansObject(AngleCeZhan(i)))
                PtY(i + 1) = ya + lt(i) * Math.Sin(DegreesToRadiansObject(AngleCeZhan(i)))
            Next   ' 测点坐标  2

            ''-------------------------------------------
            '' 打印测量成果
            ''-------------------------------------------

            Dim myFileStream As StreamWriter
            ' The report goes to the folder of the last opened file and is named after the parcel
            ' number. If no file was opened, it goes to My Documents.
            SaveFileName = If(FilePath, My.Computer.FileSystem.SpecialDirectories.MyDocuments) & "\" & TextBoxZDName.Text & ".TXT"
            ' The whole report is built as one string and written in a single call.
            Dim Mystr As String = ""

            Mystr = Mystr & Space(15) & "■ ■ 界址点坐标计算 ■ ■" & vbCrLf
            Mystr = Mystr & Space(15) & StrDup(26, "=") & vbCrLf & vbCrLf
            Mystr = Mystr & Space(4) & "宗地号: " & xm & vbCrLf
            Mystr = Mystr & StrDup(25, "─") & vbCrLf & vbCrLf
            Mystr = Mystr & Space(18) & "◆ 已 知 数 据 ◆" & vbCrLf
            Mystr = Mystr & Space(18) & StrDup(8, "━") & vbCrLf
            Mystr = Mystr & Space(10) & "起算点: " & am & "" & vbTab & vbTab & "定向点: " & bm & vbCrLf
            Mystr = Mystr & Space(10) & StrDup(20, "─") & vbCrLf
            Mystr = Mystr & Space(10) & "Xa =" & Format$(xa, " #######0.000")
            Mystr = Mystr & vbTab & "Xb =" & Format$(xb, " #######0.000") & vbCrLf
            Mystr = Mystr & Space(10) & "Ya =" & Format$(ya, " #######0.000")
            Mystr = Mystr & vbTab & "Yb =" & Format$(yb, " #######0.000") & vbCrLf
            Mystr = Mystr & Space(10) & "Ha =" & Format$(ha, " #######0.000") & vbCrLf & vbCrLf
            Mystr = Mystr & Space(17) & "◇ 界址点坐标成果 ◇" & vbCrLf
            Mystr = Mystr & Space(17) & StrDup(10, "━") & vbCrLf
            Mystr = Mystr & "序号" & Space(2) & "点 名" & Space(10) & "X(m)" & Space(9) & "Y(m)" & Space(10) & "H(m)" & vbCrLf
            Mystr = Mystr & StrDup(28, "─") & vbCrLf
            For i = 1 To n   ' 打印
                ' LSet pads or cuts text to a fixed width and RSet right-aligns the numbers, so
                ' the columns line up under the header.
                Mystr = Mystr & LSet(CStr(i), 4)
                Mystr = Mystr & Space(2) & LSet(PtName(i - 1), 8)
                Mystr = Mystr & Space(2) & RSet(Format$(PtX(i), "######0.000"), 11)
                Mystr = Mystr & Space(4) & RSet(Format$(PtY(i), "#####0.000"), 10)
                Mystr = Mystr & Space(4) & RSet(Format$(lb(i), "###0.000"), 9) & vbCrLf
            Next i

            Mystr = Mystr & StrDup(62, "=") & vbCrLf
            Mystr = Mystr & "计算者: " & jsz & vbTab & vbTab & "计算日期时间: " & FormatDateTime(Now, DateFormat.LongDate) & Space(1) & FormatDateTime(Now, DateFormat.LongTime)
            ' Passing False overwrites any earlier report for the same parcel.
            myFileStream = New StreamWriter(SaveFileName, False)
            myFileStream.WriteLine(Mystr)
            myFileStream.Close()
            myFileStream = Nothing
            MsgBox("试用版最多计算10个点，如果正常使用本软件，请与作者联系。", MsgBoxStyle.Exclamation, "温馨提示")
            Dim iRetVal As Double
            iRetVal = Shell("notepad.exe " & SaveFileName, vbNormalFocus)
            '----------------------------------------------------------------------
        Catch ex As Exception
            ' Any exception from parsing, computing or writing is shown here. If it occurs before
            ' the writer opens, no report file is produced.
            MessageBox.Show(ex.Message, "错误提示", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
