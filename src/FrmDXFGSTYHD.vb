' Converts Gauss–Krüger plane coordinates from one 3-degree projection zone to another, either for
' a single typed point or for every coordinate pair in a DXF drawing. Both click handlers first
' read central meridians L1 and L2 from the combo boxes into form fields. They then call ZBxitong
' to record the chosen ellipsoid in xitong, and call GSTY, which reads the fields x and y and
' leaves its result in GSX and GSY. ZBxitong must therefore run before GSTY, and x and y must be
' set before each GSTY call. The DXF path rewrites only the ENTITIES section into a new file
' beside the source.
Imports System.Math
Imports System.IO
Imports System.Text
Public Class FrmDXFGSTYHD
    ''' <summary>
    ''' Central meridians in degrees of the source zone (jingdulo1) and the target zone (jingdulo2),
    ''' taken from the combo boxes; GSTY reads both.
    ''' </summary>
    Dim jingdulo1 As Double
    Dim jingdulo2 As Double
    ''' <summary>
    ''' Input to GSTY: x is the northing and y the easting including the 500000 m false easting. The
    ''' DXF loop fills y from DXF X values and x from DXF Y values.
    ''' </summary>
    Dim x As Double
    Dim y As Double
    ''' <summary>
    ''' Output of GSTY in the target zone: GSX is the northing and GSY the easting.
    ''' </summary>
    Dim GSX As Double
    Dim GSY As Double

    ''' <summary>
    ''' Ellipsoid key set by ZBxitong, from which GSTY picks its constants; if no radio button is
    ''' checked it keeps its previous value.
    ''' </summary>
    Dim xitong As String
    '窗体初始化
    Private Sub FrmDXFGSTYHD_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error GoTo hed
        '窗体大小状态调整
        Call Module2.ResizeInit(Me)
        ' Because a starts at 69 and gains 3 before each Add, both lists get 72, 75, …, 141 (24
        ' entries); the test follows the Add, so 141 is included.
        Dim a As Single
        a = 69
        Do
            a = a + 3
            Me.ComboBox1.Items.Add(a)
            Me.ComboBox2.Items.Add(a)
        Loop Until a = 141
        Me.ButtonDXFGSTYHD.Enabled = False
        Me.PictureBox1.Visible = False
        Me.PictureBox2.Visible = False
        Me.LabelInfo.Text = ""
        Me.GroupBox5.Enabled = False
        Me.ButtonDXFGSTYHD.Enabled = False
        Exit Sub
hed:
        MsgBox(" 缺少控件文件 【Msflxgrd.ocx】！  ", MsgBoxStyle.Critical, "错误信息")
        Exit Sub
    End Sub

    '本测段坐标高斯投影换带==============================================================
    Private Sub ButtonTYHD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonTYHD.Click
        On Error GoTo hed
        jingdulo1 = Val(Me.ComboBox1.Text)
        jingdulo2 = Val(Me.ComboBox2.Text)
        x = Val(Me.TextBoxX1.Text)
        y = Val(Me.TextBoxY1.Text)
        ' Val returns 0 for empty or non-numeric text, so the zero test rejects those entries as
        ' well as values outside 72 to 141.
        If jingdulo1 < 72 Or jingdulo1 = 0 Or jingdulo1 > 141 Then
            MsgBox("请正确输入原投影带中央子午线经度 L1！  ", MsgBoxStyle.Exclamation, "提示信息")
            Me.ComboBox1.Focus()
            Exit Sub
        End If
        If jingdulo2 = 0 Or jingdulo2 < 72 Or jingdulo2 > 141 Then
            MsgBox("请正确输入新投影带中央子午线经度 L2！  ", MsgBoxStyle.Exclamation, "提示信息")
            Me.ComboBox2.Focus()
            Exit Sub
        End If
        Call Me.ZBxitong() '计算参考椭球体参数
        Call Me.GSTY() '计算换带后的坐标
        ' A zero input coordinate is shown as zero rather than as whatever GSTY computed for it.
        If x = 0 Then GSX = 0
        If y = 0 Then GSY = 0
        TextBoxX2.Text = Format(GSX, "######0.0000")
        TextBoxY2.Text = Format(GSY, "#####0.0000")
        Exit Sub
hed:
    End Sub
    '本测段坐标高斯投影换带==============================================================

    'DXF文件路径设置
    Private Sub ButtonDXFLL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDXFLL.Click
        Me.OpenFileDialog1.Title = "请选择需要投影的DXF图形文件"
        Me.OpenFileDialog1.Filter = "DXF 文件(*.dxf)|*.dxf"
        Me.OpenFileDialog1.FilterIndex = 1
        Me.OpenFileDialog1.ReadOnlyChecked = False
        Me.OpenFileDialog1.RestoreDirectory = True
        Me.OpenFileDialog1.FileName = ""
        Try
            If Me.OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dim path1 As String
                path1 = Me.OpenFileDialog1.FileName
                Me.TextBoxDXFFile.Text = path1
                Me.ButtonDXFGSTYHD.Enabled = True
            End If
        Catch ex As Exception
            MessageBox.Show(Me, "打开转换公共点文件错误，请检查文件是否正确！", "错误文件信息", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    'DXF图形高斯投影换带
    Private Sub ButtonDXFGSTYHD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDXFGSTYHD.Click
        Dim i As Int64
        On Error GoTo hed
        jingdulo1 = Val(Me.ComboBox1.Text)
        jingdulo2 = Val(Me.ComboBox2.Text)
        Call Me.ZBxitong() '计算参考椭球体参数
        ' This path accepts meridians only up to 138, and ZBxitong runs before validation, which
        ' only sets xitong.
        If jingdulo1 < 72 Or jingdulo1 = 0 Or jingdulo1 > 138 Then
            MsgBox("请正确输入原投影带中央子午线经度 L1！ ", MsgBoxStyle.Exclamation, "提示信息")
            Me.ComboBox1.Focus()
            Exit Sub
        End If
        If jingdulo2 = 0 Or jingdulo2 < 72 Or jingdulo2 > 138 Then
            MsgBox("请正确输入新投影带中央子午线经度 L2！ ", MsgBoxStyle.Exclamation, "提示信息")
            Me.ComboBox2.Focus()
            Exit Sub
        End If

        Me.GroupBox1.Enabled = False
        Me.GroupBox2.Enabled = False
        Me.GroupBox3.Enabled = False
        Me.GroupBox4.Enabled = False
        Me.ButtonTYHD.Enabled = False
        Me.ButtonDXFGSTYHD.Enabled = False
        Me.ButtonClose.Enabled = False
        Me.PictureBox1.Visible = True
        Me.PictureBox2.Visible = True
        '输入源文件和转换后的文件
        Dim dxfPath As String
        Dim newDXFPath As String
        dxfPath = Me.TextBoxDXFFile.Text
        ' Dropping the last four characters removes ".dxf", so C:\maps\site.dxf becomes
        ' C:\maps\site_New.dxf; with append False an existing file of that name is overwritten.
        newDXFPath = Microsoft.VisualBasic.Strings.Left(dxfPath, Len(dxfPath) - 4) + "_New" + ".dxf"
        Dim readstr As String
        Dim m As Integer = 0
        Dim mm As Integer = 0
        Dim sr As StreamReader '读入数据
        sr = New StreamReader(dxfPath, System.Text.Encoding.GetEncoding("gb2312"))
        Dim swWrite As StreamWriter
        swWrite = New StreamWriter(newDXFPath, False, System.Text.Encoding.GetEncoding("gb2312"))
        ' DoEvents keeps the form repainting during the read, and the controls disabled above stop
        ' a second run from starting meanwhile.
        Do While Not sr.EndOfStream
            Application.DoEvents()
            Me.LabelInfo.Text = "正在进行图形的高斯投影换带，请稍候..."
            ' i counts every line of the whole file from 1, and its parity decides below whether a
            ' line is a code or a value.
            i = i + 1
            readstr = sr.ReadLine()
            ' mm is a three-state scanner: 0 copies lines until the ENTITIES line, 1 transforms
            ' lines up to ENDSEC, and 2 copies the rest unchanged.
            Select Case mm
                Case 0
                    If readstr = "ENTITIES" Then
                        swWrite.WriteLine(readstr)
                        mm = 1
                    Else
                        swWrite.WriteLine(readstr)
                    End If
                Case 1
                    If readstr = "ENDSEC" Then
                        swWrite.WriteLine(readstr)
                        mm = 2
                    Else
                        ' Odd line numbers are taken as group codes and even ones as their values,
                        ' which holds only if every earlier line came in code/value pairs. Codes
                        ' 10/20 and 11/21 are held back, while any other code is written at once
                        ' with m = 0, so its value is copied too.
                        If i Mod 2 = 1 Then
                            Select Case readstr
                                Case " 10"
                                    m = 1
                                Case " 11"
                                    m = 2
                                Case " 20"
                                    m = 3
                                Case " 21"
                                    m = 4
                                Case Else
                                    m = 0
                                    swWrite.WriteLine(readstr)
                            End Select
                        ElseIf i Mod 2 = 0 Then
                            Select Case m
                                Case "0"
                                    swWrite.WriteLine(readstr)
                                ' The X value is only stored in y, and nothing is written until
                                ' the matching 20 or 21 arrives.
                                Case "1"
                                    y = Trim(Str(Val(readstr)))
                                Case "2"
                                    y = Trim(Str(Val(readstr)))
                                ' The Y value completes the pair: it becomes the northing x, GSTY
                                ' converts the point, and both codes are re-emitted with GSY as
                                ' the new X and GSX as the new Y. Other codes, such as 30, pass
                                ' through unchanged.
                                Case "3"
                                    x = Trim(Str(Val(readstr)))
                                    Call Me.GSTY() '计算换带后的坐标
                                    swWrite.WriteLine(" 10")
                                    swWrite.WriteLine(GSY)
                                    swWrite.WriteLine(" 20")
                                    swWrite.WriteLine(GSX)
                                Case "4"
                                    x = Trim(Str(Val(readstr)))
                                    Call Me.GSTY() '计算换带后的坐标
                                    swWrite.WriteLine(" 11")
                                    swWrite.WriteLine(GSY)
                                    swWrite.WriteLine(" 21")
                                    swWrite.WriteLine(GSX)
                            End Select
                        End If
                    End If
                Case 2
                    swWrite.WriteLine(readstr)
            End Select
        Loop
        sr.Close()
        swWrite.Close()
        swWrite = Nothing
        Me.LabelInfo.Text = "DXF图形高斯投影换带完成！"
        Me.PictureBox1.Visible = False
        Me.PictureBox2.Visible = False
        MsgBox("DXF图形高斯投影换带完成！  ", MsgBoxStyle.Information, "提示信息")
        Me.GroupBox1.Enabled = True
        Me.GroupBox2.Enabled = True
        Me.GroupBox3.Enabled = True
        Me.GroupBox4.Enabled = True
        Me.ButtonTYHD.Enabled = True
        Me.ButtonDXFGSTYHD.Enabled = True
        Me.ButtonClose.Enabled = True
        Me.LabelInfo.Text = ""
        Exit Sub
hed:
        ' The error path closes the files, restores the controls so the form remains usable,
        ' and shows the error message.
        If sr IsNot Nothing Then sr.Close()
        If swWrite IsNot Nothing Then swWrite.Close()
        Me.GroupBox1.Enabled = True
        Me.GroupBox2.Enabled = True
        Me.GroupBox3.Enabled = True
        Me.GroupBox4.Enabled = True
        Me.ButtonTYHD.Enabled = True
        Me.ButtonDXFGSTYHD.Enabled = True
        Me.ButtonClose.Enabled = True
        Me.PictureBox1.Visible = False
        Me.PictureBox2.Visible = False
        MsgBox(Err.Description, MsgBoxStyle.Critical, "错误信息")
        Exit Sub
    End Sub

    '关闭按钮
    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Maps the checked radio button to the key that GSTY tests: 54, 80, 84 or 2000.
    ''' </summary>
    Private Sub ZBxitong()
        If Me.RadioButton1.Checked Then
            xitong = "54"
        ElseIf Me.RadioButton2.Checked Then
            xitong = "80"
        ElseIf Me.RadioButton3.Checked Then
            xitong = "84"
        ElseIf Me.RadioButton4.Checked Then
            xitong = "2000"
        End If
    End Sub

    'UTL椭球转中央子午线经度L
    Public Function GSTY()
        Dim a As Double, p As Double
        Dim e As Double, M1 As Double, M2 As Double, dB1 As Double
        Dim Ki As Double, s As Double, t As Double, u As Double
        Dim X2 As Double, Y2 As Double, n1 As Double, n2 As Double
        Dim mb As Double, sinTerm As Double, intB As Double
        Dim tb As Double, nb As Double, tanb As Double
        Dim c0 As Double, eta1 As Double, eta2 As Double
        Dim NB1 As Double, MB1 As Double, NB2 As Double, MB2 As Double
        Dim k1 As Double, k2 As Double, k3 As Double, k4 As Double, k5 As Double, k6 As Double
        Dim latRad As Double, latDeg As Double, dLonRad As Double, lonDeg As Double
        Dim bDeg As Double, lDeg As Double, dL As Double
        Dim p1 As Double, q1 As Double, r1 As Double
        Dim x0 As Double, resX As Double, resY As Double

        '使用的是大地坐标系
        If xitong = "54" Then
            a = 6378245
            p = 0.006693421622966
        ElseIf xitong = "80" Then
            a = 6378140
            p = 0.00669438499959
        ElseIf xitong = "84" Then
            a = 6378137
            p = 0.0066943799901413
        ElseIf xitong = "2000" Or xitong = "2K" Then
            a = 6378137
            p = 0.0066943800229008
        End If

        ' These are series coefficients in powers of p for meridian arc length. Scaled into Ki, s,
        ' t and u, they give the arc from the equator as Ki·B − s·sin2B + t·sin4B − u·sin6B, which
        ' x0 below evaluates.
        e = 1 + (3 * p / 4) + (45 * (p ^ 2) / 64) + (350 * (p ^ 3) / 512) + (11025 * (p ^ 4) / 16384)
        M1 = (3 * p / 4) + (60 * (p ^ 2) / 64) + (525 * (p ^ 3) / 512) + (17640 * (p ^ 4) / 16384)
        M2 = (15 * (p ^ 2) / 64) + (210 * (p ^ 3) / 512) + (8820 * (p ^ 4) / 16384)
        dB1 = (35 * (p ^ 3) / 512) + (2520 * (p ^ 4) / 16384)
        Ki = (a * (1 - p)) * e
        s = ((a * (1 - p)) * M1) / 2
        t = ((a * (1 - p)) * M2) / 4
        u = ((a * (1 - p)) * dB1) / 6

        ' Removing the 500000 m false easting gives the offset from the central meridian: y =
        ' 512345.678 gives Y2 = 12345.678 m east, and a negative Y2 lies west.
        X2 = x: Y2 = y: Y2 = Y2 - 500000
        n2 = 0: mb = 0
        n1 = DegreesToRadiansObject((Ki))

        ' This is a fixed-point iteration for the footpoint latitude mb, starting from 0. Each
        ' pass divides the northing plus the periodic arc terms at the current mb by n1 to get the
        ' next mb. It always runs exactly six passes, with no convergence test.
        Do
            sinTerm = (s * Sin(2 * DegreesToRadiansObject(mb))) - (t * Sin(4 * DegreesToRadiansObject(mb))) + (u * Sin(6 * DegreesToRadiansObject(mb)))
            intB = Int(mb)
            mb = ((X2 + sinTerm) / (n1)) - intB
            mb = intB + mb
            n2 = n2 + 1
        Loop Until n2 = 6

        ' Inverse Gauss–Krüger terms at the footpoint: NB1 is the prime-vertical radius, MB1 the
        ' meridian radius and eta1 = c0·cos²B, with c0 the second eccentricity squared.
        tb = Sin(DegreesToRadiansObject(mb)): nb = Cos(DegreesToRadiansObject(mb)): tanb = Tan(DegreesToRadiansObject(mb))
        c0 = (p / (1 - p)) : eta1 = c0 * (nb ^ 2)
        NB1 = (a) / (Sqrt(1 - (p * (tb ^ 2)))) : MB1 = (a * (1 - p)) / (Sqrt((1 - p * (tb ^ 2)) ^ 3))
        k1 = 1 / (NB1 * nb)
        k2 = tanb / (2 * MB1 * NB1)
        k3 = (1 + 2 * (tanb ^ 2) + eta1) / (6 * (NB1 ^ 3) * nb)
        k4 = (tanb * (5 + 3 * (tanb ^ 2) + eta1 - 9 * eta1 * (tanb ^ 2))) / (24 * MB1 * NB1 ^ 3)
        k5 = (5 + 28 * (tanb ^ 2) + 24 * (tanb ^ 4) + 6 * eta1 + 8 * eta1 * (tanb ^ 2)) / (120 * (NB1 ^ 5) * nb)
        k6 = (tanb * (61 + 90 * (tanb ^ 2) + 45 * ((tanb) ^ 4))) / (720 * MB1 * (NB1 ^ 5))
        ' Even powers of Y2 correct the footpoint latitude, and odd powers give the longitude
        ' difference. To that difference the source meridian jingdulo1, passed through fndeg, is
        ' added.
        latRad = DegreesToRadiansObject(mb) - (k2 * (Y2 ^ 2)) + (k4 * (Y2 ^ 4)) - (k6 * (Y2 ^ 6))
        latDeg = RadiansToDegreesObject(latRad)
        dLonRad = (k1 * Y2) - (k3 * (Y2 ^ 3)) + (k5 * (Y2 ^ 5))
        lonDeg = RadiansToDegreesObject(dLonRad) + fndeg(jingdulo1)
        bDeg = latDeg : lDeg = lonDeg
        ' dL, the longitude difference from the target meridian, is the only place jingdulo2
        ' enters, so with L1 equal to L2 the forward pass nearly returns the input.
        dL = DegreesToRadiansObject((lDeg) - fndeg(jingdulo2))
        p1 = Sin(DegreesToRadiansObject(bDeg)) : q1 = Cos(DegreesToRadiansObject(bDeg)) : r1 = Tan(DegreesToRadiansObject(bDeg))
        c0 = (p / (1 - p)) : eta2 = c0 * (q1 ^ 2)
        NB2 = (a) / (Sqrt(1 - (p * (p1 ^ 2)))) : MB2 = (a * (1 - p)) / (Sqrt((1 - p * (p1 ^ 2)) ^ 3))
        ' This is the forward projection into the target zone: x0 is the meridian arc to latitude
        ' bDeg and k1–k6 are the forward series coefficients. resY gets the 500000 m false easting
        ' back.
        x0 = (Ki * (DegreesToRadiansObject(bDeg))) - (s * Sin(2 * DegreesToRadiansObject(bDeg))) + (t * Sin(4 * DegreesToRadiansObject(bDeg))) - (u * Sin(6 * DegreesToRadiansObject(bDeg)))
        k1 = NB2 * q1
        k2 = (NB2 / 2) * r1 * (q1 ^ 2)
        k3 = (NB2 / 6) * (1 - (r1 ^ 2) + eta2) * (q1 ^ 3)
        k4 = (NB2 / 24) * r1 * (5 - (r1 ^ 2) + (9 * eta2) + (4 * (eta2 ^ 2))) * (q1 ^ 4)
        k5 = (NB2 / 120) * (5 - 18 * (r1 ^ 2) + (r1 ^ 4) + 14 * eta2 - 58 * eta2 * (r1 ^ 2)) * (q1 ^ 5)
        k6 = (NB2 / 720) * r1 * (61 - (58 * (r1 ^ 2)) + ((r1) ^ 4) + 270 * eta2 - 330 * eta2 * (r1 ^ 2)) * (q1 ^ 6)
        resX = x0 + (k2 * (dL ^ 2)) + (k4 * (dL ^ 4)) + (k6 * (dL ^ 6))
        resY = (k1 * (dL)) + (k3 * (dL ^ 3)) + (k5 * (dL ^ 5)) + 500000

        ' Results go only to the form fields, where both click handlers read them.
        GSX = resX : GSY = resY

    End Function
End Class
