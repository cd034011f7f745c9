''' <summary>
''' Converts a comma-separated observation file chosen by the user into a text report, using one of
''' three calculations picked by the radio buttons. The open button stores the path in TextBoxJXFile
''' and only then enables the convert button, which reads that path. Each calculation reads the
''' whole input, computes per-record results, and writes a GB2312 file beside the input with a new
''' suffix. It then opens that file in Notepad. Any runtime error in the convert handler jumps to
''' the Ehd label, which closes the input reader and shows an error message.
''' </summary>
Public Class FrmPinnacleFZCL


    ''' <summary>
    ''' Shows the file dialog and copies the chosen path into TextBoxJXFile, which is the only place
    ''' the convert handler reads the path from. Convert is enabled only after a file is accepted.
    ''' Cancelling leaves both the path and the button unchanged.
    ''' </summary>
    Private Sub ButtonOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOpen.Click

        OpenFileDialog1.Title = "请选择需要转换的文件"
        OpenFileDialog1.Filter = "文本文件(*.txt)|*.txt|数据文件(*.dat)|*.dat|所有文件(*.*)|*.*" '设定“文件类型”的下拉菜单选项
        OpenFileDialog1.FilterIndex = 1 '设定对话框打开时的默认选项
        OpenFileDialog1.ReadOnlyChecked = False '复选框是否默认被选中
        OpenFileDialog1.RestoreDirectory = True '保存对话框打开的路经
        OpenFileDialog1.FileName = ""
        Try
            If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dim fileName1 As String
                fileName1 = OpenFileDialog1.FileName '读取文件名，包括路径
                TextBoxJXFile.Text = fileName1  '规定文本框里面的值  

                ButtonZhuanHuan.Enabled = True

            End If
        Catch ex As Exception
            MessageBox.Show(Me, "打开文件错误，请检查文件是否正确！", "错误文件信息", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' GroupBox2 is usable only while the first option is selected; each of the other three options
    ''' disables it again.
    ''' </summary>
    Private Sub RadioButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.Click
        GroupBox2.Enabled = True
    End Sub

    Private Sub RadioButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.Click
        GroupBox2.Enabled = False
    End Sub

    Private Sub RadioButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.Click
        GroupBox2.Enabled = False
    End Sub

    Private Sub RadioButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton4.Click
        GroupBox2.Enabled = False
    End Sub

    ''' <summary>
    ''' Only one branch runs, chosen by the checked option, and each branch ends with Exit Sub. If
    ''' no option is checked, control falls through to Ehd and the error message is shown.
    ''' </summary>
    Private Sub ButtonZhuanHuan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonZhuanHuan.Click

        Dim openReader As System.IO.StreamReader = Nothing
        On Error GoTo Ehd
        If RadioButton1.Checked = True Then
            If RadioButton5.Checked = True Then
                MsgBox("还未完成，有BUG")
            ElseIf RadioButton6.Checked = True Then
                MsgBox("还未完成，有BUG")
            End If
            Exit Sub
        ElseIf RadioButton2.Checked Then

            Dim FileStr, FileDes As String
            Dim rid, i As Long
            Dim naibu(), wai() As String
            Dim PointA(), PointB(), velocity() As Double
            Dim sxo(), Dist() As Double
            Dim ec() As String
            Dim yfj As Double
            Dim xj As Double

            FileStr = TextBoxJXFile.Text
            ' Drops the last four characters, meaning a three-letter extension plus its dot, and
            ' appends a suffix. For example, "C:\d\obs.txt" becomes "C:\d\obs" plus the suffix. A
            ' path shorter than four characters makes Left fail, which goes to Ehd.
            FileDes = Strings.Left(FileStr, Len(FileStr) - 4) & "_基线高差.TXT"
            Dim inifile As New System.IO.StreamReader(FileStr, System.Text.Encoding.GetEncoding("gb2312"))
            openReader = inifile
            ' The header line gives the record count and, in its second field, a reference value.
            ' Implicit conversion of a non-numeric field raises an error handled at Ehd.
            ec = Strings.Split(inifile.ReadLine, ",")
            rid = ec(0)
            xj = ec(1)
            If i < rid Then
                On Error GoTo Ehd
            End If
            ' Arrays get rid+1 slots so records can use indexes 1..rid; slot 0 stays unused.
            ReDim naibu(rid), wai(rid), PointA(rid), PointB(rid), sxo(rid), Dist(rid)

            ' Each record needs at least six comma fields: two names, two values, a distance and a
            ' base value. A short line or early end of file raises an error handled at Ehd.
            For i = 1 To rid
                ec = Strings.Split(inifile.ReadLine, ",")
                naibu(i) = ec(0)
                wai(i) = ec(1)
                PointA(i) = ec(2)
                PointB(i) = ec(3)
                Dist(i) = ec(4)
                sxo(i) = ec(5)
            Next

            inifile.Close()
            ReDim velocity(rid)

            For i = 1 To rid
                ' The result is the second value minus the first. For example, 12.3456 and 15.0000
                ' give 2.6544.
                velocity(i) = PointB(i) - PointA(i)
            Next
            Dim Streamw As New System.IO.StreamWriter(FileDes, False, System.Text.Encoding.GetEncoding("gb2312"))
            For i = 1 To rid

                Streamw.WriteLine(naibu(i) & "," & wai(i) & "," & Format(velocity(i), "###0.0000"))

            Next
            Streamw.Close()
            ' The path is wrapped in quotes so Notepad still receives it as one argument when it
            ' contains spaces.
            yfj = Shell("notepad.exe """ & FileDes & """", AppWinStyle.NormalFocus)
            Exit Sub
        ElseIf RadioButton3.Checked = True Then
            Dim FileStr, FileDes As String
            Dim rid, i As Long
            Dim naibu(), wai() As String
            Dim PointA(), PointB(), velocity() As Double
            Dim sx, sy, sxo(), sxa, sxb, sx1 As Double
            Dim Dist() As Double
            Dim ec() As String
            Dim yfj As Double
            Dim xj As Double

            FileStr = TextBoxJXFile.Text
            FileDes = Strings.Left(FileStr, Len(FileStr) - 4) & "_平均高程面基线.TXT"
            Dim inifile As New System.IO.StreamReader(FileStr, System.Text.Encoding.GetEncoding("gb2312"))
            openReader = inifile
            ec = Strings.Split(inifile.ReadLine, ",")
            rid = ec(0)
            xj = ec(1)
            If i < rid Then
                On Error GoTo Ehd
            End If
            ReDim naibu(rid), wai(rid), PointA(rid), PointB(rid), sxo(rid), Dist(rid)

            For i = 1 To rid
                ec = Strings.Split(inifile.ReadLine, ",")
                naibu(i) = ec(0)
                wai(i) = ec(1)
                PointA(i) = ec(2)
                PointB(i) = ec(3)
                Dist(i) = ec(4)
                sxo(i) = ec(5)
            Next
            inifile.Close()
            ReDim velocity(rid)

            For i = 1 To rid
                sxb = PointA(i)
                sxa = PointB(i)
                sx = (sxb + sxa) / 2

                sx1 = sxo(i)
                sy = Dist(i)
                ' Scales the base value by one minus the offset of the two values' mean from the
                ' reference, divided by the distance. For example, values 100 and 110 give a mean
                ' of 105. With reference 5, distance 1000 and base 500, the result is
                ' 500*(1-100/1000)=450.
                velocity(i) = sx1 * (1 - (sx - xj) / sy)
            Next

            Dim Streamw As New System.IO.StreamWriter(FileDes, False, System.Text.Encoding.GetEncoding("gb2312"))

            For i = 1 To rid


                Streamw.WriteLine(naibu(i) & "," & wai(i) & ",")
                ' Each record produces two lines: the names with a trailing comma, then the value.
                ' The "######" part is optional, so 0.5 prints as ".5000".
                Streamw.WriteLine(Format(velocity(i), "######.0000"))

            Next
            Streamw.Close()
            yfj = Shell("notepad.exe """ & FileDes & """", AppWinStyle.NormalFocus)
            Exit Sub
        ElseIf RadioButton4.Checked = True Then

            Dim FileStr, FileDes As String
            Dim i As Long
            Dim ec() As String
            Dim yfj As Double
            Dim L1 As String
            Dim SN, SN1, SN2 As Long
            Dim DJs() As String
            Dim Du3(), Sxf() As Double
            Dim BX(), BYX(), nb(), wb() As String
            Dim lc() As Double
            Dim velocity(), velocitya() As Double
            Dim Duf(), Dxf(), Dyf(), Dudf() As Double
            Dim YGX, YGY As Double
            Dim sg As Long
            Dim DU33, DU22 As Double
            Dim fa, fx, fy As Double
            Dim D As Double
            Dim DU1 As Double
            Dim X(), Y() As Double
            Dim D1, D2 As Double
            Dim nh As Long
            Dim FYGX, FYGY As Double
            Dim LY As Long



            FileStr = TextBoxJXFile.Text '文件目录

            FileDes = Strings.Left(FileStr, Len(FileStr) - 4) & "_环线坐标平差成果.TXT"
            Dim inifile As New System.IO.StreamReader(FileStr, System.Text.Encoding.GetEncoding("gb2312"))
            openReader = inifile

            ' The first line is read past without being parsed. The second line holds the station
            ' count and the edge count.
            L1 = inifile.ReadLine

            ec = Strings.Split(inifile.ReadLine, ",")
            SN = Val(ec(0))
            SN1 = Val(ec(1))
            ReDim DJs(SN), Du3(SN), Sxf(SN)
            ' Each edge k uses two slots: 2k-1 for its start point and 2k for its end point.
            ReDim BX(2 * SN1), BYX(2 * SN1), lc(2 * SN1), nb(2 * SN1), wb(2 * SN1)

            For i = 1 To SN
                ec = Strings.Split(inifile.ReadLine, ",")
                DJs(i) = ec(0)
                Du3(i) = ec(1)
                Sxf(i) = ec(2)
            Next

            For i = 1 To SN1
                ec = Strings.Split(inifile.ReadLine, ",")
                BX(i) = ec(0)
                BYX(i) = ec(1)
                lc(i) = ec(2)

            Next

            inifile.Close()
            ReDim velocity(2 * SN1), velocitya(2 * SN1)



            ' Copies each station's coordinates into the slots of every edge that starts or ends
            ' at it. Because of ElseIf, a name matching both ends of the same edge fills only the
            ' start slot, and an unmatched end keeps coordinates 0.
            For i = 1 To SN
                For SN2 = 1 To SN1
                    If DJs(i) = BX(SN2) Then
                        nb(SN2 * 2 - 1) = DJs(i) : velocity(SN2 * 2 - 1) = Du3(i) : velocitya(SN2 * 2 - 1) = Sxf(i)
                    ElseIf DJs(i) = BYX(SN2) Then
                        wb(SN2 * 2) = DJs(i) : velocity(SN2 * 2) = Du3(i) : velocitya(SN2 * 2) = Sxf(i)
                    End If
                Next
            Next

            ReDim Duf(SN1 * 2), Dxf(SN1 * 2), Dyf(SN1 * 2), Dudf(SN1 * 2) ' 预定义长度

            For i = 1 To SN1

                YGX = velocity(i * 2) - velocity(i * 2 - 1)
                YGY = velocitya(i * 2) - velocitya(i * 2 - 1)
                ' The azimuth of edge k comes from the end-minus-start differences. Later steps
                ' treat it as degrees.
                Duf(i) = Module1.CalculateAzimuth(YGX, YGY)

            Next

            fa = 0
            ' Copying the first azimuth after the last closes the loop, so the last edge pairs
            ' with the first one.
            Duf(SN1 + 1) = Duf(1)

            For i = 1 To SN1
                sg = sg + 1
                DU33 = Duf(i)
                DU22 = Duf(i + 1)


                ' Each angle is the next azimuth minus the reverse of the current one, brought
                ' into 0..360 by adding 360 once. For example, 30 and 100 give 100-210=-110, which
                ' becomes 250.
                If Int(DU33) >= 180 Then
                    Dudf(i) = DU22 - (DU33 - 180) : If Dudf(i) < 0 Then Dudf(i) = Dudf(i) + 360 Else Dudf(i) = Dudf(i)
                ElseIf Int(DU33) < 180 Then
                    Dudf(i) = DU22 - (DU33 + 180) : If Dudf(i) < 0 Then Dudf(i) = Dudf(i) + 360 Else Dudf(i) = Dudf(i)
                End If
                fa = fa + Dudf(i)
            Next

            ' Removes whole multiples of 180 until the sum lies within ±90. For example, 540.002
            ' becomes 0.002 after three steps, which the next line turns into about 7.2 seconds.
            Do While Math.Abs(fa) > 90
                fa = fa - Math.Sign(fa) * 180
            Loop
            fa = fa * 3600 + 0.0005

            fx = 0
            fy = 0
            ' Each edge's components are its length times the cosine and sine of its azimuth. For
            ' a closed loop they should sum to zero, so fx and fy are the misclosures and D is the
            ' total length.
            For i = 1 To SN1
                DU1 = Duf(i)
                Dxf(i) = lc(i) * Math.Cos(Module1.DegreesToRadiansObject(DU1))
                Dyf(i) = lc(i) * Math.Sin(Module1.DegreesToRadiansObject(DU1))
                D = D + lc(i)
                fx = fx + Dxf(i)
                fy = fy + Dyf(i)
            Next

            ReDim X(2 * SN1), Y(2 * SN1)
            X(1) = Du3(1)
            Y(1) = Sxf(1)
            ' The misclosure is spread over the edges in proportion to their length. For example,
            ' fx=0.02 and D=1000 give -0.00002 per metre, so a 250 m edge gets -0.005. The final
            ' computed point then coincides with the start point.
            D1 = -1 * fx / D
            D2 = -1 * fy / D

            For nh = 1 To SN1
                X(nh + 1) = X(nh) + Dxf(nh) + D1 * lc(nh)
                Y(nh + 1) = Y(nh) + Dyf(nh) + D2 * lc(nh)
                FYGX = X(nh + 1)
                FYGY = Y(nh + 1)
                FYGX = Format(FYGX, "#######.0000")
                FYGY = Format(FYGY, "######.0000")
            Next

            Dim Streamw As New System.IO.StreamWriter(FileDes, False, System.Text.Encoding.GetEncoding("gb2312"))
            Streamw.WriteLine(Space(17) & "环线坐标平差成果")
            Streamw.WriteLine()
            Streamw.WriteLine("点名" & Space(9) & "X(m)" & Space(12) & "Y(m)")
            ' The first row uses station 1 and the starting coordinates. Each later row uses the
            ' end-point name of edge LY.
            Streamw.WriteLine(DJs(1) & Space(5) & Format(X(1), "#######.0000") & Space(5) & Format(Y(1), "######.0000"))
            For LY = 1 To SN1
                Streamw.WriteLine(wb(LY * 2) & Space(5) & Format(X(LY + 1), "#######.0000") & Space(5) & Format(Y(LY + 1), "######.0000"))
            Next
            Streamw.WriteLine()
            Streamw.WriteLine("环线总长:  [D]= " & Format(D, "######0.000 m") & Space(4) & " 边个数: N = " & SN1)
            Streamw.WriteLine("方位角闭合差:  fa = ")
            ' A plus sign is added only for positive values; negatives get theirs from Format, and
            ' zero is written unsigned.
            If 0 < fa Then
                Streamw.WriteLine(Format(fa, "+####0.00″"))
            Else
                Streamw.WriteLine(Format(fa, "####0.00″"))
            End If
            ' The misclosures are multiplied by 1000 to match the millimetre labels.
            Streamw.WriteLine("坐标闭合差:  fx = " & Format(fx * 1000, "###0.0 mm") & Space(3) & " fy = " & Format(fy * 1000, "###0.0 mm"))
            Streamw.Close()
            yfj = Shell("notepad.exe """ & FileDes & """", AppWinStyle.NormalFocus)
            Exit Sub
        End If
' Every successful branch exits before this label, so it runs only after an error or when no
' option is checked.
Ehd:
        If openReader IsNot Nothing Then openReader.Close()
        MsgBox("打开文件错误，请选择正确的观测文件！  ", MsgBoxStyle.Critical, "错误信息")

    End Sub

    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        Me.Close()
    End Sub
End Class
