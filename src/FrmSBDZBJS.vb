''' <summary>
''' Computes coordinates of surveyed detail points from an observation text and a comma-separated
''' control point file, inside a form that switches between an observation view and a results view.
''' Opening an observation file fills RichTextBoxGCSJ and sets FileName and FilePath, which later
''' fix the default control file path, the temporary copy and the output file name. The computation
''' reads the control file into parallel arrays and walks at most the first ten observation lines by
''' their leading type digit. As it goes it appends branch stations to those arrays, and it writes
''' results to RichTextBoxZBSJ and to a _CAS.DAT file. Toolbar buttons forward to the menu handlers,
''' and the two view handlers decide which save and compute commands are enabled.
''' </summary>
Public Class FrmSBDZBJS
    ''' <summary>
    ''' Full path of the opened observation file; shown in the status bar and cut down to build the
    ''' output file name.
    ''' </summary>
    Dim FileName As String
    ''' <summary>
    ''' Directory of the last opened observation or control file; gives the default control file
    ''' path and the folder of the temporary copy GCWJ.GC.
    ''' </summary>
    Dim FilePath As String
    Dim WenJian As String
    ''' <summary>
    ''' Path of the temporary copy of the editor text, written and deleted inside the computation.
    ''' </summary>
    Dim GCWj As String
    ''' <summary>
    ''' Control file path taken from TextBoxYZWJ at the start of each computation.
    ''' </summary>
    Dim YZWj As String
    Dim SBWj As String
    Dim ZDWj As String

    Private Sub FrmSBDZBJS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Save and compute commands stay disabled until a file is opened; the results box is
        ' hidden and laid over the form area that the group boxes otherwise use.
        GCSJToolStripMenuItem.Enabled = False
        SaveGCToolStripMenuItem.Enabled = False
        SaveZBToolStripMenuItem.Enabled = False
        ToolStripButton4.Enabled = False
        ZBJSToolStripMenuItem.Enabled = False
        ToolStripButton2.Enabled = False
        ToolStripButton3.Enabled = False
        ToolStripButton6.Enabled = False
        RichTextBoxZBSJ.Visible = False
        RichTextBoxZBSJ.Left = 10
        RichTextBoxZBSJ.Top = 85
        RichTextBoxZBSJ.Width = Me.Width - 40
        RichTextBoxZBSJ.Height = Me.Height - 160
        ToolStripStatusLabel1.Text = ""
    End Sub

    ''' <summary>
    ''' Switches to the observation view: the group boxes show, the results box hides, and the
    ''' status bar shows FileName.
    ''' </summary>
    Private Sub GCSJToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GCSJToolStripMenuItem.Click
        GCSJToolStripMenuItem.Enabled = False
        ZBSJToolStripMenuItem.Enabled = True
        ' Saving and computing are offered only when there is observation text to work on.
        If RichTextBoxGCSJ.Text = "" Then
            SaveGCToolStripMenuItem.Enabled = False
            ToolStripButton2.Enabled = False
        Else
            SaveGCToolStripMenuItem.Enabled = True
            ToolStripButton2.Enabled = True
        End If
        SaveZBToolStripMenuItem.Enabled = False
        ToolStripButton3.Enabled = False
        ToolStripButton4.Enabled = False
        ToolStripButton5.Enabled = True
        ZBJSToolStripMenuItem.Enabled = True
        If RichTextBoxGCSJ.Text = "" Then
            ToolStripButton6.Enabled = False
        Else
            ToolStripButton6.Enabled = True
        End If

        RichTextBoxZBSJ.Visible = False
        ToolStripStatusLabel1.Text = FileName
        GroupBox1.Visible = True
        GroupBox2.Visible = True
    End Sub


    ''' <summary>
    ''' Switches to the results view, the mirror of the observation view: it hides the group boxes,
    ''' shows RichTextBoxZBSJ and disables computing. Saving is allowed only when results exist.
    ''' </summary>
    Private Sub ZBSJToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZBSJToolStripMenuItem.Click
        GCSJToolStripMenuItem.Enabled = True
        ZBSJToolStripMenuItem.Enabled = False
        If RichTextBoxZBSJ.Text = "" Then
            SaveZBToolStripMenuItem.Enabled = False
            ToolStripButton3.Enabled = False
        Else
            SaveZBToolStripMenuItem.Enabled = True
            ToolStripButton3.Enabled = True
        End If
        SaveGCToolStripMenuItem.Enabled = False
        ToolStripButton2.Enabled = False
        ToolStripButton4.Enabled = True
        ToolStripButton5.Enabled = False
        ZBJSToolStripMenuItem.Enabled = False
        ToolStripButton6.Enabled = False

        RichTextBoxZBSJ.Visible = True
        ToolStripStatusLabel1.Text = WenJian
        GroupBox1.Visible = False
        GroupBox2.Visible = False
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        ' Toolbar buttons carry no logic of their own; each one forwards to the matching menu
        ' handler with the same arguments.
        Call openToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub ToolStripButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton6.Click
        Call ZBJSToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click
        Call GCSJToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        Call ZBSJToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub CloseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub HelpZTToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpZTToolStripMenuItem.Click
        Dim Str As String
        ' The help text documents the line formats that the compute handler parses by field
        ' position: control lines are name, X, Y, H, optional code. Observation lines start with 2
        ' for a station, 5 for an orientation, 3 for a detail point, or 1 for a branch station,
        ' followed by the listed fields.
        Str = "请先建立控制点坐标文件: 【KZD.TXT】！" + vbCrLf + vbCrLf
        Str = Str + "控制点文件坐标格式: " + vbCrLf
        Str = Str + "  点名, X, Y, H, 编码(可以为空)" + vbCrLf + vbCrLf
        Str = Str + "观测文件数据格式: " + vbCrLf
        Str = Str + "  2, 测站点, 仪器高" + vbCrLf
        Str = Str + "  5, 定向点, 定向水平角" + vbCrLf
        Str = Str + "  3, 碎部点号, 水平角, 天顶距, 斜距, 棱镜高, 编码(可以为空)" + vbCrLf + vbCrLf
        Str = Str + "支站格式: " + vbCrLf
        Str = Str + "  1,支站点, 盘左水平角, 盘左天顶距, 盘左斜距, " + _
                    "盘右水平角, 盘右天顶距, 盘右斜距, 棱镜高, 编码(可以为空) " + vbCrLf + vbCrLf
        Str = Str + "  ========= 控制点编码表 =========" + vbCrLf
        Str = Str + "   序号   编码   说明" + vbCrLf
        Str = Str + "  --------------------------------" + vbCrLf
        Str = Str + "    1     C00    不埋石图根点" + vbCrLf
        Str = Str + "    2     C01    埋石图根点" + vbCrLf
        Str = Str + "    3     C02    导线点" + vbCrLf
        Str = Str + "    4     C03    小三角点" + vbCrLf
        Str = Str + "    5     C04    三角点" + vbCrLf
        Str = Str + "    6     C05    土堆上的三角点" + vbCrLf
        Str = Str + "    7     C06    土堆上的小三角点" + vbCrLf
        Str = Str + "    8     C07    天文点" + vbCrLf
        Str = Str + "    9     C08    水准点" + vbCrLf
        Str = Str + "    10    C09    GPS控制点" + vbCrLf
        Str = Str + "    11    C10    土堆上的导线点"
        MsgBox(Str, MsgBoxStyle.Information, "帮助 - 文件数据与控制点编码格式")
    End Sub

    Private Sub ToolStripButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton7.Click
        Call HelpZTToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub SaveGCToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveGCToolStripMenuItem.Click
        Dim tID As Double
        SaveFileDialog1.Title = "保存观测文件"
        SaveFileDialog1.Filter = "ORG文件(*.org)|*.org|所有文件(*.*)|*.*"
        ' Both save handlers share SaveFileDialog1, so each one sets its own title and filter
        ' first. The saved file is then opened in Notepad through Shell.
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            RichTextBoxGCSJ.SaveFile(SaveFileDialog1.FileName, RichTextBoxStreamType.PlainText)
            tID = Shell("notepad.exe """ + SaveFileDialog1.FileName + """", AppWinStyle.NormalFocus)
        End If
    End Sub

    Private Sub SaveZBToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveZBToolStripMenuItem.Click
        Dim tID As Double
        SaveFileDialog1.Title = "保存坐标文件"
        SaveFileDialog1.Filter = "文本文件(*.txt)|*.txt|数据文件(*.dat)|*.dat|所有文件(*.*)|*.*"
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            RichTextBoxZBSJ.SaveFile(SaveFileDialog1.FileName, RichTextBoxStreamType.PlainText)
            tID = Shell("notepad.exe """ + SaveFileDialog1.FileName + """", AppWinStyle.NormalFocus)
        End If
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        Call SaveGCToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        Call SaveZBToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub ToolStripButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton8.Click
        Call AboutToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub ButtonKZDWJ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonKZDWJ.Click
        ' Lets the user pick the control file, starting from FilePath\KZD.txt.
        Dim sr As IO.StreamReader
        Dim sName As String
        OpenFileDialog1.FileName = FilePath + "\KZD.txt"
        OpenFileDialog1.Title = " 请选择控制点文件"
        OpenFileDialog1.Filter = "文本文件(*.txt)|*.txt|数据文件(*.dat)|*.dat|所有文件(*.*)|*.*"
        OpenFileDialog1.FilterIndex = 1
        OpenFileDialog1.ReadOnlyChecked = False
        OpenFileDialog1.RestoreDirectory = True
        OpenFileDialog1.FileName = FilePath + "\KZD.txt"
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Try
                ' The reader is opened and closed at once only to confirm the file can be read; on
                ' success the control file's folder becomes the new FilePath.
                sr = New IO.StreamReader(OpenFileDialog1.FileName)   '开始读取文件
                sr.Close()
                FilePath = System.IO.Path.GetDirectoryName(OpenFileDialog1.FileName)
                sName = OpenFileDialog1.FileName
            Catch ex As Exception
                MsgBox(ex.Message, vbExclamation, "错误提示")
            End Try
            ' The chosen path goes into TextBoxYZWJ, which is where the compute handler reads it
            ' from.
            TextBoxYZWJ.Text = sName
            FileClose()
        End If
    End Sub

    Private Sub ToolStripButton9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton9.Click
        Me.Close()
    End Sub

    Private Sub ZBJSToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZBJSToolStripMenuItem.Click
        Dim bp As String
        Dim Zh As Double, Xyj As Double, Zyj As Double, Alp As Double, Spj As Double, Xieju As Double
        Dim Percent As Integer, pID As Double
        Dim KZD() As String, Xkzd() As Double, Ykzd() As Double, Hkzd() As Double, flag1() As String
        Dim Xsb As Double, Ysb As Double, Hsb As Double
        Dim db As String, dh As Double
        Dim Xzzd As Double, Yzzd As Double, Hzzd As Double
        Dim XDXzzd As Double, YDXzzd As Double, HDXzzd As Double
        Dim Xzz As Double, Yzz As Double, Hzz As Double
        Dim k As Integer, kk As Integer
        Dim tID As String
        Dim Ag1 As String, Ag2 As String, Ag3 As Double, Ag4 As Double, Ag5 As Double, Ag6 As Double, Ag7 As String
        Dim Zzdm As String, Zzbm As String
        Dim Lhz As Double, Lzd As Double, Lsd As Double, Rhz As Double, Rzd As Double, Rsd As Double, Ljg As Double
        Dim k11 As String, k12 As Integer, k13 As String
        Dim jg As Integer
        Dim Stxt As String = ""
        Dim p As Integer
        Dim FrmSBDZBJS As System.IO.StreamReader, SJhz As System.IO.StreamWriter
        Dim SBDWJ As System.IO.StreamReader      '定义读取文件
        Dim strArr() As String    '定义数组（字符型）
        Dim FDJ, MM As System.IO.StreamReader
        Dim HH As Integer, gcjg() As Integer, gcsd() As Integer, gcsb() As Integer, gczh() As Integer

        '控制坐标文件程序
        On Error GoTo LR_Err
        ' The toolbar and input group stay disabled during the run; both exit paths turn them back
        ' on.
        ToolStrip1.Enabled = False
        GroupBox1.Enabled = False
        RichTextBoxZBSJ.Text = ""     '清空上次的计算结果

        '读取坐标文件，坐标数组赋值 KZD(),Xkzd(),Ykzd(),Hkzd()
        YZWj = TextBoxYZWJ.Text
        ' First pass only counts lines up to the first empty line, so the parallel arrays are big
        ' enough. The count includes that empty line, so the bounds leave spare room.
        FrmSBDZBJS = New IO.StreamReader(YZWj)
        p = 0
        Do While Not FrmSBDZBJS.EndOfStream
            p = p + 1
            Stxt = FrmSBDZBJS.ReadLine
            If Stxt = "" Then Exit Do
        Loop
        FrmSBDZBJS.Close()
        ' The control arrays are used from index 1; index 0 stays unused.
        ReDim KZD(p + 1), Xkzd(p + 1), Ykzd(p + 1), Hkzd(p + 1), flag1(p + 1)
        FDJ = New IO.StreamReader(YZWj)
        p = 0
        '读取控制点文件
        Do While Not FDJ.EndOfStream     '一直循环到文本末尾
            ' Second pass fills name, X, Y and H by field position, stopping at the first blank or
            ' all-space line. The numeric fields are converted implicitly to Double, so a
            ' non-numeric value jumps to LR_Err. A missing fifth field leaves an empty code.
            Stxt = FDJ.ReadLine
            If Trim(Stxt) = "" Then Exit Do
            p = p + 1
            strArr = Split(Stxt, ",")
            KZD(p) = Trim(strArr(0))
            Xkzd(p) = Trim(strArr(1))
            Ykzd(p) = Trim(strArr(2))
            Hkzd(p) = Trim(strArr(3))
            If UBound(strArr) >= 4 Then flag1(p) = Trim(strArr(4)) Else flag1(p) = ""
            If FDJ.EndOfStream Then Exit Do
        Loop
        FDJ.Close()

        '观测文件处理
        GCWj = FilePath + "\GCWJ.GC"        '创建临时文件保存修改了的观测文件
        ' The editor text, possibly changed since opening, is written to GCWJ.GC in FilePath to
        ' count its lines and to read their types.
        RichTextBoxGCSJ.SaveFile(GCWj, RichTextBoxStreamType.PlainText)
        ' Counts observation lines up to the first empty one.
        SBDWJ = New IO.StreamReader(GCWj)
        jg = 0    '统计观测数据行数
        Do While SBDWJ.EndOfStream = False
            jg = jg + 1
            Stxt = SBDWJ.ReadLine
            If Stxt = "" Then Exit Do
        Loop
        SBDWJ.Close()
        ' Only the first ten lines are ever computed. Progress and all loops below use this capped
        ' count.
        If jg > 10 Then jg = 10
        ReDim gcjg(jg + 1), gcsd(jg + 1), gcsb(jg + 1), gczh(jg + 1)
        ToolStripProgressBar1.Minimum = 0
        ToolStripProgressBar1.Maximum = jg
        ' Line types come from the saved copy of the editor text, so they match the field values
        ' that the loop below reads from RichTextBoxGCSJ.Lines.
        MM = New IO.StreamReader(GCWj)
        k = 0
        Do While Not MM.EndOfStream
            k = k + 1
            If k > 10 Then     '仅处理10个数据，作为试用版
                Exit Do
            End If
            Stxt = MM.ReadLine.ToString()
            tID = Strings.Left(Stxt, 1)
            If tID = "2" Then
                gcjg(k) = tID
            ElseIf tID = "5" Then
                gcsd(k) = tID
            ElseIf tID = "3" Then
                gcsb(k) = tID
            ElseIf tID = "1" Then
                gczh(k) = tID
            End If
            If Stxt = "" Then Exit Do
        Loop
        MM.Close()

        ' The output name is FileName with its last four characters replaced. Example:
        ' D:\data\a.org becomes D:\data\a_CAS.DAT.
        bp = Strings.Left(FileName, Len(FileName) - 4) + "_CAS.DAT"

        SJhz = New System.IO.StreamWriter(bp)
        kk = 0     '计算展点个数
        For k = 1 To jg
            Application.DoEvents()
            ' A station line sets the station name, coordinates and instrument height (Ag4). These
            ' values persist into later iterations until the next station line.
            If gcjg(k) = "2" Then       '测站观测值计算
                Stxt = RichTextBoxGCSJ.Lines(k - 1).ToString()
                Dim chArr() As Char = {","c}      '定义分隔符
                strArr = Stxt.Split(chArr)
                tID = Trim(strArr(0))
                Ag2 = Trim(strArr(1))
                Ag4 = Trim(strArr(2))
                If Not tID = "2" Then
                    MsgBox("观测数据格式有错误，请仔细检查。", MsgBoxStyle.Critical, "错误信息")
                    GoTo LR_Err
                End If
                Xzzd = 0 : Yzzd = 0 : Hzzd = 0
                ' The search covers the control points and every branch station added so far (p +
                ' kk). If a name appears twice, the last match wins.
                For HH = 1 To p + kk
                    If Ag2 = KZD(HH) Then
                        Xzzd = Xkzd(HH)
                        Yzzd = Ykzd(HH)
                        Hzzd = Hkzd(HH)
                    End If
                Next
                ' A station whose X and Y are both zero is treated as unknown.
                If Xzzd = 0 And Yzzd = 0 Then
                    MsgBox("测站点【 " + Ag2 + " 】不存在或无已知坐标。  ", MsgBoxStyle.Exclamation, "警告信息")
                    GoTo LR_Err
                End If
            End If
            ' Orientation is detected by looking one line ahead. A station line at k picks up its
            ' orientation from line k + 1 while k is still processed. The arrays are sized jg + 1,
            ' so k + 1 stays in range.
            If gcsd(k + 1) = "5" Then     '定向角观测值计算
                Stxt = RichTextBoxGCSJ.Lines(k).ToString()
                Dim chArr() As Char = {","c}      '定义分隔符
                strArr = Stxt.Split(chArr)
                tID = Trim(strArr(0))
                Ag1 = Trim(strArr(1))
                ' Ag3 is the orientation reading that is subtracted from every later horizontal
                ' angle until another orientation line replaces it.
                Ag3 = Trim(strArr(2))
                If Not tID = "5" Then
                    MsgBox("观测数据格式有错误，请仔细检查。", MsgBoxStyle.Critical, "错误信息")
                    GoTo LR_Err
                End If
                XDXzzd = 0 : YDXzzd = 0 : HDXzzd = 0
                For HH = 1 To p + kk
                    If Ag1 = KZD(HH) Then
                        XDXzzd = Xkzd(HH)
                        YDXzzd = Ykzd(HH)
                        HDXzzd = Hkzd(HH)
                    End If
                Next
                If XDXzzd = 0 And YDXzzd = 0 Then
                    MsgBox("定向点【 " + Ag1 + " 】不存在或无已知坐标。  ", MsgBoxStyle.Exclamation, "警告信息")
                    GoTo LR_Err
                End If
            End If
            ' Runs on every iteration with the current station and orientation coordinates. Its
            ' AzimuthResult is then added to the reduced angles below.
            Call ComputeBearing(Xzzd, Yzzd, XDXzzd, YDXzzd)   '设置方向角
            If gcsb(k) = "3" Then     '碎部点观测值计算
                Stxt = RichTextBoxGCSJ.Lines(k - 1).ToString()
                Dim chArr() As Char = {","c}      '定义分隔符
                strArr = Stxt.Split(chArr)
                tID = Trim(strArr(0))
                ' Detail fields by position: point name, horizontal angle, zenith reading, slope
                ' distance, prism height, optional code.
                Ag7 = Trim(strArr(1))
                Ag5 = Trim(strArr(2))
                Ag6 = Trim(strArr(3))
                Xieju = Trim(strArr(4))
                dh = Trim(strArr(5))
                If UBound(strArr) >= 6 Then db = Trim(strArr(6)) Else db = ""
                If Not tID = "3" Then
                    MsgBox("观测数据格式有错误，请仔细检查。", MsgBoxStyle.Critical, "错误信息")
                    GoTo LR_Err
                End If
                Ag5 = PackedDmsToDegrees(Ag5) - PackedDmsToDegrees(Ag3)   '计算方向角
                ' The zenith reading becomes 90 minus itself and then radians. Xyj and the sine
                ' term come from the slope distance and this angle.
                Ag6 = DegreesToRadians(90 - PackedDmsToDegrees(Ag6))  '天顶距转竖直角
                Xyj = Xieju * Math.Cos(Ag6)
                ' The height difference adds the instrument height, subtracts the prism height,
                ' and adds a fixed factor times the square of Xyj.
                Zyj = Xieju * Math.Sin(Ag6) + Ag4 - dh + Xyj * Xyj * 0.00000006748701
                Alp = Ag5 + AzimuthResult
                ' Only a sum above 360 is reduced, and only once. Cos and Sin accept the value
                ' either way.
                If Alp > 360 Then
                    Alp = Alp - 360
                Else
                    Alp = Alp
                End If
                ' X is built with the cosine of the direction and Y with the sine.
                Xsb = Xzzd + Xyj * Math.Cos(DegreesToRadians(Alp))   '计算碎部点坐标
                Ysb = Yzzd + Xyj * Math.Sin(DegreesToRadians(Alp))
                Hsb = Hzzd + Zyj
                k11 = Strings.Left(db, 1)
                ' A code that starts with a sign and has a value with that same sign is rewritten
                ' relative to the point number. Example: point 25 with code +3 gives 25 - 3 - 1 =
                ' 21, so db becomes "21+". Code +24 gives 0, so db becomes just "+".
                If (k11 = "+" And Val(db) > 0) Or (k11 = "-" And Val(db) < 0) Then
                    k12 = Val(Ag7) - Val(Mid(db, 2)) - 1
                    k13 = Str(k12)
                    If k12 = "0" Then k13 = ""
                    db = Trim(k13) + k11
                End If
                ' The on-screen result is name, X, Y, H, code. The file line is name, code, Y, X,
                ' H, so the coordinate order is swapped there.
                RichTextBoxZBSJ.Text = RichTextBoxZBSJ.Text + Ag7 + ", " + Format(Xsb, "#0.000") + ", " + _
                                   Format(Ysb, "#0.000") + ", " + Format(Hsb, "#0.000") + ", " + db + vbCrLf
                SJhz.WriteLine(Ag7 + ", " + db + ", " + Format(Ysb, "#0.000") + ", " + _
                                   Format(Xsb, "#0.000") + ", " + Format(Hsb, "#0.000"))
            ElseIf gczh(k) = "1" Then       '观测数据如果是支站数据，进行支站计算
                Stxt = RichTextBoxGCSJ.Lines(k - 1).ToString()
                Dim chArr() As Char = {","c}      '定义分隔符
                strArr = Stxt.Split(chArr)
                tID = Trim(strArr(0))
                ' Branch fields by position: name, face-left horizontal, zenith and slope,
                ' face-right horizontal, zenith and slope, prism height and code. All ten fields
                ' must exist, or the index error jumps to LR_Err.
                Zzdm = Trim(strArr(1))
                Lhz = Trim(strArr(2))
                Lzd = Trim(strArr(3))
                Lsd = Trim(strArr(4))
                Rhz = Trim(strArr(5))
                Rzd = Trim(strArr(6))
                Rsd = Trim(strArr(7))
                Ljg = Trim(strArr(8))
                Zzbm = Trim(strArr(9))
                If Not tID = "1" Then
                    MsgBox("支站点观测数据格式有错误，请仔细检查。", MsgBoxStyle.Exclamation, "警告信息")
                    GoTo LR_Err
                End If
                ' The two faces are averaged with a 180 offset chosen by the raw face-left value.
                ' Example with converted angles 30 and 210: (30 + 210 - 180) / 2 = 30. With 200
                ' and 20: (200 + 20 + 180) / 2 = 200. A raw value of exactly 180 keeps the
                ' previous Spj.
                If Lhz < 180 Then
                    Spj = (PackedDmsToDegrees(Lhz) + PackedDmsToDegrees(Rhz) - 180) / 2 - PackedDmsToDegrees(Ag3)
                ElseIf Lhz > 180 Then
                    Spj = (PackedDmsToDegrees(Lhz) + PackedDmsToDegrees(Rhz) + 180) / 2 - PackedDmsToDegrees(Ag3)
                End If
                ' Zenith readings are combined from both faces. Example: 85 and 275 give (275 - 85
                ' - 180) / 2 = 5 degrees.
                Zh = DegreesToRadians((PackedDmsToDegrees(Rzd) - PackedDmsToDegrees(Lzd) - 180) / 2)
                Xieju = (Lsd + Rsd) / 2
                Alp = Spj + AzimuthResult  '计算定向方向角
                If Alp > 360 Then
                    Alp = Alp - 360
                Else
                    Alp = Alp
                End If
                Xyj = Xieju * Math.Cos(Zh)
                Zyj = Xieju * Math.Sin(Zh) + Ag4 - Ljg + Xyj * Xyj * 0.0000000675
                Xzz = Xzzd + Xyj * Math.Cos(DegreesToRadians(Alp))   '支站点坐标
                Yzz = Yzzd + Xyj * Math.Sin(DegreesToRadians(Alp))
                Hzz = Hzzd + Zyj
                ' The branch station is appended to the control arrays so a later station line can
                ' use it. It is also listed in the final output.
                kk = kk + 1
                ReDim Preserve KZD(p + kk)
                ReDim Preserve flag1(p + kk)
                ReDim Preserve Xkzd(p + kk)
                ReDim Preserve Ykzd(p + kk)
                ReDim Preserve Hkzd(p + kk)
                KZD(p + kk) = Zzdm
                flag1(p + kk) = Zzbm
                Xkzd(p + kk) = Xzz
                Ykzd(p + kk) = Yzz
                Hkzd(p + kk) = Hzz
            End If

            Percent = CInt(k / jg * 100)
            ToolStripStatusLabel1.Text = "正在计算，请稍候...   【" + CStr(Percent) + "%】"
            ToolStripProgressBar1.Value = k
            Me.Refresh()

        Next
        Kill(GCWj)    '删除临时文件

        ' After the detail points, every control point and branch station is written, in array
        ' order, to both the screen and the file.
        For k = 1 To p + kk
            RichTextBoxZBSJ.Text = RichTextBoxZBSJ.Text + KZD(k) + ", " + Format(Xkzd(k), "#0.000") + _
            ", " + Format(Ykzd(k), "#0.000") + ", " + Format(Hkzd(k), "#0.000") + ", " + flag1(k) + vbCrLf
            SJhz.WriteLine(KZD(k) + ", " + flag1(k) + ", " + Format(Ykzd(k), "#0.000") + ", " + _
            Format(Xkzd(k), "#0.000") + ", " + Format(Hkzd(k), "#0.000"))
            ToolStripStatusLabel1.Text = "正在写入CASS展点文件..."
        Next
        SJhz.Close()
        SJhz = Nothing
        ' Switches to the results view before re-enabling the toolbar, so the save buttons reflect
        ' the new text.
        Call ZBSJToolStripMenuItem_Click(sender, e)
        ToolStripStatusLabel1.Text = "坐标计算完成！"
        ToolStripProgressBar1.Value = 0
        ToolStrip1.Enabled = True
        GroupBox1.Enabled = True
        MsgBox("试用版最多计算10个点，如果正常使用本软件，请与软件作者联系。", MsgBoxStyle.Exclamation, "温馨提示")
        ' The written file is opened in Notepad.
        pID = Shell("notepad.exe """ + bp + """", AppWinStyle.NormalFocus)
        Exit Sub
' Runtime errors and the format checks both land here. The format checks arrive with Err.Number at
' 0, so only their own message box is shown. Any stream still assigned is closed and the controls
' are re-enabled.
LR_Err:
        If Err.Number <> 0 Then MsgBox(Err.Description, vbExclamation, "错误提示")
        If Not SJhz Is Nothing Then SJhz.Close()
        If Not FrmSBDZBJS Is Nothing Then FrmSBDZBJS.Close()
        If Not FDJ Is Nothing Then FDJ.Close()
        If Not SBDWJ Is Nothing Then SBDWJ.Close()
        If Not MM Is Nothing Then MM.Close()
        ToolStrip1.Enabled = True
        GroupBox1.Enabled = True
        ToolStripProgressBar1.Value = 0
    End Sub

    Private Sub openToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        Dim sr As IO.StreamReader   '使用流的方式读取
        OpenFileDialog1.Title = " 请选择观测文件"
        OpenFileDialog1.Filter = "ORG文件(*.org)|*.org|文本文件(*.txt)|*.txt|数据文件(*.dat)|*.dat|所有文件(*.*)|*.*"
        OpenFileDialog1.FilterIndex = 1
        OpenFileDialog1.ReadOnlyChecked = False
        OpenFileDialog1.RestoreDirectory = True
        OpenFileDialog1.FileName = ""
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Try
                ' The file is read as GB2312 text. Its folder and full path become FilePath and
                ' FileName before the text fills the editor.
                sr = New IO.StreamReader(OpenFileDialog1.FileName, System.Text.Encoding.GetEncoding("gb2312"))
                '开始读取文件
                FilePath = System.IO.Path.GetDirectoryName(OpenFileDialog1.FileName)
                FileName = OpenFileDialog1.FileName
                RichTextBoxGCSJ.Text = sr.ReadToEnd    '将文件内所以内容放到RichTextBox文件中
                sr.Close()
                sr = Nothing   '销毁流
                ZBJSToolStripMenuItem.Enabled = True
                ToolStripButton6.Enabled = True
            Catch ex As Exception
                MsgBox(ex.Message, vbExclamation, "错误提示")
            End Try
            ' The control file path defaults to KZD.TXT beside the observation file, and the user
            ' can change it with ButtonKZDWJ.
            TextBoxYZWJ.Text = FilePath + "\KZD.TXT"
            ToolStripStatusLabel1.Text = FileName
            FileClose()
        End If
        ' This runs even when the dialog is cancelled, so the form always returns to the
        ' observation view.
        Call GCSJToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        MsgBox("  【碎部点观测数据坐标计算】" + vbCrLf + vbCrLf + "              程序设计：张三", MsgBoxStyle.Information, "关于 碎部点观测数据坐标计算")
    End Sub

    Private Sub FrmSBDZBJS_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' The window is kept at least 720 by 770, so the fixed offsets below never yield negative
        ' sizes.
        If Me.Width < 720 Then Me.Width = 720   '设置窗口的宽度
        If Me.Height < 770 Then Me.Height = 770   '设置窗口的高度
        GroupBox1.Width = Me.Width - 40
        ButtonKZDWJ.Left = Me.Width - 150
        TextBoxYZWJ.Width = Me.Width - 170
        GroupBox2.Width = Me.Width - 40
        GroupBox2.Height = Me.Height - 200
        RichTextBoxGCSJ.Width = Me.Width - 55
        RichTextBoxGCSJ.Height = Me.Height - 230
        RichTextBoxZBSJ.Width = Me.Width - 35
        RichTextBoxZBSJ.Height = Me.Height - 155
        ToolStripStatusLabel1.Width = Me.Width - 220
    End Sub


End Class
