' Converts a survey file's plane coordinates (x, y) to latitude and longitude and back, checks the
' result against the file's own latitude and longitude, and writes a text report. ButtonOpen_Click
' loads the file into the text boxes and sets the shared fields xitong and jingdulo.
' ButtonJiSuan_Click reads the points back from TextBoxPN and chooses the ellipsoid from the
' selected radio button through ZBXitong. It then runs an inverse series (x, y to B, L) and a
' forward series (B, L to x, y), compares side lengths and azimuths measured from point 1, and
' saves the report next to the opened file before showing it in Notepad. ButtonSave_Click writes
' the boxes back out in the layout that ButtonOpen_Click reads.
Imports System.IO

Public Class CoordinateCompatibilityForm

    ''' <summary>
    ''' xa and ya hold the computed plane position of point 1, which serves as the origin when the
    ''' points are scaled and rotated in ButtonJiSuan_Click.
    ''' </summary>
    Dim xa, ya, TA As Double
    ''' <summary>
    ''' Both fields are first set by ButtonOpen_Click from the file's fourth line;
    ''' ButtonJiSuan_Click then replaces xitong from the radio buttons and jingdulo from ComboBox1.
    ''' </summary>
    Dim xitong As String            ' 坐标系统
    Dim jingdulo As Double          ' 椭球带中央子午线经度

    '文件保存途径
    Dim FileName, FilePath As String

    Private Sub CoordinateCompatibilityForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '中央经度下拉表
        Dim k As Double
        ' The list starts at 72 because k is raised by 3 before each Add; the loop stops after
        ' adding 138, so the list holds 72, 75, …, 138, which is 23 meridians, matching the range
        ' ButtonJiSuan_Click accepts.
        k = 69.0#
        Do
            k = k + 3.0#
            ComboBox1.Items.Add(k)
        Loop Until k = 138
    End Sub

    Private Sub ButtonOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOpen.Click
        '打开文件
        Dim i, N As Integer
        Dim a, b As String
        Dim FileReader As System.IO.StreamReader = Nothing
        Try
            OpenFileDialog1.Title = "请选择要转换的坐标文件"
            OpenFileDialog1.Filter = "文本文件(*.txt)|*.txt|数据文件(*.dat)|*.dat|所有文件(*.*)|*.*"
            OpenFileDialog1.FilterIndex = 1
            OpenFileDialog1.ReadOnlyChecked = False
            OpenFileDialog1.RestoreDirectory = True
            OpenFileDialog1.FileName = ""
            If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' 是合法的已知坐标文件, 显示在对话框中
                FilePath = Path.GetDirectoryName(OpenFileDialog1.FileName)
                FileName = OpenFileDialog1.FileName
                ' The file is decoded as GB2312. Its layout is: a title line, the calculator line,
                ' the point count N, a "system,meridian" line, then N point lines of the form
                ' name,x,y,B,L.
                FileReader = New System.IO.StreamReader(FileName, System.Text.Encoding.GetEncoding("gb2312"))
                Dim data As String
                'First line is title
                data = FileReader.ReadLine()
                a = data
                TestAreaBox.Text = a
                'Second line is calculator name
                data = FileReader.ReadLine()
                a = data
                CalculatorNameBox.Text = a
                TextBoxN.Text = FileReader.ReadLine()      '记录点数
                ' Val gives 0 for a blank or non-numeric count, so the loop below then reads no
                ' point lines.
                N = Val(TextBoxN.Text)

                '读坐标系统与基准
                Dim dzjz() As String
                ' A line with no comma leaves dzjz with one element, so dzjz(1) throws; the Catch
                ' below then clears the boxes and reports a bad file.
                dzjz = Split(FileReader.ReadLine(), ",")   ' 坐标, 中央子午线
                xitong = dzjz(0) : jingdulo = dzjz(1)
                If xitong = "54" Then
                    RadioButton1.Checked = True
                ElseIf xitong = "80" Then
                    RadioButton2.Checked = True
                ElseIf xitong = "84" Then
                    RadioButton3.Checked = True
                ElseIf xitong = "2000" Or UCase(xitong) = "2K" Then
                    ' A system code other than 54, 80, 84, 2000 or 2K leaves the radio buttons as
                    ' they were.
                    RadioButton4.Checked = True
                End If
                ComboBox1.Text = jingdulo

                ' 读点成果
                TextBoxPN.Text = ""
                For i = 1 To N
                    data = FileReader.ReadLine()
                    b = data
                    ' Point lines are copied verbatim; parsing into fields happens only in
                    ' ButtonJiSuan_Click.
                    TextBoxPN.Text = TextBoxPN.Text + b + vbCrLf
                Next
                FileReader.Close()
            End If
        Catch ex As Exception
            ButtonClear_Click(sender, e)
            MessageBox.Show(Me, "打开的坐标文件格式错误，请检查文件是否正确！", "错误文件信息", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If FileReader IsNot Nothing Then FileReader.Close()
            ' With no arguments, FileClose closes every file opened through FileOpen.
            FileClose()
        End Try

    End Sub

    Private Sub ButtonSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSave.Click
        Try
            SaveFileDialog1.Title = "保存坐标兼容性检验成果文件"
            SaveFileDialog1.Filter = "文本文件(*.txt)|*.txt|数据文件(*.dat)|*.dat|所有文件(*.*)|*.*"
            SaveFileDialog1.FileName = ""
            FileName = SaveFileDialog1.FileName ' 记录文件名
            Dim Amacro As String
            Amacro = ""
            ' The text is built in the same line order that ButtonOpen_Click reads, so a saved
            ' file can be opened again.
            Amacro = Amacro + TestAreaBox.Text + vbCrLf              '测区编号
            Amacro = Amacro + CalculatorNameBox.Text + vbCrLf        '计算者
            Amacro = Amacro + TextBoxN.Text + vbCrLf                 '点数记录
            If RadioButton1.Checked Then Amacro = Amacro + "54, " + ComboBox1.Text + vbCrLf
            If RadioButton2.Checked Then Amacro = Amacro + "80, " + ComboBox1.Text + vbCrLf
            If RadioButton3.Checked Then Amacro = Amacro + "84, " + ComboBox1.Text + vbCrLf
            ' The system line is written as code, comma, space, meridian (for example "80, 114"),
            ' one line per checked radio button.
            If RadioButton4.Checked Then Amacro = Amacro + "2000, " + ComboBox1.Text + vbCrLf
            Amacro = Amacro + TextBoxPN.Text                         '点成果
            If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                My.Computer.FileSystem.WriteAllText(SaveFileDialog1.FileName, Amacro, False)
            End If
        Catch ex As Exception
            MessageBox.Show(Me, ex.Message, "错误提示", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub ButtonJiSuan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonJiSuan.Click
        ' 500000 m is the false easting: it is removed from y before the inverse series and added
        ' back after the forward series.
        Dim yOffset As Long = 500000
        Try
            If TestAreaBox.Text = "" Then
                MsgBox("【测区编号】不能为空，请输入！ ", 48 + 0, "提示信息")
                TestAreaBox.Focus()
                Exit Sub
            End If
            If CalculatorNameBox.Text = "" Then
                MsgBox("【计算者】不能为空，请输入！ ", 48 + 0, "提示信息")
                CalculatorNameBox.Focus()
                Exit Sub
            End If
            If TextBoxN.Text = "" Then
                MsgBox("【点数】不能为空，请输入！ ", 48 + 0, "提示信息")
                TextBoxN.Focus()
                Exit Sub
            End If
            '
            '变量
            Dim f As Double
            Dim M1, N1, J0, N0 As Double
            Dim B1, B2, B3, B4 As Double                '计算子午线弧长系数
            Dim h, h1, h2, h3 As Double                 '迭代前后值
            Dim B0, l0, sinB0, cos1B0, slt, sk, tanB0 As Double
            Dim etaA2 As Double
            Dim A0, A1, A2, A3, A4, A5 As Double
            Dim Brad, lrad, Bt, Lt As Double
            Dim i, k, N As Integer
            Dim jyxm, jsz, lcm As String
            Dim pn(), SplitStr() As String
            Dim x(), y(), b(), l() As Double
            Dim c(), fm(), g(), xpn(), ypn(), xt(), yt(), lpn(), bpn() As Double
            Dim Bc(), Lc(), fx(), fy(), In1(), hms(), ufvu(), lk(), ufv() As Double
            Dim df, dm, ds As Double
            Dim jd1, jm1, js1, jd2, jm2, js2 As Double
            Dim dx, dy, U, vt As Double
            ' The ellipsoid is chosen from the radio buttons at this point, not from the code read
            ' from the file.
            ZBXitong()
            '椭球参数
            Dim e2, e12, a As Double
            jingdulo = Val(ComboBox1.Text)
            ' Accepts meridians from 72 through 138, the range offered by the drop-down list.
            If jingdulo < 72 Or jingdulo = 0 Or jingdulo > 138 Then
                MsgBox("请正确输入原投影带中央子午线经度 L1 ", 48 + 0, "提示信息")
                ComboBox1.Focus()
                Exit Sub
            End If
            jyxm = TestAreaBox.Text                      '测区编号
            jsz = CalculatorNameBox.Text                 '计算者
            N = Val(TextBoxN.Text)                      '点数记录
            '
            ReDim pn(N), x(N), y(N), b(N), l(N)
            '
            For i = 1 To N
                ' Point i comes from line i-1 of TextBoxPN. A line with fewer than five
                ' comma-separated fields throws, and the outer Catch shows the message.
                Dim tmp1 As String = TextBoxPN.Lines(i - 1).ToString()
                SplitStr = tmp1.Split(","c)
                pn(i) = SplitStr(0)          ' 点名
                x(i) = Val(SplitStr(1))      ' 已知点纵坐标
                y(i) = Val(SplitStr(2))      ' 已知点横坐标
                b(i) = Val(SplitStr(3))      ' 纬度
                l(i) = Val(SplitStr(4))      ' 经度
            Next
            '
35:         ReDim c(N), fm(N), g(N), xpn(N), ypn(N), xt(N), yt(N), lpn(N), bpn(N), Bc(N), Lc(N), fx(N), fy(N), In1(N), hms(N), ufvu(N), lk(N), ufv(N)

            f = jingdulo
            df = Fix(f)                                     ' f的度
            ' The meridian is treated as packed degrees.minutes.seconds. For 114.30 this gives df
            ' = 114 and dm = Fix(30 + 1e-12) = 30. The tiny addend stops a binary value just under
            ' 30 from being cut to 29.
            dm = Fix((f - df) * 100 + 0.000000000001)       ' f的分
            ds = (f * 100 - Fix(f * 100)) * 100             ' f的秒
            jd1 = df : jm1 = dm : js1 = ds                  ' 将度分秒结果赋值
            '
            '设置椭球参数:
            ' 用54系的xt, 54北京坐标的参数;
            ' 用80系的xt, 80系的坐标参数;
            '用84系的xt, 84系的椭球参数;
            '用2000系的xt, 2000国家大地坐标系的椭球参数;
40:         If xitong = "54" Then
                ' Each pair sets the ellipsoid's semi-major axis a in metres and its squared first
                ' eccentricity e2, as used in the curvature formulas below.
                a = 6378245.0#              ' a 参数
                e2 = 0.006693421622966      ' e2 参数
            ElseIf xitong = "80" Then
                a = 6378140.0#
                e2 = 0.00669438499959
            ElseIf xitong = "84" Then
                a = 6378137.0#
                e2 = 0.0066943799901413
            ElseIf xitong = "2000" Or xitong = "2K" Then
                a = 6378137.0#
                e2 = 0.0066943800229008
            End If
            '-----------------------
            '计算子午线弧长的系数
            '-----------------------
            B1 = 1 + 3 * e2 / 4 + 45 * e2 ^ 2 / 64 + 350 * e2 ^ 3 / 512 + 11025 * e2 ^ 4 / 16384
            ' These are the series coefficients in e2 for meridian arc length. With the values M1
            ' to N0 below, the arc to latitude B is M1·B − N1·sin2B + J0·sin4B − N0·sin6B, as
            ' evaluated for Xm in the forward loop.
            B2 = 3 * e2 / 4 + 60 * e2 ^ 2 / 64 + 525 * e2 ^ 3 / 512 + 17640 * e2 ^ 4 / 16384
            B3 = 15 * e2 ^ 2 / 64 + 210 * e2 ^ 3 / 512 + 8820 * e2 ^ 4 / 16384
            B4 = 35 * e2 ^ 3 / 512 + 2520 * e2 ^ 4 / 16384
            '-----------------------
            '计算子午线弧长的系数
            '-----------------------
            M1 = a * (1 - e2) * B1
            ' Each coefficient is scaled by a(1 − e2) so that the arc comes out in metres.
            N1 = a * (1 - e2) * B2 / 2
            J0 = a * (1 - e2) * B3 / 4
50:         N0 = a * (1 - e2) * B4 / 6
            '------------------------------------------------------
            '(x,y)->(B,l)
            '由x迭代求出B0值
            '------------------------------------------------------
60:         For i = 1 To N
                ' Inverse step. The footpoint latitude h is found by fixed-point iteration of h =
                ' (x + N1·sin2h − J0·sin4h + N0·sin6h)/M1, starting from 0. It runs exactly six
                ' passes, with no convergence test.
                B0 = x(i)
                l0 = y(i)
                l0 = l0 - yOffset
                k = 0          '迭代次数记录
                h = 0.0#
                h1 = DegreesToRadiansObject(M1)
                Do
                    h2 = N1 * Math.Sin(2 * DegreesToRadiansObject(h)) - J0 * Math.Sin(4 * DegreesToRadiansObject(h)) + N0 * Math.Sin(6 * DegreesToRadiansObject(h))
                    h3 = Int(h)
                    ' Subtracting h3 here and adding it back on the next line cancel out, so each
                    ' pass sets h to (B0 + h2)/h1.
                    h = (B0 + h2) / h1 - h3
                    h = h3 + h
                    k = k + 1
                Loop Until k = 6
                sinB0 = Math.Sin(DegreesToRadiansObject(h))
                cos1B0 = Math.Cos(DegreesToRadiansObject(h))
                tanB0 = Math.Tan(DegreesToRadiansObject(h))
                e12 = e2 / (1 - e2)
                etaA2 = e12 * cos1B0 ^ 2
                ' slt is the prime-vertical radius N and sk is the meridian radius M, both at the
                ' footpoint latitude. A0 to A5 are the inverse Gauss–Krüger series terms in the
                ' eastward distance l0.
                slt = a / Math.Sqrt(1 - e2 * sinB0 ^ 2)             ' N
                sk = a * (1 - e2) / Math.Sqrt((1 - e2 * sinB0 ^ 2) ^ 3)
                A0 = 1 / (slt * cos1B0)
                A1 = tanB0 / (2 * sk * slt)
                A2 = (1 + 2 * tanB0 ^ 2 + etaA2) / (6 * slt ^ 3 * cos1B0)
                A3 = tanB0 * (5 + 3 * tanB0 ^ 2 + etaA2 - 9 * etaA2 * tanB0 ^ 2) / (24 * sk * slt ^ 3)
                A4 = (5 + 28 * tanB0 ^ 2 + 24 * tanB0 ^ 4 + 6 * etaA2 + 8 * etaA2 * tanB0 ^ 2) / (120 * slt ^ 5 * cos1B0)
                A5 = tanB0 * (61 + 90 * tanB0 ^ 2 + 45 * tanB0 ^ 4) / (720 * sk * slt ^ 5)
                Brad = DegreesToRadiansObject(h) - A1 * l0 ^ 2 + A3 * l0 ^ 4 - A5 * l0 ^ 6
                Bt = RadiansToDegreesObject(Brad)
                '
                lrad = A0 * l0 - A2 * l0 ^ 3 + A4 * l0 ^ 5
                ' The series gives longitude relative to the central meridian, so fndeg(jingdulo)
                ' is added to it.
                Lt = RadiansToDegreesObject(lrad) + fndeg(jingdulo)
                Bc(i) = Bt
                Lc(i) = Lt
70:
            Next
            ' 按已知点经纬度差推算
            For i = 1 To N - 1
                Dim lti, bti As Double
                ' Only point 1 keeps its converted position. Each later point gets point 1's
                ' result plus the difference between its own known B or L and point 1's, both
                ' passed through fndeg.
                bti = fndeg(b(i + 1)) - fndeg(b(1))
                lti = fndeg(l(i + 1)) - fndeg(l(1))
                Bc(i + 1) = Bc(1) + bti
                Lc(i + 1) = Lc(1) + lti
            Next
100:        f = jingdulo
            df = Fix(f)                                     ' f的度
            dm = Fix((f - df) * 100 + 0.000000000001)       ' f的分
            ds = (f * 100 - Fix(f * 100)) * 100             ' f的秒
            jd2 = df : jm2 = dm : js2 = ds                  ' 将度分秒结果赋值
            '
            '(B,L)->(x,y) 高斯平面坐标
            For i = 1 To N
                Dim Bi, Li, Li1, sinBi, cosBi, tanBi, eta2, Nb, Mb, Xm, xx, yy As Double
                Bi = Bc(i) : Li1 = Lc(i)
                ' Li is the longitude difference from the central meridian, in the same units the
                ' series expects. Nb and Mb are the two radii of curvature at Bi.
                Li = DegreesToRadiansObject(Li1 - fndeg(jingdulo))   ' 经差
                sinBi = Math.Sin(DegreesToRadiansObject(Bi))
                cosBi = Math.Cos(DegreesToRadiansObject(Bi))
                tanBi = Math.Tan(DegreesToRadiansObject(Bi))
                e12 = e2 / (1 - e2)
                eta2 = e12 * cosBi ^ 2
                Nb = a / Math.Sqrt(1 - e2 * sinBi ^ 2)                          '卯酉圈上的曲率半径
                Mb = a * (1 - e2) / Math.Sqrt((1 - e2 * sinBi ^ 2) ^ 3)         '子午线上的曲率半径
                Xm = M1 * DegreesToRadiansObject(Bi) - N1 * Math.Sin(2 * DegreesToRadiansObject(Bi)) + J0 * Math.Sin(4 * DegreesToRadiansObject(Bi)) - N0 * Math.Sin(6 * DegreesToRadiansObject(Bi))
                A0 = Nb * cosBi
                A1 = Nb / 2 * tanBi * cosBi ^ 2
                A2 = Nb / 6 * (1 - tanBi ^ 2 + eta2) * cosBi ^ 3
                A3 = Nb / 24 * tanBi * (5 - tanBi ^ 2 + 9 * eta2 + 4 * eta2 ^ 2) * cosBi ^ 4
                A4 = Nb / 120 * (5 - 18 * tanBi ^ 2 + tanBi ^ 4 + 14 * eta2 - 58 * eta2 * tanBi ^ 2) * cosBi ^ 5
                A5 = Nb / 720 * tanBi * (61 - 58 * tanBi ^ 2 + tanBi ^ 4 + 270 * eta2 - 330 * eta2 * tanBi ^ 2) * cosBi ^ 6
                xx = Xm + A1 * Li ^ 2 + A3 * Li ^ 4 + A5 * Li ^ 6               ' x 值
                ' The forward series gives northing from the meridian arc Xm plus even powers of
                ' Li, and easting from odd powers of Li plus the false easting.
                yy = A0 * Li + A2 * Li ^ 3 + A4 * Li ^ 5 + yOffset              ' y 值
                xt(i) = xx
                yt(i) = yy
110:
            Next
            ' 推算边长与方位角
120:        For i = 1 To N - 1
                ' Lengths and azimuths are all measured from point 1, so index 1 of lpn and bpn
                ' stays 0. For example, dx = 300 and dy = 400 give a length of 500.
                dx = xt(i + 1) - xt(1)
                dy = yt(i + 1) - yt(1)
                lpn(i + 1) = Math.Sqrt(dx * dx + dy * dy)
                bpn(i + 1) = CalculateAzimuth(dx, dy)
130:
            Next
            ' 已知边长与方位角
            For i = 1 To N - 1
                dx = x(i + 1) - x(1)
                dy = y(i + 1) - y(1)
                lk(i + 1) = Math.Sqrt(dx * dx + dy * dy)
                ufv(i + 1) = CalculateAzimuth(dx, dy)
            Next
            '
            For i = 2 To N
                Dim dv As Double
                ' U is the scale factor, known length over computed length. After the loop it
                ' holds the value for point N.
                U = lk(i) / lpn(i)
                dv = lpn(i) - lk(i)
                dv = Math.Round(Math.Abs(dv * 1000)) / 1000
                ' dv is the length difference rounded to the millimetre. For example, lpn =
                ' 1000.000 and lk = 999.990 give dv = 0.010, so In1 = 100000, printed as the 1/fs
                ' column.
                In1(i) = Math.Round(lpn(i) * 1000) / 1000 / dv    ' 相对精度
                ufvu(i) = bpn(i) - ufv(i)                          ' 推算边与已知边的方位角差
                ' Keeps the azimuth difference within −180 to 180. For example, 359.5 − 0.5 = 359
                ' becomes −1.
                If ufvu(i) > 180.0# Then ufvu(i) = ufvu(i) - 360.0#
                If ufvu(i) < -180.0# Then ufvu(i) = ufvu(i) + 360.0#
                hms(i) = DegreesToPackedDms(ufvu(i))
                ' The absolute value is split into degrees, minutes and seconds, so c, fm and g
                ' carry no sign.
                f = Math.Abs(hms(i))
                df = Fix(f)
                dm = Fix((f - df) * 100 + 0.000000000001)      ' f的分
                ds = (f * 100 - Fix(f * 100)) * 100             ' f的秒
                c(i) = df : fm(i) = dm : g(i) = ds
            Next
            xa = xt(1) : ya = yt(1) ' 坐标原点定位基准点
            For i = 1 To N
                If Math.Sign(ufvu(i)) = -1 Then vt = 360.0# + ufvu(i)
                If Math.Sign(ufvu(i)) = 1 Then vt = 360.0# - ufvu(i)
                dx = xt(i) - xt(1) : dy = yt(i) - yt(1)
                ' Each computed point is scaled by U and rotated by vt about point 1's computed
                ' position, which is held in xa and ya.
                xpn(i) = xa + U * dx * Math.Cos(DegreesToRadiansObject(vt)) - U * dy * Math.Sin(DegreesToRadiansObject(vt))
                ypn(i) = ya + U * dx * Math.Sin(DegreesToRadiansObject(vt)) + U * dy * Math.Cos(DegreesToRadiansObject(vt))
            Next
            '' 坐标差计算
140:        For i = 1 To N
                ' fx and fy are computed minus known coordinates. They are 0 for point 1 only if
                ' its round trip through the two series is exact.
                fx(i) = xt(i) - x(i)
                fy(i) = yt(i) - y(i)
150:
            Next
            '
            lcm = If(FilePath, My.Computer.FileSystem.SpecialDirectories.MyDocuments) + "\" + TestAreaBox.Text + ".TXT"
            Dim zbxt As String
            Dim AS1 As Double
            ' 输出处理：
            zbxt = ""
            zbxt = zbxt + Space(17) + "■ ■  已 知 坐 标 兼 容 性 检 验 报 告  ■ ■" + vbCrLf
            zbxt = zbxt + Space(17) + StrDup(46, "=") + vbCrLf + vbCrLf
            zbxt = zbxt + Space(4) + "检验项目：" + jyxm + vbCrLf
            zbxt = zbxt + StrDup(39, "─") + vbCrLf
            ' xitong is compared with numbers here, so the string set by ZBXitong is converted for
            ' the comparison.
            If xitong = 54 Then zbxt = zbxt + Space(27) + "1954 年 北 京 坐 标 系" + vbCrLf
            If xitong = 80 Then zbxt = zbxt + Space(29) + "1980 西 安 坐 标 系" + vbCrLf
            If xitong = 84 Then zbxt = zbxt + Space(31) + "WGS-84 坐 标 系" + vbCrLf
            If xitong = "2000" Or xitong = "2K" Then zbxt = zbxt + Space(25) + "2000 国 家 大 地 坐 标 系" + vbCrLf
            zbxt = zbxt + Space(23) + "中央子午线经度: L = " + Format(jd1, "##°") + Format(jm1, "00′") + Format(js1, "00″") + vbCrLf
            zbxt = zbxt + vbCrLf
            zbxt = zbxt + Space(1) + "点 名" + Space(9) + "X1(m)" + Space(10) + "Y1(m)" + Space(8) + "GX(m)" + Space(10) & "GY(m)" + vbCrLf
            zbxt = zbxt + StrDup(39, "─") + vbCrLf
            For i = 1 To N
                ' LSet pads the point name to 12 columns so that the coordinate columns line up
                ' under the headings.
                zbxt = zbxt + Space(1) + LSet(pn(i), 12) + Format(x(i), "######0.0000")
                zbxt = zbxt + Space(4) + Format(y(i), "#####0.0000")
                zbxt = zbxt + Space(4) + Format(xt(i), "######0.0000")
                zbxt = zbxt + Space(4) + Format(yt(i), "#####0.0000") + vbCrLf
            Next
            zbxt = zbxt + vbCrLf + vbCrLf
            zbxt = zbxt + Space(29) + "坐标原点定位基准点: " + pn(1) + vbCrLf + vbCrLf
            zbxt = zbxt + Space(1) + "点 名" + Space(10) + "fx(m)" + Space(3) + "fy(m)" + Space(4) + "D(m)" & Space(6) & "GD(m)" + Space(4) & "1/fs" + Space(8) & "T(dms)" + vbCrLf
            zbxt = zbxt + StrDup(39, "─") + vbCrLf
            For i = 2 To N
                zbxt = zbxt + Space(1) + LSet(pn(i), 12)
                If (Math.Sign(fx(i)) = -1) Then
                    ' Non-negative misclosures get an explicit "+" so that both signs line up when
                    ' right-aligned in 8 columns.
                    zbxt = zbxt + RSet(Format(fx(i), "#0.0000"), 8)
                Else
                    zbxt = zbxt + RSet(Format(fx(i), "+###0.0000"), 8)
                End If
                If (Math.Sign(fy(i)) = -1) Then
                    zbxt = zbxt + RSet(Format(fy(i), "#0.0000"), 8)
                Else
                    zbxt = zbxt + RSet(Format(fy(i), "+###0.0000"), 8)
                End If
                zbxt = zbxt + RSet(Format(lk(i), "#0.000"), 10)
                zbxt = zbxt + RSet(Format(lpn(i), "#0.000"), 10)
                zbxt = zbxt + RSet(Format(In1(i), "#######"), 8)
                zbxt = zbxt + RSet(Format(c(i), "#0"), 5) & "°"
                zbxt = zbxt + Format(fm(i), "00") & "′"
                zbxt = zbxt + Format(g(i), "00.00") & "″" + vbCrLf
            Next
            zbxt = zbxt + StrDup(39, "━") + vbCrLf
            zbxt = zbxt + Space(3) + "计算者：" + jsz + Space(25) & "计算日期时间: " + FormatDateTime(Now, DateFormat.LongDate) & Space(1) + FormatDateTime((Now), DateFormat.LongTime)

            '输出
            Dim myStreamWriter As StreamWriter
            myStreamWriter = New StreamWriter(lcm, False)
            myStreamWriter.WriteLine(zbxt)
            myStreamWriter.Close()
            myStreamWriter = Nothing
            ' After the file has been written and closed, Notepad opens it; the returned process
            ' ID is not used.
            AS1 = Shell("notepad.exe """ & lcm & """", AppWinStyle.NormalFocus)
        Catch exp As Exception
            MessageBox.Show(exp.Message, "错误提示", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub ButtonClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClear.Click
        '清空
        TestAreaBox.Text = ""
        CalculatorNameBox.Text = ""
        TextBoxN.Text = ""
        TextBoxPN.Text = ""
    End Sub

    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        Me.Close()
    End Sub

    Private Sub ZBXitong()
        '坐标系统
        If RadioButton1.Checked Then
            ' Integer codes are stored in the String field as "54", "80", "84" or "2000". If no
            ' button is checked, xitong keeps its earlier value.
            xitong = 54
        ElseIf RadioButton2.Checked Then
            xitong = 80
        ElseIf RadioButton3.Checked Then
            xitong = 84
        ElseIf RadioButton4.Checked Then
            xitong = 2000
        End If
    End Sub

End Class
