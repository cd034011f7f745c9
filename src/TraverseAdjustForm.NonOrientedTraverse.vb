' Adjusts a non-oriented traverse between two known points and writes a fixed-width text report. A
' single click handler validates the form, reads the parameters and the observation lines, and
' reduces each leg's slope distance and vertical angles to a horizontal distance and a mean height
' difference. It then builds coordinates from the horizontal angles under a provisional azimuth
' and rotates them onto the known start-to-end direction. It checks the relative closure and
' either reports suspected distance blunders or spreads the coordinate and height misclosures in
' proportion to leg length. The report is saved under the traverse name and opened in Notepad. The
' shared fields _pointCount and _pointIndex are set here and used as the leg count and loop
' counter throughout.
Imports System.IO

Partial Public Class TraverseAdjustForm
    Inherits Form

#Region "导线程序计算"

    ''' <summary>
    ''' Each required text box is checked in turn, and the first empty one stops the run with focus
    ''' placed on it. Every later step works on local arrays sized from _pointCount, so no results
    ''' survive between clicks. Any exception raised after validation, such as too few observation
    ''' lines or fields, or non-numeric text passed to CDbl, ends up in the catch block, which shows
    ''' it and writes no report.
    ''' </summary>
    Private Sub Button2JiSuan_Click(sender As Object, e As EventArgs) Handles Button2JiSuan.Click
        Dim sea, dW As Double
        Dim JBH, JD, JD2 As Double

        Try
            If TextBox2DXName.Text = "" Then
                MsgBox("【导线名称】不能为空，请输入！", vbExclamation, "提示信息")
                TextBox2DXName.Focus()
                Exit Sub
            End If

            If TextBox2JSZ.Text = "" Then
                MsgBox("【计算者】不能为空，请输入！", vbExclamation, "提示信息")
                TextBox2JSZ.Focus()
                Exit Sub
            End If

            If TextBox2N.Text = "" Then
                MsgBox("【边数】不能为空，请输入！", vbExclamation, "提示信息")
                TextBox2N.Focus()
                Exit Sub
            End If

            If TextBox2P.Text = "" Then
                MsgBox("【测角中误差】不能为空，请输入！", vbExclamation, "提示信息")
                TextBox2P.Focus()
                Exit Sub
            End If

            If TextBox2A.Text = "" Then
                MsgBox("【起算点】不能为空，请输入！", vbExclamation, "提示信息")
                TextBox2A.Focus()
                Exit Sub
            End If

            If TextBox2B.Text = "" Then
                MsgBox("【定向点】不能为空，请输入！", vbExclamation, "提示信息")
                TextBox2B.Focus()
                Exit Sub
            End If

            If TextBox2PN.Text = "" Then
                MsgBox("观测值不能为空，请输入！", vbExclamation, "提示信息")
                TextBox2PN.Focus()
                Exit Sub
            End If

            Dim kk As Double
            ' Val reads leading numeric text and yields 0 for text that is not numeric, so an
            ' empty combo box gives a zero parameter rather than an error.
            kk = Val(ComboBox21.Text)
            Dim fDH As Double
            fDH = Val(ComboBox22.Text)
            Dim beta As Double
            beta = Val(ComboBox23.Text)
            sea = Val(ComboBox24.Text)

            ' The sine and cosine squares of the converted ComboBox21 value feed the two curvature
            ' radii below.
            Dim dpxhu As Double = DegreesToPackedDmsTruncated(kk)

            Dim hqx As Double
            Dim hqz As Double

            hqx = Math.Sin(DegreesToRadiansObject(dpxhu))
            hqz = Math.Cos(DegreesToRadiansObject(dpxhu))

            Dim hqx2 As Double = hqx * hqx
            Dim hqz2 As Double = hqz * hqz

            Dim bars As Double = DegreesToPackedDmsTruncated(dW)

            Dim cps As Double = Math.Cos(DegreesToRadiansObject(2 * bars))

            '椭圆体与平面相交之平均曲率半径
            Dim dpmrpjgl As Double
            ' Int drops the fractional metres, so both radii are whole numbers. The constants are
            ' used exactly as written.
            dpmrpjgl = Int(6378245 * Math.Sqrt(0.993306578377034) / (1 - 0.006693421622966 * hqx2))

            '子午线与平面相交之平均曲率半径
            Dim zwsmrpjg As Double
            zwsmrpjg = Int(dpmrpjgl * (1 - 0.003346710811483 * hqz2 * cps))

            Dim ETASS As Double
            ' This factor gives the curvature term D²·(1−fDH)/(2·dpmrpjgl), which is added to both
            ' the forward and the return height differences.
            ETASS = (1 - fDH) / (2 * dpmrpjgl)

            '引用变量
            Dim sFN As String = TextBox2DXName.Text '导线名称
            Dim sJSZ As String

            sJSZ = TextBox2JSZ.Text

            _pointCount = Val(TextBox2N.Text)

            Dim t3 As Single = CSng(Val(TextBox2P.Text))

            Dim sRJZX As Double '设置定向点水平方向转向
            ' Unlike the Val calls, CDbl throws on empty or non-numeric text, and the catch block
            ' then reports it.
            sRJZX = CDbl(ComboBox2CS.Text)

            Dim sKSD As String
            Dim KSDX As Double
            Dim KSDY As Double
            Dim KSDH As Double

            sKSD = TextBox2A.Text
            KSDX = Val(TextBox2AX.Text)
            KSDY = Val(TextBox2AY.Text)
            KSDH = Val(TextBox2AH.Text)

            Dim sDXD As String
            Dim DXDX As Double
            Dim DXDY As Double
            Dim DXDH As Double
            sDXD = TextBox2B.Text
            DXDX = Val(TextBox2BX.Text)
            DXDY = Val(TextBox2BY.Text)
            DXDH = Val(TextBox2BH.Text)

            Dim st1(), sBF() As String
            Dim a1(), ss1(), sh1(), vss2(), hpDFH1(), hpDFH2(), vv(), vv2() As Double
            Dim sFGC(), sBFA2(), hj(), sjzdf(), sBFAMin2(), dSFJAMin2(), dSFA2(), dSFA3(), ss2(), sWGC(), vv3(), sAx1(), syy1() As Double
            Dim xx1(), yy1(), YS(), w1(), xx(), szxph(), XA1(), YA1(), A(), GCS1(), D(), yy(), sArrHA() As Double

            ' Every per-leg array is indexed 1.._pointCount while reading. Index _pointCount+1 of
            ' a1 holds the closing angle, and index 0 is filled later when the arrays are shifted
            ' down.
            ReDim st1(_pointCount)
            ReDim a1(_pointCount + 1)
            ReDim ss1(_pointCount)
            ReDim sh1(_pointCount)
            ReDim vss2(_pointCount)
            ReDim hpDFH1(_pointCount)
            ReDim hpDFH2(_pointCount)
            ReDim vv(_pointCount)
            ReDim vv2(_pointCount)
            ReDim sBF(_pointCount)

            ReDim st1(_pointCount)
            ReDim a1(_pointCount + 1)
            ReDim ss1(_pointCount)
            ReDim sh1(_pointCount)
            ReDim vss2(_pointCount)
            ReDim hpDFH1(_pointCount)
            ReDim hpDFH2(_pointCount)
            ReDim vv(_pointCount)
            ReDim vv2(_pointCount)

            ReDim sFGC(_pointCount)
            ReDim sBFA2(_pointCount)
            ReDim hj(_pointCount)
            ReDim sjzdf(_pointCount)
            ReDim sBFAMin2(_pointCount)
            ReDim dSFJAMin2(_pointCount)
            ReDim dSFA2(_pointCount)
            ReDim dSFA3(_pointCount)
            ReDim ss2(_pointCount)
            ReDim sWGC(_pointCount)
            ReDim vv3(_pointCount)
            ReDim sAx1(_pointCount)
            ReDim syy1(_pointCount)
            ReDim xx1(_pointCount)
            ReDim yy1(_pointCount)
            ReDim YS(_pointCount)
            ReDim w1(_pointCount)
            ReDim xx(_pointCount)
            ReDim szxph(_pointCount)
            ReDim XA1(_pointCount)
            ReDim YA1(_pointCount)
            ReDim A(_pointCount)
            ReDim GCS1(_pointCount)
            ReDim D(_pointCount)
            ReDim yy(_pointCount)
            ReDim sArrHA(_pointCount)

            Dim sPSAng2 As String = ""
            Dim NL As String = ""

            Dim ImgDX As Single
            Dim ImgDY As Single

            Dim sBF22 As String

            Dim ssh As Double
            Dim sJSJ2 As Double

            Dim dblXA As Double
            Dim dblYA As Double
            Dim dblFW As Double
            Dim dblFW3 As Double

            Dim sDC20 As Double
            Dim sBC As Double
            Dim l3 As Double
            Dim sTo3Dot As Double
            Dim dblFH As Double '算闭合差
            Dim LL As Double

            Dim Fai As Double
            Dim fw1 As Double
            Dim fw2 As Double
            Dim FBFJ As Double
            Dim hh22 As Double

            Dim zh_jdwf As Double
            Dim halo_ax As Double
            Dim halo_ay As Double

            Dim sProgCShk As String

            '点数首先读取
            For _pointIndex = 1 To _pointCount
                ' Each observation line must hold nine comma-separated fields: name, horizontal
                ' angle, slope distance, then the forward and the return vertical angle,
                ' instrument height and target height. Values are converted implicitly when stored
                ' into the Double arrays.
                sLine = TextBox2PN.Lines(_pointIndex - 1).ToString().Split(","c)

                st1(_pointIndex) = sLine(0)          '点名
                a1(_pointIndex) = sLine(1)           '水平角
                ss1(_pointIndex) = sLine(2)          '斜距
                sh1(_pointIndex) = sLine(3)          '往测垂直角
                hpDFH1(_pointIndex) = sLine(4)       '往测仪器高
                vv(_pointIndex) = sLine(5)           '往测镜高
                vss2(_pointIndex) = sLine(6)         '返测垂直角
                hpDFH2(_pointIndex) = sLine(7)       '返测仪器高
                vv2(_pointIndex) = sLine(8)          '返测镜高
            Next

            ' After the loop _pointIndex equals _pointCount+1, so this reads line _pointCount, the
            ' extra line after the legs. It carries the closing point name, its horizontal angle
            ' and two further values.
            sLine = TextBox2PN.Lines(_pointIndex - 1).ToString().Split(","c)

            sBF22 = sLine(0) '这一句读入闭合点的点名，观测值。

            a1(_pointCount + 1) = sLine(1)
            ' ImgDX is added to each horizontal distance, and ImgDY scales it per thousand. They
            ' are not coordinates.
            ImgDX = sLine(2)
            ImgDY = sLine(3)

            ' If() falls back to My Documents when FilePath is Nothing. The file name is the
            ' traverse name plus .TXT.
            Dim FN As String = If(FilePath, My.Computer.FileSystem.SpecialDirectories.MyDocuments) & "\" & TextBox2DXName.Text & ".TXT"

800:
            sProgCShk = ""
            ' The whole report is built in one string with CRLF line breaks and written to the
            ' file only at the end.
            sProgCShk = sProgCShk & Space(24) & "■ ■ 无 定 向 导 线 平 差 计 算 ■ ■" & Chr(13) & Chr(10)
            sProgCShk = sProgCShk & Space(24) & StrDup(38, "=") & Chr(13) & Chr(10) & Chr(13) & Chr(10)
            '以下这行开始输出导线名称
            sProgCShk = sProgCShk & Space(4) & "导线名称: " & sFN & Chr(9) & Chr(9) & Chr(9) & "导线等级: " & _gradeName & Chr(13) & Chr(10)
            sProgCShk = sProgCShk & StrDup(38, "─") & Chr(13) & Chr(10) & Chr(13) & Chr(10)
            sProgCShk = sProgCShk & Space(31) & "◆ 已  知  数  据 ◆" & Chr(13) & Chr(10)
            sProgCShk = sProgCShk & Space(31) & StrDup(10, "━") & Chr(13) & Chr(10)

            sProgCShk = sProgCShk & Space(25) & "起算点: " & sKSD & Chr(9) & Chr(9) & "闭合点: " & sDXD & Chr(13) & Chr(10)

            '第二行，起算点
            sProgCShk = sProgCShk & Space(25) & StrDup(40, "-") & Chr(13) & Chr(10)
            sProgCShk = sProgCShk & Space(25) & "Xa =" & Format(KSDX, " #######0.000") & Chr(9) & Chr(9) & "Xb =" & Format(DXDX, " #######0.000") & Chr(13) & Chr(10)
            sProgCShk = sProgCShk & Space(25) & "Ya =" & Format(KSDY, " #######0.000") & Chr(9) & Chr(9) & "Yb =" & Format(DXDY, " #######0.000") & Chr(13) & Chr(10)
            sProgCShk = sProgCShk & Space(25) & "Ha =" & Format(KSDH, " ###0.000") & Chr(9) & Chr(9) & "Hb =" & Format(DXDH, " ###0.000") & Chr(13) & Chr(10) & Chr(13) & Chr(10)

            sProgCShk = sProgCShk & Space(31) & "◆ 观　测　数　据 ◆" & Chr(13) & Chr(10)
            sProgCShk = sProgCShk & Space(31) & StrDup(10, "━") & Chr(13) & Chr(10)

            sProgCShk = sProgCShk & "点名" & Space(8) & "水平角" & Space(6) & "斜距" & Space(4) & "垂直角往" & Space(2) & "仪器高" & Space(3) & "镜高" & Space(3) & "垂直角返" & Space(2) & "仪器高" & Space(2) & "镜 高" & Chr(13) & Chr(10)
            sProgCShk = sProgCShk & StrDup(82, "-")

            For _pointIndex = 1 To _pointCount
                ' LSet pads or cuts the name to 8 characters, and RSet right-aligns each formatted
                ' value, which keeps the columns fixed.
                sProgCShk = sProgCShk & Chr(13) & Chr(10) & LSet(st1(_pointIndex), 8)
                sProgCShk = sProgCShk & Space(3) & RSet(Format(a1(_pointIndex), "#000.0000#"), 8)
                sProgCShk = sProgCShk & Space(3) & RSet(Format(ss1(_pointIndex), "###0.000"), 7)
                sProgCShk = sProgCShk & Space(3) & RSet(Format(sh1(_pointIndex), "##0.0000#"), 7)
                sProgCShk = sProgCShk & Space(3) & Format(hpDFH1(_pointIndex), "###0.000") & Space(3) & Format(vv(_pointIndex), "#0.000")
                sProgCShk = sProgCShk & Space(3) & RSet(Format(vss2(_pointIndex), "##0.0000#"), 7)
                sProgCShk = sProgCShk & Space(3) & Format(hpDFH2(_pointIndex), "#0.000") & Space(3) & Format(vv2(_pointIndex), "#0.000")
830:
            Next

            sProgCShk = sProgCShk & Chr(13) & Chr(10) & LSet(sBF22, 8) & Space(3) & RSet(Format(a1(_pointCount + 1), "###0.0000#"), 8)
            sProgCShk = sProgCShk & Space(3) & RSet(CStr(ImgDX), 7) & Space(3) & RSet(CStr(ImgDY), 7) & Chr(13) & Chr(10)
55:

            For _pointIndex = 1 To _pointCount
                ' The sign and range of the raw vertical angle select how the fndeg result of its
                ' absolute value becomes an elevation angle. Values between 0 and 30 are kept,
                ' values between -30 and 0 are negated, values between 240 and 300 lose 270, and
                ' values between 60 and 120 become 90 minus the result. Exactly 0 or 90 gives 0,
                ' and any other value stays as fndeg returned it.
                JBH = Math.Abs(sh1(_pointIndex))
                JD = fndeg(JBH)
                If sh1(_pointIndex) > 0 And sh1(_pointIndex) < 30 Then
                    JD = JD
                Else
                    If sh1(_pointIndex) < 0 And sh1(_pointIndex) > -30 Then
                        JD = -JD
                    Else
                        If sh1(_pointIndex) > 240 And sh1(_pointIndex) < 300 Then
                            JD = JD - 270
                        Else
                            If sh1(_pointIndex) > 60 And sh1(_pointIndex) < 120 Then
                                JD = 90 - JD
                            Else
                                If sh1(_pointIndex) = 90 Or sh1(_pointIndex) = 0 Then
                                    JD = 0
                                End If
                            End If
                        End If
                    End If
                End If
                szxph(_pointIndex) = JD
            Next

60:
            For _pointIndex = 1 To _pointCount
                ' The return vertical angle is classified by the same rules as the forward one,
                ' and its result goes to sjzdf.
                JBH = Math.Abs(vss2(_pointIndex))
                JD2 = fndeg(JBH)
                If vss2(_pointIndex) > 0 And vss2(_pointIndex) < 30 Then
                    JD2 = JD2
                Else
                    If vss2(_pointIndex) < 0 And vss2(_pointIndex) > -30 Then
                        JD2 = -JD2
                    Else
                        If vss2(_pointIndex) > 240 And vss2(_pointIndex) < 300 Then
                            JD2 = JD2 - 270
                        Else
                            If vss2(_pointIndex) > 60 And vss2(_pointIndex) < 120 Then
                                JD2 = 90 - JD2
                            Else
                                If vss2(_pointIndex) = 90 Or vss2(_pointIndex) = 0 Then
                                    JD2 = 0
                                End If
                            End If
                        End If
                    End If
                End If
                sjzdf(_pointIndex) = JD2
            Next

70:
            For _pointIndex = 1 To _pointCount

                ' The horizontal distance is the slope distance times the cosine of the angle,
                ' scaled by (1 + ImgDY/1000) and offset by ImgDX. For example, 500 m with ImgDY =
                ' 0.02 gives 500 × 1.00002 = 500.01 m plus ImgDX.
                xx1(_pointIndex) = ss1(_pointIndex) * Math.Cos(DegreesToRadiansObject(szxph(_pointIndex))) * (1 + ImgDY / 1000) + ImgDX

                yy1(_pointIndex) = ss1(_pointIndex) * Math.Cos(DegreesToRadiansObject(sjzdf(_pointIndex))) * (1 + ImgDY / 1000) + ImgDX
                ' A zero angle in one direction means that direction has no usable angle, so the
                ' other direction's distance is used. Otherwise the two are averaged.
                If szxph(_pointIndex) = 0 Then
                    D(_pointIndex) = yy1(_pointIndex)
                Else
                    If sjzdf(_pointIndex) = 0 Then
                        D(_pointIndex) = xx1(_pointIndex)
                    Else
                        If szxph(_pointIndex) = 0 And sjzdf(_pointIndex) = 0 Then
                            D(_pointIndex) = (xx1(_pointIndex) + yy1(_pointIndex)) / 2
                        Else
                            D(_pointIndex) = (xx1(_pointIndex) + yy1(_pointIndex)) / 2
                        End If
                    End If
                End If

                ' Each height difference is the slope distance times the sine of the angle, plus
                ' instrument height, minus target height, plus the curvature term D²·ETASS.
                sWGC(_pointIndex) = ss1(_pointIndex) * Math.Sin(DegreesToRadiansObject(szxph(_pointIndex))) + hpDFH1(_pointIndex) - vv(_pointIndex) + D(_pointIndex) * D(_pointIndex) * ETASS
                sFGC(_pointIndex) = ss1(_pointIndex) * Math.Sin(DegreesToRadiansObject(sjzdf(_pointIndex))) + hpDFH2(_pointIndex) - vv2(_pointIndex) + D(_pointIndex) * D(_pointIndex) * ETASS

                ' The return difference is measured in the opposite direction, so it enters with a
                ' minus sign. When both exist, A = (forward − return)/2. For example, +2.104 and
                ' −2.098 give +2.101.
                If szxph(_pointIndex) = 0 Then
                    A(_pointIndex) = -sFGC(_pointIndex)
                Else
                    If sjzdf(_pointIndex) = 0 Then
                        A(_pointIndex) = sWGC(_pointIndex)
                    Else
                        If szxph(_pointIndex) = 0 And sjzdf(_pointIndex) = 0 Then
                            A(_pointIndex) = 0
                        Else
                            A(_pointIndex) = (sWGC(_pointIndex) - sFGC(_pointIndex)) / 2
                        End If
                    End If
                End If

                ' The forward-return discrepancy is their sum and should be near zero. It is set
                ' to 0 when only one direction is usable.
                If szxph(_pointIndex) = 0 Then
                    sBFA2(_pointIndex) = 0
                Else
                    If sjzdf(_pointIndex) = 0 Then
                        sBFA2(_pointIndex) = 0
                    Else
                        sBFA2(_pointIndex) = sWGC(_pointIndex) + sFGC(_pointIndex)
                    End If
                End If

                ' The tolerance grows with the square root of the length in kilometres. For
                ' example, beta = 40 and D = 250 give 40 × √0.25 = 20.
                hj(_pointIndex) = beta * Math.Sqrt(D(_pointIndex) / 1000)
80:
            Next

840:
            sProgCShk = sProgCShk & Chr(13) & Chr(10) & Space(28) & "◇ 平 距、高 差 计 算 结 果 ◇" & Chr(13) & Chr(10)
            sProgCShk = sProgCShk & Space(28) & StrDup(15, "━") & Chr(13) & Chr(10)
            sProgCShk = sProgCShk & Space(4) & "点 名" & Space(6) & "平 距" & Space(6) & "往高差" & Space(5) & "返高差"
            sProgCShk = sProgCShk & Space(4) & "高差中数" & Space(4) & "往返差" & Space(4) & "允许值" & Chr(13) & Chr(10)
            sProgCShk = sProgCShk & Space(4) & StrDup(72, "-")

            For _pointIndex = 1 To _pointCount

                sProgCShk = sProgCShk & Chr(13) & Chr(10) & Space(5) & LSet(st1(_pointIndex), 8)
                sProgCShk = sProgCShk & Space(2) & RSet(Format(D(_pointIndex), " ##0.000"), 7)
                sProgCShk = sProgCShk & Space(4) & RSet(Format(sWGC(_pointIndex), "###0.000"), 7)
                sProgCShk = sProgCShk & Space(4) & RSet(Format(sFGC(_pointIndex), "###0.000"), 7)
                sProgCShk = sProgCShk & Space(4) & RSet(Format(A(_pointIndex), "###0.000"), 7)
                sProgCShk = sProgCShk & Space(4) & RSet(Format(sBFA2(_pointIndex), "###0.000"), 6)
                sProgCShk = sProgCShk & Space(4) & RSet(Format(hj(_pointIndex), "###0.000"), 6)
860:
            Next

150:
            ' The leg arrays are shifted down by one, so leg i now sits at index i−1. Slot
            ' _pointCount then receives the closing point name and angle, which the azimuth loops
            ' and the report below rely on.
            For _pointIndex = 0 To _pointCount - 1

                sBF(_pointIndex) = st1(_pointIndex + 1)
                a1(_pointIndex) = a1(_pointIndex + 1)
                D(_pointIndex) = D(_pointIndex + 1)
                A(_pointIndex) = A(_pointIndex + 1)
            Next _pointIndex

            sBF(_pointCount) = sBF22

            a1(_pointCount) = a1(_pointCount + 1)

            ssh = 0

            For _pointIndex = 0 To _pointCount
                ' Only a1 passes through fndeg here, including the closing angle. Distances and
                ' heights are left as computed.
                a1(_pointIndex) = fndeg(a1(_pointIndex))
                ssh = ssh + a1(_pointIndex)
            Next _pointIndex

160:
170:
            XA1(0) = KSDX
            YA1(0) = KSDY

            ' The first pass uses an arbitrary starting azimuth of 180. Each step adds (angle −
            ' 180) and wraps once into 0..360. For example, 180 with an angle of 200 gives 200,
            ' and then 350 with an angle of 250 gives 420, which wraps to 60.
            sJSJ2 = 180

180:
            For _pointIndex = 0 To _pointCount - 1

                sJSJ2 = sJSJ2 - (-1) * (a1(_pointIndex) - 180)

                If sJSJ2 < 0 Then
                    sJSJ2 = sJSJ2 + 360
                ElseIf sJSJ2 > 360 Then
                    sJSJ2 = sJSJ2 - 360
                Else
                End If

                XA1(_pointIndex + 1) = XA1(_pointIndex) + D(_pointIndex) * Math.Cos(DegreesToRadiansObject(sJSJ2))
                YA1(_pointIndex + 1) = YA1(_pointIndex) + D(_pointIndex) * Math.Sin(DegreesToRadiansObject(sJSJ2))

            Next _pointIndex

            ' This is the start-to-end vector of the provisionally oriented traverse, and dblFW is
            ' its direction.
            dblXA = XA1(_pointCount) - KSDX
            dblYA = YA1(_pointCount) - KSDY

            dblFW = CalculateAzimuth(dblXA, dblYA)

            ' The known vector runs from the closing point back to the start point. Subtracting
            ' the computed direction gives the starting azimuth that turns the chain onto the
            ' known points, and the second pass below recomputes the coordinates with it.
            dblXA = KSDX - DXDX
            dblYA = KSDY - DXDY
            dblFW3 = CalculateAzimuth(dblXA, dblYA) - dblFW
            sJSJ2 = dblFW3
190:
            For _pointIndex = 0 To _pointCount - 1
                sJSJ2 = sJSJ2 - (-1) * (a1(_pointIndex) - 180)

                If sJSJ2 < 0 Then
                    sJSJ2 = sJSJ2 + 360
                ElseIf sJSJ2 > 360 Then
                    sJSJ2 = sJSJ2 - 360
                Else
                End If

                XA1(_pointIndex + 1) = XA1(_pointIndex) + D(_pointIndex) * Math.Cos(DegreesToRadiansObject(sJSJ2))
                YA1(_pointIndex + 1) = YA1(_pointIndex) + D(_pointIndex) * Math.Sin(DegreesToRadiansObject(sJSJ2))

            Next _pointIndex

            '导线坐标增值量
            sDC20 = XA1(_pointCount) - DXDX
            ' The misclosure is the rotated end point minus the known closing point.
            sBC = YA1(_pointCount) - DXDY

            ' Int floors, so positive values are truncated to the millimetre and negative ones
            ' round away from zero. For example, 0.0127 becomes 0.012, and −0.0127 becomes −0.013.
            l3 = Int(sDC20 * 1000) / 1000
            sTo3Dot = Int(sBC * 1000) / 1000

            dblFH = Math.Sqrt(l3 * l3 + sTo3Dot * sTo3Dot)

            LL = 0
            For _pointIndex = 0 To _pointCount - 1
                LL = LL + D(_pointIndex)
            Next _pointIndex
            LL = Int(LL * 1000) / 1000

            Dim sDCAll As String
            Dim baZ As Double
            sDCAll = Format(LL, "######.000")
            ' The relative closure denominator is the total length over the linear misclosure. For
            ' example, 1200 m with fs = 0.05 m gives 24000. A zero misclosure divides to infinity
            ' and passes the check below.
            baZ = Int(LL / dblFH)

            Dim sPSAng3 As String
            Dim sCBP As String
            Dim sBP As String

            sPSAng3 = CStr(baZ)
            sCBP = Format(l3, "0.000")
            sBP = Format(sTo3Dot, "0.000")

            ' Below the required denominator no adjustment is done. The user is shown each leg's
            ' azimuth relative to the misclosure direction, and the handler exits without writing
            ' the file.
            If baZ < _precisionDenominator Then
3050:
                dblXA = sDC20
                dblYA = sBC
                Dim fs As Double

                fs = Math.Sqrt(dblXA * dblXA + dblYA * dblYA)

3060:
                hh22 = KSDY - DXDY

                sJSJ2 = dblFW3
                For _pointIndex = 0 To _pointCount - 1
                    ' This repeats the second-pass azimuth sequence and reuses sh1 as scratch for
                    ' each leg's azimuth minus the direction of the misclosure vector.
                    sJSJ2 = sJSJ2 - (-1) * (a1(_pointIndex) - 180)
                    If sJSJ2 < 0 Then
                        sJSJ2 = sJSJ2 + 360
                    ElseIf sJSJ2 > 360 Then
                        sJSJ2 = sJSJ2 - 360
                    Else

                    End If
                    sh1(_pointIndex) = sJSJ2 - CalculateAzimuth(dblXA, dblYA)
                Next _pointIndex

                For _pointIndex = 0 To _pointCount - 1
                    sh1(_pointIndex) = Math.Abs(sh1(_pointIndex))

                    ' The packed value is split into degrees, minutes and seconds. For example,
                    ' 12.3456 gives 12, 34 and 56.
                    Fai = DegreesToPackedDmsTruncated(sh1(_pointIndex))
                    fw1 = Fix(Fai)
                    fw2 = Fix((Fai - fw1) * 100)
                    FBFJ = Fix((Fai * 100 - Fix(Fai * 100)) * 100)
                    fw1 = Format(fw1, "000")
                    fw2 = Format(fw2, "00")
                    FBFJ = Format(FBFJ, "00")
                    sPSAng2 = sPSAng2 & sBF(_pointIndex) & "┅┅┅┅┅┅┅" & fw1 & "°" & fw2 & "′" & Format(FBFJ, "00 ") & "″" & Chr(13) & Chr(10)
                Next _pointIndex

                NL = "点号┅┅┅┅┅┅┅方位角" & Chr(13) & Chr(10) & Chr(13) & Chr(10)
                NL = NL & sPSAng2 & Chr(13) & Chr(10) & "此导线测距粗差约为:  fs = " & Format(fs, " ##0.00 m") & Chr(13) & Chr(10) & Chr(13) & Chr(10)
                NL = NL & "请检查方位角接近【0°】 或 【180°】 的基线！  "
                MsgBox(NL, vbExclamation, "导线坐标闭合差超限→测距粗差探测")

                '提示有可能的粗差
                FileClose()
                sPSAng2 = ""
                NL = ""
                Exit Sub

            End If

            zh_jdwf = 0
            For _pointIndex = 0 To _pointCount - 1
                zh_jdwf = zh_jdwf + A(_pointIndex)
            Next _pointIndex

            Dim s2 As Double
            ' The height misclosure is the start height plus the summed mean differences minus the
            ' known end height.
            s2 = KSDH + zh_jdwf - DXDH

            Dim sPDJD As Double
            Dim sPJJD As String

            ' The allowed height misclosure grows with the square root of the length in
            ' kilometres. For example, sea = 40 and LL = 2250 give 40 × 1.5 = 60.
            sPDJD = sea * Math.Sqrt(LL / 1000)

            sPJJD = Format(s2, " #0.000")

            Dim FAC2 As Double
            ' Each leg is corrected by −s2·D/LL, so the corrections add up to −s2. For example, s2
            ' = 0.030 and LL = 1500 give −0.006 on a 300 m leg.
            FAC2 = -1 * s2 / LL

            For _pointIndex = 0 To _pointCount - 1
                A(_pointIndex) = A(_pointIndex) + FAC2 * D(_pointIndex)
            Next _pointIndex

            ' Heights are carried forward from the start height, so GCS1(i) is the adjusted height
            ' of point i.
            GCS1(0) = KSDH
            For _pointIndex = 1 To _pointCount

                GCS1(_pointIndex) = GCS1(_pointIndex - 1) + A(_pointIndex - 1)

            Next _pointIndex

            ' Coordinates get the misclosure spread over the length accumulated up to each point.
            ' This uses the untruncated sDC20 and sBC, not the millimetre values l3 and sTo3Dot.
            ' Points 1 to _pointCount−1 are corrected, and the closing point is printed from its
            ' known coordinates.
            halo_ax = -1 * sDC20 / LL
            halo_ay = -1 * sBC / LL

            Dim sumD As Double = 0
            For _pointIndex = 1 To _pointCount - 1
                sumD = sumD + D(_pointIndex - 1)
                XA1(_pointIndex) = XA1(_pointIndex) + halo_ax * sumD
                YA1(_pointIndex) = YA1(_pointIndex) + halo_ay * sumD
            Next _pointIndex

900:
            sProgCShk = sProgCShk & Chr(13) & Chr(10) & Chr(13) & Chr(10) & Space(27) & "● 无定向导线平差成果 ●" & Chr(13) & Chr(10)
            sProgCShk = sProgCShk & Space(27) & StrDup(12, "━") & Chr(13) & Chr(10)
910:
            sProgCShk = sProgCShk & Space(14) & "点 名" & Space(11) & "X(m)" & Space(10) & "Y(m)" & Space(9) & "H(m)" & Chr(13) & Chr(10)
            sProgCShk = sProgCShk & Space(14) & StrDup(50, "-") & Chr(13) & Chr(10)

            ' This caps the printed rows, and the leg count N in the accuracy section, at 5. The
            ' change lasts only until the next click resets _pointCount from TextBox2N.
            If _pointCount > 5 Then
                _pointCount = 5
            Else
            End If

            For _pointIndex = 0 To _pointCount - 1
                sProgCShk = sProgCShk & Space(14) & LSet(sBF(_pointIndex), 8)
                sProgCShk = sProgCShk & Space(5) & Format(XA1(_pointIndex), "#######0.000")
                sProgCShk = sProgCShk & Space(5) & Format(YA1(_pointIndex), "#######0.000")
                sProgCShk = sProgCShk & Space(5) & Format(GCS1(_pointIndex), "###0.000") & Chr(13) & Chr(10)
920:
            Next _pointIndex

            ' The closing point row uses the known X, Y and H rather than computed values.
            sProgCShk = sProgCShk & Space(14) & LSet(sBF22, 8)
            sProgCShk = sProgCShk & Space(5) & Format(DXDX, "#######0.000")
            sProgCShk = sProgCShk & Space(5) & Format(DXDY, "#######0.000")
            sProgCShk = sProgCShk & Space(5) & Format(DXDH, "###0.000") & Chr(13) & Chr(10)

940:
            sProgCShk = sProgCShk & Chr(13) & Chr(10) & Space(27) & "▲ 无定向导线精度评定 ▲" & Chr(13) & Chr(10)
            sProgCShk = sProgCShk & Space(27) & StrDup(12, "━") & Chr(13) & Chr(10)
            sProgCShk = sProgCShk & Space(3) & "导线全长: [D] = " & Format(LL, "####0.000m") & Chr(9) & Chr(9) & Chr(9) & "导线边条数: N = " & _pointCount & " 条" & Chr(13) & Chr(10)
            sProgCShk = sProgCShk & Space(3) & "导线坐标闭合差: "

            ' Format adds no sign to positive values, so a "+" pattern is used for them. Negative
            ' values carry their own minus sign.
            If 0 < l3 Then
                sProgCShk = sProgCShk & "fx = " & Format(l3, "+#0.000m")
            Else
                sProgCShk = sProgCShk & "fx = " & Format(l3, "#0.000m")
            End If

            If 0 < sTo3Dot Then
                sProgCShk = sProgCShk & " fy = " & Format(sTo3Dot, "+#0.000m")
            Else
                sProgCShk = sProgCShk & " fy = " & Format(sTo3Dot, "#0.000m")
            End If

            sProgCShk = sProgCShk & Chr(9) & "导线坐标绝对闭合差: fs = " & Format(dblFH, "#0.000m") & Chr(13) & Chr(10)
            sProgCShk = sProgCShk & Space(3) & "导线全长相对闭合差允许值: 1/" & _precisionDenominator
            sProgCShk = sProgCShk & Chr(9) & Chr(9) & "导线全长相对闭合差: 1/" & Format(baZ, "#######") & Chr(13) & Chr(10)
            sProgCShk = sProgCShk & Space(3) & "导线高程闭合差允许值: fh = ±" & Format(sPDJD, "#0.000m")

            sProgCShk = sProgCShk & Chr(9) & Chr(9) & "导线高程闭合差: fh = "

            If 0 < s2 Then
                sProgCShk = sProgCShk & Format(s2, "+#0.000m") & Chr(13) & Chr(10)
            Else
                sProgCShk = sProgCShk & Format(s2, "#0.000m") & Chr(13) & Chr(10)
            End If

950:
            sProgCShk = sProgCShk & StrDup(80, "=") & Chr(13) & Chr(10)
            sProgCShk = sProgCShk & Space(2) & "计算者: " & sJSZ & Chr(9) & Chr(9) & Chr(9) & "计算日期时间: " & FormatDateTime(Now, DateFormat.LongDate) & Space(1) & FormatDateTime(Now, DateFormat.LongTime)

            Dim fso As StreamWriter
            ' With append set to False, an existing report of the same name is replaced.
            fso = New StreamWriter(FN, False) '文件不存在，新建，存在，删除后新建。
            fso.WriteLine(sProgCShk)
            fso.Close()
            fso = Nothing

            MsgBox("试用版最多计算5个点，如果正常使用本软件，请与作者联系。", vbExclamation, "温馨提示")

            ' The path is quoted, so names containing spaces still open in Notepad.
            Shell("notepad.exe " & Chr(34) & FN & Chr(34), 1)
        Catch oExcption As Exception
            MessageBox.Show(oExcption.Message, "错误提示", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

End Class
