''' <summary>
''' Computes stake-out offsets for a road curve by the tangent offset method and fills a flex grid
''' with one row per main point and per 20 m stake. The calculate handler reads the deflection angle
''' through DoToHu and the intersection chainage through ZToS. It then lays out either a plain
''' circular curve or, when CheckBox1 is ticked, a circle with a transition spiral at each end whose
''' length comes from the speed input. Chainages go back to K-notation through SToZ, and angles go
''' to degree-minute-second form through HuToDo. The checkbox handler enables the speed input, and
''' the clear handler resets the inputs and the grid for the next run.
''' </summary>
Public Class FrmDLZZJS
    Private Sub FrmDLZZJS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any failure while setting up the grid, such as the flex grid control being unavailable,
        ' jumps to Err_0 and shows an error instead of ending the form load.
        On Error GoTo Err_0
        ' The pale back colour matches the one CheckBox1_CheckedChanged gives the speed box while
        ' the spiral option is off.
        Me.TxtBoxV.BackColor = Color.AliceBlue
        With Me.AxMSFlexGrid1
            .Cols = 5
            .Row = 0
            .Col = 0
            .Text = "       桩号"
            .Col = 1
            .Text = "       Li"
            .Col = 2
            .Text = "  圆心角"
            .Col = 3
            .Text = "      Xi"
            .Col = 4
            .Text = "      Yi"
            .ColWidth(0) = 2200
            .ColWidth(1) = 1400
            .ColWidth(2) = 1400
            .ColWidth(3) = 1500
            .ColWidth(4) = 1500
        End With
        Exit Sub
Err_0:
        MessageBox.Show(Me, "缺少控件文件", "错误信息", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Ticking enables the speed group and box that the spiral branch of Btn_JiSuan_Click
        ' reads. Unticking also empties the speed text, and the white or pale colour shows which
        ' state the box is in.
        If Me.CheckBox1.Checked = True Then
            Me.GroupBox2.Enabled = True
            Me.TxtBoxV.Enabled = True
            Me.TxtBoxV.BackColor = Color.White
        ElseIf Me.CheckBox1.Checked = False Then
            Me.GroupBox2.Enabled = False
            Me.TxtBoxV.Enabled = False
            Me.TxtBoxV.Text = ""
            Me.TxtBoxV.BackColor = Color.AliceBlue
        End If
    End Sub

    ''' <summary>
    ''' Both branches follow the same steps: main-point chainages from the curve elements, a
    ''' consistency check, stake counts per segment, offset arrays per segment with slot 0 left at
    ''' zero for the main point, and then a full rebuild of the grid. Any exception lands in the
    ''' Catch at the end.
    ''' </summary>
    Private Sub Btn_JiSuan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_JiSuan.Click
        Try
            Dim A, R, V, Ls As Double

            ' The angle is typed as degrees.minutesseconds, for example 30.1530, and is converted
            ' to radians before any trigonometry.
            A = Me.DoToHu(Val(Me.TxtBoxA.Text))
            R = Val(Me.TxtBoxR.Text)
            Dim Bst As Double
            ' Bst is the intersection chainage in metres, for example K1+100 gives 1100.
            Bst = Me.ZToS(Me.TxtBoxJD.Text)
            If Me.CheckBox1.Checked = False Then

                Dim m, p, q, JD, ZY, QZ, YZ As Double
                Dim LiI(), CornerDeg(), XI(), YI() As Double
                Dim LiII(), CornerDegII(), XII(), YII() As Double
                ' Curve elements: m is the tangent length, p the arc length and JD the difference
                ' 2m - p. With R = 300 and A = 0.5 rad, m = 300 tan 0.25 ≈ 76.60 and p = 150, so
                ' JD ≈ 3.21.
                m = R * Math.Tan(A / 2)
                p = R * A
                q = R * (1 / Math.Cos(A) - 1)
                JD = 2 * m - p
                ' ZY lies one tangent length before the intersection, YZ one arc length past ZY,
                ' and QZ halfway along the arc. With Bst = 1100 from the example above, ZY ≈
                ' 1023.40, YZ ≈ 1173.40 and QZ ≈ 1098.40.
                ZY = Bst - m : YZ = ZY + p : QZ = YZ - p / 2
                ' QZ plus half of JD must land back on the intersection chainage. A mismatch only
                ' warns, and the calculation carries on.
                If Math.Abs((Bst - ((QZ) + JD / 2))) > 0.000001 Then MsgBox("主点里程检核不合格！")
                Dim Num1, Num2 As Integer
                ' Stakes fall on multiples of 20 m. Num1 and Num2 count the stakes between ZY and
                ' QZ and between QZ and YZ. Int(X / 20) takes the whole 20 m multiple below the
                ' chainage. With ZY 1043.2 and QZ 1098.7, Int(52.16) = 52 and Int(54.935) = 54, so
                ' there are two stakes, 1060 and 1080.
                Num1 = Int(QZ / 20) - Int(ZY / 20) : Num2 = Int(YZ / 20) - Int(QZ / 20)
                Dim CountIdx1, CountIdx2 As Integer
                Dim j1, j2 As Integer
                ' Each array has one slot more than its stake count. Slot 0 stays zero and stands
                ' for the main point itself: ZY for the first half, YZ for the second.
                ReDim LiI(Num1), CornerDeg(Num1), XI(Num1), YI(Num1), LiII(Num2), CornerDegII(Num2), XII(Num2), YII(Num2)
                LiI(0) = 0 : XI(0) = 0 : YI(0) = 0 : CornerDeg(0) = 0
                For j1 = 0 To Num1 - 1
                    ' The arc length from ZY to the k-th stake is k*20 minus the part of ZY past
                    ' its last 20 m multiple. With ZY = 1043.2 that part is 3.2, so stake 1060
                    ' lies 16.8 m along the arc.
                    LiI(j1 + 1) = (j1 + 1) * 20 - (ZY - Int(ZY / 20) * 20)
                    ' The central angle in radians is arc length over radius. X then runs along
                    ' the tangent from ZY, and Y is the offset off the tangent.
                    CornerDeg(j1 + 1) = LiI(j1 + 1) / R
                    XI(j1 + 1) = R * Math.Sin(CornerDeg(j1 + 1))
                    YI(j1 + 1) = R * (1 - Math.Cos(CornerDeg(j1 + 1)))
                Next
                LiII(0) = 0 : XII(0) = 0 : YII(0) = 0 : CornerDegII(0) = 0
                For j2 = 0 To Num2 - 1
                    ' The second half is measured back from YZ, yet the entries run in rising
                    ' chainage. With YZ = 1154.2 and three stakes, j2 = 0 gives 2*20 + 14.2 =
                    ' 54.2, which is stake 1100, and j2 = 2 gives 14.2, which is stake 1140.
                    LiII(j2 + 1) = (Num2 - j2 - 1) * 20 + (YZ - Int(YZ / 20) * 20)
                    CornerDegII(j2 + 1) = LiII(j2 + 1) / R
                    XII(j2 + 1) = R * Math.Sin(CornerDegII(j2 + 1))
                    YII(j2 + 1) = R * (1 - Math.Cos(CornerDegII(j2 + 1)))
                Next
                With Me.AxMSFlexGrid1
                    .Clear()
                    .Cols = 5
                    ' The rows are the header, ZY, Num1 stakes, QZ, Num2 stakes and YZ, hence Num1
                    ' + Num2 + 4.
                    .Rows = Num1 + Num2 + 4
                    .Row = 0
                    .Col = 0
                    .Text = "   桩号"
                    .Col = 1
                    .Text = "    Li"
                    .Col = 2
                    .Text = "  圆心角"
                    .Col = 3
                    .Text = "    Xi"
                    .Col = 4
                    .Text = "    Yi"
                    .Row = 1
                    .Col = 0
                    .Text = "ZY " + Me.SToZ(ZY)
                    .Col = 1
                    ' The main-point row shows slot 0, so Li, angle, X and Y all read 0.
                    .Text = LiI(0)
                    .Col = 2
                    .Text = CornerDeg(0)
                    .Col = 3
                    .Text = XI(0)
                    .Col = 4
                    .Text = YI(0)
                    For CountIdx1 = 1 To Num1
                        .Row = CountIdx1 + 1
                        .Col = 0
                        ' Each stake label is the metres within the kilometre: the 20 m index of
                        ' ZY's remainder plus the stake number, times 20. For ZY = 1043.2, 43.2 /
                        ' 20 gives 2, so the first stake reads +60.
                        .Text = "+" & (Int((ZY - Int(ZY / 1000) * 1000) / 20) + (CountIdx1)) * 20
                        .Col = 1
                        .Text = Format(LiI(CountIdx1), "0.00")
                        .Col = 2
                        ' HuToDo turns the angle into degrees.minutesseconds, and four decimals
                        ' keep the seconds visible.
                        .Text = Format(Me.HuToDo(CornerDeg(CountIdx1)), "0.0000")
                        .Col = 3
                        .Text = Format(XI(CountIdx1), "0.00")
                        .Col = 4
                        .Text = Format(YI(CountIdx1), "0.00")
                    Next
                    .Row = Num1 + 2 '加上主点的所在行以及第一行
                    .Col = 0
                    .Text = "QZ " + Me.SToZ(QZ)
                    For CountIdx2 = 0 To Num2 - 1
                        ' Second-half stakes start one row below QZ and are read from slot 1 on.
                        ' Their labels count on from QZ's 20 m index, not from YZ.
                        .Row = CountIdx2 + Num1 + 3
                        .Col = 0
                        .Text = "+" & (Int((QZ - Int(QZ / 1000) * 1000) / 20) + (CountIdx2 + 1)) * 20
                        .Col = 1
                        .Text = Format(LiII(CountIdx2 + 1), "0.00")
                        .Col = 2
                        .Text = Format(Me.HuToDo(CornerDegII(CountIdx2 + 1)), "0.0000")
                        .Col = 3
                        .Text = Format(XII(CountIdx2 + 1), "0.00")
                        .Col = 4
                        .Text = Format(YII(CountIdx2 + 1), "0.00")
                    Next
                    .Row = Num1 + Num2 + 3
                    .Col = 0
                    .Text = "YZ " + Me.SToZ(YZ)
                    .Col = 1
                    .Text = LiII(0)
                    .Col = 2
                    .Text = CornerDegII(0)
                    .Col = 3
                    .Text = XII(0)
                    .Col = 4
                    .Text = YII(0)
                End With
            ElseIf Me.CheckBox1.Checked = True Then
                Dim Ls_2, Beta0, t, T_Q, T_J, Jd_Z, Zh_Y, Yh_H, Hy_Z, Hz_H, Yh_Z, E_0, D_Q As Double
                Dim LiI(), CornerDeg(), XI(), YI() As Double
                Dim LiII(), CornerDegII(), XII(), YII() As Double
                Dim LiIII(), CornerDegIII(), XIII(), YIII() As Double
                Dim LiIV(), CornerDegIV(), XIV(), YIV() As Double
                V = Val(Me.TxtBoxV.Text)
                ' The spiral length comes from the speed V and the radius. Ls_2 is the spiral
                ' angle in radians, Beta0 the shift of the circle and t the tangent increment.
                ' With V = 60 and R = 300: Ls = 25.2, Ls_2 = 0.042, Beta0 ≈ 0.088 and t ≈ 12.60.
                Ls = 0.035 * V * V * V / R : Ls_2 = Ls / (2 * R) : Beta0 = Ls * Ls / (24 * R) : t = Ls / 2 - Ls * Ls * Ls / (240 * R * R)
                ' T_Q is the total tangent length. T_J is the circular arc left once both spiral
                ' angles are taken from the deflection, and Jd_Z is the whole curve length.
                T_Q = (R + Beta0) * Math.Tan(A / 2) + t : T_J = R * (A - 2 * Ls_2) : Jd_Z = T_J + 2 * Ls
                E_0 = (R + Beta0) / Math.Cos(A / 2) - R : D_Q = 2 * T_Q - Jd_Z
                ' The main points step along the route: ZH, then HY after one spiral, YH after the
                ' arc, and HZ after the second spiral. Yh_Z is the curve midpoint, which the grid
                ' labels QZ.
                Zh_Y = Bst - T_Q
                Hy_Z = Zh_Y + Ls : Yh_H = Hy_Z + T_J : Hz_H = Yh_H + Ls
                Yh_Z = Hz_H - Jd_Z / 2
                If Math.Abs((Bst - ((Yh_Z) + D_Q / 2))) > 0.000001 Then MsgBox("主点里程检核不合格！")
                Dim Num1, Num2, Num3, Num4 As Integer
                ' There is one stake count per segment (ZH–HY, HY–QZ, QZ–YH and YH–HZ), each
                ' counted by 20 m multiples as in the circular branch.
                Num1 = Int(Hy_Z / 20) - Int(Zh_Y / 20) : Num2 = Int(Yh_Z / 20) - Int(Hy_Z / 20) : Num3 = Int(Yh_H / 20) - Int(Yh_Z / 20) : Num4 = Int(Hz_H / 20) - Int(Yh_H / 20)
                Dim CountIdx1, CountIdx2, CountIdx3, CountIdx4 As Integer
                Dim j1, j2, j3, j4 As Integer
                ReDim LiI(Num1), CornerDeg(Num1), XI(Num1), YI(Num1), LiII(Num2), CornerDegII(Num2), XII(Num2), YII(Num2), LiIII(Num3), CornerDegIII(Num3), XIII(Num3), YIII(Num3), LiIV(Num4), CornerDegIV(Num4), XIV(Num4), YIV(Num4)
                LiI(0) = 0 : XI(0) = 0 : YI(0) = 0 : CornerDeg(0) = 0
                For j1 = 0 To Num1 - 1
                    ' Spiral stakes measure l from ZH. X and Y come from the truncated series x =
                    ' l - l^5/(40R²Ls²) and y = l³/(6RLs), while the angle column holds l/R.
                    LiI(j1 + 1) = (j1 + 1) * 20 - (Zh_Y - Int(Zh_Y / 20) * 20)
                    CornerDeg(j1 + 1) = LiI(j1 + 1) / R
                    XI(j1 + 1) = LiI(j1 + 1) - (LiI(j1 + 1) ^ 5) / (40 * R * R * Ls * Ls)
                    YI(j1 + 1) = (LiI(j1 + 1) ^ 3) / (6 * R * Ls)
                Next
                LiII(0) = 0 : XII(0) = 0 : YII(0) = 0 : CornerDegII(0) = 0
                For j2 = 0 To Num2 - 1
                    ' Circle stakes between HY and QZ keep measuring l from ZH, so the index
                    ' continues after the Num1 spiral stakes.
                    LiII(j2 + 1) = (j2 + Num1 + 1) * 20 - (Zh_Y - Int(Zh_Y / 20) * 20)
                    ' Circle stakes: the arc past HY turns (l - Ls)/R beyond the spiral angle, and the
                    ' circle is shifted by t along the tangent and Beta0 across it.
                    CornerDegII(j2 + 1) = (LiII(j2 + 1) - Ls) / R + Ls_2
                    XII(j2 + 1) = R * Math.Sin(CornerDegII(j2 + 1)) + t
                    YII(j2 + 1) = R * (1 - Math.Cos(CornerDegII(j2 + 1))) + Beta0
                Next
                LiIII(0) = 0 : XIII(0) = 0 : YIII(0) = 0 : CornerDegIII(0) = 0
                For j3 = 0 To Num3 - 1
                    ' From QZ to YH, l is measured back from HZ, so the count includes the Num4
                    ' stakes of the second spiral. With HZ = 1154.2, Num3 = 2 and Num4 = 1, j3 = 0
                    ' gives 54.2 (stake 1100) and j3 = 1 gives 34.2 (stake 1120).
                    LiIII(j3 + 1) = (Num3 + Num4 - j3 - 1) * 20 + (Hz_H - Int(Hz_H / 20) * 20)
                    CornerDegIII(j3 + 1) = (LiIII(j3 + 1) - Ls) / R + Ls_2
                    XIII(j3 + 1) = R * Math.Sin(CornerDegIII(j3 + 1)) + t
                    YIII(j3 + 1) = R * (1 - Math.Cos(CornerDegIII(j3 + 1))) + Beta0
                Next
                LiIV(0) = 0 : CornerDegIV(0) = 0 : XIV(0) = 0 : YIV(0) = 0
                For j4 = 0 To Num4 - 1
                    ' The second spiral is measured back from HZ. Mod on a Double keeps the
                    ' fraction, so with HZ = 1154.2 stake 1140 lies 14.2 m from HZ.
                    LiIV(j4 + 1) = (Num4 - j4 - 1) * 20 + ((Hz_H Mod 20))
                    CornerDegIV(j4 + 1) = LiIV(j4 + 1) / R
                    XIV(j4 + 1) = LiIV(j4 + 1) - (LiIV(j4 + 1) ^ 5) / (40 * R * R * Ls * Ls)
                    YIV(j4 + 1) = (LiIV(j4 + 1) ^ 3) / (6 * R * Ls)
                Next
                With Me.AxMSFlexGrid1
                    .Clear()
                    .Cols = 5
                    ' The header, five main points and all four stake groups need the four stake
                    ' counts plus 6 rows.
                    .Rows = Num1 + Num2 + Num3 + Num4 + 6
                    .Row = 0
                    .Col = 0
                    .Text = "   桩号"
                    .Col = 1
                    .Text = "    Li"
                    .Col = 2
                    .Text = "  圆心角"
                    .Col = 3
                    .Text = "    Xi"
                    .Col = 4
                    .Text = "    Yi"
                    .Row = 1
                    .Col = 0
                    .Text = "ZH " + Me.SToZ(Zh_Y)
                    .Col = 1
                    .Text = LiI(0)
                    .Col = 2
                    .Text = CornerDeg(0)
                    .Col = 3
                    .Text = XI(0)
                    .Col = 4
                    .Text = YI(0)
                    For CountIdx1 = 1 To Num1
                        .Row = CountIdx1 + 1
                        .Col = 0
                        .Text = "+" & (Int((Zh_Y - Int(Zh_Y / 1000) * 1000) / 20) + (CountIdx1)) * 20
                        .Col = 1
                        .Text = Format(LiI(CountIdx1), "0.00")
                        .Col = 2
                        ' This branch formats angles to two decimals, so the seconds part of the
                        ' degrees.minutesseconds value is rounded off in the display.
                        .Text = Format(Me.HuToDo(CornerDeg(CountIdx1)), "0.00")
                        .Col = 3
                        .Text = Format(XI(CountIdx1), "0.00")
                        .Col = 4
                        .Text = Format(YI(CountIdx1), "0.00")
                    Next
                    .Row = Num1 + 2 '加上主点的所在行以及第一行
                    .Col = 0
                    .Text = "HY " + Me.SToZ(Hy_Z)
                    For CountIdx2 = 1 To Num2
                        .Row = CountIdx2 + Num1 + 2
                        .Col = 0
                        ' The labels of each group count on from the main point that opens that
                        ' group.
                        .Text = "+" & (Int((Hy_Z - Int(Hy_Z / 1000) * 1000) / 20) + (CountIdx2)) * 20
                        .Col = 1
                        .Text = Format(LiII(CountIdx2), "0.00")
                        .Col = 2
                        .Text = Format(Me.HuToDo(CornerDegII(CountIdx2)), "0.00")
                        .Col = 3
                        .Text = Format(XII(CountIdx2), "0.00")
                        .Col = 4
                        .Text = Format(YII(CountIdx2), "0.00")
                    Next
                    .Row = Num1 + Num2 + 3 '加上主点的所在行以及第一行
                    .Col = 0
                    ' The midpoint is held in Yh_Z but is shown with the QZ prefix.
                    .Text = "QZ " + Me.SToZ(Yh_Z)
                    For CountIdx3 = 1 To Num3
                        .Row = CountIdx3 + Num1 + Num2 + 3
                        .Col = 0
                        .Text = "+" & (Int((Yh_Z - Int(Yh_Z / 1000) * 1000) / 20) + (CountIdx3)) * 20
                        .Col = 1
                        .Text = Format(LiIII(CountIdx3), "0.00")
                        .Col = 2
                        .Text = Format(Me.HuToDo(CornerDegIII(CountIdx3)), "0.00")
                        .Col = 3
                        .Text = Format(XIII(CountIdx3), "0.00")
                        .Col = 4
                        .Text = Format(YIII(CountIdx3), "0.00")
                    Next
                    .Row = Num1 + Num2 + Num3 + 4 '加上主点的所在行以及第一行
                    .Col = 0
                    .Text = "YH " + Me.SToZ(Yh_H)
                    For CountIdx4 = 1 To Num4
                        .Row = CountIdx4 + Num1 + Num2 + Num3 + 4
                        .Col = 0
                        .Text = "+" & (Int((Yh_H - Int(Yh_H / 1000) * 1000) / 20) + (CountIdx4)) * 20
                        .Col = 1
                        .Text = Format(LiIV(CountIdx4), "0.00")
                        .Col = 2
                        .Text = Format(Me.HuToDo(CornerDegIV(CountIdx4)), "0.00")
                        .Col = 3
                        .Text = Format(XIV(CountIdx4), "0.00")
                        .Col = 4
                        .Text = Format(YIV(CountIdx4), "0.00")
                    Next
                    .Row = Num1 + Num2 + Num3 + Num4 + 5 '加上主点的所在行以及第一行
                    .Col = 0
                    .Text = "HZ " + Me.SToZ(Hz_H)
                    .Col = 1
                    .Text = LiIV(0)
                    .Col = 2
                    .Text = CornerDegIV(0)
                    .Col = 3
                    .Text = XIV(0)
                    .Col = 4
                    .Text = YIV(0)
                End With
            End If
        Catch
            ' The message points to the chainage format that ZToS expects, though an exception
            ' from any step of either branch ends up here as well.
            MessageBox.Show(Me, "输入数据有误！" + vbCrLf + vbCrLf + "交点里程格式: K1+100  ", "错误提示", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Splits a chainage such as K1+100 at the plus sign. The text before it, less its first
    ''' character, is scaled by 1000, and the text after it is added as metres. Without a plus sign,
    ''' InStr returns 0 and Strings.Right gets a negative length, which throws.
    ''' </summary>
    Function ZToS(ByVal s As String) As Double
        Dim I As Integer
        I = InStr(s, "+")
        ZToS = Val(Strings.Right(Strings.Left(s, I), I - 1) * 1000 + Mid(s, I + 1))
    End Function
    ''' <summary>
    ''' Works the other way from ZToS: 1043.2 gives kilometre 1 and remainder 43.2, written K1+43.2.
    ''' Str puts a leading space before positive numbers, and Trim removes it.
    ''' </summary>
    Function SToZ(ByVal dbl As Double) As String
        Dim L As Integer, j As Double
        L = Int(dbl / 1000)
        j = dbl - L * 1000
        SToZ = "K" + Trim(Str(L)) + "+" + Trim(Str(j))
    End Function
    ''' <summary>
    ''' Turns radians into a packed DD.MMSS number. For 0.5 rad that is 28.6479°, 38.873 minutes and
    ''' 52.4 seconds, which rounds to 52, giving 28.3852. Seconds that round to 60 carry into the
    ''' minutes.
    ''' </summary>
    Function HuToDo(ByVal Hu As Double) As Single
        Dim D, F, M As Integer
        Hu = Hu * 180 / 3.14159265358979
        D = Fix(Hu)
        Hu = (Hu - D) * 60
        F = Fix(Hu)
        Hu = (Hu - F) * 60
        M = Fix(Hu + 0.5)
        If M = 60 Then F = F + 1 : M = 0
        HuToDo = D + F / 100 + M / 10000
    End Function

    ''' <summary>
    ''' Works the other way from HuToDo: 30.1530 splits into 30°, 15' and 30'', which is 30.2583°,
    ''' or about 0.5281 rad. Assigning to the Integer M rounds, which absorbs binary error such as
    ''' 29.9999 seconds. The Single return keeps about seven significant digits.
    ''' </summary>
    Function DoToHu(ByVal DoFenMiao As Double) As Single
        Dim D, F, M As Integer
        Dim Temp As Double
        D = Fix(DoFenMiao)
        DoFenMiao = (DoFenMiao - D) * 100
        F = Fix(DoFenMiao)
        M = (DoFenMiao - F) * 100
        Temp = D + F / 60 + M / 3600
        DoToHu = Temp * 3.14159265358979 / 180
    End Function

    ''' <summary>
    ''' Empties the inputs but leaves K1+ in the chainage box, so only the metres need typing, and
    ''' cuts the grid back to the header and one blank row. The empty Err_0 label ignores any error
    ''' here.
    ''' </summary>
    Private Sub Btb_CLS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btb_CLS.Click
        On Error GoTo Err_0
        Me.TxtBoxA.Text = ""
        Me.TxtBoxR.Text = ""
        Me.TxtBoxJD.Text = "K1+"
        Me.TxtBoxV.Text = ""
        With Me.AxMSFlexGrid1
            .Rows = 2
            .Row = 1
            .Col = 0
            .Text = ""
            .Col = 1
            .Text = ""
            .Col = 2
            .Text = ""
            .Col = 3
            .Text = ""
            .Col = 4
            .Text = ""
        End With
        Exit Sub
Err_0:
    End Sub

    Private Sub Btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Close.Click
        Me.Close()
    End Sub
End Class
