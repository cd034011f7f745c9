' Computes the map sheets of a chosen scale that cover a latitude and longitude rectangle typed
' into the form, and lists each one. For each sheet it gives the corner coordinates, Gauss–Krüger
' plane coordinates, frame side lengths, diagonal, mean meridian convergence and theoretical area.
' Button1_Click does all the work in one pass. It parses the four packed degree-minute-second
' inputs, looks up the sheet size for the scale and finds the 1:1,000,000 rows and columns the
' rectangle touches. It then walks their sub-sheets, projecting each sheet that passes the edge
' checks on the ellipsoid picked by the radio buttons and appending its text block to the output
' box. Button2_Click clears the inputs and output, and Button3_Click closes the form.
Imports System.Math

Public Class MapFrameCalculator

    ''' <summary>
    ''' Empties the four coordinate boxes and the result box; the scale combo box and the ellipsoid
    ''' radio buttons keep their values.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        TxtBoxEL.Text = ""
        NorthLatitudeBox.Text = ""
        SouthLatitudeBox.Text = ""
        WestLongitudeBox.Text = ""
        TxtBoxOut.Text = ""
    End Sub

    ''' <summary>
    ''' Runs the whole calculation inside one Try, so a runtime error such as a bad index or
    ''' conversion is shown in a message box and the handler stops, leaving any text already written
    ''' for earlier sheets.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' xb and bb have three slots for 1:1,000,000 row and column numbers. The 2×2 corner arrays
        ' below use only indices 0 and 1: first index 0 is the north edge and 1 the south, second
        ' index 0 the west edge and 1 the east.
        Dim xb(2) As Integer
        Dim bb(2) As Integer
        Dim kkkk(8) As Integer
        Dim celizuobiao(8, 8) As Double
        Dim zuobiao(8, 8) As Double
        Dim TL(8, 8) As Double
        Dim tPL(8, 8) As Double
        Dim jiaoju(8, 8) As Double
        ' Degrees per radian; dividing a degree value by it gives radians for Sin, Cos and Tan.
        Dim bRho As Double = 57.295779444377
        Dim coordSys As Short
        Dim nb1, sb1, wl1, el1 As String
        Dim j As Double
        Dim g As Double
        Dim scaleNo As Short
        Dim p As Double
        Dim dL As Double
        Dim js As String
        Dim sheetNo As String
        Dim as1, as2, as11, as12, as21, as22 As String
        Dim b1, b3 As Object
        Dim bMin, bSec, aMin, aSec As Object
        Dim bdms As Double
        Dim dmsbl As Double
        Dim p1, dl1, p2, dl2 As Double
        Dim ir, ic, kr, kc, hr, hc As Object
        Dim a12, b12 As Object
        Dim sheetCount As Integer
        Dim bx As Double
        Dim x1, y1 As Object
        Dim fx1, fp1 As Single
        Dim a1 As Object
        Dim w1, w2 As Integer
        Dim X, yg, g1 As Object
        Dim ellA, e4, f0, f1, f2, f3, f4, f5 As Object
        Dim e1 As Double
        Dim rb, d1 As Object
        Dim c As Object
        Dim M As Double
        Dim t As Double
        Dim t1, n1, e3 As Object
        Dim xb0, xb1, xb2, xb3 As Double
        Dim yb1, yb2, yb3, y As Double
        Dim r0 As Double
        Dim t00, t01, yat00, yat01 As Double
        Dim a11, a21, a31, a41 As Object
        Dim ha1 As Double
        Dim as51, as52, as53, as54 As String
        Dim dghtj, dgha11, dgha21, dgha31, dgha41, dgha51 As Object
        Dim Dalta12, dghDegree, Plat_T As Object
        Try
            ' coordSys picks the projection ellipsoid below; if no radio button is checked it
            ' stays 0 and the projection uses the last branch.
            If Me.RadioButton1.Checked = True Then coordSys = 54
            If Me.RadioButton2.Checked = True Then coordSys = 80
            If Me.RadioButton3.Checked = True Then coordSys = 2000
            ' Val keeps only the leading number, so each input is a packed value DD.MMSS or
            ' DDD.MMSS; storing the Double in a String gives its shortest text, e.g. 40.053 for an
            ' entry of 40.0530.
            nb1 = Val(NorthLatitudeBox.Text)
            sb1 = Val(SouthLatitudeBox.Text)
            wl1 = Val(WestLongitudeBox.Text)
            el1 = Val(TxtBoxEL.Text)
1:
            ' j is matched exactly against six denominators below, so the combo text must begin
            ' with the bare denominator, such as 50000.
            j = Val(ComboBox1.Text)
            ' An empty or zero entry in any box, or a scale Val reads as 0, stops the handler here
            ' before any output is written.
            If (nb1 = 0) Or (sb1 = 0) Or (wl1 = 0) Or (el1 = 0) Or (j = 0) Then
                MessageBox.Show(Me, "数据为空,请重新输入！", "提示信息", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.SouthLatitudeBox.Focus()
                GoTo over
            End If
1111:
            '指定比例尺
            If j = 250000 Then
                ' Each scale sets g, the number of sheet rows and columns inside one 6°×4°
                ' 1:1,000,000 sheet; p, the sheet height in degrees; dL, the sheet width in
                ' degrees; scaleNo for the old-style number; and js, the scale letter. For
                ' 1:50,000 that is 24 rows of 10′ and 24 columns of 15′. Any other denominator
                ' leaves g at 0, so the sheet loops run no pass and nothing is printed.
                g = 4
                scaleNo = 6
                p = 1
                dL = 1.5
                js = "C"
            ElseIf j = 100000 Then
                g = 12
                scaleNo = 1
                p = 0.333333333333333
                dL = 0.5
                js = "D"
            ElseIf j = 50000 Then
                g = 24
                scaleNo = 2
                p = 0.166666666666667
                dL = 1 / 4
                js = "E"
            ElseIf j = 25000 Then
                g = 48
                scaleNo = 3
                p = 0.0833333333333333
                dL = 1 / 8
                js = "F"
            ElseIf j = 10000 Then
                g = 96
                scaleNo = 4
                p = 0.0416666666666666
                dL = 1 / 16
                js = "G"
            ElseIf j = 5000 Then
                g = 192
                scaleNo = 5
                p = 0.0208333333333333
                dL = 1 / 32
                js = "H"
            End If
2:
            '转换为度
            as1 = nb1
            as2 = wl1
            b1 = Val(as1)
            b3 = Val(as2)
            ' Appending zeros makes Mid find two minute and two second digits even after Val
            ' dropped trailing zeros. For example, 40.053 becomes 40.053000000001, Mid at 4 gives
            ' 05 and at 6 gives 30, so bdms = 40 + 5/60 + 30/3600 ≈ 40.0917°. Latitude must have
            ' two degree digits, as its point is taken to be third.
            as1 = as1 + "000000001"
            as2 = as2 + "000000001"
            as11 = Mid(as1, 4, 2)
            bMin = Val(as11) / 60
            as12 = Mid(as1, 6, 2)
            bSec = Val(as12) / 3600
            bdms = Int(b1) + bMin + bSec
            ' Longitudes of 100° or more have three degree digits, which moves minutes and seconds
            ' one place right: 116.123 reads as 116 + 12/60 + 30/3600.
            If Int(b3) < 100 Then
                '换算六度小于100度时
95:
                as21 = Mid(as2, 4, 2)
                aMin = Val(as21) / 60
                as22 = Mid(as2, 6, 2)
                aSec = Val(as22) / 3600
                dmsbl = Int(b3) + aMin + aSec
            Else
                '换算六度大于100度时
                as21 = Mid(as2, 5, 2)
                aMin = Val(as21) / 60
                as22 = Mid(as2, 7, 2)
                aSec = Val(as22) / 3600
                dmsbl = Int(b3) + aMin + aSec
            End If
            ' p1 and dl1 now hold the north latitude and west longitude in decimal degrees; the
            ' same parsing is repeated for the south latitude (p2) and east longitude (dl2).
            p1 = bdms
            dl1 = dmsbl
            as1 = sb1
            as2 = el1
            b1 = Val(as1)
            b3 = Val(as2)
            as1 = as1 + "000000001"
            as2 = as2 + "000000001"
            as11 = Mid(as1, 4, 2)
            bMin = Val(as11) / 60
            as12 = Mid(as1, 6, 2)
            bSec = Val(as12) / 3600
            bdms = Int(b1) + bMin + bSec
            If Int(b3) < 100 Then
                '换算六度小于100度时
                as21 = Mid(as2, 4, 2)
                aMin = Val(as21) / 60
                as22 = Mid(as2, 6, 2)
                aSec = Val(as22) / 3600
                dmsbl = Int(b3) + aMin + aSec
            Else
                '换算六度大于100度时
                as21 = Mid(as2, 5, 2)
                aMin = Val(as21) / 60
                as22 = Mid(as2, 7, 2)
                aSec = Val(as22) / 3600
                dmsbl = Int(b3) + aMin + aSec
            End If
            p2 = bdms
            dl2 = dmsbl
            ' a12 counts sheet rows that pass the north and south checks, and sheetCount counts
            ' printed sheets; each drives a first-sheet adjustment below.
            a12 = 0
            sheetCount = 0
            bx = 0
            '先行号表
            For ir = 0 To 2
                ' Rows are 4° bands numbered from 1 at the equator, so xb(0) is the row holding
                ' the south latitude. The loop stops at the row holding the north latitude,
                ' leaving ir as its index. Example: p2 = 39.5 and p1 = 40.5 give xb(0) = 10, xb(1)
                ' = 11 and an exit with ir = 1.
                xb(ir) = Int(p2 / 4) + ir + 1
                If xb(ir) >= Int(p1 / 4) + 1 Then
                    GoTo firstline  '退出循环
                End If
            Next ir
firstline:
3:
            For ic = 0 To 2
                ' Columns are 6° bands numbered Int(L/6) + 31, so 116.2° E lies in column 50
                ' (114°–120°); the loop stops at the column holding the east longitude, leaving ic
                ' as the last index used.
                bb(ic) = Int(dl1 / 6) + ic + 31
                If bb(ic) >= Int(dl2 / 6) + 31 Then
                    GoTo firstcol
                End If
4:
            Next ic
firstcol:
5:
            ' For each 1:1,000,000 row, from north to south, and each column, from west to east,
            ' the sub-sheets are listed row by row from the north and column by column from the
            ' west.
            For kr = ir To 0 Step -1
                For kc = 0 To ic
                    ' Row number × 4 is the northern edge of that 1:1,000,000 row, e.g. row 11
                    ' gives 44°.
                    x1 = xb(kr) * 4 '北纬度
                    ' From the second pass on, x1 steps down by one sheet height p, so it is the
                    ' north edge of the current sheet row.
                    For hr = 0 To g - 1
                        If hr < 1 Then
                        Else
                            x1 = x1 - p
                        End If
6:
                        ' Comparing as Single rounds both values to about seven significant
                        ' digits, so an edge reached by repeatedly subtracting p that differs from
                        ' p1 only in its last bits is not taken as lying north of the rectangle.
                        fx1 = x1
                        fp1 = p1
                        ' Rows whose north edge is above the entered north latitude are skipped.
                        ' Once the north edge is at or below the south latitude, within 1e-13, the
                        ' row is passed over, and because x1 only falls, every later row is too.
                        If fx1 > fp1 Then
                        ElseIf x1 <= p2 + 1 * 10 ^ -13 Then
                            GoTo 12
                        Else
                            a12 = a12 + 1
                            ' The first qualifying row has its north edge set to the entered north
                            ' latitude, and later rows step down by p from that value.
                            If a12 = 1 Then x1 = p1
                            ' West edge of the 1:1,000,000 column, e.g. column 50 gives 114°; y1
                            ' then steps east by one sheet width dL per sub-column.
                            y1 = (bb(kc) - 31) * 6 '东经度
                            For hc = 0 To g - 1
                                If hc < 1 Then
                                Else
                                    y1 = y1 + dL
                                End If
8:
                                ' Sub-columns whose west edge lies west of the entered west
                                ' longitude are skipped, and the column loop ends at the first one
                                ' starting at or east of the east longitude.
                                If y1 < dl1 Then
                                ElseIf y1 >= dl2 Then
                                    Exit For '退出循环
                                Else
                                    sheetCount = sheetCount + 1
                                    ' The first sheet's west edge is moved to the entered west
                                    ' longitude.
                                    If (sheetCount = 1) And (y1 <> dl1) Then y1 = dl1

                                    ' a1 is the central meridian. For 1:25,000 and smaller scales
                                    ' it comes from the 6° column, e.g. (50 − 30) × 6 − 3 = 117°.
                                    ' For 1:10,000 and larger it is the 3° meridian nearest the
                                    ' west longitude: dl1 = 116.2 gives Int(38.73) × 3 = 114, and
                                    ' since 2.2 > 1.5 it becomes 117.
                                    If j >= 25000 Then
                                        a1 = (bb(kc) - 30) * 6 - 3
                                    Else
                                        a1 = Int(dl1 / 3) * 3
                                        If dl1 - a1 > 1.5 Then
                                            a1 = a1 + 3
                                        End If
                                    End If
10:
                                    ' Projects the four frame corners: w1 = 0 is the north edge
                                    ' and 1 the edge one sheet height south; w2 = 0 is the west
                                    ' edge and 1 the edge one sheet width east.
                                    For w1 = 0 To 1
                                        X = x1 - w1 * p
                                        bdms = X
                                        '生成数组
                                        kkkk(w1) = bdms
                                        For w2 = 0 To 1
                                            yg = y1 + dL * w2
                                            ' g1 is the longitude difference from the central
                                            ' meridian in degrees, e.g. 116.25 − 117 = −0.75.
                                            g1 = yg - a1
                                            ' Corner longitudes and latitudes in degrees are kept
                                            ' for printing and for the area step.
                                            celizuobiao(w1, w2) = yg
                                            zuobiao(w1, w2) = X
                                            '坐标系选择：
                                            '1、1954
                                            If coordSys = 54 Then
                                                ' Each branch loads one ellipsoid's semi-major axis
                                                ' in metres, first (e1) and second (e4) eccentricity
                                                ' squared, and meridian-arc series coefficients;
                                                ' coordSys 80 and an unset value both use the last
                                                ' branch.
                                                ellA = 6378245
                                                e1 = 0.006693421623
                                                e4 = 0.006738525415
                                                f0 = 63675
                                                f1 = 58.49687498
                                                f2 = -16036.4802694138
                                                f3 = 16.828066885
                                                f4 = -0.0219753092
                                                f5 = 0.0000311311
                                                rb = bdms / bRho
                                                d1 = Sin(rb)
                                            ElseIf coordSys = 2000 Then
                                                '2000国家大地坐标系
                                                ellA = 6378137
                                                e1 = 0.0066943800229008
                                                e4 = 0.00673949677548
                                                f0 = 63674
                                                f1 = 49.14571
                                                f2 = -16038.50869
                                                f3 = 16.83259982
                                                f4 = -0.021981
                                                f5 = 0.0000305787
                                                rb = bdms / bRho
                                                d1 = Sin(rb)
                                            Else
                                                '西安坐标系
                                                ellA = 6378140
                                                e1 = 0.0066943849995
                                                e4 = 0.00673950181947
                                                f0 = 63674
                                                f1 = 52.13273
                                                f2 = -16038.52818
                                                f3 = 16.83263283
                                                f4 = -0.02198105
                                                f5 = 0.0000311417
                                                rb = bdms / bRho
                                                d1 = Sin(rb)
                                            End If
                                            ' c is the meridian arc length from the equator to
                                            ' latitude B, as a series in B: f0 × 100 + f1 is the
                                            ' linear coefficient, and the f2 to f5 terms are
                                            ' periodic corrections.
                                            c = f0 * rb * 100 + f1 * rb + f2 * Sin(2 * rb) + f3 * Sin(4 * rb) + f4 * Sin(6 * rb) + f5 * Sin(8 * rb)
                                            ' M is the prime-vertical radius of curvature a / √(1
                                            ' − e² sin²B); t = tan B, n1 = cos B and e3 = e′²
                                            ' cos²B feed the series below.
                                            M = ellA * (1 - e1 * d1 * d1) ^ -0.5
                                            t = Tan(rb)
                                            t1 = t * t
                                            n1 = Cos(rb)
                                            e3 = e4 * n1 * n1
                                            ' Longitude difference l in radians; 0.0174532925 ≈
                                            ' π/180.
                                            b12 = g1 * 0.0174532925
                                            '坐标换算
                                            xb1 = M * t * n1 * n1 * b12 * b12 / 2
                                            ' Gauss–Krüger forward series: the northing is the arc
                                            ' length plus terms in l², l⁴ and l⁶, less a fixed
                                            ' 0.0046. The easting is the sum of terms in l, l³ and
                                            ' l⁵ plus a 500,000 m false easting, with no zone
                                            ' prefix.
                                            xb2 = M * t * n1 ^ 4 * b12 ^ 4 / 24 * (5 - t1 + 9 * e3 + 4 * e3 * e3)
                                            xb3 = M * t * n1 ^ 6 * b12 ^ 6 * (61 - 58 * t1 + t ^ 4 + 270 * e3 - 330 * e3 * t1) / 720
                                            xb0 = c + xb1 + xb2 + xb3 - 0.0046
                                            yb1 = M * n1 * b12
                                            yb2 = M * n1 ^ 3 * b12 ^ 3 * (1 - t1 + e3) / 6
                                            yb3 = M * n1 ^ 5 * b12 ^ 5 / 120 * (5 - 18 * t1 + t ^ 4 + 14 * e3 - 58 * e3 * t1)
                                            y = yb1 + yb2 + yb3 + 500000
                                            ' Meridian convergence in radians: sinB·l + (1 + 3η² +
                                            ' 2η⁴) sinB cos²B l³/3 + sinB cos⁴B (2 − tan²B) l⁵/15.
                                            ' It is positive east of the central meridian at
                                            ' northern latitudes.
                                            r0 = d1 * b12 + (1 + 3 * e3 + 2 * e3 ^ 2) * n1 * n1 * d1 * b12 ^ 3 / 3 + b12 ^ 5 * d1 * n1 ^ 4 * (2 - t * t) / 15
90:
                                            ' Each corner's northing, easting and convergence are
                                            ' stored by its edge indices.
                                            TL(w1, w2) = xb0
                                            tPL(w1, w2) = y
                                            jiaoju(w1, w2) = r0
                                        Next
                                    Next

                                    ' The four fndel calls walk the frame clockwise from the
                                    ' north-west corner: north edge NW→NE (a11), east edge NE→SE
                                    ' (a21), south edge SE→SW (a31) and west edge SW→NW (a41).
                                    ' Each call gets two corners' northings and eastings, and the
                                    ' second corner of one call becomes the first of the next.
                                    t00 = TL(0, 0)
                                    t01 = TL(0, 1)
                                    yat00 = tPL(0, 0)
                                    yat01 = tPL(0, 1)
                                    a11 = fndel(t00, t01, yat00, yat01)

                                    t00 = t01
                                    yat00 = yat01
                                    t01 = TL(1, 1)
                                    yat01 = tPL(1, 1)
                                    a21 = fndel(t00, t01, yat00, yat01)

                                    t00 = t01
                                    yat00 = yat01
                                    t01 = TL(1, 0)
                                    yat01 = tPL(1, 0)
                                    a31 = fndel(t00, t01, yat00, yat01)

                                    t00 = t01
                                    yat00 = yat01
                                    t01 = TL(0, 0)
                                    yat01 = tPL(0, 0)
                                    a41 = fndel(t00, t01, yat00, yat01)

                                    ' Diagonal of an isosceles trapezoid with parallel sides a11
                                    ' and a31 and leg a21: d² = a·b + c².
                                    ha1 = Sqrt((a11 * a31) + (a21 * a21))

                                    '求角矩
                                    r0 = (jiaoju(0, 0) + jiaoju(0, 1) + jiaoju(1, 1) + jiaoju(1, 0)) * 45 / 3.14159265

                                    ' r0 was just reset to the mean convergence in degrees, since
                                    ' the sum of four radian values times 45/π equals their
                                    ' average times 180/π. t becomes the zone number printed
                                    ' before each easting. Scales of 1:10,000 and larger use 3°
                                    ' zones, e.g. Int(116.25/3 + 0.5) = 39; the others use 6°
                                    ' zones, e.g. Int(119.25/6 + 0.5) = 20.
                                    If j <= 10000 Then
                                        '1万及更小比例尺
                                        t = Int(celizuobiao(0, 0) / 3 + 0.5)
                                    Else
                                        '1/25万、1/10万和1/5万比例尺
                                        t = Int((celizuobiao(0, 0) + 3) / 6 + 0.5)
                                        If bx = 1 Then
                                            t = t + 1
                                        ElseIf bx = -1 Then
                                            t = t - 1
                                        End If
                                    End If
65:
                                    ' New-style label: the row letter (11 → K), the last two
                                    ' characters of the column number, the scale letter js, then
                                    ' the sub-row and sub-column counts padded to three digits,
                                    ' e.g. K 50 E 003 002 separated by tabs.
                                    as51 = Chr(64 + xb(kr))
                                    as52 = Str(bb(kc))
                                    as52 = Strings.Right(as52, 2)
                                    ' Str gives non-negative numbers a leading space, which Right
                                    ' drops before the zeros are added.
                                    as53 = Str(hr + 1)
                                    If hr + 1 < 10 Then
                                        as53 = "00" + Strings.Right(as53, 1)
                                    End If
                                    If hr + 1 > 9 And hr + 1 < 100 Then
                                        as53 = "0" + Strings.Right(as53, 2)
                                    End If
                                    If hr + 1 > 99 Then
                                        as53 = Strings.Right(as53, 3)
                                    End If
                                    as54 = Str(hc + 1)
                                    If hc + 1 < 10 Then
                                        as54 = "00" + Strings.Right(as54, 1)
                                    End If
                                    If hc + 1 > 9 And hc + 1 < 100 Then
                                        as54 = "0" + Strings.Right(as54, 2)
                                    End If
                                    If hc + 1 > 99 Then
                                        as54 = Strings.Right(as54, 3)
                                    End If
                                    ' The box is cleared at the first sheet, and each sheet's
                                    ' block follows the one before.
                                    If sheetCount = 1 Then TxtBoxOut.Text = ""
                                    TxtBoxOut.Text = TxtBoxOut.Text + Space(15) + as51 + vbTab + as52 + vbTab + js + vbTab + as53 + vbTab + as54

                                    ' Old-style number: Str of a negated value starts with a minus
                                    ' sign, which serves as the hyphen, so row K, column 50 begins
                                    ' K-50. Larger scales first locate their 1:100,000 sheet in
                                    ' the 12×12 grid with hr\n and hc\n, then their own place
                                    ' inside it.
                                    Select Case scaleNo
                                        ' 1:100,000 is the position in the 12×12 grid: hr = 1, hc
                                        ' = 1 gives 1×12 + 1 + 1 = 14, so K-50-14.
                                        Case 1
                                            '图幅序号
                                            sheetNo = as51 + Str(-1 * bb(kc)) + Str(-1 * (hr * 12 + hc + 1))
                                        ' 1:50,000 splits each 1:100,000 sheet into quarters 1 to
                                        ' 4: hr = 3, hc = 2 gives sheet 1×12 + 1 + 1 = 14 and
                                        ' quarter 1×2 + 0 + 1 = 3, so K-50-14-3.
                                        Case 2
                                            sheetNo = Str(-1 * ((hr \ 2) * 12 + hc \ 2 + 1))
                                            Dim br1 As Object
                                            br1 = hr Mod 2
                                            Dim bd1 As Object
                                            bd1 = hc Mod 2
                                            sheetNo = as51 + Str(-1 * bb(kc)) + sheetNo + Str(-1 * (br1 * 2 + bd1 + 1))
                                        ' 1:25,000 adds the 1:50,000 quarter from (hr Mod 4)\2 and
                                        ' (hc Mod 4)\2, then its own quarter from the parities of
                                        ' hr and hc.
                                        Case 3
                                            sheetNo = Str(-1 * ((hr \ 4) * 12 + hc \ 4 + 1))
                                            sheetNo = sheetNo + Str(-1 * (((hr Mod 4) \ 2) * 2 + (hc Mod 4) \ 2 + 1))
                                            Dim br1 As Object
                                            br1 = hr Mod 2
                                            Dim bd1 As Object
                                            bd1 = hc Mod 2
                                            sheetNo = as51 + Str(-1 * bb(kc)) + sheetNo + Str(-1 * (br1 * 2 + bd1 + 1))
                                        ' 1:10,000 numbers an 8×8 grid inside each 1:100,000
                                        ' sheet, 1 to 64 row by row.
                                        Case 4
                                            sheetNo = Str(-1 * ((hr \ 8) * 12 + hc \ 8 + 1))
                                            sheetNo = as51 + Str(-1 * bb(kc)) + sheetNo + Str(-1 * ((hr Mod 8) * 8 + hc Mod 8 + 1))
                                        ' 1:5,000 finds its 1:10,000 cell in the 8×8 grid from
                                        ' half of hr Mod 16 and hc Mod 16, then its quarter from
                                        ' the parities.
                                        Case 5
                                            sheetNo = Str(-1 * ((hr \ 16) * 12 + hc \ 16 + 1))
                                            sheetNo = sheetNo + Str(-1 * (((hr Mod 16) \ 2) * 8 + (hc Mod 16) \ 2 + 1))
                                            Dim br1 As Object
                                            br1 = hr Mod 2
                                            Dim bd1 As Object
                                            bd1 = hc Mod 2
                                            sheetNo = as51 + Str(-1 * bb(kc)) + sheetNo + Str(-1 * (br1 * 2 + bd1 + 1))
                                        ' 1:250,000 numbers the 4×4 grid inside the 1:1,000,000
                                        ' sheet, 1 to 16.
                                        Case 6
                                            sheetNo = as51 + Str(-1 * bb(kc)) + Str(-1 * (hr * 4 + hc + 1))
                                            '编号完成
                                    End Select
                                    TxtBoxOut.Text = TxtBoxOut.Text + vbCrLf
                                    TxtBoxOut.Text = TxtBoxOut.Text + Space(15) + sheetNo
                                    TxtBoxOut.Text = TxtBoxOut.Text + vbCrLf
                                    ' The block lists north then south corner longitudes and
                                    ' latitudes, northings, and eastings preceded by the zone
                                    ' number t. It then gives sides a (north), c1 (west), c2
                                    ' (east), b (south) and diagonal d, each divided by the scale
                                    ' denominator and multiplied by 100, followed by the mean
                                    ' convergence.
                                    TxtBoxOut.Text = TxtBoxOut.Text + "L=" + vbTab & FormatDmsString(DegreesToPackedDmsSigned(celizuobiao(0, 0))) & vbCrLf
                                    TxtBoxOut.Text = TxtBoxOut.Text + "              L=" + vbTab & FormatDmsString(DegreesToPackedDmsSigned(celizuobiao(0, 1))) & vbCrLf
                                    TxtBoxOut.Text = TxtBoxOut.Text + "B= " + vbTab & FormatDmsString(DegreesToPackedDmsSigned(zuobiao(0, 0))) & vbCrLf
                                    TxtBoxOut.Text = TxtBoxOut.Text + "             B= " + vbTab & FormatDmsString(DegreesToPackedDmsSigned(zuobiao(0, 1)))
                                    TxtBoxOut.Text = TxtBoxOut.Text + "x=   " + vbTab + Format(TL(0, 0), "0.000") + vbCrLf
                                    TxtBoxOut.Text = TxtBoxOut.Text + "            x=   " + vbTab + Format(TL(0, 1), "0.000")
                                    TxtBoxOut.Text = TxtBoxOut.Text + "y=" + vbTab & t & vbTab + Format(tPL(0, 0), "0.000") + vbTab
                                    TxtBoxOut.Text = TxtBoxOut.Text + "            y=" + vbTab & t & vbTab + Format(tPL(0, 1), "0.000")
                                    TxtBoxOut.Text = TxtBoxOut.Text + vbTab + vbTab + "  a=" + vbTab + Format(a11 / j * 100, "0.00")
                                    TxtBoxOut.Text = TxtBoxOut.Text + vbTab + vbTab + "┏━━━━━━━━━━━━━━┓" + vbCrLf
                                    TxtBoxOut.Text = TxtBoxOut.Text + vbTab + vbTab + "┃                            ┃" + vbCrLf
                                    TxtBoxOut.Text = TxtBoxOut.Text + vbTab + vbTab + "┃            " + vbTab
                                    TxtBoxOut.Text = TxtBoxOut.Text + "c1=" + vbTab + Format(CSng(a41 / j * 100), "0.00") + vbTab + "           ┃" + vbCrLf
                                    TxtBoxOut.Text = TxtBoxOut.Text + vbTab + vbTab + "┃         " + vbTab
                                    TxtBoxOut.Text = TxtBoxOut.Text + "c2=" + vbTab + Format(CSng(a21 / j * 100), "0.00") + vbTab + "           ┃" + vbCrLf
                                    TxtBoxOut.Text = TxtBoxOut.Text + vbTab + vbTab + "┃         " + vbTab
                                    TxtBoxOut.Text = TxtBoxOut.Text + " d=" + vbTab + Format(CSng(ha1 / j * 100), "0.00") + vbTab + "           ┃" + vbCrLf
                                    TxtBoxOut.Text = TxtBoxOut.Text + vbTab + vbTab + "┃                            ┃" + vbCrLf
                                    TxtBoxOut.Text = TxtBoxOut.Text + vbTab + vbTab + "┗━━━━━━━━━━━━━━┛" + vbCrLf
                                    TxtBoxOut.Text = TxtBoxOut.Text + vbTab + vbTab + "  b=" + vbTab + Format(a31 / j * 100, "0.00")
                                    TxtBoxOut.Text = TxtBoxOut.Text + "L=" + vbTab & FormatDmsString(DegreesToPackedDmsSigned(celizuobiao(1, 0))) & vbCrLf
                                    TxtBoxOut.Text = TxtBoxOut.Text + "              L=" + vbTab & FormatDmsString(DegreesToPackedDmsSigned(celizuobiao(1, 1)))
                                    TxtBoxOut.Text = TxtBoxOut.Text + "B= " + vbTab & FormatDmsString(DegreesToPackedDmsSigned(zuobiao(1, 0))) & vbCrLf
                                    TxtBoxOut.Text = TxtBoxOut.Text + "             B= " + vbTab & FormatDmsString(DegreesToPackedDmsSigned(zuobiao(1, 1)))
                                    TxtBoxOut.Text = TxtBoxOut.Text + "x=   " + vbTab + Format(TL(1, 0), "0.000") + vbCrLf
                                    TxtBoxOut.Text = TxtBoxOut.Text + "            x=   " + vbTab + Format(TL(1, 1), "0.000")
                                    TxtBoxOut.Text = TxtBoxOut.Text + "y=" + vbTab & t & Format(tPL(1, 0), "0.000") + vbCrLf
                                    TxtBoxOut.Text = TxtBoxOut.Text + "            y=" + vbTab + vbTab + Format(tPL(1, 1), "0.000")
                                    TxtBoxOut.Text = TxtBoxOut.Text + vbTab + "子午线收敛角r=" + vbTab & FormatDmsString(DegreesToPackedDmsSigned(r0))

                                    ' These are the area series coefficients for each
                                    ' ellipsoid.
                                    If Me.RadioButton1.Checked = True Then '54坐标系
                                        ' Area coefficients are picked from the radio buttons
                                        ' directly rather than from coordSys, with the same three
                                        ' choices.
                                        dghtj = 23509.41481
                                        dgha11 = 1.0033636058
                                        dgha21 = 0.001124027218
                                        dgha31 = 0.000001698970173
                                        dgha41 = 0.000000002716685
                                        dgha51 = 4.3583196E-12
                                    ElseIf Me.RadioButton2.Checked = True Then   '80坐标系
                                        dghtj = 23508.61799
                                        dgha11 = 1.0033640923
                                        dgha21 = 0.001124190224
                                        dgha31 = 0.000001699462014
                                        dgha41 = 0.000000002717863936
                                        dgha51 = 4.35592E-12
                                    ElseIf Me.RadioButton3.Checked = True Then   '2000坐标系
                                        dghtj = 23508.59599
                                        dgha11 = 1.0033640898
                                        dgha21 = 0.001124189382
                                        dgha31 = 0.000001699459474
                                        dgha41 = 0.000000002717857846
                                        dgha51 = 4.358419E-12
                                    End If
                                    '-------------
                                    t = (zuobiao(0, 0) + zuobiao(1, 0)) / 2
                                    ' t becomes the mean latitude of the west corners in radians,
                                    ' Dalta12 the latitude span p in radians, and dghDegree the
                                    ' longitude span in minutes, e.g. 15 for 1:50,000.
                                    t = t / bRho
                                    Dalta12 = p / bRho
                                    dghDegree = dL * 60
                                    ' Trapezoid area series over three statements: A sin(ΔB/2) cos
                                    ' Bm − B sin(3ΔB/2) cos 3Bm + C sin(5ΔB/2) cos 5Bm − D
                                    ' sin(7ΔB/2) cos 7Bm + E sin(9ΔB/2) cos 9Bm, scaled by the
                                    ' longitude span in minutes and dghtj.
                                    Plat_T = dgha11 * Sin(Dalta12 / 2) * Cos(t) - dgha21 * Sin(3 * Dalta12 / 2) * Cos(3 * t) + dgha31 * Sin(5 * Dalta12 / 2) * Cos(5 * t)
                                    Plat_T = Plat_T + dgha51 * Sin(9 * Dalta12 / 2) * Cos(9 * t)
                                    Plat_T = (Plat_T - dgha41 * Sin(7 * Dalta12 / 2) * Cos(7 * t)) * dghDegree * dghtj
                                    TxtBoxOut.Text = TxtBoxOut.Text + "          图幅理论面积p=" + vbTab + Format(CSng(Plat_T), "0.000")
                                    TxtBoxOut.Text = TxtBoxOut.Text + vbCrLf
                                    If (g1 - dL = 3) And (bx = -1) Then
                                        a1 = a1 + 6
                                        bx = 0
                                    End If
                                End If
1200:
                            Next
                        End If
12:
                    Next
                Next
            Next
20:
        Catch ex As Exception
            ' An error anywhere in the calculation ends here, after the sheets already appended to
            ' the output box.
            MessageBox.Show(ex.Message, "错误提示", MessageBoxButtons.OK, MessageBoxIcon.Error)
            GoTo over
        End Try
        GoTo 2100
over:
2000:   Exit Sub
2100:
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Closes the form; the output box is not saved.
        Me.Close()
    End Sub
End Class
