Partial Public Class TraverseAdjustForm
    Inherits System.Windows.Forms.Form
#Region "一、支导线计算器(TabControlDXPC页)"

    Private Sub Button1Open_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1Open.Click

        OpenFileDialog1.Title = " 请选择支导线观测文件"
        OpenFileDialog1.Filter = "文本文件(*.txt)|*.txt|数据文件(*.dat)|*.dat|所有文件(*.*)|*.*"
        OpenFileDialog1.FilterIndex = 1
        OpenFileDialog1.ReadOnlyChecked = False
        OpenFileDialog1.RestoreDirectory = True
        OpenFileDialog1.FileName = ""
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

            ' FilePath keeps the folder of the opened file; the calculation later writes its
            ' report there as <traverse name>.TXT.
            FilePath = System.IO.Path.GetDirectoryName(OpenFileDialog1.FileName)
            FileName = OpenFileDialog1.FileName

            Dim ff As System.IO.StreamReader = Nothing
            Dim tmp As String

            Try
                ' The connecting-traverse layout less its closing lines: name, calculator,
                ' "N,M0,grade", "A,X,Y,H", "B,X,Y" (the orientation point), then N + 1 rows.
                ff = New System.IO.StreamReader(FileName, System.Text.Encoding.GetEncoding("gb2312"))
                TextBox1DXName.Text = ff.ReadLine
                TextBox1JSZ.Text = ff.ReadLine
                sLine = Split(ff.ReadLine, ",")
                TextBox1N.Text = sLine(0)
                TextBox1P.Text = sLine(1)
                ComboBox1CS.Text = sLine(2)

                sLine = Split(ff.ReadLine, ",")
                TextBox1A.Text = sLine(0)
                ' Val turns each coordinate text into a number; text that does not start with a
                ' number becomes 0 instead of raising an error.
                TextBox1AX.Text = Val(sLine(1))
                TextBox1AY.Text = Val(sLine(2))
                TextBox1AH.Text = Val(sLine(3))

                sLine = Split(ff.ReadLine, ",")
                TextBox1B.Text = sLine(0)
                TextBox1BX.Text = Val(sLine(1))
                TextBox1BY.Text = Val(sLine(2))

                TextBox1PN.Text = ""
                ' Exactly N observation rows are read, plus one more for the end point. They are
                ' joined with vbNewLine and no newline is added after the last row, so
                ' TextBox1PN.Lines indexes 0..N line up with what the calculation reads.
                _pointCount = Val(TextBox1N.Text)
                For _pointIndex = 1 To _pointCount
                    tmp = ff.ReadLine
                    TextBox1PN.Text = TextBox1PN.Text & tmp & vbNewLine
                Next
                tmp = ff.ReadLine
                TextBox1PN.Text = TextBox1PN.Text & tmp

                ff.Close()
            Catch eX As Exception
                If ff IsNot Nothing Then ff.Close()
                MessageBox.Show(eX.Message, "错误提示", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

        End If

    End Sub

    Private Sub Button1Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1Save.Click

        SaveFileDialog1.Title = "保存支导线观测文件"
        SaveFileDialog1.Filter = "文本文件(*.txt)|*.txt|数据文件(*.dat)|*.dat|所有文件(*.*)|*.*"

        Dim ex As Double
        Dim strtmp As String
        strtmp = TextBox1DXName.Text & vbNewLine
        strtmp = strtmp & TextBox1JSZ.Text & vbNewLine
        ' The fields are written in the same order Button1Open_Click reads them, so a saved file
        ' reopens with the same layout. The trailing marker line comes after the N + 1 rows, so
        ' Open never reads it.
        strtmp = strtmp & TextBox1N.Text & "," & TextBox1P.Text & "," & ComboBox1CS.Text & vbNewLine
        strtmp = strtmp & TextBox1A.Text & "," & TextBox1AX.Text & "," & TextBox1AY.Text & "," & TextBox1AH.Text & vbNewLine
        strtmp = strtmp & TextBox1B.Text & "," & TextBox1BX.Text & "," & TextBox1BY.Text & vbNewLine
        strtmp = strtmp & TextBox1PN.Text & vbNewLine
        strtmp = strtmp & "（支导线）"
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' False overwrites any existing file; it does not append. Shell then opens the saved
            ' file in Notepad, and its return value is stored in ex.
            My.Computer.FileSystem.WriteAllText(SaveFileDialog1.FileName, strtmp, False)
            ex = Shell("notepad.exe """ & SaveFileDialog1.FileName & """", 1)
        End If
    End Sub

    ''' <summary>
    ''' Tab 3's reading rule for a vertical angle (its labels 50 and 60): (0,30) and (−30,0) are
    ''' elevation angles, (60,120) gives 90 − D, (240,300) gives D − 270, exactly 0 or 90 gives 0.
    ''' </summary>
    Private Function ElevationAngle(ByVal V As Double) As Double
        ' Abs is taken before fndeg, so the sign of a negative reading is lost here and only the
        ' (−30,0) branch puts it back. Readings outside all four ranges, such as (0,30) or
        ' (30,60), return fndeg(|V|) unchanged.
        Dim D As Double = fndeg(Math.Abs(V))
        If V < 0 And V > -30 Then
            D = -D
        ElseIf V > 240 And V < 300 Then
            D = D - 270
        ElseIf V > 60 And V < 120 Then
            D = 90 - D
        ElseIf V = 90 Or V = 0 Then
            D = 0
        End If
        Return D
    End Function

    ''' <summary>
    ''' 支导线: the azimuth starts from B→A and takes each left angle (+ angle − 180). Distances
    ''' and height differences are reduced as on tab 3; with no closure, nothing is distributed.
    ''' </summary>
    Private Sub Button1JiSuan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1JiSuan.Click

        Dim B, XYS, K, Rn, F, BX, BY, JY, SJ3, C1, H1, g1, g2, E1, p1, p2 As Double
        Dim JCS, CCS As Single
        Dim SW, jym As String
        Dim sNA() As String
        Dim S2(), Es(), L(), q1(), S3(), F0(), r0(), S0(), W(), W1(), G(), H(), F2() As Double
        Dim swFile As IO.StreamWriter
        Try
            If TextBox1DXName.Text = "" Then
                MsgBox("【导线名称】不能为空，请输入！", MsgBoxStyle.Exclamation, "提示信息") : TextBox1DXName.Focus() : Exit Sub
            End If
            If TextBox1JSZ.Text = "" Then
                MsgBox("【计算者】不能为空，请输入！", MsgBoxStyle.Exclamation, "提示信息") : TextBox1JSZ.Focus() : Exit Sub
            End If
            If TextBox1N.Text = "" Then
                MsgBox("【边数】不能为空，请输入！", MsgBoxStyle.Exclamation, "提示信息") : TextBox1N.Focus() : Exit Sub
            End If
            If TextBox1P.Text = "" Then
                MsgBox("【测角中误差】不能为空，请输入！", MsgBoxStyle.Exclamation, "提示信息") : TextBox1P.Focus() : Exit Sub
            End If
            If TextBox1A.Text = "" Then
                MsgBox("【起算点】不能为空，请输入！", MsgBoxStyle.Exclamation, "提示信息") : TextBox1A.Focus() : Exit Sub
            End If
            If TextBox1B.Text = "" Then
                MsgBox("【定向点】不能为空，请输入！", MsgBoxStyle.Exclamation, "提示信息") : TextBox1B.Focus() : Exit Sub
            End If
            If TextBox1PN.Text = "" Then
                MsgBox("观测值不能为空，请输入！", MsgBoxStyle.Exclamation, "提示信息") : TextBox1PN.Focus() : Exit Sub
            End If

            ' B feeds F (the factor applied to squared distances in the height differences), XYS
            ' scales the allowable discrepancy, and ComboBox11 supplies the value whose sine K
            ' enters Rn.
            B = Val(ComboBox12.Text)
            XYS = Val(ComboBox13.Text)
            K = Math.Sin(DegreesToRadiansObject(DegreesToPackedDmsTruncated(Val(ComboBox11.Text))))
            ' Int truncates Rn to a whole number before F = (1 − B)/(2·Rn) is formed.
            Rn = Int(6378245 * Math.Sqrt(0.993306578377034) / (1 - 0.006693421622966 * K * K))
            F = (1 - B) / (2 * Rn)
            _pointCount = Val(TextBox1N.Text)
            ' sNA and S2 run to N + 1 to hold the end-point line. Index 0 of G, H and F2 holds
            ' start point A, and the coordinates of leg k are accumulated from index k − 1.
            ReDim sNA(_pointCount + 1) : ReDim S2(_pointCount + 1) : ReDim Es(_pointCount) : ReDim L(_pointCount) : ReDim q1(_pointCount) : ReDim S3(_pointCount)
            ReDim F0(_pointCount) : ReDim r0(_pointCount) : ReDim S0(_pointCount) : ReDim W(_pointCount) : ReDim W1(_pointCount)
            ReDim G(_pointCount) : ReDim H(_pointCount) : ReDim F2(_pointCount)
            G(0) = Val(TextBox1AX.Text)
            H(0) = Val(TextBox1AY.Text)
            F2(0) = Val(TextBox1AH.Text)
            BX = Val(TextBox1BX.Text)
            BY = Val(TextBox1BY.Text)

            For _pointIndex = 1 To _pointCount
                ' Each of the first N lines must have at least nine comma fields. The strings are
                ' converted to Double on assignment, so a short or non-numeric line throws and is
                ' reported by the Catch at the end.
                sLine = TextBox1PN.Lines(_pointIndex - 1).ToString.Split(",")
                sNA(_pointIndex) = sLine(0)
                S2(_pointIndex) = sLine(1)
                Es(_pointIndex) = sLine(2)
                L(_pointIndex) = sLine(3)
                q1(_pointIndex) = sLine(4)
                S3(_pointIndex) = sLine(5)
                F0(_pointIndex) = sLine(6)
                r0(_pointIndex) = sLine(7)
                S0(_pointIndex) = sLine(8)
            Next
            ' Line N + 1: the end point's name, its angle, then JCS and CCS. Point k is named sNA(k + 1).
            sLine = TextBox1PN.Lines(_pointIndex - 1).ToString.Split(",")
            sNA(_pointCount + 1) = sLine(0)
            S2(_pointCount + 1) = sLine(1)
            JCS = sLine(2)
            CCS = sLine(3)

            ' If no file has been opened this session, FilePath is Nothing and the report goes to
            ' the Documents folder instead.
            jym = If(FilePath, My.Computer.FileSystem.SpecialDirectories.MyDocuments) & "\" & TextBox1DXName.Text & ".TXT"

            SW = Space(22) & "■ ■ 支 导 线 平 差 计 算 ■ ■" + vbNewLine
            SW = SW & Space(22) & StrDup(35, "=") + vbNewLine + vbNewLine
            SW = SW & Space(4) & "导线名称: " & TextBox1DXName.Text & "			导线等级: " & _gradeName & vbNewLine
            SW = SW & StrDup(38, "─") + vbNewLine + vbNewLine
            SW = SW & Space(30) & "◆ 已  知  数  据 ◆" + vbNewLine
            SW = SW & Space(30) & StrDup(10, "━") + vbNewLine
            SW = SW & Space(4) & "起算点: " & TextBox1A.Text & "	定向点: " & TextBox1B.Text & vbNewLine
            SW = SW & Space(4) & StrDup(70, "-") + vbNewLine
            SW = SW & Space(4) & "Xa =" & Format(G(0), " #######0.000") & "	Xb =" & Format(BX, " #######0.000") + vbNewLine
            SW = SW & Space(4) & "Ya =" & Format(H(0), " #######0.000") & "	Yb =" & Format(BY, " #######0.000") + vbNewLine
            SW = SW & Space(4) & "Ha =" & Format(F2(0), " ###0.000") + vbNewLine + vbNewLine

            SW = SW & Space(31) & "◇ 观　测　数　据 ◇" + vbNewLine
            SW = SW & Space(31) & StrDup(10, "━") + vbNewLine
            SW = SW & "点名" & Space(8) & "水平角" & Space(6) & "斜距" & Space(4) & "垂直角往" & Space(2) & "仪器高" & Space(3) & "镜高" & Space(3) & "垂直角返" & Space(2) & "仪器高" & Space(2) & "镜 高" + vbNewLine
            SW = SW & StrDup(82, "-")
            For _pointIndex = 1 To _pointCount
                ' LSet pads or cuts each name to 8 characters, and RSet right-aligns the numbers,
                ' so the report columns stay aligned.
                SW = SW & vbNewLine & LSet(sNA(_pointIndex), 8)
                SW = SW & Space(3) & RSet(Format(S2(_pointIndex), "#000.0000#"), 8)
                SW = SW & Space(3) & RSet(Format(Es(_pointIndex), "###0.000"), 7)
                SW = SW & Space(3) & RSet(Format(L(_pointIndex), "##0.0000#"), 7) & Space(3) & Format(q1(_pointIndex), "###0.000")
                SW = SW & Space(3) & Format(S3(_pointIndex), "#0.000") & Space(3) & RSet(Format(F0(_pointIndex), "##0.0000#"), 7) & Space(3) & Format(r0(_pointIndex), "#0.000")
                SW = SW & Space(3) & Format(S0(_pointIndex), "#0.000")
            Next
            SW = SW + vbNewLine & LSet(sNA(_pointCount + 1), 8)
            SW = SW & Space(3) & Format(S2(_pointCount + 1), "###0.0000#")
            ' JCS and CCS are printed as their plain string forms rather than through a format
            ' mask.
            SW = SW & Space(3) & RSet(CStr(JCS), 7) & Space(3) & RSet(CStr(CCS), 7) + vbNewLine

            SW = SW + vbNewLine & Space(28) & "◇ 平 距、高 差 计 算 结 果 ◇" + vbNewLine
            SW = SW & Space(28) & StrDup(15, "━") + vbNewLine
            SW = SW & Space(4) & "点 名" & Space(6) & "平 距" & Space(6) & "往高差" & Space(5) & "返高差"
            SW = SW & Space(4) & "高差中数" & Space(4) & "往返差" & Space(4) & "允许值" & vbNewLine
            SW = SW & Space(4) & StrDup(72, "-")
            ' As on tab 3, the trial edition reduces and carries at most five legs.
            If _pointCount > 5 Then
                _pointCount = 5
            End If
            JY = 0
            ' Differences are passed as (ΔX, ΔY), with X first, matching the later use of cos for
            ' X and sin for Y.
            SJ3 = CalculateAzimuth(G(0) - BX, H(0) - BY)
            For _pointIndex = 1 To _pointCount
                C1 = ElevationAngle(L(_pointIndex))
                H1 = ElevationAngle(F0(_pointIndex))
                ' The horizontal distance is slope × cos(vertical angle) × (1 + CCS/1000) + JCS.
                ' For example, Es = 100, angle 0 and CCS = 0.01 give 100.001, and JCS is then
                ' added.
                g1 = Es(_pointIndex) * Math.Cos(DegreesToRadiansObject(C1)) * (1 + CCS / 1000) + JCS
                g2 = Es(_pointIndex) * Math.Cos(DegreesToRadiansObject(H1)) * (1 + CCS / 1000) + JCS
                ' A direction whose vertical angle comes out 0 counts as not observed, as on tab 3.
                If C1 = 0 Then
                    W(_pointIndex) = g2
                ElseIf H1 = 0 Then
                    W(_pointIndex) = g1
                Else
                    W(_pointIndex) = (g1 + g2) / 2
                End If
                ' Each one-way height difference is slope × sin(angle) + instrument height −
                ' target height + W²·F. The forward value uses q1/S3 and the return value uses
                ' r0/S0.
                E1 = Es(_pointIndex) * Math.Sin(DegreesToRadiansObject(C1)) + q1(_pointIndex) - S3(_pointIndex) + W(_pointIndex) * W(_pointIndex) * F
                p1 = Es(_pointIndex) * Math.Sin(DegreesToRadiansObject(H1)) + r0(_pointIndex) - S0(_pointIndex) + W(_pointIndex) * W(_pointIndex) * F
                p2 = 0
                If C1 = 0 Then
                    W1(_pointIndex) = -p1
                ElseIf H1 = 0 Then
                    W1(_pointIndex) = E1
                Else
                    ' The return difference has the opposite sign, so the mean is (E1 − p1)/2 and
                    ' the misclosure is E1 + p1. For example, E1 = 2.004 and p1 = −1.998 give a
                    ' mean of 2.001 and p2 = 0.006. When only one direction exists, p2 stays 0.
                    W1(_pointIndex) = (E1 - p1) / 2
                    p2 = E1 + p1
                End If
                SW = SW & vbNewLine & Space(5) & LSet(sNA(_pointIndex), 8)
                SW = SW & Space(2) & RSet(Format(W(_pointIndex), " ##0.000"), 7)
                SW = SW & Space(4) & RSet(Format(E1, "###0.000"), 7)
                SW = SW & Space(4) & RSet(Format(p1, "###0.000"), 7)
                SW = SW & Space(4) & RSet(Format(W1(_pointIndex), "###0.000"), 7)
                SW = SW & Space(4) & RSet(Format(p2, "###0.000"), 6)
                ' The allowable value is XYS·√(W/1000). For example, W = 250 gives XYS × 0.5.
                SW = SW & Space(4) & RSet(Format(XYS * Math.Sqrt(W(_pointIndex) / 1000), "###0.000"), 6)

                ' This adds the left angle and subtracts 180. If SJ3 is 30 and fndeg(S2) yields
                ' 200, SJ3 becomes 50. Only one wrap is applied, so 0 and 360 themselves are left
                ' as they are.
                SJ3 = SJ3 - (-1 * (fndeg(S2(_pointIndex)) - 180))
                If SJ3 < 0 Then
                    SJ3 = SJ3 + 360
                ElseIf SJ3 > 360 Then
                    SJ3 = SJ3 - 360
                End If
                ' Each coordinate builds on the previous point, so an error in one leg carries
                ' into every later point. Nothing is distributed.
                G(_pointIndex) = G(_pointIndex - 1) + W(_pointIndex) * Math.Cos(DegreesToRadiansObject(SJ3))
                H(_pointIndex) = H(_pointIndex - 1) + W(_pointIndex) * Math.Sin(DegreesToRadiansObject(SJ3))
                F2(_pointIndex) = F2(_pointIndex - 1) + W1(_pointIndex)
                ' JY totals the horizontal distances of the legs actually carried, which is at
                ' most five after the cap above.
                JY = JY + W(_pointIndex)
            Next
            ' Int truncates to millimetres rather than rounding: 123.4567 becomes 123.456.
            JY = Int(JY * 1000) / 1000

            SW = SW + vbNewLine + vbNewLine
            SW = SW + Space(27) & "● 支 导 线 计 算 成 果 ●" + vbNewLine
            SW = SW + Space(27) & StrDup(15, "━") + vbNewLine
            SW = SW & Space(14) & "点 名" & Space(11) & "X(m)"
            SW = SW & Space(10) & "Y(m)" & Space(9) & "H(m)" + vbNewLine
            SW = SW & Space(14) & StrDup(50, "-") + vbNewLine
            For _pointIndex = 0 To _pointCount
                SW = SW & Space(14) & LSet(sNA(_pointIndex + 1), 8)
                SW = SW & Space(5) & Format(G(_pointIndex), "#######0.000")
                SW = SW & Space(5) & Format(H(_pointIndex), "#######0.000")
                SW = SW & Space(5) & Format(F2(_pointIndex), "###0.000") + vbNewLine
            Next
            SW = SW + vbNewLine + Space(27) & "▲ 支导线全长与边数 ▲" + vbNewLine
            SW = SW & Space(27) & StrDup(11, "━") + vbNewLine
            ' N here shows the capped leg count, not the value typed in TextBox1N.
            SW = SW & Space(3) & "导线全长: [D] = " & Format(JY, "####0.000m") & "			导线边条数: N = " & _pointCount & " 条" + vbNewLine
            SW = SW & StrDup(80, "=") + vbNewLine
            SW = SW & Space(2) & "计算者: " & TextBox1JSZ.Text _
            & "			计算日期时间: " & FormatDateTime(Now, DateFormat.LongDate) & Space(1) & FormatDateTime(Now, DateFormat.LongTime)

            ' This notice is shown on every successful run, before the report file is written.
            MsgBox("试用版最多计算5个点，如果正常使用本软件，请与作者联系。", MsgBoxStyle.Exclamation, "温馨提示")

            ' False makes the StreamWriter overwrite a report of the same name. The file is closed
            ' before Notepad opens it.
            swFile = New IO.StreamWriter(jym, False)
            swFile.WriteLine(SW)
            swFile.Close()
            swFile = Nothing
            Shell("notepad.exe """ & jym & """", AppWinStyle.NormalFocus)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "错误提示", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

End Class
