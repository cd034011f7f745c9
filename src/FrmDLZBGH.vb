' Converts survey points from one Gauss-Krüger zone to another and then into a local grid whose
' lengths are reduced to an average elevation surface, and writes the result as a text report.
' Open copies a coordinate file into the form's text boxes and combo boxes, and Save writes the
' same layout back. The calculate button reads only those controls, never the file. It runs in a
' fixed order: inverse projection with central meridian L1 to latitude and longitude, forward
' projection with L2, lookup of the origin by point name, per-line scale and length reduction
' chosen by the control parameter, then a shift and optional rotation onto the local origin.
' FilePath, set only by Open, picks the report folder; xitong, jingdulo1 and jingdulo2 are
' overwritten both by Open and by the calculation.
Imports System.IO

Public Class FrmDLZBGH

    ''' <summary>
    ''' Set by Open to the chosen file; Save later assigns it the dialog's empty default name.
    ''' </summary>
    Dim FileName As String
    ''' <summary>
    ''' Stays Nothing until a file has been opened; the report is written into this folder, or into
    ''' My Documents while it is Nothing.
    ''' </summary>
    Dim FilePath As String
    Dim xitong As String
    ''' <summary>
    ''' L1 and L2 are kept in packed form: whole degrees, then two digits of minutes and then
    ''' seconds after the decimal point, as the splits in the calculation show.
    ''' </summary>
    Dim jingdulo1 As Double
    Dim jingdulo2 As Double

    Private Sub FrmDLZBGH_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' GroupBox3 starts disabled to match the unchecked CheckBox1; CheckBox1_CheckedChanged
        ' keeps the two in step afterwards.
        GroupBox3.Enabled = False
        Dim i As Double
        i = 69
        Do
            ' i is raised by 3 before each Add, so 69 itself is never listed: the lists get 72,
            ' 75, …, 138, which is 23 values, and the loop stops right after 138 is added.
            i = i + 3
            ComboBox1.Items.Add(i)
            ComboBox2.Items.Add(i)
        Loop Until i = 138
    End Sub

    Private Sub ButtonOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOpen.Click
        Dim Sr As System.IO.StreamReader = Nothing
        Try

            '设置文件筛选器  
            OpenFileDialog1.Title = "请选择要转换的坐标文件"
            OpenFileDialog1.Filter = "文本文件(*.txt)|*.txt|数据文件(*.dat)|*.dat|所有文件(*.*)|*.*"
            OpenFileDialog1.FilterIndex = 1   '设置默认文件类型显示顺序  
            OpenFileDialog1.ReadOnlyChecked = False   '默认复选框是否为只读方式  
            OpenFileDialog1.RestoreDirectory = True   '对话框关闭前是否还原当前目录  
            OpenFileDialog1.FileName = ""   '设置默认文件名  
            If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                FilePath = Path.GetDirectoryName(OpenFileDialog1.FileName)
                FileName = OpenFileDialog1.FileName
                ' The file is decoded as GB2312, so Chinese names and labels in it are read
                ' correctly.
                Sr = New System.IO.StreamReader(FileName, System.Text.Encoding.GetEncoding("gb2312"))
                Dim cqbh As String
                Dim JSZ As String
                Dim Str2() As String
                cqbh = Sr.ReadLine()
                TextBoxCQName.Text = Trim(cqbh)
                JSZ = Sr.ReadLine()
                TextBoxJSZ.Text = Trim(JSZ)
                TextBoxN.Text = Sr.ReadLine()
                Dim n As Integer
                ' Val returns 0 for a non-numeric count, in which case no point lines are read
                ' below.
                n = Val(TextBoxN.Text)
                ' A line with fewer than three comma fields raises an index error here, and a
                ' non-numeric L1 or L2 fails the implicit conversion to Double; both end in the
                ' Catch below.
                Str2 = Split(Sr.ReadLine(), ",")
                xitong = Trim(Str2(0))
                jingdulo1 = Str2(1)
                jingdulo2 = Str2(2)
                '-------------------------------坐标系统
                If xitong = "54" Then
                    RadioButton1.Checked = True
                ElseIf xitong = "80" Then
                    RadioButton2.Checked = True
                ElseIf xitong = "84" Then
                    RadioButton3.Checked = True
                ElseIf xitong = "2000" Or UCase(xitong) = "2K" Then
                    RadioButton4.Checked = True
                End If
                '------------------------------经度
                ComboBox1.Text = Trim(jingdulo1)
                ComboBox2.Text = Trim(jingdulo2)
                '---------------------------------------------
                Str2 = Split(Sr.ReadLine(), ",")
                TextBoxZBYD.Text = Trim(Str2(0))
                TextBoxH.Text = Trim(Str2(1))
                ComboBox3.Text = Trim(Str2(2))
                Dim i2 As Integer
                Dim sjx As String
                ' Only n point lines are read, and they replace what TextBoxPn held.
                TextBoxPn.Text = ""
                ' When the file holds fewer than n point lines, ReadLine returns Nothing, which
                ' concatenates as empty, so only a bare line break is added.
                For i2 = 1 To n
                    sjx = Sr.ReadLine()
                    TextBoxPn.Text = TextBoxPn.Text & sjx & Chr(13) & Chr(10)
                Next i2
                Sr.Close()
            End If
        Catch ex As Exception
            ' Any failure closes the reader, wipes every input already filled through
            ' ButtonClear_Click, and shows a single format message.
            If Sr IsNot Nothing Then Sr.Close()
            FileClose()
            ButtonClear_Click(sender, e)
            MessageBox.Show(Me, "打开的坐标文件格式错误，请检查文件是否正确！", "错误文件信息", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End Try

    End Sub

    ''' <summary>
    ''' The text is built in the same order and layout that Open reads, so a saved file can be
    ''' reopened; it is written only if the dialog returns OK, and append False replaces an existing
    ''' file.
    ''' </summary>
    Private Sub ButtonSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSave.Click
        Try
            SaveFileDialog1.Title = "保存坐标兼容性检验成果文件"
            SaveFileDialog1.Filter = "文本文件(*.txt)|*.txt|数据文件(*.dat)|*.dat|所有文件(*.*)|*.*"
            SaveFileDialog1.FileName = ""
            FileName = SaveFileDialog1.FileName
            Dim wandai As String
            wandai = ""
            wandai = wandai & TextBoxCQName.Text & Chr(13) & Chr(10)
            wandai = wandai & TextBoxJSZ.Text & Chr(13) & Chr(10)
            wandai = wandai & TextBoxN.Text & Chr(13) & Chr(10)
            If RadioButton1.Checked Then
                ' Fields are separated with ", "; Open trims the spaces away again when it reads
                ' them.
                wandai = wandai & "54, " & ComboBox1.Text & ", " & ComboBox2.Text & Chr(13) & Chr(10)
            End If
            If RadioButton2.Checked Then
                wandai = wandai & "80, " & ComboBox1.Text & ", " & ComboBox2.Text & Chr(13) & Chr(10)
            End If
            If RadioButton3.Checked Then
                wandai = wandai & "84, " & ComboBox1.Text & ", " & ComboBox2.Text & Chr(13) & Chr(10)
            End If
            If RadioButton4.Checked Then
                wandai = wandai & "2000, " & ComboBox1.Text & ", " & ComboBox2.Text & Chr(13) & Chr(10)
            End If
            wandai = wandai & TextBoxZBYD.Text & ", " & TextBoxH.Text & ", " & ComboBox3.Text & Chr(13) & Chr(10)
            wandai = wandai & TextBoxPn.Text
            If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                My.Computer.FileSystem.WriteAllText(SaveFileDialog1.FileName, wandai, False)
            End If
        Catch ex As Exception
            MessageBox.Show(Me, ex.Message, "错误提示", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub ButtonJiSuan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonJiSuan.Click
        ' From here on, any runtime error, such as a short point line or fewer point lines than n,
        ' jumps to the single message at the end.
        On Error GoTo ErrorHandler

        If TextBoxCQName.Text = "" Then
            MsgBox("【测区编号】不能为空，请输入！ ", MsgBoxStyle.Exclamation, "提示信息")
            TextBoxCQName.Focus()
            Exit Sub
        End If
        If TextBoxJSZ.Text = "" Then
            MsgBox("【计算者】不能为空，请输入！ ", MsgBoxStyle.Exclamation, "提示信息")
            TextBoxJSZ.Focus()
            Exit Sub
        End If
        If TextBoxN.Text = "" Then
            MsgBox("【点数】不能为空，请输入！ ", MsgBoxStyle.Exclamation, "提示信息")
            TextBoxN.Focus()
            Exit Sub
        End If
        ' Val takes only the leading number, so "114.30" gives 114.3; any value outside 72 to 138
        ' is refused before any computation starts.
        jingdulo1 = Val(ComboBox1.Text)
        If jingdulo1 < 72 Or jingdulo1 = 0 Or jingdulo1 > 138 Then
            MsgBox("请正确输入原投影带中央子午线经度 L1(72°-138°) ", MsgBoxStyle.Exclamation, "提示信息")
            ComboBox1.Focus()
            Exit Sub
        End If
        jingdulo2 = Val(ComboBox2.Text)
        If jingdulo2 = 0 Or jingdulo2 < 72 Or jingdulo2 > 138 Then
            MsgBox("请正确输入新投影带中央子午线经度 L2(72°-138°) ", MsgBoxStyle.Exclamation, "提示信息")
            ComboBox2.Focus()
            Exit Sub
        End If
        If TextBoxH.Text = "" Then
            MsgBox("【平均高程面高程】不能为空，请输入！ ", MsgBoxStyle.Exclamation, "提示信息")
            TextBoxH.Focus()
            Exit Sub
        End If
        If ComboBox3.Text = "" Then
            MsgBox("【控制参数】不能为空，请输入！ ", MsgBoxStyle.Exclamation, "提示信息")
            ComboBox3.Focus()
            Exit Sub
        End If

        '----------------------------------------------------------定义变量
        '椭球及投影参数
        Dim a, E2, C0, C2, C4, C6, AoB, S2, S4, S6 As Double
        '度分秒
        Dim B2Dec, Du, Fen, Miao, DuA, FenA, MiaoA, DuB, FenB, MiaoB As Double
        '高斯反算
        Dim XX0, YY0, R, Bf0, SbSum, Bint, Sb, Cb, Tb, Eb, N2, Mn, Mj As Double
        Dim V0, V2, V4, V6, V8, V10, Bjs, Ljs, B, L As Double
        Dim bFlag As Integer
        '高斯正算
        Dim XYY1, XYY2, XYY31, Sb1, Cb1, Tb1, N12, Mn1, Mj1, Br0, GX, GY As Double
        '坐标原点
        Dim ZBYDz As Object
        Dim ZBYDx, ZBYDy, ZBYDgx, ZBYDgy, ZBYDym As Double
        Dim cgWz As Integer
        '曲率半径及长度比
        Dim Bmis0, Bpj, Apj, Sb2, Cb2, C1, Sin_Pow2, Cos_Pow2, RB, Rv, longW, Ma, Sum_Ma, PHJ_K, x11, y11 As Double
        '独立坐标系
        Dim X0, Y0, APi_x, XZJ As Double
        '输出
        Dim str2 As String
        Dim FileName2 As String
        Dim writer As StreamWriter
        Dim ProcId As Double

        '---------------------------------------------------给变量赋值
        Dim TContent As String
        TContent = TextBoxCQName.Text
        Dim TContent1 As String
        TContent1 = TextBoxJSZ.Text
        Dim n, ii, i As Integer
        ' With n = 0 no point is read, and the origin lookup below then always fails and stops the
        ' run.
        n = Val(TextBoxN.Text)
        Dim Hh As Double '平均高程面高程
        Dim ICS As Integer '控制参数
        Dim Str3() As String
        ZBYDz = TextBoxZBYD.Text
        Hh = Val(TextBoxH.Text)
        ICS = Val(ComboBox3.Text)
        cgWz = 0

        ' Every array is sized n + 1 and used from index 1 to n; index 0 is left unused.
        Dim Pn(n) As String
        Dim X(n), Y(n), PK_ΔS(n), H(n), LongWs(n), GX1(n), GY1(n), Mas(n), Cha_FWJ(n), Ds2(n), FWJ2(n), DLX(n), DLY(n), Ds(n) As Double
        Dim GangXX(n), GangXY(n), BF(n), BM(n), BMiao(n), ΔDF(n), ΔDM(n), ΔDMiao(n), LF(n), LM(n), LMiao(n), JiXianFWJ(n) As Double
        Dim BCv(n), Lv(n), Bpjs(n), RBs(n), Rvs(n), PHJ_ΔS(n) As Double
        Dim ΔYm(n), Ym_pj(n), Ym(n) As Double

        '读取点名及坐标
        For ii = 1 To n
            ' Each line of TextBoxPn must hold name,X,Y; Val turns a non-numeric coordinate into
            ' 0, while a missing line or field throws to ErrorHandler.
            Str3 = TextBoxPn.Lines(ii - 1).ToString().Split(","c)
            Pn(ii) = Str3(0)
            X(ii) = Val(Str3(1))
            Y(ii) = Val(Str3(2))
        Next ii

        '设置投影参数
        If RadioButton1.Checked Then
            xitong = CStr(54)
            a = 6378245.0#
            E2 = 0.006693421622966
        ElseIf RadioButton2.Checked Then
            xitong = CStr(80)
            a = 6378140.0#
            E2 = 0.00669438499959
        ElseIf RadioButton3.Checked Then
            xitong = CStr(84)
            a = 6378137.0#
            E2 = 0.0066943799901413
        ElseIf RadioButton4.Checked Then
            xitong = CStr(2000)
            a = 6378137.0#
            E2 = 0.0066943800229008
        End If
        ' C0 to C6 are series coefficients in powers of E2 up to the fourth; AoB, S2, S4 and S6
        ' scale them by a(1−E2) to form the meridian arc series AoB·B − S2·sin2B + S4·sin4B −
        ' S6·sin6B used in Br0.
        C0 = 1 + (3 * E2) / (4) + (45 * (E2 ^ 2)) / (64) + (350 * (E2 ^ 3)) / (512) + (11025 * (E2 ^ 4)) / (16384)
        C2 = (3 * E2) / (4) + (60 * (E2 ^ 2)) / (64) + (525 * (E2 ^ 3)) / (512) + (17640 * (E2 ^ 4)) / (16384)
        C4 = (15 * (E2 ^ 2)) / (64) + (210 * (E2 ^ 3)) / (512) + (8820 * (E2 ^ 4)) / (16384)
        C6 = (35 * (E2 ^ 3)) / (512) + (2520 * (E2 ^ 4)) / (16384)
        AoB = a * (1 - E2) * C0
        S2 = a * (1 - E2) * C2 / 2
        S4 = a * (1 - E2) * C4 / 4
        S6 = a * (1 - E2) * C6 / 6
        '原中央子午线经度的度分秒
        B2Dec = jingdulo1
        Du = Fix(B2Dec)
        ' Example split: 114.3015 gives Du 114, Fen Fix(30.15 + 1e-12) = 30 and Miao (11430.15 −
        ' 11430)·100 ≈ 15; the tiny addition stops a product such as 29.9999999999 from truncating
        ' to 29.
        Fen = Fix((B2Dec - Du) * 100 + 0.000000000001)
        Miao = ((B2Dec * 100 - Fix(B2Dec * 100)) * 100)
        DuA = Du
        FenA = Fen
        MiaoA = Miao
        For ii = 1 To n '高斯反算：原投影带坐标求经纬度
            XX0 = X(ii) 'X
            YY0 = Y(ii) 'Y
            ' Removes the 500000 m false easting, so YY0 becomes the signed distance from the
            ' central meridian; the forward step adds it back.
            YY0 = YY0 - 500000
            bFlag = 0
            R = 0
            Bf0 = DegreesToRadiansObject(AoB)
            '迭代计算底点纬度
            Do
                SbSum = S2 * Math.Sin(2 * DegreesToRadiansObject(R)) - S4 * Math.Sin(4 * DegreesToRadiansObject(R)) + S6 * Math.Sin(6 * DegreesToRadiansObject(R))
                Bint = Int(R)
                R = (XX0 + SbSum) / Bf0 - Bint
                R = Bint + R
                bFlag = bFlag + 1
            Loop Until bFlag = 6
            '----------------------------
            Sb = Math.Sin(DegreesToRadiansObject(R)) 'sin Bf
            Cb = Math.Cos(DegreesToRadiansObject(R)) 'cos Bf
            Tb = Math.Tan(DegreesToRadiansObject(R)) 'tan Bf
            ' Eb is the second eccentricity squared and N2 its product with cos² at the footpoint;
            ' Mn and Mj are the prime-vertical and meridian radii of curvature there.
            Eb = (E2) / (1.0# - E2)
            N2 = Eb * Math.Pow(Cb, 2.0#)
            Mn = a / Math.Sqrt(1.0# - E2 * Math.Pow(Sb, 2.0#))
            Mj = (a * (1.0# - E2)) / Math.Sqrt(Math.Pow((1.0# - E2 * Math.Pow(Sb, 2.0#)), 3.0#))
            V0 = 1.0# / (Mn * Cb)
            V2 = Tb / (2.0# * Mj * Mn)
            V4 = (1.0# + 2 * Math.Pow(Tb, 2.0#) + N2) / (6 * Math.Pow(Mn, 3.0#) * Cb)
            V6 = (Tb * (5.0# + 3.0# * Math.Pow(Tb, 2.0#) + N2 - 9.0# * N2 * Math.Pow(Tb, 2.0#))) / (24 * Mj * Math.Pow(Mn, 3.0#))
            V8 = (5.0# + 28 * Math.Pow(Tb, 2.0#) + 24 * Math.Pow(Tb, 4.0#) + 6 * N2 + 8 * N2 * Math.Pow(Tb, 2.0#)) / (120 * Math.Pow(Mn, 5.0#) * Cb)
            V10 = (Tb * (61.0# + 90.0# * Math.Pow(Tb, 2.0#) + 45.0# * Math.Pow(Tb, 4.0#))) / (720 * Mj * Math.Pow(Mn, 5.0#))
            ' Latitude is the footpoint latitude corrected by even powers of y, and the longitude
            ' difference comes from odd powers of y; the longitude difference is then added to
            ' fndeg(jingdulo1).
            Bjs = DegreesToRadiansObject(R) - V2 * Math.Pow(YY0, 2.0#) + V6 * Math.Pow(YY0, 4.0#) - V10 * Math.Pow(YY0, 6.0#)
            B = RadiansToDegreesObject(Bjs)
            BCv(ii) = B 'B
            Ljs = V0 * YY0 - V4 * Math.Pow(YY0, 3.0#) + V8 * Math.Pow(YY0, 5.0#)
            L = RadiansToDegreesObject(Ljs) + fndeg(jingdulo1) 'L
            Lv(ii) = L 'L
            '纬度的度分秒
            B2Dec = DegreesToPackedDms(B)
            Du = Fix(B2Dec)
            Fen = Fix((B2Dec - Du) * 100 + 0.000000000001)
            Miao = ((B2Dec * 100 - Fix(B2Dec * 100)) * 100)
            BF(ii) = Du
            BM(ii) = Fen
            BMiao(ii) = Miao
            '经度的度分秒
            B2Dec = DegreesToPackedDms(L)
            Du = Fix(B2Dec)
            Fen = Fix((B2Dec - Du) * 100 + 0.000000000001)
            Miao = ((B2Dec * 100 - Fix(B2Dec * 100)) * 100)
            LF(ii) = Du
            LM(ii) = Fen
            LMiao(ii) = Miao
        Next ii
        '新投影带中央子午线经度
        If jingdulo2 = 137.01 Then
            jingdulo2 = DegreesToPackedDms(Lv(1))
        End If
        B2Dec = jingdulo2
        Du = Fix(B2Dec)
        Fen = Fix((B2Dec - Du) * 100 + 0.000000000001)
        Miao = ((B2Dec * 100 - Fix(B2Dec * 100)) * 100)
        ' DuB, FenB and MiaoB feed both the L2 line of the report header and the technical
        ' parameter block at the end.
        DuB = Du
        FenB = Fen
        MiaoB = Miao
        For ii = 1 To n '高斯正算：经纬度求新投影带坐标
            XYY1 = BCv(ii)
            XYY2 = Lv(ii)
            ' XYY31 is the longitude difference from L2, converted by DegreesToRadiansObject;
            ' every term of the forward series is a power of it.
            XYY31 = DegreesToRadiansObject(XYY2 - fndeg(jingdulo2))
            Sb1 = Math.Sin(DegreesToRadiansObject(XYY1))
            Cb1 = Math.Cos(DegreesToRadiansObject(XYY1))
            Tb1 = Math.Tan(DegreesToRadiansObject(XYY1))
            Eb = (E2) / (1.0# - E2)
            N12 = Eb * Math.Pow(Cb1, 2.0#)
            Mn1 = a / Math.Sqrt(1.0# - E2 * Math.Pow(Sb1, 2.0#))
            Mj1 = (a * (1.0# - E2)) / Math.Sqrt(Math.Pow((1.0# - E2 * Math.Pow(Sb1, 2.0#)), 3.0#))
            ' Br0 is the meridian arc from the equator to latitude XYY1, built from the same AoB
            ' and S coefficients as the inverse step.
            Br0 = AoB * DegreesToRadiansObject(XYY1) - S2 * Math.Sin(2 * DegreesToRadiansObject(XYY1)) + S4 * Math.Sin(4 * DegreesToRadiansObject(XYY1)) - S6 * Math.Sin(6 * DegreesToRadiansObject(XYY1))
            V0 = Mn1 * Cb1
            V2 = (Mn1 / 2) * Tb1 * Math.Pow(Cb1, 2.0#)
            V4 = (Mn1 / 6) * (1.0# - Math.Pow(Tb1, 2.0#) + N12) * Math.Pow(Cb1, 3.0#)
            V6 = (Mn1 / 24) * Tb1 * (5.0# - Math.Pow(Tb1, 2.0#) + 9.0# * N12 + 4.0# * Math.Pow(N12, 2.0#)) * Math.Pow(Cb1, 4.0#)
            V8 = (Mn1 / 120) * (5.0# - 18.0# * Math.Pow(Tb1, 2.0#) + Math.Pow(Tb1, 4.0#) + 14.0# * N12 - 58.0# * N12 * Math.Pow(Tb1, 2.0#)) * Math.Pow(Cb1, 5.0#)
            V10 = (Mn1 / 720) * Tb1 * (61.0# - 58.0# * Math.Pow(Tb1, 2.0#) + Math.Pow(Tb1, 4.0#) + 270.0# * N12 - 330.0# * N12 * Math.Pow(Tb1, 2.0#)) * Math.Pow(Cb1, 6.0#)
            ' GX adds even-power terms to the arc; GY sums odd-power terms and restores the 500000
            ' m false easting.
            GX = Br0 + V2 * Math.Pow(XYY31, 2.0#) + V6 * Math.Pow(XYY31, 4.0#) + V10 * Math.Pow(XYY31, 6.0#)
            GY = V0 * XYY31 + V4 * Math.Pow(XYY31, 3.0#) + V8 * Math.Pow(XYY31, 5.0#) + 500000 'y
            GX1(ii) = GX 'GX
            GY1(ii) = GY 'GY
        Next ii
        '查找坐标原点
        For ii = 1 To n
            ' The names are compared as text; Exit For makes the first matching point win when
            ' names repeat, and cgWz stays 0 when no name matches.
            If ZBYDz = Pn(ii) Then
                ZBYDz = Pn(ii)
                ZBYDx = X(ii)
                ZBYDy = Y(ii)
                ZBYDgx = GX1(ii)
                ZBYDgy = GY1(ii)
                ZBYDym = GY1(ii) - 500000
                cgWz = ii
                Exit For
            End If
        Next ii
        ' Without a valid origin nothing further is computed and no report is written.
        If cgWz = 0 Then
            MsgBox("【坐标原点】" & ZBYDz & " 不在点名中，请检查！ ", MsgBoxStyle.Exclamation, "提示信息")
            TextBoxZBYD.Focus()
            Exit Sub
        End If
        For ii = 1 To n
            ' Ym drops the false easting. Ym_pj is the mean of the origin and point ordinates, and
            ' ΔYm is their difference; both feed longW. For the origin's own row ΔYm is 0.
            Ym(ii) = GY1(ii) - 500000
        Next ii
        For ii = 1 To n
            Ym_pj(ii) = (ZBYDym + Ym(ii)) / 2
            ΔYm(ii) = Ym(ii) - ZBYDym
        Next ii
        '高斯面基线长度及方位角
        For ii = 1 To n
            If cgWz = ii Then
                JiXianFWJ(cgWz) = 0
            End If
            ' Every line runs from the origin to a point on the new Gauss plane, so the origin's
            ' own Ds is 0.
            x11 = GX1(ii) - ZBYDgx
            y11 = GY1(ii) - ZBYDgy
            Ds(ii) = Math.Sqrt(x11 * x11 + y11 * y11)
            JiXianFWJ(ii) = CalculateAzimuth(x11, y11)
        Next ii
        Sum_Ma = 0
80:
        For ii = 1 To n
            ' Mean latitude of each line. Abs only affects the DMS values shown in the report; Bpj
            ' keeps the sign for the radius formulas.
            Bpjs(ii) = (BCv(ii) + BCv(cgWz)) / 2
            Bmis0 = Math.Abs(Bpjs(ii))
            B2Dec = DegreesToPackedDms(Bmis0)
            Du = Fix(B2Dec)
            Fen = Fix((B2Dec - Du) * 100)
            Miao = ((B2Dec * 100 - Fix(B2Dec * 100)) * 100)
            BF(ii) = Du
            BM(ii) = Fen
            BMiao(ii) = Miao
            Bmis0 = Math.Abs(JiXianFWJ(ii))
            B2Dec = DegreesToPackedDms(Bmis0)
            Du = Fix(B2Dec)
            Fen = Fix((B2Dec - Du) * 100)
            Miao = ((B2Dec * 100 - Fix(B2Dec * 100)) * 100)
            ΔDF(ii) = Du
            ΔDM(ii) = Fen
            ΔDMiao(ii) = Miao
            Bpj = Bpjs(ii)
            Apj = JiXianFWJ(ii)
            Sb2 = Math.Sin(DegreesToRadiansObject(Bpj))
            Cb2 = Math.Cos(DegreesToRadiansObject(Bpj))
            C1 = Math.Cos(DegreesToRadiansObject(2.0# * Apj))
            Sin_Pow2 = Sb2 * Sb2
            Cos_Pow2 = Cb2 * Cb2
            ' RB is a√(1−E2)/(1−E2·sin²B), the geometric mean of the meridian and prime-vertical
            ' radii; Int floors it to whole metres.
            RB = Int(a * Math.Sqrt(1.0# - E2) / (1.0# - E2 * Sin_Pow2))
90:
            RBs(ii) = RB
            '法截弧曲率半径
            Rv = Int(RB * (1.0# - (E2 / 2.0#) * Cos_Pow2 * C1))
100:
            Rvs(ii) = Rv
110:
            ' Gauss projection length ratio of the line: 1 + ym²/2R² + Δy²/24R² + ym⁴/24R⁴.
            ' Example: ym = 30000, RB = 6371000 gives ym²/2R² ≈ 1.109e-5, so the ratio is ≈
            ' 1.0000111.
            longW = (1.0# + (Math.Pow(Ym_pj(ii), 2.0#)) / (2 * Math.Pow(RB, 2.0#)) + (Math.Pow(ΔYm(ii), 2.0#)) / (24 * Math.Pow(RB, 2.0#)) + (Math.Pow(Ym_pj(ii), 4.0#)) / (24 * Math.Pow(RB, 4.0#)))
            LongWs(ii) = longW
120:
            ' Height reduction factor 1 − H/R + H²/R², plus a chord term on the length divided by
            ' longW. Example: Hh = 100 m and Rv = 6371000 give H/R ≈ 1.57e-5, so Ma ≈ 0.9999843
            ' for a short line; for the origin, Ds = 0 removes the chord term.
            Ma = (1 - (Hh) / Rv + (Math.Pow(Hh, 2.0#) / Math.Pow(Rv, 2.0#)) + (Math.Pow((Ds(ii) / longW), 2.0#)) * (Math.Pow(Rv + Hh, 2.0#) / (24 * Math.Pow(Rv, 4.0#))))
            Mas(ii) = Ma
            Sum_Ma = Sum_Ma + Mas(ii)
130:
        Next ii
        ' Mean factor of the n - 1 lines: the origin's own term is no line, so it is taken out of
        ' the sum. With n = 1 this is a Double division by 0 and gives no error.
        PHJ_K = (Sum_Ma - Mas(cgWz)) / (n - 1)
        ' Sum_Ma is reused from here to add up the length ratios PK_ΔS, whose mean is reported as
        ' k.
        Sum_Ma = 0
140:
        '通过抵偿面投影求得平均高程面基线长度
        For ii = 1 To n
            ' Every branch skips the origin, so its H, PHJ_ΔS, PK_ΔS, GangXX and GangXY keep their
            ' default 0; an ICS outside 1 to 4 matches no branch and leaves all of them 0.
            If ICS = 1 Then '1)每条边单独计算尺度比例系数。
                If cgWz = ii Then
                    Continue For
                End If
                ' Example: Ds = 1000 and Ma = 0.9999843 give PHJ_ΔS ≈ 1000.0157 and PK_ΔS ≈
                ' 1.0000157; the point is then placed that far from the origin along the original
                ' azimuth, so only the length changes.
                PHJ_ΔS(ii) = Ds(ii) / Mas(ii)
                PK_ΔS(ii) = PHJ_ΔS(ii) / Ds(ii)
                GangXX(ii) = ZBYDgx + PHJ_ΔS(ii) * Math.Cos(DegreesToRadiansObject(JiXianFWJ(ii)))
                GangXY(ii) = ZBYDgy + PHJ_ΔS(ii) * Math.Sin(DegreesToRadiansObject(JiXianFWJ(ii)))
                Sum_Ma = Sum_Ma + PK_ΔS(ii)
            ElseIf ICS = 2 Then '2)每条边单独计算尺度系数后取其中数作为测区的统一尺度比例使用。
                If cgWz = ii Then
                    Continue For
                End If
                ' Every line is divided by the same PHJ_K, so PK_ΔS equals 1/PHJ_K on each row.
                PHJ_ΔS(ii) = Ds(ii) / PHJ_K
                PK_ΔS(ii) = PHJ_ΔS(ii) / Ds(ii)
                GangXX(ii) = ZBYDgx + PHJ_ΔS(ii) * Math.Cos(DegreesToRadiansObject(JiXianFWJ(ii)))
                GangXY(ii) = ZBYDgy + PHJ_ΔS(ii) * Math.Sin(DegreesToRadiansObject(JiXianFWJ(ii)))
                Sum_Ma = Sum_Ma + PK_ΔS(ii)
            ElseIf ICS = 3 Then '3)每条边单独计算抵偿面尺度系数。
                If cgWz = ii Then
                    Continue For
                End If
                ' Dividing by longW takes the Gauss plane length back to an ellipsoid length H
                ' before the height reduction, so PK_ΔS here is measured against H rather than Ds.
                H(ii) = Ds(ii) / LongWs(ii)
                PHJ_ΔS(ii) = H(ii) / Mas(ii)
                PK_ΔS(ii) = PHJ_ΔS(ii) / H(ii)
                GangXX(ii) = ZBYDgx + PHJ_ΔS(ii) * Math.Cos(DegreesToRadiansObject(JiXianFWJ(ii)))
                GangXY(ii) = ZBYDgy + PHJ_ΔS(ii) * Math.Sin(DegreesToRadiansObject(JiXianFWJ(ii)))
                Sum_Ma = Sum_Ma + PK_ΔS(ii)
            ElseIf ICS = 4 Then '4)用原坐标方位角和原点计算每条边的尺度系数。
                If cgWz = ii Then
                    Continue For
                End If
                H(ii) = Ds(ii) / LongWs(ii)
                PHJ_ΔS(ii) = H(ii) / Mas(ii)
                PK_ΔS(ii) = PHJ_ΔS(ii) / H(ii)
                ' Unlike case 3, points are placed from the origin's input coordinates, so GangXX
                ' and GangXY lie in the frame of the original zone.
                GangXX(ii) = ZBYDx + PHJ_ΔS(ii) * Math.Cos(DegreesToRadiansObject(JiXianFWJ(ii)))
                GangXY(ii) = ZBYDy + PHJ_ΔS(ii) * Math.Sin(DegreesToRadiansObject(JiXianFWJ(ii)))
                Sum_Ma = Sum_Ma + PK_ΔS(ii)
            End If
160:
        Next ii
        ' The mean is again taken over n − 1 lines, with the same Double division as PHJ_K.
        Sum_Ma = Sum_Ma / (n - 1)
        For ii = 1 To n
            x11 = GangXX(ii) - ZBYDgx
            y11 = GangXY(ii) - ZBYDgy
            ' Recomputes distance and azimuth from the origin to each placed point, and the
            ' azimuth difference from the Gauss plane line.
            Ds2(ii) = Math.Sqrt(x11 * x11 + y11 * y11)
            FWJ2(ii) = CalculateAzimuth(x11, y11)
            Cha_FWJ(ii) = JiXianFWJ(ii) - FWJ2(ii)
        Next ii
        '-------------------------------------------------地方独立坐标系
        '原点平移旋转参数
        If CheckBox1.Checked = False Then
            ' By default the local origin is the origin point's new Gauss coordinates, or its
            ' input coordinates for ICS 4, with no rotation; when CheckBox1 is checked, TextBox1
            ' to TextBox3 give X0, Y0 and the rotation angle.
            If ICS = 4 Then
                X0 = ZBYDx
                Y0 = ZBYDy
                APi_x = 0
            Else
                X0 = ZBYDgx
                Y0 = ZBYDgy
                APi_x = 0
            End If
        ElseIf CheckBox1.Checked = True Then
            X0 = Val(TextBox1.Text)
            Y0 = Val(TextBox2.Text)
            APi_x = Val(TextBox3.Text)
            B2Dec = Math.Abs(APi_x)
            Du = Fix(B2Dec)
            Fen = Fix((B2Dec - Du) * 100 + 0.000000000001)
            Miao = ((B2Dec * 100 - Fix(B2Dec * 100)) * 100)
        End If
        ' A negative angle becomes 360 plus its fndeg value; any other angle only passes through
        ' fndeg.
        If Math.Sign(APi_x) = -1 Then
            APi_x = 360 + fndeg(APi_x)
        Else
            APi_x = fndeg(APi_x)
        End If
        '平移旋转坐标系
        For ii = 1 To n
            ' The offset from the origin (its input coordinates in case 4) is added to X0 and Y0;
            ' a nonzero XZJ first rotates the offset by X' = x·cos − y·sin and Y' = x·sin + y·cos.
            Select Case ICS
                Case 1
                    If APi_x = 0 Then
                        x11 = GangXX(ii) - ZBYDgx
                        y11 = GangXY(ii) - ZBYDgy
                        DLX(ii) = X0 + x11
                        DLY(ii) = Y0 + y11
                    ElseIf APi_x <> 0 Then
                        XZJ = APi_x
                        x11 = GangXX(ii) - ZBYDgx
                        y11 = GangXY(ii) - ZBYDgy
                        DLX(ii) = X0 + x11 * Math.Cos(DegreesToRadiansObject(XZJ)) - y11 * Math.Sin(DegreesToRadiansObject(XZJ))
                        DLY(ii) = Y0 + x11 * Math.Sin(DegreesToRadiansObject(XZJ)) + y11 * Math.Cos(DegreesToRadiansObject(XZJ))
                    End If
                Case 2
                    If APi_x = 0 Then
                        x11 = GangXX(ii) - ZBYDgx
                        y11 = GangXY(ii) - ZBYDgy
                        DLX(ii) = X0 + x11
                        DLY(ii) = Y0 + y11
                    ElseIf APi_x <> 0 Then
                        XZJ = APi_x
                        x11 = GangXX(ii) - ZBYDgx
                        y11 = GangXY(ii) - ZBYDgy
                        DLX(ii) = X0 + x11 * Math.Cos(DegreesToRadiansObject(XZJ)) - y11 * Math.Sin(DegreesToRadiansObject(XZJ))
                        DLY(ii) = Y0 + x11 * Math.Sin(DegreesToRadiansObject(XZJ)) + y11 * Math.Cos(DegreesToRadiansObject(XZJ))
                    End If
                Case 3
                    If APi_x = 0 Then
                        x11 = GangXX(ii) - ZBYDgx
                        y11 = GangXY(ii) - ZBYDgy
                        DLX(ii) = X0 + x11
                        DLY(ii) = Y0 + y11
                    ElseIf APi_x <> 0 Then
                        XZJ = APi_x
                        x11 = GangXX(ii) - ZBYDgx
                        y11 = GangXY(ii) - ZBYDgy
                        DLX(ii) = X0 + x11 * Math.Cos(DegreesToRadiansObject(XZJ)) - y11 * Math.Sin(DegreesToRadiansObject(XZJ))
                        DLY(ii) = Y0 + x11 * Math.Sin(DegreesToRadiansObject(XZJ)) + y11 * Math.Cos(DegreesToRadiansObject(XZJ))
                    End If
                Case 4
                    If APi_x = 0 Then
                        x11 = GangXX(ii) - ZBYDx
                        y11 = GangXY(ii) - ZBYDy
                        DLX(ii) = X0 + x11
                        DLY(ii) = Y0 + y11
                    ElseIf APi_x <> 0 Then
                        XZJ = APi_x
                        x11 = GangXX(ii) - ZBYDx
                        y11 = GangXY(ii) - ZBYDy
                        DLX(ii) = X0 + x11 * Math.Cos(DegreesToRadiansObject(XZJ)) - y11 * Math.Sin(DegreesToRadiansObject(XZJ))
                        DLY(ii) = Y0 + x11 * Math.Sin(DegreesToRadiansObject(XZJ)) + y11 * Math.Cos(DegreesToRadiansObject(XZJ))
                    End If
            End Select
        Next ii
        '---------------输出计算报告
        FileName2 = If(FilePath, My.Computer.FileSystem.SpecialDirectories.MyDocuments) & "\" & TextBoxCQName.Text & ".TXT"
        str2 = ""
        str2 = str2 & Space(18) & "■ ■ 平均高程面独立坐标改化计算报告 ■ ■" & Chr(13) & Chr(10)
        str2 = str2 & Space(18) & StrDup(42, "=") & Chr(13) & Chr(10) & Chr(13) & Chr(10)
        str2 = str2 & Space(4) & "测区编号：" & TContent & Chr(13) & Chr(10)
        str2 = str2 & StrDup(38, "─") & Chr(13) & Chr(10) & Chr(13) & Chr(10)
        str2 = str2 & Space(27) & "◇ 高斯投影换带计算报告 ◇" & Chr(13) & Chr(10)
        str2 = str2 & Space(27) & StrDup(13, "━") & Chr(13) & Chr(10) & Chr(13) & Chr(10)
        If xitong = "54" Then
            str2 = str2 & Space(29) & "1954 年 北 京 坐 标 系"
        ElseIf xitong = "80" Then
            str2 = str2 & Space(30) & "1980 西 安 坐 标 系"
        ElseIf xitong = "84" Then
            str2 = str2 & Space(28) & "WGS-84坐标系"
        ElseIf xitong = "2000" Or xitong = "2K" Then
            str2 = str2 & Space(30) & "2000 国家大地坐标系"
        End If
        str2 = str2 & Chr(13) & Chr(10) & Chr(13) & Chr(10)
        str2 = str2 & Space(24) & "原中央子午线经度 L1 = " & Format(DuA, "###") & "°" & Format(FenA, "00") & "′" & Format(MiaoA, "00") & "″" & Chr(13) & Chr(10)
        str2 = str2 & Space(24) & "新中央子午线经度 L2 = " & Format(DuB, "###") & "°" & Format(FenB, "00") & "′" & Format(MiaoB, "00") & "″" & Chr(13) & Chr(10)
        str2 = str2 & Space(24) & StrDup(17, "─") & Chr(13) & Chr(10) & Chr(13) & Chr(10)
        str2 = str2 & Space(1) & "点 名" & Space(7) & "原坐标" & Space(10) & "原坐标" & Space(12) & "新坐标" & Space(10) & "新坐标" & Chr(13) & Chr(10)
        str2 = str2 & Space(1) & "ID" & Space(11) & "X1(m)" & Space(11) & "Y1(m)" & Space(12) & "X2(m)" & Space(12) & "Y2(m)" & Chr(13) & Chr(10)
        str2 = str2 & StrDup(38, "─") & Chr(13) & Chr(10)
        For i = 1 To n
            ' LSet pads or cuts the point name to 10 characters, so the columns line up and longer
            ' names are shortened.
            str2 = str2 & Space(1) & LSet(Pn(i), 10) & Format(X(i), "########.000") '原坐标 X
            str2 = str2 & Space(5) & Format(Y(i), "########.000") '原坐标y
            str2 = str2 & Space(8) & Format(GX1(i), "########.000") '新坐标X
            str2 = str2 & Space(5) & Format(GY1(i), "########.000") & Chr(13) & Chr(10) '新坐标y
        Next i
        '投影参数
        str2 = str2 & Chr(13) & Chr(10)
        str2 = str2 & Space(28) & "▲ 计 算 投 影 参 数 ▲" & Chr(13) & Chr(10)
        str2 = str2 & Space(28) & StrDup(24, "=") & Chr(13) & Chr(10) & Chr(13) & Chr(10)
        str2 = str2 & Space(1) & "坐标原点：" & ZBYDz & Chr(13) & Chr(10)
        str2 = str2 & Space(1) & "至点名" & Space(3) & "高斯面基线" & Space(6) & "基线方位角" & Space(7) & "基线平均纬度" & Space(2) & "法截弧曲率半径" & Space(2) & "平均曲率半径" & Chr(13) & Chr(10)
        str2 = str2 & Space(1) & "ID" & Space(10) & " D(m)" & Space(10) & "T(dms)" & Space(12) & "B(dms)" & Space(10) & "Ra(m)" & Space(9) & " R(m)" & Chr(13) & Chr(10)
        str2 = str2 & StrDup(42, "─") & Chr(13) & Chr(10)
        For i = 1 To n
            str2 = str2 & Space(1) & LSet(Pn(i), 10) & RSet(Format(Ds(i), "#####0.000"), 9)
            ' ΔDF, ΔDM and ΔDMiao show the line azimuth in degrees, minutes and seconds, and BF,
            ' BM and BMiao show the line's mean latitude.
            str2 = str2 & Space(3) & RSet(Format(ΔDF(i), "#00°"), 5) & Format(ΔDM(i), "00′") & Format(ΔDMiao(i), "00.00″")
            str2 = str2 & Space(3) & Format(BF(i), "#0°") & Format(BM(i), "00′") & Format(BMiao(i), "00.00″")
            str2 = str2 & Space(3) & Format(Rvs(i), "#######") & Space(8) & Format(RBs(i), "#######") & Chr(13) & Chr(10)
        Next i
        str2 = str2 & Chr(13) & Chr(10)
        str2 = str2 & Space(22) & "◆ " & Hh & "米 高程面反算长度 ◆" & Chr(13) & Chr(10)
        str2 = str2 & Space(22) & StrDup(13, "━") & Chr(13) & Chr(10)
        If ICS = 1 Then
            str2 = str2 & Space(1) & "坐标原点：" & ZBYDz & Chr(13) & Chr(10)
            str2 = str2 & Space(1) & "至点名" & Space(4) & "长度比例系数" & Space(6) & "平均高程面基线" & Chr(13) & Chr(10)
            str2 = str2 & Space(1) & "ID" & Space(14) & "ds" & Space(15) & "HS(m)" & Chr(13) & Chr(10)
            str2 = str2 & StrDup(24, "─") & Chr(13) & Chr(10)
        ElseIf ICS = 2 Then
            str2 = str2 & Space(1) & "坐标原点：" & ZBYDz & Chr(13) & Chr(10)
            str2 = str2 & Space(1) & "至点名" & Space(4) & "长度比例中数" & Space(6) & "平均高程面基线" & Chr(13) & Chr(10)
            str2 = str2 & Space(1) & "ID" & Space(14) & "ds" & Space(15) & "HS(m)" & Chr(13) & Chr(10)
            str2 = str2 & StrDup(24, "─") & Chr(13) & Chr(10)
        ElseIf ICS = 3 Or ICS = 4 Then
            str2 = str2 & Space(1) & "坐标原点：" & ZBYDz & Chr(13) & Chr(10)
            str2 = str2 & Space(1) & "至点名" & Space(4) & "高斯投影反比例" & Space(7) & "椭球面基线" & Space(5) & "长度比例系数" & Space(3) & "平均高程面基线" & Chr(13) & Chr(10)
            str2 = str2 & Space(1) & "ID" & Space(14) & "ds" & Space(15) & " S(m)" & Space(13) & "ds" & Space(13) & "HS(m)" & Chr(13) & Chr(10)
            str2 = str2 & StrDup(38, "─") & Chr(13) & Chr(10)
        End If
        For i = 1 To n
            If ICS = 1 Or ICS = 2 Then
                ' The origin row shows zeros in these columns because every ICS branch skipped it.
                str2 = str2 & Space(1) & LSet(Pn(i), 10) & LSet(Format(PK_ΔS(i), "0.##########"), 12)
                str2 = str2 & Space(8) & RSet(Format(PHJ_ΔS(i), "#0.000"), 9) & Chr(13) & Chr(10)
            ElseIf ICS = 3 Or ICS = 4 Then
                str2 = str2 & Space(1) & LSet(Pn(i), 10) & LSet(Format(LongWs(i), "0.##########"), 12)
                str2 = str2 & Space(10) & RSet(Format(H(i), "#0.000"), 8)
                str2 = str2 & Space(6) & LSet(Format(PK_ΔS(i), "#0.##########"), 12)
                str2 = str2 & Space(6) & RSet(Format(PHJ_ΔS(i), "0.000"), 8) & Chr(13) & Chr(10)
            End If
        Next i
        '地方独立坐标
        str2 = str2 & Chr(13) & Chr(10)
        str2 = str2 & Space(21) & "■ 地 方 独 立 坐 标 系 ■" & Chr(13) & Chr(10)
        str2 = str2 & Space(21) & StrDup(13, "━") & Chr(13) & Chr(10) & Chr(13) & Chr(10)
        str2 = str2 & Space(17) & "点 名" & Space(7) & "纵坐标" & Space(10) & "横坐标" & Chr(13) & Chr(10)
        str2 = str2 & Space(18) & "ID" & Space(10) & "X3(m)" & Space(11) & "Y3(m)" & Chr(13) & Chr(10)
        str2 = str2 & Space(17) & StrDup(19, "─") & Chr(13) & Chr(10)
        For i = 1 To n
            If cgWz = i Then
                ' The origin row prints the origin coordinates X0, Y0 that every other point is
                ' placed from.
                DLX(i) = X0
                DLY(i) = Y0
            End If
            str2 = str2 & Space(17) & LSet(Pn(i), 10) & Format(DLX(i), "##0.000") & Space(5) & Format(DLY(i), "##0.000") & Chr(13) & Chr(10)
        Next i
        str2 = str2 & Chr(13) & Chr(10)
        str2 = str2 & Space(25) & "◇ 独立坐标系技术参数 ◇" & Chr(13) & Chr(10)
        str2 = str2 & Space(25) & StrDup(12, "━") & Chr(13) & Chr(10)
        str2 = str2 & Space(6) & "坐标原点定位基准点： " & ZBYDz & Chr(13) & Chr(10)
        str2 = str2 & Space(6) & "原点坐标： x = " & Format(X0, "########.000") & "  y = " & Format(Y0, "########.000") & Chr(13) & Chr(10)
        str2 = str2 & Space(6) & "长度归算基准： " & Hh & "米平均高程面" & Chr(13) & Chr(10)
        str2 = str2 & Space(6) & "投影带中央子午线经度： L2 = " & Format(DuB, "###") & "°" & Format(FenB, "00") & "′" & Format(MiaoB, "00.00000") & "″" & Chr(13) & Chr(10)
        str2 = str2 & Space(6) & "地面中心尺度： k = " & Format(Sum_Ma, "#0.0000000000") & Chr(13) & Chr(10)
        str2 = str2 & StrDup(39, "━") & Chr(13) & Chr(10)
        str2 = str2 & Space(2) & "计算者：" & TContent1 & Space(26) & "计算日期时间: " & FormatDateTime(Now, DateFormat.LongDate) & Space(1) & FormatDateTime(Now, DateFormat.LongTime)
        ' Append False replaces any earlier report of the same name; the full text is written in
        ' one call.
        writer = New StreamWriter(FileName2, False)
        writer.WriteLine(str2)
        writer.Close()
        writer = Nothing
        ' Shell with window style 1 opens the report in Notepad in a normal, focused window.
        ProcId = Shell("notepad.exe """ & FileName2 & """", 1)
        Exit Sub
ErrorHandler:
        ' A generic message only; the error details are not shown, whichever step failed.
        MsgBox("文件数据格式有错误，请检查！", MsgBoxStyle.Exclamation, "错误信息")
    End Sub

    Private Sub ButtonClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClear.Click
        ' Clears only the text inputs; the radio buttons, CheckBox1 and TextBox1 to TextBox3 keep
        ' their state. Open's error path also calls this.
        TextBoxCQName.Text = ""
        TextBoxJSZ.Text = ""
        TextBoxN.Text = ""

        ComboBox1.Text = ""
        ComboBox2.Text = ""
        ComboBox3.Text = ""

        TextBoxZBYD.Text = ""
        TextBoxH.Text = ""

        TextBoxPn.Text = ""
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' The calculation reads TextBox1 to TextBox3 only while CheckBox1 is checked, and the
        ' group box is enabled only in that state.
        If CheckBox1.Checked = True Then
            GroupBox3.Enabled = True
        Else
            GroupBox3.Enabled = False
        End If
    End Sub

    Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectedIndexChanged
        '--------------------------------
        '1) 全测区统一尺度，每条边单独计算尺度比例系数。
        '2)全测区统一尺度，每条边单独计算尺度系数后取其中数作为测区的统一尺度比例使用。
        '3)全测区统一尺度，每条边单独计算抵偿面尺度系数。
        '4)全测区统一尺度，用原坐标方位角和原点计算每条边的尺度系数。

    End Sub

    Private Sub ComboBox3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox3.TextChanged
        '--------------------------------
        '1) 全测区统一尺度，每条边单独计算尺度比例系数。
        '2)全测区统一尺度，每条边单独计算尺度系数后取其中数作为测区的统一尺度比例使用。
        '3)全测区统一尺度，每条边单独计算抵偿面尺度系数。
        '4)全测区统一尺度，用原坐标方位角和原点计算每条边的尺度系数。
        On Error GoTo ErrorHandler
        ' Runs on every text change, so typed values update the label as well. Example: "1.5"
        ' equals none of "1" to "4", is not empty, and its Val lies within 1 to 4, so no branch
        ' runs and the label keeps its previous text.
        If ComboBox3.Text = "1" Then
            Labelcssm.Text = "参数说明：每条边单独计算尺度比例系数。"
        ElseIf ComboBox3.Text = "2" Then
            Labelcssm.Text = "参数说明：每条边单独计算尺度系数后取其中数作为测区的统一尺度比例使用。"
        ElseIf ComboBox3.Text = "3" Then
            Labelcssm.Text = "参数说明：每条边单独计算抵偿面尺度系数。"
        ElseIf ComboBox3.Text = "4" Then
            Labelcssm.Text = "参数说明：用原坐标方位角和原点计算抵偿面尺度系数。"
        ElseIf ComboBox3.Text = "" Then
            Labelcssm.Text = "参数说明：参数未选择"
        ElseIf Val(ComboBox3.Text) > 4 Or Val(ComboBox3.Text) < 1 Then
            Labelcssm.Text = "参数说明：参数选择错误（参数选择范围：1～4）"

            Exit Sub

        End If
        Exit Sub
ErrorHandler:
    End Sub

    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        ' Closing the form ends only this dialog; nothing is saved first.
        Me.Close()

    End Sub
End Class
