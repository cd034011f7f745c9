' Four surveying calculators share one form, each with its own calculate and clear buttons. Three
' sections find an unknown point P by intersection from known points A and B: from all three
' measured triangle angles, from the two base angles alone, or from the angle at A and the angle
' at P. The fourth finds P by resection from known points A, B and C and two angles observed at P.
' Each calculate handler reads its text boxes with Val, turns angles into decimal degrees through
' PackedDmsToDegrees, solves P, then writes azimuths (through DegreesToPackedDmsTruncated) and
' distances from the known points to P. Handlers keep every value in locals, so sections can be
' used in any order.
Partial Public Class CalculationForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Forward intersection with the angle at P also measured, so the triangle's angular misclosure
    ''' can be removed before solving.
    ''' </summary>
    Private Sub Btn_JS1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_JS1.Click
        Dim ax As Double, ay As Double
        Dim bx As Double, by As Double
        Dim ak As Double, bk As Double, Pk As Double
        Dim aj As Double, bj As Double, Pj As Double
        Dim a As Double, b As Double, P As Double
        Dim dW As Double

        Dim ap As Double, bp As Double, sp As Double, ab As Double
        Dim apv As Double, bpv As Double
        Dim App As Double, bPP As Double
        Dim apvv As Double, bpvv As Double, abv As Double
        Dim Pa As Double, Pb As Double

        Try
            ' Val reads the leading number of each box and yields 0 for an empty or non-numeric
            ' entry, so a missing input becomes a zero coordinate or angle rather than an
            ' exception.
            ax = Val(TxtBox1AX.Text) : ay = Val(TxtBox1AY.Text)
            bx = Val(SectionOneBXTextBox.Text) : by = Val(TxtBox1BY.Text)
            ak = Val(TxtBox1AA.Text) : bk = Val(TxtBox1BA.Text) : Pk = Val(TxtBox1Pa.Text)
            a = PackedDmsToDegrees(ak) : b = PackedDmsToDegrees(bk) : P = PackedDmsToDegrees(Pk)
            ' From here the angles are used as decimal degrees. Example: angles summing to
            ' 180.0025° give dW = 0.0025°, and each angle loses a third of it, so the three again
            ' sum to exactly 180.
            dW = a + b + P - 180
            '角度闭合差平均分配
            aj = a - dW / 3 : bj = b - dW / 3 : Pj = P - dW / 3
            ' Only the corrected angles at A and B enter the formula, and Math.Tan expects
            ' radians.
            aj = aj * 3.14159265358979 / 180 : bj = bj * 3.14159265358979 / 180

            '前方交会法的计算公式
            ap = (ax / Math.Tan(bj) + bx / Math.Tan(aj) - ay + by) / (1 / Math.Tan(aj) + 1 / Math.Tan(bj))
            ' Both coordinates share the denominator cot α + cot β, with X as the first coordinate
            ' and Y as the second, which the azimuth steps below also assume.
            bp = (ay / Math.Tan(bj) + by / Math.Tan(aj) + ax - bx) / (1 / Math.Tan(aj) + 1 / Math.Tan(bj))
            ' Multiplying by 3600 shows the misclosure in arc seconds, so 0.0025° appears as 9.0.
            TxtBox1dW.Text = Format(dW * 3600, "##0.0")
            TxtBox1PX.Text = Format(ap, "#######.0000") : TxtBox1PY.Text = Format(bp, "#######.0000")

            ' The differences from A (App, bPP) and from B (apvv, bpvv) to P drive both the
            ' azimuths and the distances below.
            apv = bx - ax : bpv = by - ay
            App = ap - ax : bPP = bp - ay
            apvv = ap - bx : bpvv = bp - by
            ' The arctangent of |ΔY|/|ΔX| gives the acute angle from the X axis in degrees. When
            ' ΔX is zero, the Double division yields infinity and the arctangent 90, so no
            ' exception arises.
            ab = Math.Atan(Math.Abs(bPP) / Math.Abs(App)) * 180 / 3.14159265358979
            abv = Math.Atan(Math.Abs(bpvv) / Math.Abs(apvv)) * 180 / 3.14159265358979
            '调整方位角所在象限
            If App > 0 And bPP > 0 Then
                ' Quadrant is chosen by the signs of ΔX and ΔY. Example: ΔX = -3, ΔY = 4 gives
                ' atan(4/3) ≈ 53.13°, and the second rule turns it into 180 - 53.13 = 126.87°.
                ab = ab
            End If
            If App < 0 And bPP > 0 Then
                ab = 180 - ab
            End If
            If App < 0 And bPP < 0 Then
                ab = 180 + ab
            End If
            If App > 0 And bPP < 0 Then
                ab = 360 - ab
            End If
            If apvv > 0 And bpvv > 0 Then
                abv = abv
            End If
            If apvv < 0 And bpvv > 0 Then
                abv = 180 - abv
            End If
            If apvv < 0 And bpvv < 0 Then
                abv = 180 + abv
            End If
            If apvv > 0 And bpvv < 0 Then
                abv = 360 - abv
            End If
            '方向在X/Y轴上的处理
            If bPP = 0 And App < 0 Then ab = 180
            ' The strict comparisons above skip zero differences, so axis directions are fixed
            ' here. ΔY = 0 with ΔX < 0 would stay at atan(0) = 0 and becomes 180. ΔX = 0 with ΔY <
            ' 0 would stay at 90 and becomes 270. ΔY = 0 with ΔX > 0 already holds 0.
            If bpvv = 0 And apvv < 0 Then abv = 180
            If App = 0 And bPP > 0 Then ab = 90
            If apvv = 0 And bpvv > 0 Then abv = 90
            If App = 0 And bPP < 0 Then ab = 270
            If apvv = 0 And bpvv < 0 Then abv = 270
            ' a and b are reused here, so after this line they hold the display form of the two
            ' azimuths, not the observed angles.
            a = DegreesToPackedDmsTruncated(ab) : b = DegreesToPackedDmsTruncated(abv)
            '计算距离
            sp = Math.Sqrt(apv * apv + bpv * bpv)
            ' Pa and Pb are the side lengths A–P and B–P taken from the same coordinate
            ' differences.
            Pa = Math.Sqrt(App * App + bPP * bPP)
            Pb = Math.Sqrt(apvv * apvv + bpvv * bpvv)

            ' Angles show four decimals and distances three. P's coordinates were already written
            ' above, so an exception at this stage leaves them showing new values beside older
            ' ones.
            TxtBox1AP.Text = Format(a, "###.0000") : TxtBox1BP.Text = Format(b, "###.0000")
            TxtBox1SA.Text = Format(Pa, "#####.000") : TxtBox1SB.Text = Format(Pb, "#####.000")

        Catch Excp As Exception
            ' Any exception raised in the block ends the calculation here, and its message appears
            ' under an error caption.
            MessageBox.Show(Excp.Message, "错误信息", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Resets every input and result box of the first section, the misclosure included.
    ''' </summary>
    Private Sub Btn_Cls1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Cls1.Click
        '坐标清空
        TxtBox1AX.Text = ""
        TxtBox1AY.Text = ""
        SectionOneBXTextBox.Text = ""
        TxtBox1BY.Text = ""
        TxtBox1AA.Text = ""
        TxtBox1BA.Text = ""
        TxtBox1AP.Text = ""
        TxtBox1BP.Text = ""
        TxtBox1PX.Text = ""
        TxtBox1PY.Text = ""
        TxtBox1Pa.Text = ""
        TxtBox1SA.Text = ""
        TxtBox1SB.Text = ""
        TxtBox1dW.Text = ""
    End Sub

    ''' <summary>
    ''' Intersection from the two base angles at A and B only. There is no closing check, so the
    ''' entered angles are used unchanged; otherwise the steps follow the first section.
    ''' </summary>
    Private Sub Btn_JS2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_JS2.Click
        Dim ax As Double, ay As Double
        Dim bx As Double, by As Double
        Dim ak As Double, bk As Double
        Dim aj As Double, bj As Double
        Dim a As Double, b As Double

        Dim ap As Double, bp As Double, sp As Double
        Dim apv As Double, bpv As Double
        Dim App As Double, bPP As Double
        Dim apvv As Double, bpvv As Double, abv As Double
        Dim Pa As Double, Pb As Double

        Try
            ax = Val(TxtBox2AX.Text) : ay = Val(TxtBox2AY.Text)
            bx = Val(Section2BxBox.Text) : by = Val(TxtBox2BY.Text)
            ak = Val(TxtBox2Aa.Text) : bk = Val(TxtBox2Ba.Text)
            a = PackedDmsToDegrees(ak) : b = PackedDmsToDegrees(bk)
            ' Both angles go straight to radians because no misclosure is available to spread.
            aj = a * 3.14159265358979 / 180 : bj = b * 3.14159265358979 / 180

            '前方交会法的计算公式
            ap = (ax / Math.Tan(bj) + bx / Math.Tan(aj) - ay + by) / (1 / Math.Tan(aj) + 1 / Math.Tan(bj))
            bp = (ay / Math.Tan(bj) + by / Math.Tan(aj) + ax - bx) / (1 / Math.Tan(aj) + 1 / Math.Tan(bj))
            TxtBox2PX.Text = Format(ap, "#######.0000") : TxtBox2PY.Text = Format(bp, "#######.0000")

            apv = bx - ax : bpv = by - ay
            App = ap - ax : bPP = bp - ay
            apvv = ap - bx : bpvv = bp - by
            ' a is reused first as the acute angle for A→P and then as its full azimuth.
            a = Math.Atan(Math.Abs(bPP) / Math.Abs(App)) * 180 / 3.14159265358979
            abv = Math.Atan(Math.Abs(bpvv) / Math.Abs(apvv)) * 180 / 3.14159265358979
            '调整方位角所在象限
            If App > 0 And bPP > 0 Then
                a = a
            End If
            If App < 0 And bPP > 0 Then
                a = 180 - a
            End If
            If App < 0 And bPP < 0 Then
                a = 180 + a
            End If
            If App > 0 And bPP < 0 Then
                a = 360 - a
            End If
            If apvv > 0 And bpvv > 0 Then
                abv = abv
            End If
            If apvv < 0 And bpvv > 0 Then
                abv = 180 - abv
            End If
            If apvv < 0 And bpvv < 0 Then
                abv = 180 + abv
            End If
            If apvv > 0 And bpvv < 0 Then
                abv = 360 - abv
            End If
            '方向在X/Y轴上的处理
            If bPP = 0 And App < 0 Then a = 180
            If bpvv = 0 And apvv < 0 Then abv = 180
            If App = 0 And bPP > 0 Then a = 90
            If apvv = 0 And bpvv > 0 Then abv = 90
            If App = 0 And bPP < 0 Then a = 270
            If apvv = 0 And bpvv < 0 Then abv = 270
            a = DegreesToPackedDmsTruncated(a) : b = DegreesToPackedDmsTruncated(abv)
            '计算距离
            sp = Math.Sqrt(apv * apv + bpv * bpv)
            Pa = Math.Sqrt(App * App + bPP * bPP)
            Pb = Math.Sqrt(apvv * apvv + bpvv * bpvv)

            TxtBox2AP.Text = Format(a, "###.0000") : TxtBox2BP.Text = Format(b, "###.0000")
            ' The '#' placeholders drop trailing zeros, so these distances show up to three
            ' decimals instead of exactly three.
            TxtBox2SA.Text = Format(Pa, "#####.###") : TxtBox2SB.Text = Format(Pb, "#####.###")

        Catch Excp As Exception
            MessageBox.Show(Excp.Message, "错误信息", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Resets every input and result box of the second section.
    ''' </summary>
    Private Sub Btn_Cls2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Cls2.Click
        '坐标清空
        TxtBox2AX.Text = ""
        TxtBox2AY.Text = ""
        Section2BxBox.Text = ""
        TxtBox2BY.Text = ""
        TxtBox2Aa.Text = ""
        TxtBox2Ba.Text = ""
        TxtBox2AP.Text = ""
        TxtBox2BP.Text = ""
        TxtBox2PX.Text = ""
        TxtBox2PY.Text = ""
        TxtBox2SA.Text = ""
        TxtBox2SB.Text = ""
    End Sub

    ''' <summary>
    ''' Intersection where the second entered value is the angle at P. The angle at B is whatever
    ''' completes the triangle, and the rest follows the second section.
    ''' </summary>
    Private Sub Btn_JS3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_JS3.Click
        Dim ax As Double, ay As Double
        Dim bx As Double, by As Double
        Dim ak As Double, bk As Double
        Dim aj As Double, bj As Double
        Dim a As Double, b As Double

        Dim ap As Double, bp As Double, sp As Double
        Dim apv As Double, bpv As Double
        Dim App As Double, bPP As Double
        Dim apvv As Double, bpvv As Double, abv As Double
        Dim Pa As Double, Pb As Double

        Try
            ax = Val(TxtBox3AX.Text) : ay = Val(TxtBox3AY.Text)
            bx = Val(SectionThreeBXTextBox.Text) : by = Val(TxtBox3BY.Text)
            ak = Val(TxtBox3Aa.Text) : bk = Val(TxtBox3Ba.Text)
            ' Both entries are converted to decimal degrees before subtracting from 180. Example:
            ' 50° at A and 60° at P give 70° at B.
            a = PackedDmsToDegrees(ak) : b = 180 - PackedDmsToDegrees(ak) - PackedDmsToDegrees(bk)

            aj = a * 3.14159265358979 / 180 : bj = b * 3.14159265358979 / 180
            '前方交会法的计算公式
            ap = (ax / Math.Tan(bj) + bx / Math.Tan(aj) - ay + by) / (1 / Math.Tan(aj) + 1 / Math.Tan(bj))
            bp = (ay / Math.Tan(bj) + by / Math.Tan(aj) + ax - bx) / (1 / Math.Tan(aj) + 1 / Math.Tan(bj))
            TxtBox3PX.Text = Format(ap, "#######.0000") : TxtBox3PY.Text = Format(bp, "#######.0000")

            apv = bx - ax : bpv = by - ay
            App = ap - ax : bPP = bp - ay
            apvv = ap - bx : bpvv = bp - by
            ' a no longer holds the angle at A from this line on; it becomes the azimuth A→P.
            a = Math.Atan(Math.Abs(bPP) / Math.Abs(App)) * 180 / 3.14159265358979
            abv = Math.Atan(Math.Abs(bpvv) / Math.Abs(apvv)) * 180 / 3.14159265358979
            '调整方位角所在象限
            If App > 0 And bPP > 0 Then
                a = a
            End If
            If App < 0 And bPP > 0 Then
                a = 180 - a
            End If
            If App < 0 And bPP < 0 Then
                a = 180 + a
            End If
            If App > 0 And bPP < 0 Then
                a = 360 - a
            End If
            If apvv > 0 And bpvv > 0 Then
                abv = abv
            End If
            If apvv < 0 And bpvv > 0 Then
                abv = 180 - abv
            End If
            If apvv < 0 And bpvv < 0 Then
                abv = 180 + abv
            End If
            If apvv > 0 And bpvv < 0 Then
                abv = 360 - abv
            End If
            '方向在X/Y轴上的处理
            If bPP = 0 And App < 0 Then a = 180
            If bpvv = 0 And apvv < 0 Then abv = 180
            If App = 0 And bPP > 0 Then a = 90
            If apvv = 0 And bpvv > 0 Then abv = 90
            If App = 0 And bPP < 0 Then a = 270
            If apvv = 0 And bpvv < 0 Then abv = 270
            ' Azimuths from A and B to P are converted back for display in the same form as the
            ' other sections.
            a = DegreesToPackedDmsTruncated(a) : b = DegreesToPackedDmsTruncated(abv)
            '计算距离
            sp = Math.Sqrt(apv * apv + bpv * bpv)
            Pa = Math.Sqrt(App * App + bPP * bPP)
            Pb = Math.Sqrt(apvv * apvv + bpvv * bpvv)

            TxtBox3AP.Text = Format(a, "###.0000") : TxtBox3BP.Text = Format(b, "###.0000")
            TxtBox3SA.Text = Format(Pa, "#####.000") : TxtBox3SB.Text = Format(Pb, "#####.000")

        Catch Excp As Exception
            MessageBox.Show(Excp.Message, "错误信息", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Resets every input and result box of the third section.
    ''' </summary>
    Private Sub Btn_Cls3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Cls3.Click
        '坐标清空
        TxtBox3AX.Text = ""
        TxtBox3AY.Text = ""
        SectionThreeBXTextBox.Text = ""
        TxtBox3BY.Text = ""
        TxtBox3Aa.Text = ""
        TxtBox3Ba.Text = ""
        TxtBox3AP.Text = ""
        TxtBox3BP.Text = ""
        TxtBox3PX.Text = ""
        TxtBox3PY.Text = ""
        TxtBox3SA.Text = ""
        TxtBox3SB.Text = ""
    End Sub

    ''' <summary>
    ''' Resection: P comes from known points A, B and C and two angles measured at P. aj goes with
    ''' the A–B pair and bj with the C–B pair, and B is shared by both.
    ''' </summary>
    Private Sub Btn_JS4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_JS4.Click
        Dim ax As Double, ay As Double
        Dim bx As Double, by As Double
        Dim cx As Double, cy As Double
        Dim ak As Double, bk As Double, ck As Double
        Dim a As Double, b As Double, c As Double
        Dim aj As Double, bj As Double
        Dim a1 As Double, b1 As Double, a2 As Double, b2 As Double
        Dim ss As Double
        Dim ap As Double, bp As Double, sp As Double
        Dim apv As Double, bpv As Double
        Dim App As Double, bPP As Double
        Dim apvv As Double, bpvv As Double
        Dim cpv As Double, cPP As Double
        Dim ab As Double, abv As Double, acv As Double
        Dim Pa As Double, Pb As Double, Pc As Double

        Try
            ax = Val(TxtBox4AX.Text) : ay = Val(TxtBox4AY.Text)
            bx = Val(Section4BxBox.Text) : by = Val(TxtBox4BY.Text)
            cx = Val(TxtBox4CX.Text) : cy = Val(TxtBox4CY.Text)
            ak = Val(TxtBox4Aa.Text) : bk = Val(TxtBox4Ba.Text) : ck = Val(TxtBox4Ca.Text)
            a = PackedDmsToDegrees(ak) : b = PackedDmsToDegrees(bk)
            aj = a * 3.14159265358979 / 180 : bj = b * 3.14159265358979 / 180
            ' Each pair combines the differences from A or from C to B with the cotangent of its
            ' angle. ss below is the ratio of the two pairs' differences.
            a1 = bx - ax + (by - ay) / Math.Tan(aj)
            b1 = by - ay - (bx - ax) / Math.Tan(aj)
            a2 = bx - cx - (by - cy) / Math.Tan(bj)
            b2 = by - cy + (bx - cx) / Math.Tan(bj)
            ' Matching pairs mean P sits on the circle through A, B and C, where resection has no
            ' unique answer; the message reports this.
            If a1 = a2 And b1 = b2 Then MsgBox("P点正好落在危险圆上，坐标无法解算！")
            ss = (a1 - a2) / (b1 - b2)
            ' With t = (ss·b1 − a1)/(ss² + 1), P is B moved by t in X and by −ss·t in Y. These two
            ' lines must therefore use the same ss and the same numerator.
            ap = bx + (ss * b1 - a1) / (ss * ss + 1)
            bp = by - ss * (ss * b1 - a1) / (ss * ss + 1)
            TxtBox4PX.Text = Format(ap, "#######.0000") : TxtBox4PY.Text = Format(bp, "#######.0000")

            apv = bx - ax : bpv = by - ay
            App = ap - ax : bPP = bp - ay
            apvv = ap - bx : bpvv = bp - by
            ' A third difference pair, from C to P, supplies the extra azimuth and distance that
            ' only this section shows.
            cpv = ap - cx : cPP = bp - cy
            ab = Math.Atan(Math.Abs(bPP) / Math.Abs(App)) * 180 / 3.14159265358979
            abv = Math.Atan(Math.Abs(bpvv) / Math.Abs(apvv)) * 180 / 3.14159265358979
            ' Each of the three acute angles goes through the same quadrant and axis rules as in
            ' the intersection sections.
            acv = Math.Atan(Math.Abs(cPP) / Math.Abs(cpv)) * 180 / 3.14159265358979
            '调整方位角所在象限
            If App > 0 And bPP > 0 Then
                ab = ab
            End If
            If App < 0 And bPP > 0 Then
                ab = 180 - ab
            End If
            If App < 0 And bPP < 0 Then
                ab = 180 + ab
            End If
            If App > 0 And bPP < 0 Then
                ab = 360 - ab
            End If
            If apvv > 0 And bpvv > 0 Then
                abv = abv
            End If
            If apvv < 0 And bpvv > 0 Then
                abv = 180 - abv
            End If
            If apvv < 0 And bpvv < 0 Then
                abv = 180 + abv
            End If
            If apvv > 0 And bpvv < 0 Then
                abv = 360 - abv
            End If
            If cpv > 0 And cPP > 0 Then
                acv = acv
            End If
            If cpv < 0 And cPP > 0 Then
                acv = 180 - acv
            End If
            If cpv < 0 And cPP < 0 Then
                acv = 180 + acv
            End If
            If cpv > 0 And cPP < 0 Then
                acv = 360 - acv
            End If
            '方向在X/Y轴上的处理
            If bPP = 0 And App < 0 Then ab = 180
            If bpvv = 0 And apvv < 0 Then abv = 180
            ' Axis cases now cover directions from A, B and C alike.
            If cPP = 0 And cpv < 0 Then acv = 180
            If App = 0 And bPP > 0 Then ab = 90
            If apvv = 0 And bpvv > 0 Then abv = 90
            If cpv = 0 And cPP > 0 Then acv = 90
            If App = 0 And bPP < 0 Then ab = 270
            If apvv = 0 And bpvv < 0 Then abv = 270
            If cpv = 0 And cPP < 0 Then acv = 270
            ' a, b and c are reused to hold the display form of the azimuths A→P, B→P and C→P.
            a = DegreesToPackedDmsTruncated(ab) : b = DegreesToPackedDmsTruncated(abv) : c = DegreesToPackedDmsTruncated(acv)
            '计算距离
            sp = Math.Sqrt(apv * apv + bpv * bpv)
            Pa = Math.Sqrt(App * App + bPP * bPP)
            Pb = Math.Sqrt(apvv * apvv + bpvv * bpvv)
            Pc = Math.Sqrt(cpv * cpv + cPP * cPP)

            TxtBox4AP.Text = Format(a, "###.0000") : TxtBox4BP.Text = Format(b, "###.0000") : TxtBox4CP.Text = Format(c, "###.0000")
            ' Three distances are shown, A–P, B–P and C–P, each with three decimals.
            TxtBox4SA.Text = Format(Pa, "#####.000") : TxtBox4SB.Text = Format(Pb, "#####.000") : TxtBox4SC.Text = Format(Pc, "#####.000")

        Catch Excp As Exception
            MessageBox.Show(Excp.Message, "错误信息", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Resets the fourth section, including point C's coordinates, the angle that goes with it and
    ''' all of its results.
    ''' </summary>
    Private Sub Btn_Cls4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Cls4.Click
        '坐标清空
        TxtBox4AX.Text = ""
        TxtBox4AY.Text = "" : Section4BxBox.Text = ""
        TxtBox4BY.Text = "" : TxtBox4CX.Text = "" : TxtBox4CY.Text = ""
        TxtBox4Aa.Text = "" : TxtBox4Ba.Text = "" : TxtBox4Ca.Text = ""
        TxtBox4AP.Text = ""
        TxtBox4BP.Text = "" : TxtBox4CP.Text = "" : TxtBox4PX.Text = ""
        TxtBox4PY.Text = "" : TxtBox4SA.Text = "" : TxtBox4SB.Text = "" : TxtBox4SC.Text = ""
    End Sub

    ''' <summary>
    ''' Closes this form.
    ''' </summary>
    Private Sub Btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Close.Click
        Me.Close()
    End Sub

End Class
