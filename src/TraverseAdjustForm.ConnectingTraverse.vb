' Adjusts a connecting traverse that runs from a known start point to a known closing point, each
' with a known orientation point, and writes the result as a text report. It validates the form,
' reads the known coordinates and one comma-separated observation line per station, and reduces
' slope distances and reciprocal vertical angles to horizontal distances and height differences.
' The height misclosure is then spread by leg length, the angular misclosure is checked and spread
' equally, and a least-squares style correction of angles and distances is followed by a final
' linear spread of the coordinate closure. When the angular or relative linear closure is out of
' tolerance, it shows a blunder-search table and stops without writing a file. It shares the form
' fields _pointCount, _pointIndex, sLine, GLX, GLY, FilePath, _gradeName and
' _precisionDenominator, and reuses several local arrays for different quantities from one stage
' to the next.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class TraverseAdjustForm
    Inherits System.Windows.Forms.Form
#Region "三、附合导线计算器(FujiaDaoxianJSWindow)(TabControlDXPC页)"

#Region "1、附合导线计算(窗体)(Button3JiSuan)"

    ''' <summary>
    ''' Stages run strictly in order: reduction of observations, height adjustment, angular closure,
    ''' linear closure, least-squares correction, then the report. Arrays such as q1, L, g1, F2 and
    ''' W are overwritten by later stages, so what an element means depends on where it is read.
    ''' </summary>
    Private Sub Button3JiSuan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3JiSuan.Click

        ''//******************************************************************************
        ''<para>过程名：附合导线计算   Button3JiSuan_Click</para>
        ''<para>过程说明：附合导线坐标平差计算   </para>
        ''<para>参　　数：无   </para>
        ''//******************************************************************************

        Dim bw As Double
        Dim PN As Double
        Dim B As Double
        Dim XYS As Double
        Dim ga As Double
        Dim N1 As Double
        Dim K As Double
        Dim K1 As Double
        Dim SinSq As Double
        Dim CosSq As Double
        Dim cc As Double
        Dim Q As Double
        Dim Rn As Double
        Dim Ra As Double
        Dim F As Double
        Dim M0 As Single
        Dim JCS As Single
        Dim CCS As Single
        Dim SR As String
        Dim dh00 As String
        Dim Gra As String
        Dim HX As Double
        Dim XH As Double
        Dim HY As Double
        Dim Dh As String
        Dim XL As Double
        Dim VX As Double
        Dim DY As Double
        Dim SA As String
        Dim VY As Double
        Dim mo As Double
        Dim SB As String
        Dim bc As Double
        Dim T As Double
        Dim sNB As String
        Dim jym As String
        Dim SW As String
        Dim O As Double
        Dim D As Double
        Dim JZ As Double
        Dim JY As Double
        Dim Fh As Double
        Dim XY_ As Double
        Dim Y3 As Double
        Dim DX As Double
        Dim DY1 As Double
        Dim SJ1 As Double
        Dim SJ2 As Double
        Dim SJ3 As Double
        Dim fa As Double
        Dim Fg As Double
        Dim fb As Double
        Dim O1 As Double
        Dim Du As Double
        Dim Fen As Double
        Dim Miao As Double
        Dim SRa As String = ""
        Dim SRb As String = ""
        Dim SRc As String
        Dim Y As Double
        Dim DXn As Double
        Dim DYn As Double
        Dim dDX As Double
        Dim dDY As Double
        Dim FS As Double
        Dim RelK As Double
        Dim dd As Double
        Dim BGX As Double
        Dim BGY As Double
        Dim E0 As Double
        Dim gm As Double
        Dim Nxx As Double
        Dim Nyy As Double
        Dim Nxy As Double
        Dim gm1 As Double
        Dim DXi As Double
        Dim DYi As Double
        Dim Px As Double
        Dim Py As Double
        Dim Pw As Double
        Dim Kx As Double
        Dim Ky As Double
        Dim Va As Double
        Dim Vs As Double
        Dim sj As Double
        Dim SJa As Double
        Dim FDM As Double
        Dim G() As Double
        Dim H() As Double
        Dim W1() As Double
        Dim W() As Double
        Dim F2() As Double
        Dim S2() As Double
        Dim Es() As Double
        Dim L() As Double
        Dim q1() As Double
        Dim S3() As Double
        Dim F0() As Double
        Dim r0() As Double
        Dim S0() As Double
        Dim p1() As Double
        Dim p2() As Double
        Dim C0() As Double
        Dim H1() As Double
        Dim d1() As Double
        Dim E1() As Double
        Dim g1() As Double
        Dim g2() As Double
        Dim d0() As Double
        Dim c2() As Double
        Dim C1() As Double
        Dim d2() As Double
        Dim sNA() As String
        Dim sNP() As String
        Dim swFile As IO.StreamWriter
        Try

            ''//******************************************************************************
            ''<para>过程名：控件信息获取   </para>
            ''//******************************************************************************

            ''条件判断
            If TextBox3DXName.Text = "" Then
                MsgBox("【导线名称】不能为空，请输入！", MsgBoxStyle.Exclamation, "提示信息") : TextBox3DXName.Focus() : Exit Sub
            End If

            If TextBox3JSZ.Text = "" Then
                MsgBox("【计算者】不能为空，请输入！", MsgBoxStyle.Exclamation, "提示信息") : TextBox3JSZ.Focus() : Exit Sub
            End If
            If TextBox3N.Text = "" Then
                MsgBox("【边数】不能为空，请输入！", MsgBoxStyle.Exclamation, "提示信息") : TextBox3N.Focus() : Exit Sub
            End If
            If TextBox3P.Text = "" Then
                MsgBox("【测角中误差】不能为空，请输入！", MsgBoxStyle.Exclamation, "提示信息") : TextBox3P.Focus() : Exit Sub
            End If
            If TextBox3A.Text = "" Then
                MsgBox("【起算点】不能为空，请输入！", MsgBoxStyle.Exclamation, "提示信息") : TextBox3A.Focus() : Exit Sub
            End If
            If TextBox3B.Text = "" Then
                MsgBox("【定向点】不能为空，请输入！", MsgBoxStyle.Exclamation, "提示信息") : TextBox3B.Focus() : Exit Sub
            End If
            If TextBox3C.Text = "" Then
                MsgBox("【定向点a】不能为空，请输入！", MsgBoxStyle.Exclamation, "提示信息") : TextBox3C.Focus() : Exit Sub
            End If
            If TextBox3D.Text = "" Then
                MsgBox("【定向点b】不能为空，请输入！", MsgBoxStyle.Exclamation, "提示信息") : TextBox3D.Focus() : Exit Sub
            End If
            If TextBox3PN.Text = "" Then
                MsgBox("观测值不能为空，请输入！", MsgBoxStyle.Exclamation, "提示信息") : TextBox3PN.Focus() : Exit Sub
            End If

            ''//******************************************************************************
            ''<para>过程名：数据处理  </para>
            ''<para>过程说明：利用方位角平差计算导线改正数计算导线点坐标 </para>
            ''//******************************************************************************
            PN = Val(ComboBox31.Text)
            B = Val(ComboBox32.Text)
            XYS = Val(ComboBox33.Text)
            ga = Val(ComboBox34.Text)

            N1 = DegreesToPackedDmsTruncated(PN)
            K = Math.Sin(DegreesToRadiansObject(N1)) : K1 = Math.Cos(DegreesToRadiansObject(N1)) : SinSq = K * K : CosSq = K1 * K1
            cc = DegreesToPackedDmsTruncated(bw) : Q = Math.Cos(DegreesToRadiansObject(2 * cc))
            ' Rn is derived from the sine of N1 through the inline constants and truncated by Int,
            ' so it comes out a little above 6,350,000. F = (1 - B) / (2 * Rn) is multiplied by W²
            ' to give each leg's height correction, e.g. B = 0.13 and a 500 m leg give about 0.017
            ' m.
            Rn = Int(6378245 * Math.Sqrt(0.993306578377034) / (1 - 0.006693421622966 * SinSq))
            Ra = Int(Rn * (1 - 0.003346710811483 * CosSq * Q))
            F = (1 - B) / (2 * Rn)
            SR = TextBox3DXName.Text
            dh00 = TextBox3JSZ.Text
            ' _pointCount is the number of station lines before the closing line, and it sizes
            ' every array below.
            _pointCount = Val(TextBox3N.Text)   ''边数
            M0 = Val(TextBox3P.Text) ''测角中误差
            bw = ComboBox3CS.Text   ''   测回 数

            Gra = TextBox3A.Text   '起算点
            HX = Val(TextBox3AX.Text)
            XH = Val(TextBox3AY.Text)
            HY = Val(TextBox3AH.Text)

            Dh = TextBox3B.Text    ''  定向点
            XL = Val(TextBox3BX.Text)
            VX = Val(TextBox3BY.Text)
            DY = Val(TextBox3BH.Text)

            SA = TextBox3C.Text '定向点a
            VY = Val(TextBox3CX.Text)
            mo = Val(TextBox3CY.Text)

            SB = TextBox3D.Text ''定向点b
            bc = Val(TextBox3DX.Text)
            T = Val(TextBox3DY.Text)

            ' Arrays run 0.._pointCount so they hold both the 1-based reading stage and the later
            ' 0-based stage; S2 has one extra slot for the closing station's angle at _pointCount
            ' + 1. GLX and GLY are form fields.
            ReDim G(_pointCount) : ReDim H(_pointCount) : ReDim GLX(_pointCount) : ReDim GLY(_pointCount) : ReDim W1(_pointCount) : ReDim W(_pointCount)
            ReDim F2(_pointCount) : ReDim S2(_pointCount + 1) : ReDim Es(_pointCount) : ReDim L(_pointCount) : ReDim q1(_pointCount) : ReDim S3(_pointCount)
            ReDim F0(_pointCount) : ReDim r0(_pointCount) : ReDim S0(_pointCount) : ReDim p1(_pointCount) : ReDim p2(_pointCount) : ReDim C0(_pointCount)
            ReDim H1(_pointCount) : ReDim d1(_pointCount) : ReDim E1(_pointCount) : ReDim g1(_pointCount) : ReDim g2(_pointCount) : ReDim d0(_pointCount)
            ReDim c2(_pointCount) : ReDim C1(_pointCount) : ReDim d2(_pointCount)

            ReDim sNA(_pointCount) : ReDim sNP(_pointCount)

            For _pointIndex = 1 To _pointCount
                ' Fields in order: name, horizontal angle, slope distance, forward vertical angle,
                ' instrument height, target height, backward vertical angle, instrument height,
                ' target height. With Option Strict Off the strings convert to Double implicitly,
                ' so a short or non-numeric line throws and lands in the Catch below.
                sLine = TextBox3PN.Lines(_pointIndex - 1).ToString.Split(",")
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

            ' After the loop, _pointIndex is _pointCount + 1, so this reads the line right after
            ' the stations (N = 3 reads the fourth line). That line holds the closing station
            ' name, its angle, JCS, which is added to every horizontal distance, and CCS, which is
            ' applied as a per-thousand scale.
            sLine = TextBox3PN.Lines(_pointIndex - 1).ToString.Split(",")
            sNB = sLine(0)
            S2(_pointCount + 1) = sLine(1)
            JCS = sLine(2)
            CCS = sLine(3)

            ' The report goes to FilePath when it is set, otherwise to My Documents, named after
            ' the traverse; each run overwrites it.
            jym = If(FilePath, My.Computer.FileSystem.SpecialDirectories.MyDocuments) & "\" & TextBox3DXName.Text & ".TXT"

800:        SW = ""
            ' The whole report accumulates in SW and is written only at the end, so any early Exit
            ' Sub leaves no file.
            SW = SW & Space(22) & "■ ■ 附 合 导 线 平 差 计 算 ■ ■" + vbNewLine
            SW = SW & Space(22) & StrDup(35, "=") + vbNewLine
            SW = SW + vbNewLine
            SW = SW & Space(4) & "导线名称: " & SR & "			导线等级: " & _gradeName & vbNewLine
            SW = SW & StrDup(38, "─") + vbNewLine
            SW = SW + vbNewLine

            SW = SW & Space(30) & "◆ 已  知  数  据 ◆" + vbNewLine
            SW = SW & Space(30) & StrDup(10, "━") + vbNewLine


            ' A is the start point with orientation point C, and B is the closing point with
            ' orientation point D; the X/Y rows below follow that naming.
            SW = SW & Space(4) & "起算点: " & Gra & "	定向点: " & SA & "	附合点: " & Dh & "	定向点: " & SB & vbNewLine
            SW = SW & Space(4) & StrDup(70, "-") + vbNewLine
            SW = SW & Space(4) & "Xa =" & Format(HX, " #######0.000") & "	Xc =" & Format(VY, " #######0.000")
            SW = SW & "	Xb =" & Format(XL, " #######0.000") & "	Xd =" & Format(bc, " #######0.000") + vbNewLine
            SW = SW & Space(4) & "Ya =" & Format(XH, " #######0.000") & "	Yc =" & Format(mo, " #######0.000")
            SW = SW & "	Yb =" & Format(VX, " #######0.000") & "	Yd =" & Format(T, " #######0.000") + vbNewLine
            SW = SW & Space(4) & "Ha =" & Format(HY, " ###0.000") & "			Hb =" & Format(DY, " ###0.000") + vbNewLine
            SW = SW + vbNewLine

            SW = SW & Space(31) & "◇ 观　测　数　据 ◇" + vbNewLine
            SW = SW & Space(31) & StrDup(10, "━") + vbNewLine
            SW = SW & "点名" & Space(8) & "水平角" & Space(6) & "斜距" & Space(4) & "垂直角往" & Space(2) & "仪器高" & Space(3) & "镜高" & Space(3) & "垂直角返" & Space(2) & "仪器高" & Space(2) & "镜 高" + vbNewLine
            SW = SW & StrDup(82, "-")
            For _pointIndex = 1 To _pointCount
                SW = SW & vbNewLine & LSet(sNA(_pointIndex), 8)
                SW = SW & Space(3) & RSet(Format(S2(_pointIndex), "#000.0000#"), 8)
                SW = SW & Space(3) & RSet(Format(Es(_pointIndex), "###0.000"), 7)
                SW = SW & Space(3) & RSet(Format(L(_pointIndex), "##0.0000#"), 7) & Space(3) & Format(q1(_pointIndex), "###0.000")
                SW = SW & Space(3) & Format(S3(_pointIndex), "#0.000") & Space(3) & RSet(Format(F0(_pointIndex), "##0.0000#"), 7) & Space(3) & Format(r0(_pointIndex), "#0.000")
                SW = SW & Space(3) & Format(S0(_pointIndex), "#0.000")
830:        Next
            SW = SW + vbNewLine & LSet(sNB, 8)
            SW = SW & Space(3) & Format(S2(_pointCount + 1), "###0.0000#")
            SW = SW & Space(3) & RSet(CStr(JCS), 7) & Space(3) & RSet(CStr(CCS), 7) + vbNewLine

50:         For _pointIndex = 1 To _pointCount
                ' Each forward vertical angle is classed by its raw value: (0,30) kept, (-30,0)
                ' negated, (240,300) becomes fndeg - 270, (60,120) becomes 90 - fndeg, and exactly
                ' 0 or 90 becomes 0; any other value keeps fndeg of its absolute value. For
                ' example, a reading in (60,120) that fndeg turns into 92.5 gives -2.5.
                O = Math.Abs(L(_pointIndex))
                D = fndeg(O)

                If L(_pointIndex) > 0 And L(_pointIndex) < 30 Then
                    D = D
                ElseIf (L(_pointIndex) < 0) And L(_pointIndex) > -30 Then
                    D = -D
                ElseIf L(_pointIndex) > 240 And L(_pointIndex) < 300 Then
                    D = D - 270
                ElseIf L(_pointIndex) > 60 And L(_pointIndex) < 120 Then
                    D = 90 - D
                ElseIf (L(_pointIndex) = 90 Or L(_pointIndex) = 0) Then
                    D = 0
                End If
                C1(_pointIndex) = D
            Next

60:         For _pointIndex = 1 To _pointCount
                ' The backward vertical angles go through the same rules into H1, so C1 and H1
                ' share one sign convention.
                O = Math.Abs(F0(_pointIndex))
                D = fndeg(O)
                If F0(_pointIndex) > 0 And F0(_pointIndex) < 30 Then
                    D = D
                ElseIf F0(_pointIndex) < 0 And F0(_pointIndex) > -30 Then
                    D = -D
                ElseIf F0(_pointIndex) > 240 And F0(_pointIndex) < 300 Then
                    D = D - 270
                ElseIf F0(_pointIndex) > 60 And F0(_pointIndex) < 120 Then
                    D = 90 - D
                ElseIf (F0(_pointIndex) = 90 Or F0(_pointIndex) = 0) Then
                    D = 0
                End If
                H1(_pointIndex) = D
            Next

70:         For _pointIndex = 1 To _pointCount

                ' Horizontal distance in each direction is the slope distance times the cosine of
                ' the vertical angle, scaled by 1 + CCS/1000 and then increased by JCS, e.g. Es =
                ' 500, angle 0, CCS = 0.01 and JCS = 0.002 give 500.007.
                g1(_pointIndex) = Es(_pointIndex) * Math.Cos(DegreesToRadiansObject(C1(_pointIndex))) * (1 + CCS / 1000) + JCS
                g2(_pointIndex) = Es(_pointIndex) * Math.Cos(DegreesToRadiansObject(H1(_pointIndex))) * (1 + CCS / 1000) + JCS

                ' A zero vertical angle in one direction marks that direction as unused, so only
                ' the other distance is taken; otherwise the two are averaged.
                If C1(_pointIndex) = 0 Then
                    W(_pointIndex) = g2(_pointIndex)
                ElseIf H1(_pointIndex) = 0 Then
                    W(_pointIndex) = g1(_pointIndex)
                ElseIf C1(_pointIndex) = 0 And H1(_pointIndex) = 0 Then
                    W(_pointIndex) = (g1(_pointIndex) + g2(_pointIndex)) / 2
                Else
                    W(_pointIndex) = (g1(_pointIndex) + g2(_pointIndex)) / 2
                End If

                ' Each height difference is slope times sine, plus instrument height, minus target
                ' height, plus the W²·F correction. Backward values carry the opposite sign, so W1
                ' averages forward with negated backward: E1 = 1.234 and p1 = -1.230 give W1 =
                ' 1.232 and p2 = 0.004.
                E1(_pointIndex) = Es(_pointIndex) * Math.Sin(DegreesToRadiansObject(C1(_pointIndex))) + q1(_pointIndex) - S3(_pointIndex) + W(_pointIndex) * W(_pointIndex) * F
                p1(_pointIndex) = Es(_pointIndex) * Math.Sin(DegreesToRadiansObject(H1(_pointIndex))) + r0(_pointIndex) - S0(_pointIndex) + W(_pointIndex) * W(_pointIndex) * F
                If C1(_pointIndex) = 0 Then
                    W1(_pointIndex) = -p1(_pointIndex)
                ElseIf H1(_pointIndex) = 0 Then
                    W1(_pointIndex) = E1(_pointIndex)
                ElseIf C1(_pointIndex) = 0 And H1(_pointIndex) = 0 Then
                    W1(_pointIndex) = 0
                Else
                    W1(_pointIndex) = (E1(_pointIndex) - p1(_pointIndex)) / 2
                End If
                ' p2 is the forward/backward discrepancy and is forced to 0 when only one
                ' direction was used.
                If C1(_pointIndex) = 0 Then
                    p2(_pointIndex) = 0
                ElseIf H1(_pointIndex) = 0 Then
                    p2(_pointIndex) = 0
                Else
                    p2(_pointIndex) = E1(_pointIndex) + p1(_pointIndex)
                End If

                ' The tolerance grows with the square root of the length in kilometres: XYS = 40
                ' and W = 250 give 40 × 0.5 = 20.
                C0(_pointIndex) = XYS * Math.Sqrt(W(_pointIndex) / 1000)
80:         Next

840:        SW = SW + vbNewLine & Space(28) & "◇ 平 距、高 差 计 算 结 果 ◇" + vbNewLine
            SW = SW & Space(28) & StrDup(15, "━") + vbNewLine
            SW = SW & Space(4) & "点 名" & Space(6) & "平 距" & Space(6) & "往高差" & Space(5) & "返高差"
            SW = SW & Space(4) & "高差中数" & Space(4) & "往返差" & Space(4) & "允许值" & vbNewLine
            SW = SW & Space(4) & StrDup(72, "-")
            ' From here on _pointCount is at most 5, and every later loop, the adjustment and the
            ' report use the capped count.
            If _pointCount > 5 Then
                _pointCount = 5
            End If
            For _pointIndex = 1 To _pointCount
                SW = SW & vbNewLine & Space(5) & LSet(sNA(_pointIndex), 8)
                SW = SW & Space(2) & RSet(Format(W(_pointIndex), " ##0.000"), 7)
                SW = SW & Space(4) & RSet(Format(E1(_pointIndex), "###0.000"), 7)
                SW = SW & Space(4) & RSet(Format(p1(_pointIndex), "###0.000"), 7)
                SW = SW & Space(4) & RSet(Format(W1(_pointIndex), "###0.000"), 7)
                SW = SW & Space(4) & RSet(Format(p2(_pointIndex), "###0.000"), 6)
                SW = SW & Space(4) & RSet(Format(C0(_pointIndex), "###0.000"), 6)
860:        Next

150:        For _pointIndex = 0 To _pointCount - 1
                ' Data is shifted to 0-based indexing: station i counts from the start point at 0,
                ' and W(i) and W1(i) become the leg from station i to station i + 1.
                sNP(_pointIndex) = sNA(_pointIndex + 1)
                S2(_pointIndex) = S2(_pointIndex + 1)
                W(_pointIndex) = W(_pointIndex + 1)
                W1(_pointIndex) = W1(_pointIndex + 1)
            Next

            ' The closing station takes index _pointCount, so there are _pointCount + 1 angles and
            ' _pointCount legs.
            sNP(_pointCount) = sNB
            S2(_pointCount) = S2(_pointCount + 1)
            B = 0
            ' Angles are passed through fndeg in place, and B is reused as their sum for the
            ' angular closure.
            For _pointIndex = 0 To _pointCount
                S2(_pointIndex) = fndeg(S2(_pointIndex))
                B = B + S2(_pointIndex)
            Next

160:        JZ = 0 : JY = 0
            For _pointIndex = 0 To _pointCount - 1
                JZ = JZ + W1(_pointIndex)
                JY = JY + W(_pointIndex)
            Next

            ' JY is the total length truncated to the millimetre and Fh is the height misclosure
            ' against Hb. Exceeding ga × sqrt(km) only warns; the computation continues.
            JY = Int(JY * 1000) / 1000
            Fh = HY + JZ - DY
            XY_ = ga * Math.Sqrt(JY / 1000)


            If XY_ < Math.Abs(Fh) Then
                MsgBox("高程闭合差的超限,应引起注意！ " & vbCrLf & vbCrLf _
                       & Format(Math.Abs(Fh), "###0.000") & " m > " & Format(XY_, " ###0.000") & " m" & vbCrLf, MsgBoxStyle.Exclamation, "警告信息")
            End If

            ' Y3 is a correction per metre: Fh = +0.020 and JY = 400 give Y3 = -0.00005, so a 100
            ' m leg gets -0.005.
            Y3 = -1 * Fh / JY

170:        For _pointIndex = 0 To _pointCount - 1
                W1(_pointIndex) = W1(_pointIndex) + Y3 * W(_pointIndex)
            Next

            ' F2 holds the adjusted elevations, built by accumulating the corrected W1 from Ha, so
            ' F2(_pointCount) reaches Hb apart from the millimetre truncation of JY.
            F2(0) = HY

            For _pointIndex = 1 To _pointCount
                F2(_pointIndex) = F2(_pointIndex - 1) + W1(_pointIndex - 1)
            Next

260:        DX = HX - VY
            ' SJ2 is the azimuth from C to A and SJ1 the azimuth from B to D; CalculateAzimuth
            ' receives the X and Y differences.
            DY1 = XH - mo
270:        SJ2 = CalculateAzimuth(DX, DY1)
280:        DX = bc - XL
            DY1 = T - VX
290:        SJ1 = CalculateAzimuth(DX, DY1)

300:        fa = SJ2 + B - (_pointCount + 1) * 180 - SJ1

340:        Do While Math.Abs(fa) > 90
                ' fa = start azimuth + angle sum - (N + 1) × 180 - end azimuth, folded into ±90 in
                ' 180° steps, e.g. N = 3, SJ2 = SJ1 = 45 and a sum of 720.01 give 0.01.
                fa = fa - Math.Sign(fa) * 180
            Loop

            ' Fg is the closure in seconds with 0.0005 added before formatting; the limit is 2 ×
            ' M0 × sqrt(N + 1), so M0 = 5 and N = 3 give 20″.
            Fg = fa * 3600 + 0.0005
            fb = 2 * M0 * Math.Sqrt(_pointCount + 1)

350:        If Math.Abs(Fg) > fb Then

3010:           G(0) = HX
                ' The angle blunder search traverses forward from A with the unadjusted angles and
                ' backward from B. A single bad angle rotates only the legs beyond its station, so
                ' the forward and backward positions of that station nearly coincide and its Fs is
                ' close to 0.
                H(0) = XH
                SJ3 = SJ2
                For _pointIndex = 0 To _pointCount - 1
                    ' This works out to SJ3 + S2 - 180, e.g. 30 + 200 - 180 = 50; for angles
                    ' between 0 and 360 each step moves less than 360, so one wrap is enough.
                    SJ3 = SJ3 - (-1 * (S2(_pointIndex) - 180))
                    If SJ3 < 0 Then
                        SJ3 = SJ3 + 360
                    ElseIf SJ3 > 360 Then
                        SJ3 = SJ3 - 360
                    End If
                    G(_pointIndex + 1) = G(_pointIndex) + W(_pointIndex) * Math.Cos(DegreesToRadiansObject(SJ3))
                    H(_pointIndex + 1) = H(_pointIndex) + W(_pointIndex) * Math.Sin(DegreesToRadiansObject(SJ3))
                Next
                ' The leg order is reversed through g1 into W, so W(i) now counts from B; this
                ' branch exits before W is needed again.
                For _pointIndex = 0 To _pointCount - 1
                    g1(_pointIndex) = W(_pointCount - (_pointIndex + 1))
                Next
                For _pointIndex = 0 To _pointCount - 1
                    W(_pointIndex) = g1(_pointIndex)
                Next
                ' The angles are reversed and replaced by 360 - angle, giving the angle on the
                ' other side for the backward run.
                For _pointIndex = 0 To _pointCount
                    c2(_pointIndex) = 360 - S2(_pointCount - _pointIndex)
                Next
                For _pointIndex = 0 To _pointCount
                    S2(_pointIndex) = c2(_pointIndex)
                Next
                d0(0) = XL
                F2(0) = VX
                SJ3 = SJ1 + 180
                If SJ3 > 360 Then
                    SJ3 = SJ3 - 360
                ElseIf SJ3 < 360 Then
                    SJ3 = SJ3
                End If
                '...辅算
                For _pointIndex = 0 To _pointCount - 1
                    ' Adding S2 + 180 is equal modulo 360 to the forward rule's S2 - 180.
                    SJ3 = SJ3 - (-1 * (S2(_pointIndex) + 180))
                    If SJ3 < 0 Then
                        SJ3 = SJ3 + 360
                    ElseIf SJ3 > 360 Then
                        SJ3 = SJ3 - 360
                    End If
                    d0(_pointIndex + 1) = d0(_pointIndex) + W(_pointIndex) * Math.Cos(DegreesToRadiansObject(SJ3))
                    F2(_pointIndex + 1) = F2(_pointIndex) + W(_pointIndex) * Math.Sin(DegreesToRadiansObject(SJ3))
                Next
                For _pointIndex = 0 To _pointCount
                    ' Forward point i and backward point N - i are the same station, so q1, d1 and
                    ' d2 give its position difference.
                    q1(_pointIndex) = G(_pointIndex) - d0(_pointCount - _pointIndex)
                    d1(_pointIndex) = H(_pointIndex) - F2(_pointCount - _pointIndex)
                Next
                For _pointIndex = 0 To _pointCount
                    d2(_pointIndex) = Math.Sqrt((q1(_pointIndex) * q1(_pointIndex)) + (d1(_pointIndex) * d1(_pointIndex)))
                    SRa = SRa & sNP(_pointIndex) & "┅┅┅┅┅┅┅" & Format(d2(_pointIndex), "#######0.00") & vbLf & vbCr
                Next

                O1 = Math.Abs(fa)
                ' Packed degrees are split into parts: D = 1.2345 gives 1°, 23′ and 45″.
                D = DegreesToPackedDmsTruncated(O1)
                Du = Fix(D)
                Fen = Fix((D - Du) * 100)
                Miao = Fix(((D * 100) - Fix(D * 100)) * 100)
                Fen = Format(Fen, "00")
                Miao = Format(Miao, "00")
                SRb = "点号┅┅┅┅┅┅┅Fs" + vbNewLine + vbNewLine
                SRb = SRb & SRa & vbNewLine
                SRb = SRb & "导线方位角闭合差: fa = " & Format(Du, "##0") & "°" & Fen & "′" & Miao & "″" & vbNewLine & vbNewLine
                SRb = SRb & "请检查测角粗差在Fs接近 【0】 的测站上！  "
                ' After the message the run stops, with no adjusted coordinates and no file.
                MsgBox(SRb, MsgBoxStyle.Exclamation, "导线方位角闭合差超限→测角粗差探测")
                SRb = ""
                SRa = ""
                Exit Sub
            End If

360:        Y = -1 * fa / (_pointCount + 1)

370:        For _pointIndex = 0 To _pointCount
                ' The misclosure is split equally over all N + 1 angles: fa = 0.004 and N = 3 give
                ' -0.001 each.
                S2(_pointIndex) = S2(_pointIndex) + Y
390:        Next

400:        G(0) = HX
            ' The traverse is rerun with the adjusted angles; GLX and GLY keep these coordinates
            ' for indices 1..N only.
            H(0) = XH
            SJ3 = SJ2

410:        For _pointIndex = 0 To _pointCount - 1

                SJ3 = SJ3 - (-1 * (S2(_pointIndex) - 180))
                If SJ3 < 0 Then
                    SJ3 = SJ3 + 360
                ElseIf SJ3 > 360 Then
                    SJ3 = SJ3 - 360
                End If
                G(_pointIndex + 1) = G(_pointIndex) + W(_pointIndex) * Math.Cos(DegreesToRadiansObject(SJ3))
                H(_pointIndex + 1) = H(_pointIndex) + W(_pointIndex) * Math.Sin(DegreesToRadiansObject(SJ3))
                GLX(_pointIndex + 1) = G(_pointIndex + 1)
                GLY(_pointIndex + 1) = H(_pointIndex + 1)
            Next

420:        DXn = G(_pointCount) - XL
            ' Int floors, so negative closures round away from zero: -1.2345 becomes -1.235. RelK
            ' = Int(JY / FS), so JY = 1200 and FS = 0.05 give 24000.
            DYn = H(_pointCount) - VX
            dDX = Int(DXn * 1000) / 1000
            dDY = Int(DYn * 1000) / 1000
            FS = Math.Sqrt((dDX * dDX) + (dDY * dDY))
            RelK = Int(JY / FS)

425:        If RelK < _precisionDenominator Then
3050:           DX = DXn
                ' For the distance blunder search, legs whose azimuth differs from the closure
                ' vector by about 0° or 180° run parallel to it, so an error in one of their
                ' distances would produce this closure; dd estimates its size.
                DY1 = DYn
                dd = Math.Sqrt(DX * DX + DY1 * DY1)

3060:           SJ3 = SJ2
                For _pointIndex = 0 To _pointCount - 1
                    SJ3 = SJ3 - (-1 * (S2(_pointIndex) - 180))
                    If SJ3 < 0 Then
                        SJ3 = SJ3 + 360
                    ElseIf SJ3 > 360 Then
                        SJ3 = SJ3 - 360
                    End If
                    ' L is reused to hold each leg's azimuth minus the closure azimuth.
                    L(_pointIndex) = SJ3 - CalculateAzimuth(DX, DY1)
                Next

                For _pointIndex = 0 To _pointCount - 1
                    L(_pointIndex) = Math.Abs(L(_pointIndex))
                    D = DegreesToPackedDms(L(_pointIndex))
                    Du = Fix(D)
                    Fen = Fix((D - Du) * 100)
                    Miao = Fix(((D * 100) - Fix(D * 100)) * 100)
                    Du = Format(Du, "000")
                    Fen = Format(Fen, "00")
                    Miao = Format(Miao, "00")
                    SRa = SRa & sNP(_pointIndex) & "┅┅┅┅┅┅┅" & Du & "°" & Fen & "′" & Format(Miao, "00") & "″" + vbNewLine
                Next

                SRc = "点号┅┅┅┅┅┅┅方位角" + vbNewLine + vbNewLine
                SRc = SRc & SRa & vbNewLine
                SRc = SRc & "此导线测距粗差约为:  Fs = " & Format(dd, " ##0.00 m") & vbNewLine & vbNewLine
                SRc = SRc & "请检查方位角接近 【0°】 或 【180°】 的基线！  "
                MsgBox(SRc, MsgBoxStyle.Exclamation, "导线坐标闭合差超限→测距粗差探测")
                SRc = ""
                SRa = ""
                Exit Sub
            End If

430:
440:        BGX = 0 : BGY = 0
            ' BGX and BGY are the centroid of all N + 1 points, used as the origin for the
            ' coefficients below.
            For _pointIndex = 0 To _pointCount
                BGX = BGX + G(_pointIndex) / (_pointCount + 1)
                BGY = BGY + H(_pointIndex) / (_pointCount + 1)
460:        Next

470:        E0 = 0.0000002500000277905201 / (M0 ^ 2)
            ' E0 is built from M0² with the inline constant, so gm scales with M0² and weights the
            ' angle terms against the distance terms.
            gm = 1 / E0 / 42545250225

480:        Nxx = gm * (H(_pointCount) - BGY) ^ 2
            ' The normal coefficients start from the closing point's offset to the centroid; each
            ' leg then adds its component products divided by W², since gm1 is 1, plus gm times
            ' the products of its start point's offsets.
            Nyy = gm * (G(_pointCount) - BGX) ^ 2
            Nxy = -gm * (G(_pointCount) - BGX) * (H(_pointCount) - BGY)

490:        For _pointIndex = 0 To _pointCount - 1
                gm1 = 1
                DXi = G(_pointIndex + 1) - G(_pointIndex)
                DYi = H(_pointIndex + 1) - H(_pointIndex)
                Px = G(_pointIndex) - BGX
                Py = H(_pointIndex) - BGY
                Pw = gm1 * (W(_pointIndex) ^ 2)
                Nxx = Nxx + (DXi * DXi) / Pw + gm * Py * Py
                Nyy = Nyy + (DYi * DYi) / Pw + gm * Px * Px
                Nxy = Nxy + (DXi * DYi) / Pw - gm * Px * Py
570:        Next

580:        Kx = (Nxy * DYn - Nyy * DXn) / (Nxx * Nyy - Nxy * Nxy)
590:        Ky = (Nxy * DXn - Nxx * DYn) / (Nxx * Nyy - Nxy * Nxy)

600:
620:        For _pointIndex = 0 To _pointCount
                ' Kx and Ky, from the 2×2 system solved by Cramer's rule with DXn and DYn as
                ' right-hand side, drive both corrections. Va is found in seconds through 206265
                ' and turned into degrees by /3600 before being subtracted.
                Va = -206265 * gm * ((H(_pointIndex) - BGY) * Kx - (G(_pointIndex) - BGX) * Ky) / 3600
                S2(_pointIndex) = S2(_pointIndex) - Va
650:            If _pointIndex = _pointCount Then
                Else

                    gm1 = 1
670:                Vs = ((G(_pointIndex + 1) - G(_pointIndex)) * Kx + (H(_pointIndex + 1) - H(_pointIndex)) * Ky) / gm1 / W(_pointIndex)
                    W(_pointIndex) = W(_pointIndex) + Vs
                End If
740:        Next

750:        G(0) = HX
            H(0) = XH
            SJ3 = SJ2
            ' The traverse is recomputed with the corrected angles and distances.
            For _pointIndex = 0 To _pointCount - 1
                SJ3 = SJ3 - (-1 * (S2(_pointIndex) - 180))
                If SJ3 < 0 Then
                    SJ3 = SJ3 + 360
                ElseIf SJ3 > 360 Then
                    SJ3 = SJ3 - 360
                End If
                G(_pointIndex + 1) = G(_pointIndex) + W(_pointIndex) * Math.Cos(DegreesToRadiansObject(SJ3))
                H(_pointIndex + 1) = H(_pointIndex) + W(_pointIndex) * Math.Sin(DegreesToRadiansObject(SJ3))
            Next

            ' After the loop _pointIndex equals _pointCount, so this is the remaining closure at
            ' B. It is spread linearly: DXn = 0.003 and N = 3 give -0.001 per step, leaving point
            ' 0 unchanged and moving point N onto B.
            DXn = G(_pointIndex) - XL
            DYn = H(_pointIndex) - VX
            sj = -1 * DXn / _pointCount
            SJa = -1 * DYn / _pointCount

760:        For _pointIndex = 0 To _pointCount
                If Math.Abs(G(_pointIndex)) < 1000000 Then
                    fa = Math.Sign(G(_pointIndex)) * 0.0005
                End If

780:            G(_pointIndex) = G(_pointIndex) + sj * _pointIndex
790:            If Math.Abs(H(_pointIndex)) < 1000000 Then
                    fa = Math.Sign(H(_pointIndex)) * 0.0005
                End If
798:            H(_pointIndex) = H(_pointIndex) + SJa * _pointIndex
            Next

900:        SW = SW + vbNewLine + vbNewLine
            SW = SW + Space(27) & "● 附 合 导 线 平 差 成 果 ●" + vbNewLine
            SW = SW + Space(27) & StrDup(15, "━") + vbNewLine

910:        SW = SW & Space(14) & "点 名" & Space(11) & "X(m)"
            SW = SW & Space(10) & "Y(m)" & Space(9) & "H(m)" + vbNewLine
            SW = SW & Space(14) & StrDup(50, "-") + vbNewLine
            ' X and Y come from the corrected traverse and H from the height adjustment in F2.
            For _pointIndex = 0 To _pointCount
                SW = SW & Space(14) & LSet(sNP(_pointIndex), 8)
                SW = SW & Space(5) & Format(G(_pointIndex), "#######0.000")
                SW = SW & Space(5) & Format(H(_pointIndex), "#######0.000")
                SW = SW & Space(5) & Format(F2(_pointIndex), "###0.000") + vbNewLine
920:        Next

940:        SW = SW + vbNewLine + Space(27) & "▲ 附合导线精度评定 ▲" + vbNewLine
            SW = SW & Space(27) & StrDup(11, "━") + vbNewLine
            ' dDX, dDY, FS and RelK shown here were measured after the angular adjustment and
            ' before the least-squares step.
            SW = SW & Space(3) & "导线全长: [D] = " & Format(JY, "####0.000m") & "			导线边条数: N = " & _pointCount & " 条" + vbNewLine
            SW = SW & Space(3) & "导线方位角允许闭合差: fa =±" & Format(fb, "0.00") & "″"
            SW = SW & Space(3) & "	导线方位角闭合差: fa = " & Format(Fg, "0.00") & "″" + vbNewLine
            SW = SW & Space(3) & "导线坐标闭合差: "
            ' Positive closures get an explicit + sign; negative ones show their own minus.
            If 0 < dDX Then
                SW = SW + "fx = " + Format(dDX, "+#0.000m")
            Else
                SW = SW + "fx = " + Format(dDX, "#0.000m")
            End If
            If 0 < dDY Then
                SW = SW + " fy = " + Format(dDY, "+#0.000m")
            Else
                SW = SW + " fy = " + Format(dDY, "#0.000m")
            End If
            SW = SW + "	导线坐标绝对闭合差: fs = " + Format(FS, "#0.000m") + vbNewLine
            SW = SW + Space(3) + "导线全长相对闭合差允许值: 1/" + CStr(_precisionDenominator)
            SW = SW + "		导线全长相对闭合差: 1/" + Format(RelK, "#######") + vbNewLine
            SW = SW + Space(3) + "导线高程闭合差允许值: fh = ±" + Format(XY_, "#0.000m")
            SW = SW + "		导线高程闭合差: fh = "
            If 0 < Fh Then
                SW = SW + Format(Fh, "+#0.000m") + vbNewLine
            Else
                SW = SW + Format(Fh, "#0.000m") + vbNewLine
            End If

950:        SW = SW & StrDup(80, "=") + vbNewLine
            SW = SW & Space(2) & "计算者: " & dh00 _
            & "			计算日期时间: " & FormatDateTime(VB.Now, DateFormat.LongDate) & Space(1) & FormatDateTime(VB.Now, DateFormat.LongTime)

            ' This message appears on every successful run, just before the file is written.
            MsgBox("试用版最多计算5个点，如果正常使用本软件，请与作者联系。", MsgBoxStyle.Exclamation, "温馨提示")

5000:       swFile = New IO.StreamWriter(jym, False)
            ' The file is overwritten, then opened in Notepad through Shell with the path quoted
            ' so spaces survive.
            swFile.WriteLine(SW)
            swFile.Close()
            swFile = Nothing
            FDM = Shell("notepad.exe """ & jym & """", AppWinStyle.NormalFocus)

        Catch ex As Exception
            ''// 显示错误信息
            MessageBox.Show(ex.Message, "错误提示", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region


#End Region

End Class
