''' <summary>
''' Windows form that turns a surveying observation text, made of nine-line station blocks, into one
''' comma-separated traverse record per station. The open handler loads the raw text into TextBoxSSS
''' and keeps its path in FileName and its folder in FilePath. The processing handler copies that
''' text to a temporary file in the same folder and reads it back block by block. It then averages
''' the face-left and face-right readings and writes the records to TextBoxDXORG. The two view
''' handlers show one text box at a time and switch the menu and toolbar enabled states to match,
''' and most toolbar buttons just forward to the matching menu handler.
''' </summary>
Public Class FrmSSSDXZL

    ''' <summary>
    ''' Set only by a successful open: FileName goes to the status bar, and FilePath is the folder
    ''' where processing writes its temporary copy.
    ''' </summary>
    Dim FileName, FilePath As String

    Private Sub FrmSSSDXZL_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ResizeInit(Me)          ' 窗口自适应
        ' The 20 and 155 margins keep the text boxes inside the client area below the menu,
        ' toolbar and status strip; Resize applies the same margins.
        TextBoxSSS.Width = Me.Width - 20
        TextBoxSSS.Height = Me.Height - 155

        TextBoxDXORG.Width = Me.Width - 20
        TextBoxDXORG.Height = Me.Height - 155

        ' Date and time are written once, at load, and this form never refreshes them.
        StatusStrip1.Items(1).Text = FormatDateTime(Now(), DateFormat.LongDate)           ' 年月日
        StatusStrip1.Items(2).Text = FormatDateTime(Now(), DateFormat.ShortTime)          ' 时分

        ' Start state: raw view showing, processing and saving disabled until a file is opened.
        ToolStripMenuItem_VSSS.Enabled = False
        ToolStripMenuItem_VORG.Enabled = True
        ToolStripMenuItem_Run.Enabled = False
        ToolStripButtonSaveDX.Enabled = False
        ToolStripButtonGCDT.Enabled = False
        ToolStripButtonDXDT.Enabled = True
        ToolStripButtonZhenLi.Enabled = False

        TextBoxSSS.Visible = True
        TextBoxDXORG.Visible = False
        TextBoxDXORG.Width = Me.Width - 20
        TextBoxDXORG.Height = Me.Height - 155
        TextBoxSSS.Width = Me.Width - 20
        TextBoxSSS.Height = Me.Height - 155
    End Sub

    Private Sub FrmSSSDXZL_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' Setting Width or Height here raises Resize again, but the second pass already sees at
        ' least 700 by 500 and only resizes the text boxes.
        If Me.Width < 700 Then      ' 设定窗口的最小值
            Me.Width = 700
        End If

        If Me.Height < 500 Then      ' 设定窗口的最小值
            Me.Height = 500
        End If

        TextBoxSSS.Width = Me.Width - 20
        TextBoxSSS.Height = Me.Height - 155
        TextBoxDXORG.Width = Me.Width - 20
        TextBoxDXORG.Height = Me.Height - 155
    End Sub

    Private Sub ToolStripMenuItem_VSSS_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem_VSSS.Click
        ' Raw-text view: processing is offered again, and the save and raw-view buttons are
        ' disabled because the result box is hidden.
        ToolStripMenuItem_VSSS.Enabled = False
        ToolStripMenuItem_VORG.Enabled = True
        ToolStripMenuItem_Run.Enabled = True
        ToolStripButtonSaveDX.Enabled = False
        ToolStripButtonGCDT.Enabled = False
        ToolStripButtonDXDT.Enabled = True
        ToolStripButtonZhenLi.Enabled = True
        TextBoxSSS.Visible = True
        TextBoxDXORG.Visible = False
    End Sub

    Private Sub ToolStripMenuItem_VORG_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem_VORG.Click
        ' Result view: processing is disabled so it cannot run against the hidden raw text, and
        ' saving the result is enabled.
        ToolStripMenuItem_VSSS.Enabled = True
        ToolStripMenuItem_VORG.Enabled = False
        ToolStripMenuItem_Run.Enabled = False
        ToolStripButtonSaveDX.Enabled = True
        ToolStripButtonGCDT.Enabled = True
        ToolStripButtonDXDT.Enabled = False
        ToolStripButtonZhenLi.Enabled = False
        TextBoxSSS.Visible = False
        TextBoxDXORG.Visible = True
    End Sub

    ' 打开SSS文件
    Private Sub ToolStripMenuItem_Open_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem_Open.Click

        OpenFileDialog1.Title = " 请选择拓普康SSS观测文件"
        OpenFileDialog1.Filter = "观测文件(*.sss)|*.sss|文本文件(*.txt)|*.txt|数据文件(*.dat)|*.dat|所有文件(*.*)|*.*"
        OpenFileDialog1.FilterIndex = 1
        OpenFileDialog1.ReadOnlyChecked = False
        OpenFileDialog1.RestoreDirectory = True
        OpenFileDialog1.FileName = ""

        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then

            Try
                ' The file is decoded as GB2312 and read whole into TextBoxSSS, so line breaks in
                ' the box mirror the file.
                Dim objReader As New IO.StreamReader(OpenFileDialog1.FileName, System.Text.Encoding.GetEncoding("gb2312"))

                ' FilePath is kept so the processing step can write its temporary copy next to the
                ' source file.
                FilePath = IO.Path.GetDirectoryName(OpenFileDialog1.FileName)
                FileName = OpenFileDialog1.FileName
                TextBoxSSS.Text = objReader.ReadToEnd
                objReader.Close()
                objReader = Nothing
                StatusStrip1.Items(0).Text = FileName
                ToolStripMenuItem_Run.Enabled = True
                ToolStripButtonZhenLi.Enabled = True
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "错误提示")
            End Try

            ' FileClose only closes files opened with the Visual Basic FileOpen function; it does
            ' not touch the StreamReader above.
            FileClose()     ' 关闭所有打开的文件

        End If

    End Sub

    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButtonOpen.Click
        ToolStripMenuItem_Open_Click(sender, e)
    End Sub

    ' GTS导线数据整理
    Private Sub ToolStripMenuItem_RunDX_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem_RunDX.Click

        Dim BufferArray(3) As String

        ' Until the parser is reached, any runtime error jumps to eeee, which reports a wrong file
        ' type.
        On Error GoTo eeee

        ' SSS文件行数
        Dim i, n, m As Integer
        m = 1       ' SSS文件测站
        n = 0

        ' 循环计算行数，定义数组数目
        Dim SSSHS() As String

        Do While TextBoxSSS.Text <> ""
            n += 1
            ReDim Preserve SSSHS(n)             ' 定义SSSHS为可变数组
            If n > TextBoxSSS.Lines.Length Then Exit Do
            SSSHS(n) = TextBoxSSS.Lines(n - 1)  ' SSSHS数组，存储SSS文件中各行
            If SSSHS(n) = "" Then Exit Do
        Loop

        ' 将SSS文件数据读出到另一文本中，以便于进行整理
        Dim TextFile As String = FilePath & "\TMP.SSS"
        ' Writing the box text to TMP.SSS, replacing any earlier copy, lets the parser read it
        ' line by line with ReadLine; the copy is deleted after parsing or in ffff.
        My.Computer.FileSystem.WriteAllText(TextFile, TextBoxSSS.Text, False)

        ' 测站、后视、前视各行及点名，目标高
        Dim HZ1(n), SSHzJ1(n), SJC2(n), SJC1(n), HZ2(n), SSTdj2(n), SSZhj2(n), SSZhj3(n), SSTdj1(n), SSMbg(n) As String

        Dim QSJG(n), HSJG(n) As Double                                      ' 前视、后视目标高
        Dim Jt1szj1(n), Jt2szj1(n), Jt1szj2(n), Jt2szj2(n) As Double        ' 盘左盘右天顶距
        Dim Jt1jl1(n), Jt2jl1(n), Jt1jl2(n), Jt2jl2(n) As Double            ' 盘左盘右斜距
        Dim SSZzfzhj(n), DXDWJ(n), SSTdj(n), HS1(n), HS2(n) As Double
        Dim Jt1hzj1(n), Jt2hzj1(n), Jt1hzj2(n), Jt2hzj2(n) As Double        ' 盘左盘右水平方向值
        Dim JtPjHzj1(n), JtPjHzj2(n), SSHZJ(n) As Double                    ' 平均方向值与水平角
        Dim SJC1x1(n), SJC1x2(n), SJC2x1(n), SJC2x2(n) As Double            ' 上下半测回竖直角
        Dim JtPjJL(n), SSzjc(n), SZJC(n) As Double                          ' 平均斜距与竖直角
        ' Drops the extra count from the loop exit, leaving n as the number of non-blank lines; n
        ' / 9, rounded down, is the number of complete station blocks.
        n = n - 1

        ' From here, errors jump to ffff, which closes the reader, deletes the temporary file and
        ' reports a format error.
        On Error GoTo ffff

        ' 循环读取SSS文件，将观测数据放入数组中
        Dim FileReader As New IO.StreamReader(TextFile)

        ' 循环取出SSS文件数据，一个站点一个站点循环
        For m = 1 To Int(n / 9)
            ' Each block has nine fixed lines: STN, BS, SD, SS, SD, SS, SD, SS, SD. Each line
            ' holds a tag padded to 8 characters, then comma-separated values, so Right(Len - 8)
            ' strips the tag column. For example, "STN     GCX1" leaves "GCX1".
            BufferArray = Split(FileReader.ReadLine, ",")    ' STN     GCX1,1.500
            SSHzJ1(m) = BufferArray(0)
            HS1(m) = Val(BufferArray(1))                      ' 仪器高
            ' Splitting on commas gives index 0 as the tagged name, 1 as the height, and an
            ' optional 2 that is read only when present.
            If UBound(BufferArray) >= 2 Then SSMbg(m) = Val(BufferArray(2))
            Dim SSHn1 As String = Strings.Left(SSHzJ1(m), 3)      ' 站点名
            HZ1(m) = Strings.Right(SSHzJ1(m), Len(SSHzJ1(m)) - 8)     ' 测站名称  GCX1
            BufferArray = Split(FileReader.ReadLine, ",")    '  BS      GCX2,1.600
            SJC1(m) = BufferArray(0)
            HSJG(m) = Val(BufferArray(1))
            If UBound(BufferArray) >= 2 Then SSMbg(m) = Val(BufferArray(2))
            Dim SSHn2 As String = Strings.Left(SJC1(m), 2)      ' 站点名
            SJC2(m) = Strings.Right(SJC1(m), Len(SJC1(m)) - 8)     ' 后视点名称  GCX2
            ' A face-left SD line to the backsight carries the horizontal direction after the tag,
            ' then the zenith angle and the slope distance.
            BufferArray = Split(FileReader.ReadLine, ",")    ' SD      0.002, 90.0254, 98.89
            SSTdj1(m) = BufferArray(0)
            Jt1szj1(m) = Val(BufferArray(1))
            Jt1jl1(m) = Val(BufferArray(2))
            Dim SSHn3 As String = Strings.Left(SSTdj1(m), 2)      ' 站点名
            Jt1hzj1(m) = Val(Strings.Right(SSTdj1(m), Len(SSTdj1(m)) - 8))     ' 水平方向  0.002
            BufferArray = Split(FileReader.ReadLine, ",")    ' SS      TC02,1.600,
            SSTdj2(m) = BufferArray(0)
            QSJG(m) = Val(BufferArray(1))                     ' 目标高
            SSMbg(m) = Val(BufferArray(2))
            Dim SSHn4 As String = Strings.Left(SSTdj2(m), 2)      ' 站点名
            HZ2(m) = Strings.Right(SSTdj2(m), Len(SSTdj2(m)) - 8)     ' 前视点名称  TC02
            ' The second SD line is face-left to the foresight; the next two SD lines repeat
            ' foresight and backsight on face right.
            BufferArray = Split(FileReader.ReadLine, ",")    ' SD      253.4954, 89.0402, 38.281
            SSZhj2(m) = BufferArray(0)
            Jt1szj2(m) = Val(BufferArray(1))
            Jt1jl2(m) = Val(BufferArray(2))
            Dim SSHn5 As String = Strings.Left(SSZhj2(m), 2)      ' 站点名
            Jt1hzj2(m) = Val(Strings.Right(SSZhj2(m), Len(SSZhj2(m)) - 8))     ' 水平方向  253.4954
            BufferArray = Split(FileReader.ReadLine, ",")    ' SS      TC02, 1.600,
            SSTdj2(m) = BufferArray(0)
            QSJG(m) = BufferArray(1)                     ' 目标高
            SSMbg(m) = BufferArray(2)
            Dim SSHn6 As String = Strings.Left(SSTdj2(m), 2)      ' 站点名
            HZ2(m) = Strings.Right(SSTdj2(m), Len(SSTdj2(m)) - 8)                  ' 前视点名称  TC02
            BufferArray = Split(FileReader.ReadLine, ",")    ' SD      73.4958, 270.5553, 38.279
            SSZhj3(m) = BufferArray(0)
            Jt2szj2(m) = Val(BufferArray(1))
            Jt2jl2(m) = Val(BufferArray(2))
            Dim SSHn7 As String = Strings.Left(SSZhj3(m), 2)      ' 站点名
            Jt2hzj2(m) = Val(Strings.Right(SSZhj3(m), Len(SSZhj3(m)) - 8))    ' 水平方向  73.4958
            BufferArray = Split(FileReader.ReadLine, ",")    ' SS      TC03, 1.600,
            SJC1(m) = BufferArray(0)
            HSJG(m) = Val(BufferArray(1))             ' 目标高
            SSMbg(m) = Val(BufferArray(2))
            Dim SSHn8 As String = Strings.Left(SJC1(m), 2)      ' 站点名
            SJC2(m) = Strings.Right(SJC1(m), Len(SJC1(m)) - 8)                  ' 后视点名称  TC03
            BufferArray = Split(FileReader.ReadLine, ",")    ' SD      180.0033, 269.5713, 98.89
            SSTdj1(m) = BufferArray(0)
            Jt2szj1(m) = Val(BufferArray(1))
            Jt2jl1(m) = Val(BufferArray(2))
            Dim SSHn9 As String = Strings.Left(SSTdj1(m), 2)      ' 站点名
            Jt2hzj1(m) = Val(Strings.Right(SSTdj1(m), Len(SSTdj1(m)) - 8))    ' 水平方向  180.0033
            ' The block is rejected when any of the nine tags differs from the expected one.
            If SSHn1 <> "STN" Or SSHn2 <> "BS" Or SSHn3 <> "SD" Or SSHn4 <> "SS" Or SSHn5 <> "SD" Or SSHn6 <> "SS" Or SSHn7 <> "SD" Or SSHn8 <> "SS" Or SSHn9 <> "SD" Then
                GoTo ffff
            End If
        Next

        FileReader.Close()
        Kill(TextFile)
        ' Leaving the For loop leaves m one past its last value, so this restores the number of
        ' stations. With 2 blocks, m leaves at 3 and becomes 2.
        m = m - 1

        ' 计算平均方向值、水平角与竖直角
        For n = 1 To m
            ' Backsight mean direction: (face left + face right - 180) / 2. For example, 10 and
            ' 190 degrees give (10 + 190 - 180) / 2 = 10.
            JtPjHzj1(n) = (PackedDmsToDegrees(Jt1hzj1(n)) + PackedDmsToDegrees(Jt2hzj1(n)) - 180) / 2                         ' 后视平均方向
            ' When the face-left foresight reading is 180 or more, the face-right one has wrapped
            ' below 180, so 180 is added instead. For example, 253.5 and 73.5 give (253.5 + 73.5 +
            ' 180) / 2 = 253.5.
            If Jt1hzj2(n) >= 180 Then
                JtPjHzj2(n) = (PackedDmsToDegrees(Jt1hzj2(n)) + PackedDmsToDegrees(Jt2hzj2(n)) + 180) / 2
            Else
                JtPjHzj2(n) = (PackedDmsToDegrees(Jt1hzj2(n)) + PackedDmsToDegrees(Jt2hzj2(n)) - 180) / 2                         ' 前视平均方向
            End If
            SSHZJ(n) = JtPjHzj2(n) - JtPjHzj1(n)                                                    ' 水平角
            ' Vertical angle from zenith: 90 - Z on face left and Z - 270 on face right, then
            ' averaged. For example, Z = 89 and 271 both give 1 degree, so the mean is 1.
            SJC1x1(n) = 90 - PackedDmsToDegrees(Jt1szj2(n))                         ' 前视上下半测回竖直角
            SJC1x2(n) = PackedDmsToDegrees(Jt2szj2(n)) - 270
            SJC2x1(n) = 90 - PackedDmsToDegrees(Jt1szj1(n))                         ' 后视上下半测回竖直角
            SJC2x2(n) = PackedDmsToDegrees(Jt2szj1(n)) - 270
            SSzjc(n) = (SJC1x1(n) + SJC1x2(n)) / 2
            SZJC(n) = (SJC2x1(n) + SJC2x2(n)) / 2
            ' Converting the absolute value and negating it keeps the sign of a depression angle
            ' out of the conversion routine.
            If SSzjc(n) < 0 Then
                SSTdj(n) = -DegreesToPackedDmsTruncated(-SSzjc(n))
            Else
                SSTdj(n) = DegreesToPackedDmsTruncated(SSzjc(n))
            End If
            ' Only the foresight distances are averaged; the backsight slope distances are parsed
            ' but not used in the output.
            JtPjJL(n) = (Jt1jl2(n) + Jt2jl2(n)) / 2                ' 前视平均斜距
        Next

        JtPjHzj1(m) = (PackedDmsToDegrees(Jt1hzj1(m)) + PackedDmsToDegrees(Jt2hzj1(m)) - 180) / 2
        If Jt1hzj2(m) >= 180 Then
            JtPjHzj2(m) = (PackedDmsToDegrees(Jt1hzj2(m)) + PackedDmsToDegrees(Jt2hzj2(m)) + 180) / 2
        Else
            JtPjHzj2(m) = (PackedDmsToDegrees(Jt1hzj2(m)) + PackedDmsToDegrees(Jt2hzj2(m)) - 180) / 2
        End If
        SSHZJ(m) = JtPjHzj2(m) - JtPjHzj1(m)
        SJC1x1(m) = 90 - PackedDmsToDegrees(Jt1szj2(m))
        SJC1x2(m) = PackedDmsToDegrees(Jt2szj2(m)) - 270
        SJC2x1(m) = 90 - PackedDmsToDegrees(Jt1szj1(m))
        SJC2x2(m) = PackedDmsToDegrees(Jt2szj1(m)) - 270
        SSzjc(m) = (SJC1x1(m) + SJC1x2(m)) / 2
        SZJC(m) = (SJC2x1(m) + SJC2x2(m)) / 2
        If SSzjc(m) < 0 Then
            SSTdj(m) = -DegreesToPackedDmsTruncated(-SSzjc(m))
        Else
            SSTdj(m) = DegreesToPackedDmsTruncated(SSzjc(m))
        End If
        JtPjJL(m) = (Jt1jl2(m) + Jt2jl2(m)) / 2

        ' 下一测站的仪器高与后视竖直角
        For i = 1 To m
            ' Each record also needs the next station's instrument height and its backsight
            ' vertical angle, so station i takes HS1 and SZJC from i + 1.
            HS2(i) = HS1(i + 1)
            SSZzfzhj(i) = SZJC(i + 1)
            If SSZzfzhj(i) < 0 Then
                DXDWJ(i) = -DegreesToPackedDmsTruncated(-SSZzfzhj(i))
            Else
                DXDWJ(i) = DegreesToPackedDmsTruncated(SSZzfzhj(i))
            End If
        Next

        TextBoxDXORG.Text = ""

        ' 输出导线数据
        For n = 1 To m - 1
            TextBoxDXORG.Text = TextBoxDXORG.Text & HZ1(n) & "," & Format(DegreesToPackedDmsTruncated(SSHZJ(n)), "##0.0000") & "," _
                & Format(JtPjJL(n), "##0.000") & "," & Format(SSTdj(n), "##0.0000") & "," _
                & Format(HS1(n), "0.000") & "," & Format(QSJG(n), "0.000") & "," _
                & Format(DXDWJ(n), "##0.0000") & "," & Format(HS2(n), "0.000") & "," _
                & Format(HSJG(n + 1), "0.000") & vbNewLine
        Next

        ' The last station has no following station, so its record has only the name, the
        ' horizontal angle and two zeros, with no trailing line break.
        TextBoxDXORG.Text = TextBoxDXORG.Text & HZ1(m) & "," & Format(DegreesToPackedDmsTruncated(SSHZJ(m)), "##0.0000") & "," _
            & 0 & "," & 0

        ToolStripMenuItem_VSSS.Enabled = True
        ToolStripMenuItem_VORG.Enabled = False
        ToolStripButtonSaveDX.Enabled = True
        ToolStripButtonGCDT.Enabled = True
        ToolStripButtonDXDT.Enabled = False
        TextBoxSSS.Visible = False
        TextBoxDXORG.Visible = True
        Exit Sub

eeee:
        MsgBox("打开文件错误！" & vbNewLine & vbNewLine & "请确认是否是导线数据文件  ", MsgBoxStyle.Exclamation, "错误信息")

        Exit Sub

ffff:
        ' Closing the reader and deleting TMP.SSS here keeps a failed run from leaving the
        ' temporary copy locked or behind.
        If FileReader IsNot Nothing Then
            FileReader.Close()
            Kill(TextFile)
        End If
        MsgBox("观测数据格式有错误！" & vbNewLine & vbNewLine &
                                "请对文件数据格式进行仔细检查  ", MsgBoxStyle.Exclamation, "错误信息")

    End Sub

    Private Sub ToolStripMenuItem_SaveSSS_Click(sender As Object, e As EventArgs)
        SaveFileDialog1.Title = "保存SSS观测文件"
        SaveFileDialog1.Filter = "文本文件(*.txt)|*.txt|数据文件(*.dat)|*.dat|所有文件(*.*)|*.*"

        If SaveFileDialog1.ShowDialog = DialogResult.OK Then
            ' WriteAllText without an encoding writes UTF-8, while the open handler reads GB2312.
            My.Computer.FileSystem.WriteAllText(SaveFileDialog1.FileName, TextBoxSSS.Text, False)
        End If
    End Sub

    Private Sub ToolStripMenuItem_SaveORG_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem_SaveORG.Click
        SaveFileDialog1.Title = "保存ORG导线文件"
        SaveFileDialog1.Filter = "ORG文件(*.org)|*.org|文本文件(*.txt)|*.txt|数据文件(*.dat)|*.dat|所有文件(*.*)|*.*"

        If SaveFileDialog1.ShowDialog = DialogResult.OK Then
            ' Saves the processed records exactly as shown in the result box, replacing any
            ' existing file.
            My.Computer.FileSystem.WriteAllText(SaveFileDialog1.FileName, TextBoxDXORG.Text, False)
        End If
    End Sub

    Private Sub ToolStripButtonExit_Click(sender As Object, e As EventArgs) Handles ToolStripButtonExit.Click
        ToolStripMenuItem_Exit_Click(sender, e)
    End Sub

    Private Sub ToolStripButtonGCDT_Click(sender As Object, e As EventArgs) Handles ToolStripButtonGCDT.Click
        ToolStripMenuItem_VSSS_Click(sender, e)
    End Sub

    Private Sub ToolStripMenuItem_Exit_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem_Exit.Click
        Me.Close()
    End Sub

    Private Sub ToolStripButtonDXDT_Click(sender As Object, e As EventArgs) Handles ToolStripButtonDXDT.Click
        ToolStripMenuItem_VORG_Click(sender, e)
    End Sub

    Private Sub ToolStripButtonZhenLi_Click(sender As Object, e As EventArgs) Handles ToolStripButtonZhenLi.Click
        ToolStripMenuItem_RunDX_Click(sender, e)
    End Sub

    Private Sub ToolStripMenuItem_ZhuTi_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem_ZhuTi.Click
        Dim ML As String
        ' The help text shows the nine-line block that the parser expects; the no-blank-lines rule
        ' matters because counting stops at the first blank line.
        ML = "  导线数据格式为 SSS(GTS-700)，结构如下:      " & vbNewLine & vbNewLine
        ML = ML & "  STN     GCX1,1.500" & vbNewLine
        ML = ML & "  BS      GCX2,1.600" & vbNewLine
        ML = ML & "  SD      0.002, 90.0254, 98.89" & vbNewLine
        ML = ML & "  SS      TC02,1.600," & vbNewLine
        ML = ML & "  SD      253.4954, 89.0402, 38.281" & vbNewLine
        ML = ML & "  SS      TC02, 1.600," & vbNewLine
        ML = ML & "  SD      73.4958, 270.5553, 38.279" & vbNewLine
        ML = ML & "  SS      TC03, 1.600," & vbNewLine
        ML = ML & "  SD      180.0033, 269.5713, 98.89" & vbNewLine & vbNewLine
        ML = ML & "★ 整理前请删除错误或多余的观测数据，并且不能有空行！    "
        MsgBox(ML, MsgBoxStyle.Information, "帮助信息")
    End Sub

    Private Sub ToolStripButtonHelp_Click(sender As Object, e As EventArgs) Handles ToolStripButtonHelp.Click
        ToolStripMenuItem_ZhuTi_Click(sender, e)
    End Sub

    Private Sub ToolStripMenuItem_About_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem_About.Click
        MsgBox("  关于【拓普康GTS文件导线数据整理】" & vbNewLine & vbNewLine & Space(28) & "系统设计：velledor", MsgBoxStyle.Information, "关于")
    End Sub

    Private Sub ToolStripButtonAbout_Click(sender As Object, e As EventArgs) Handles ToolStripButtonAbout.Click
        ToolStripMenuItem_About_Click(sender, e)
    End Sub

    Private Sub ToolStripButtonSaveDX_Click(sender As Object, e As EventArgs) Handles ToolStripButtonSaveDX.Click
        ToolStripMenuItem_SaveORG_Click(sender, e)
    End Sub

End Class
