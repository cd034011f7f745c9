''' <summary>
''' Defines parameters for four reference ellipsoids (semi-major axis, eccentricity squared,
''' flattening) and survey helpers that convert angles between decimal degrees, packed ddd.mmss
''' values and radians, derive azimuths from coordinate increments, format packed angles as
''' degree-minute-second text and measure planar distance. ComputeBearing reports its azimuth
''' through the shared AzimuthResult field rather than a return value.
''' </summary>
Module Module1
    '椭球体
    '坐标格式转换，角度弧度格式转换,测量常用函数库
    '椭圆
    Public Const Beijing54MajorAxis As Long = 6378245
    Public Const Xian80MajorAxis As Long = 6378140
    Public Const WGS84 As Long = 6378137
    Public Const CGCS2000 As Long = 6378137
    ''' <summary>
    ''' Each eccentricity squared equals 2f − f² of the matching flattening, e.g. f = 1/298.3 =
    ''' 0.0033523299 gives 0.0067046597 − 0.0000112381 = 0.0066934216.
    ''' </summary>
    Public Const Beijing54EccentricitySquared = 0.006693421622966
    Public Const Xian80EccentricitySquared = 0.00669438499959
    Public Const Wgs84EccentricitySquared = 0.0066943799901413
    Public Const Cgcs2000EccentricitySquared = 0.0066943800229008
    Public Const Beijing54Flattening = 0.003352329869259135 ' 扁率	f-1 = 298.3		f = 1∕ 298.3 = 0.003352329869259135
    Public Const Xian80Flattening = 0.0033528131778969143
    Public Const Wgs84Flattening = 0.0033528106647474805
    Public Const Cgcs2000Flattening = 0.003352810681182319
    '常数
    Public Const pi = 3.14159265358979
    ''' <summary>
    ''' Equals pi/180; RadiansToDegreesFactor is its reciprocal, 180/pi.
    ''' </summary>
    Public Const DegreesToRadiansFactor = 0.017453292519943278
    Public Const RadiansToDegreesFactor = 57.29577951308238
    Public Const FalseEasting As Long = 500000
    ''' <summary>
    ''' Written by ComputeBearing in degrees 0–360; callers read it after the call.
    ''' </summary>
    Public AzimuthResult As Double
    '//////////////////////////////////////////////////////////////////////////
    Function PackedDmsToDegrees(ByVal p As Double) As Double
        '度分秒格式转换'[ddd.mmss4559]    to     [ddd.mmmmmm]
        PackedDmsToDegrees = Fix(p) + (Fix(p * 100 + 0.001) - Fix(p) * 100) / 60 + (p * 100 - Fix(p * 100 + 0.001)) / 36
    End Function
    ''' <summary>
    ''' Example 30.5125: fraction × 60 = 30.75 gives minutes 30 → 0.30, and 0.75 × 60 = 45 seconds →
    ''' 0.0045, so 30.3045. Unlike DegreesToPackedDms, no 0.001 is added before truncating minutes.
    ''' </summary>
    Function DegreesToPackedDmsTruncated(ByVal p As Double) As Double
        '度分秒格式转换'[ddd.mmmm]  to   [ddd.mmss4559]
        DegreesToPackedDmsTruncated = Fix(p) + Fix((p - Fix(p)) * 60) / 100 + ((p - Fix(p)) * 60 - Fix((p - Fix(p)) * 60)) * 60 / 10000
    End Function
    Function DegreesToRadians(ByVal aa As Double) As Double
        '度 到 弧度的转换
        DegreesToRadians = aa * DegreesToRadiansFactor
    End Function
    Function RadiansToDegrees(ByVal bb As Double) As Double
        '弧度 到度 的转换
        RadiansToDegrees = bb / DegreesToRadiansFactor

    End Function
    ''' <summary>
    ''' Example 30.5125: minutes Fix(30.75 + 0.001) = 30 → 0.30, then (0.3075 − 0.30) × 0.6 =
    ''' 0.0045, so 30.3045. The result is typed Object.
    ''' </summary>
    Function DegreesToPackedDms(ByVal Q As Double)
        'fn 度格式转换为度分秒函数()
        'QQQ.qqqqqq    to   QQQ.mmss4559
        DegreesToPackedDms = Fix(Q) + Fix((Q - Fix(Q)) * 60 + 0.001) / 100 + ((Q - Fix(Q)) * 0.6 - Fix((Q - Fix(Q)) * 60 + 0.001) / 100) * 0.6
    End Function
    ''' <summary>
    ''' Example 30.3045: minutes (3030 − 3000)/60 = 0.5, seconds 0.45/36 = 0.0125, so 30.5125; the
    ''' 0.001 keeps float error from dropping a whole minute.
    ''' </summary>
    Function fndeg(ByVal Q As Double)
        'fn 度分秒格式转换为度函数（）
        'QQQ.mmss4559 to  QQQ.qqqqqq
        fndeg = Fix(Q) + (Fix(Q * 100 + 0.001) - Fix(Q) * 100) / 60 + (Q * 100 - Fix(Q * 100 + 0.001)) / 36
    End Function
    Function RadiansToDegreesObject(ByVal Q As Double)
        'fn 弧度转换度函数（）
        RadiansToDegreesObject = Q * RadiansToDegreesFactor
    End Function
    Function DegreesToRadiansObject(ByVal Q As Double)
        'fn 度转换弧度函数（）
        DegreesToRadiansObject = Q / RadiansToDegreesFactor
    End Function
    Function CalculateAzimuth(ByVal dx As Double, ByVal dy As Double) As Double

         ' 根据坐标增量计算方位角，返回 0——360度
        Dim angle As Double
        Dim tan As Double

        ' A zero dx avoids division; the Atan result is then replaced by the 90/270 branches, and
        ' with both increments zero the result stays 0.
        If dx = 0 Then

            tan = dy

        Else

            tan = dy / dx

        End If
        ' Math.Atan returns −90..90 degrees, so the branches below add the quadrant offset.
        angle = Math.Atan(tan) * RadiansToDegreesFactor

        If dy > 0 And dx > 0 Then
            angle = angle
        Else
            ' Example dx = −1, dy = 1: Atan(−1) = −45, plus 180 gives 135.
            If dy > 0 And dx < 0 Then
                angle = angle + 180
            Else
                If dy < 0 And dx < 0 Then
                    angle = angle + 180
                Else
                    ' Example Atan = −30 in this quadrant becomes 330.
                    If dy < 0 And dx > 0 Then
                        angle = angle + 360
                    Else
                        If dy = 0 And dx > 0 Then
                            angle = 0
                        Else
                            If dy > 0 And dx = 0 Then
                                angle = 90
                            Else
                                If dy = 0 And dx < 0 Then
                                    angle = 180
                                Else
                                    If dy < 0 And dx = 0 Then
                                        angle = 270
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
        CalculateAzimuth = angle
    End Function
    ''' <summary>
    ''' alph is packed ddd.mmss and converted to radians, while beta goes straight to Math.Sin, so
    ''' it must already be radians.
    ''' </summary>
    Sub ComputeStationCoordinates(ByVal x As Double, ByVal y As Double, ByVal alph As Double, ByVal sd As Double, ByVal beta As Double, ByVal StH As Double, ByVal RrH As Double)
        Dim azimuth As Double = PackedDmsToDegrees(alph)
        azimuth = azimuth * pi / 180
        Dim heightDifference As Double
        Dim horizontalDistance As Double
        Dim stationX As Double = x + horizontalDistance * Math.Cos(azimuth)
        Dim stationY As Double = y + horizontalDistance * Math.Sin(azimuth)
        ' Slope distance times the sine of beta, plus StH, minus RrH.
        heightDifference = sd * Math.Sin(beta) + StH - RrH
    End Sub
    '//////////////////////////////////////////////////////////////////////////
    '    计算两点连线正方向角
    Sub ComputeBearing(ByVal X0 As Object, ByVal Y0 As Object, ByVal x1 As Object, ByVal y1 As Object)
        ' In VB.NET every name in this list is Double.
        Dim Dx, dy, D As Double '声明变量
        ' Any runtime error jumps to po and leaves AzimuthResult unchanged.
        On Error GoTo po
        dx = x1 - X0
        dy = y1 - Y0      '测出的两点相对坐标
        ' Double division does not throw: dx = 0 gives infinity and 90 degrees, and both
        ' increments zero gives NaN, which no branch replaces.
        D = Math.Atan(Math.Abs(dy) / Math.Abs(dx)) * 180 / pi
        ' Example dx = −3, dy = 3: D = 45, second quadrant gives 135.
        If dx > 0 And dy > 0 Then ' 第一象限
            D = D      '去象限 角不变
        End If
        If dx < 0 And dy > 0 Then '第二象限
            D = 180 - D
        End If
        If dx < 0 And dy < 0 Then ' 第三象限
            D = 180 + D
        End If
        If dx > 0 And dy < 0 Then  '第四象限
            D = 360 - D
        End If
        ' dy = 0 with dx > 0 needs no branch, since Atan(0) already gives 0.
        If dy = 0 And dx < 0 Then  '在轴上4种情况
            D = 180
        End If
        If dx = 0 And dy > 0 Then
            D = 90
        End If
        If dx = 0 And dy < 0 Then
            D = 270
        End If
        AzimuthResult = D '此处将D赋值给AzimuthResult
        Dim SD As Double  'sd 边长
        SD = Math.Sqrt(dx * dx + dy * dy) '两点距离


        Exit Sub
po:

    End Sub
    '//////////////////////////////////////////////////////////////////////////
    '度格式转换为度分秒格式函数（保留符号）

    Function DegreesToPackedDmsSigned(ByVal E As Double)
        Dim D As Double
        Dim AA As Double
        Dim B As Double
        Dim C As Double
        ' The sign is set aside because Int floors negatives downward; e.g. −30.5125 is built from
        ' 30.5125 and returns −30.3045.
        D = Math.Sign(E)
        E = Math.Abs(E)
        AA = Int(E)
        B = Int((E - AA) * 60)
        C = ((E - AA) * 60 - B) * 60
        DegreesToPackedDmsSigned = (AA + B / 100 + C / 10000) * D
    End Function
    ''' <summary>
    ''' Takes a packed ddd.mmss value; e.g. 30.3045 gives A = 30, B = 30 and dd = 45 seconds.
    ''' </summary>
    Function FormatDmsString(ByVal E As Double)
        Dim aa1, bb As String
        Dim C1 As String
        Dim A, B, D, dd, EE As Double
        Dim W As Double = Math.Sign(E)
        E = Math.Abs(E)
        A = Int(E)
        B = Int((E - A) * 100 + 0.01)
        dd = (E - A - B / 100) * 10000
        ' D is the count of second decimals and EE the seconds field width after the two integer
        ' digits.
        D = 5
        EE = D + 1
        If D = 0 Then EE = 0
        dd = Int(dd * 10 ^ D + 0.5) / 10 ^ D
        ' Rounding can give 60 seconds, which carries into minutes, and 60 minutes carries into
        ' degrees.
        If dd = 60 Then
            dd = 0
            B = B + 1
        End If
        If B = 60 Then
            B = 0
            A = A + 1
        End If
check1:
        If A >= 360 Then A = A - 360 : GoTo check1
        ' Str reserves a leading space for the sign of non-negative numbers, which the Mid calls
        ' below strip.
        aa1 = Str(A)
        bb = Str(B)
        C1 = Str(CDec(dd))
        C1 = Mid(C1, 2, Len(C1) - 1)
        If Int(dd) < 10 Then C1 = "0" + C1
        If Int(dd) = 0 And dd > 0 Then C1 = "0" + C1
        If Int(dd) - dd = 0 Then C1 = C1 + "."
        C1 = C1 + "0000000000"
        ' Example 45 becomes "45." then padded and cut to "45.00000".
        C1 = Mid(C1, 1, 2 + EE)
        ' Str(5) is " 5", which becomes "05"; " 30" keeps its last two characters.
        If Len(bb) = 2 Then bb = "0" + Microsoft.VisualBasic.Right(bb, 1)
        bb = Microsoft.VisualBasic.Right(bb, 2)
        ' Padding makes Mid return a three-character field: 5 gives "  5", 30 gives " 30", 120
        ' gives "120".
        If Len(aa1) = 3 Then aa1 = " " + aa1
        If Len(aa1) < 3 Then aa1 = "  " + aa1
        aa1 = Mid(aa1, 2, 3)
        If W < 0 Then aa1 = "-" + aa1
        FormatDmsString = aa1 + "°" + bb + "′" + C1 + "″"
        Return FormatDmsString
    End Function
    ''' <summary>
    ''' Planar distance between (R1, w1) and (R2, w2); e.g. (3, 4) and (0, 0) give 5.
    ''' </summary>
    Function fndel(ByVal R1 As Double, ByVal R2 As Double, ByVal w1 As Double, ByVal w2 As Double) As Double
        Return Math.Sqrt(Math.Pow((R1 - R2), 2) + Math.Pow((w1 - w2), 2))
    End Function
End Module
