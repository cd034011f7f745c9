' A Windows Forms editor that loads a survey observation text file as GB2312 into RichTextBoxSSS,
' lets the user edit and save it, and converts it to a file with the same base name and a .ORG
' extension. Opening a file sets FileName and FilePath, which Save and the conversion both depend
' on. The conversion copies the editor text to a temporary SSSWJ.GC file beside the source and
' parses its records by their three-character prefix into parallel arrays indexed by line number.
' It writes coded "2", "5" and "3" lines, then rereads that output and merges paired "3" lines
' into "1" lines before showing the result in Notepad. Toolbar buttons reuse the menu handlers by
' calling them directly.
Imports System.IO

Public Class FrmGTS6_ORG
    ''' <summary>
    ''' Path of the temporary copy. The conversion sets it and its error handler uses it to delete
    ''' the copy.
    ''' </summary>
    Dim SSSWj As String
    Dim ORGWj As String
    ''' <summary>
    ''' Full path of the opened file, empty until Open succeeds. The conversion drops its last four
    ''' characters to build the output name, so "D:\a\b.sss" gives "D:\a\b.ORG".
    ''' </summary>
    Dim FileName As String
    ''' <summary>
    ''' Folder of the opened file, where the temporary copy is written.
    ''' </summary>
    Dim FilePath As String

    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        OpenToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub ToolStripButton6_Click(sender As Object, e As EventArgs) Handles ToolStripButton6.Click
        CloseToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub CloseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CloseToolStripMenuItem.Click
        Close()
    End Sub

    Private Sub XcutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles XcutToolStripMenuItem.Click
        ' Clipboard.SetText throws on an empty string. With no selection the clipboard is cleared,
        ' the jump skips the deletion, and nothing is cut.
        On Error GoTo L0
        Clipboard.Clear()
        Clipboard.SetText(RichTextBoxSSS.SelectedText)
        RichTextBoxSSS.SelectedText = ""
L0:
    End Sub

    Private Sub CopyToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CopyToolStripMenuItem.Click
        ' With no selection the clipboard ends up empty, because SetText fails after Clear has
        ' already run.
        On Error GoTo L0
        Clipboard.Clear()
        Clipboard.SetText(RichTextBoxSSS.SelectedText)
L0:
    End Sub

    Private Sub PastToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PastToolStripMenuItem.Click
        On Error GoTo L0
        ' A clipboard failure leaves the text unchanged.
        RichTextBoxSSS.SelectedText = Clipboard.GetText()
L0:
    End Sub

    Private Sub AllToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AllToolStripMenuItem.Click
        On Error GoTo L0
        Dim WbChar1, WbChar3, WbChar5 As String
        ' The length is stored in a String and converted back implicitly. InStr of the text within
        ' itself yields 1, so the selection starts at 0 and spans the whole text.
        WbChar5 = Len(RichTextBoxSSS.Text)
        WbChar3 = InStr(RichTextBoxSSS.Text, RichTextBoxSSS.Text)
        RichTextBoxSSS.SelectionStart = WbChar3 - 1
        RichTextBoxSSS.SelectionLength = WbChar5
L0:
    End Sub

    Private Sub DelToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DelToolStripMenuItem.Click
        On Error GoTo L0
        RichTextBoxSSS.SelectedText = ""
L0:
    End Sub

    Private Sub SaveToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaveToolStripMenuItem.Click
        ' 将编辑后的SSS文本写回打开的文件; with no file opened, 保存 asks for one as 另存为 does.
        If FileName = "" Then
            ' Save As does not record the chosen path in FileName, so saving a document that was
            ' never opened asks for a path each time.
            SaveAsToolStripMenuItem_Click(sender, e)
        Else
            ' Overwrites the file rather than appending, and uses GB2312, the same encoding used
            ' to read it.
            My.Computer.FileSystem.WriteAllText(FileName, RichTextBoxSSS.Text, False, System.Text.Encoding.GetEncoding("gb2312"))
        End If
    End Sub

    Private Sub ToolStripButton2_Click(sender As Object, e As EventArgs) Handles ToolStripButton2.Click
        SaveToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub SaveAsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaveAsToolStripMenuItem.Click
        SaveFileDialog1.Title = " 另存SSS观测文件"
        SaveFileDialog1.Filter = "SSS文件(*.sss)|*.sss|文本文件(*.txt)|*.txt|数据文件(*.dat)|*.dat|所有文件(*.*)|*.*"
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Writes the current editor text in GB2312, the same encoding Save uses.
            My.Computer.FileSystem.WriteAllText(SaveFileDialog1.FileName, RichTextBoxSSS.Text, False, System.Text.Encoding.GetEncoding("gb2312"))
        End If
    End Sub

    Private Sub SJZHToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SJZHToolStripMenuItem.Click
        ' Any runtime error in the conversion jumps to L7, which reports it and closes the form.
        On Error GoTo L7

        Dim v As String = ""
        Dim StrSSSywj() As String
        Dim StrSSSwj(), StrF() As String
        Dim StrTMP() As String
        Dim F, F1, I As Integer
        Dim Lx As String
        ' This local hides the ORGWj field, so the field is never set by the conversion.
        Dim ORGWj As String

        ' If no file has been opened, FilePath is empty and the copy goes to "\SSSWJ.GC" at the
        ' root of the current drive.
        SSSWj = FilePath + "\SSSWJ.GC"
        ' Saving the control's plain text means unsaved edits are converted, not the file on disk.
        RichTextBoxSSS.SaveFile(SSSWj, RichTextBoxStreamType.PlainText)

        ' Lines are stored from index 1, so array positions match line numbers. Reading stops at
        ' the first blank line, which is also stored and counted: three data lines and then a
        ' blank give F = 4 with entry 4 = "". The extra slot left by ReDim F+1 keeps one index
        ' past the last line in range.
        Dim SR1 As New StreamReader(SSSWj)
        F = 0
        Do While Not SR1.EndOfStream
            F = F + 1
            ReDim Preserve StrSSSywj(F + 1)
            v = Trim(SR1.ReadLine)
            StrSSSywj(F) = v
            If v = "" Then
                Exit Do
            End If
        Loop
        SR1.Close()

        ReDim StrF(F)
        Dim WStr0, Str3(F), Str5(F), Str1(F), Str7(F) As String
        Dim StrTMP1(F), StrLC(F), StrHD(F), StrJ(F), StrGCF1(F), StrGCF2(F) As String

        ReDim StrTMP1(F)
        ReDim StrLC(F)
        ReDim Str5(F)
        ReDim Str3(F)
        ReDim StrHD(F)
        ReDim Str7(F)
        ReDim StrJ(F)
        ReDim StrGCF1(F)
        ReDim StrGCF2(F)

        ' Like with no wildcard characters acts as an exact match on the first three characters,
        ' so "BS ", "HV ", "SS " and "SD " need their trailing space. Lines with any other prefix
        ' leave their array entries empty.
        For I = 1 To F
            Lx = Strings.Left(StrSSSywj(I), 3)
            If Lx Like "STN" Then
                StrTMP = Split(StrSSSywj(I), ",")
                ' The retry splits on the same comma. A line with no comma still has a single
                ' element, so reading StrTMP(1) raises an error that goes to L7, whose message
                ' asks for a trailing comma.
                If UBound(StrTMP) < 1 Then
                    StrTMP = Split(StrSSSywj(I), ",")
                End If
                StrTMP1(I) = StrTMP(0)
                StrLC(I) = StrTMP(1)
                ' For lengths 9 to 16 the kept part is the first field minus the "STN" prefix,
                ' trimmed. For example "STN   A12" has 9 characters, keeps the right 6, and trims
                ' them to "A12". Other lengths leave Str5 empty.
                F1 = Len(StrTMP1(I))
                Select Case F1
                    Case 9
                        Str5(I) = Trim(Strings.Right(StrTMP1(I), 6))
                    Case 10
                        Str5(I) = Trim(Strings.Right(StrTMP1(I), 7))
                    Case 11
                        Str5(I) = Trim(Strings.Right(StrTMP1(I), 8))
                    Case 12
                        Str5(I) = Trim(Strings.Right(StrTMP1(I), 9))
                    Case 13
                        Str5(I) = Trim(Strings.Right(StrTMP1(I), 10))
                    Case 14
                        Str5(I) = Trim(Strings.Right(StrTMP1(I), 11))
                    Case 15
                        Str5(I) = Trim(Strings.Right(StrTMP1(I), 12))
                    Case 16
                        Str5(I) = Trim(Strings.Right(StrTMP1(I), 13))
                End Select

            ElseIf Lx Like "BS " Then
                StrTMP = Split(StrSSSywj(I), ",")
                If UBound(StrTMP) < 1 Then
                    StrTMP = Split(StrSSSywj(I), ",")
                End If
                StrTMP1(I) = StrTMP(0)
                StrJ(I) = StrTMP(1)
                ' Same scheme for lengths 9 to 14, minus the two-letter "BS" prefix: "BS     K3"
                ' keeps the right 7 characters and trims them to "K3".
                F1 = Len(StrTMP1(I))
                Select Case F1
                    Case 9
                        Str1(I) = Trim(Strings.Right(StrTMP1(I), 7))
                    Case 10
                        Str1(I) = Trim(Strings.Right(StrTMP1(I), 8))
                    Case 11
                        Str1(I) = Trim(Strings.Right(StrTMP1(I), 9))
                    Case 12
                        Str1(I) = Trim(Strings.Right(StrTMP1(I), 10))
                    Case 13
                        Str1(I) = Trim(Strings.Right(StrTMP1(I), 11))
                    Case 14
                        Str1(I) = Trim(Strings.Right(StrTMP1(I), 12))
                End Select

            ElseIf Lx Like "HV " Then
                StrTMP = Split(StrSSSywj(I), ",")
                If UBound(StrTMP) < 1 Then
                    StrTMP = Split(StrSSSywj(I), ",")
                End If
                StrTMP1(I) = StrTMP(0)
                StrHD(I) = StrTMP(1)
                ' For lengths 15 to 17 the last nine characters of the first field are always
                ' taken, whatever the length.
                F1 = Len(StrTMP1(I))
                Select Case F1
                    Case 15
                        Str3(I) = Trim(Strings.Right(StrTMP1(I), 9))
                    Case 16
                        Str3(I) = Trim(Strings.Right(StrTMP1(I), 9))
                    Case 17
                        Str3(I) = Trim(Strings.Right(StrTMP1(I), 9))
                End Select

            ElseIf Lx Like "SS " Then
                StrTMP = Split(StrSSSywj(I), ",")
                If UBound(StrTMP) < 1 Then
                    StrTMP = Split(StrSSSywj(I), ",")
                End If
                StrTMP1(I) = StrTMP(0)
                StrJ(I) = StrTMP(1)
                ' Only "SS" lines fill StrGCF1, from their third field. The point name after "SS"
                ' goes to StrGCF2.
                StrGCF1(I) = StrTMP(2)
                F1 = Len(StrTMP1(I))
                Select Case F1
                    Case 9
                        StrGCF2(I) = Trim(Strings.Right(StrTMP1(I), 7))
                    Case 10
                        StrGCF2(I) = Trim(Strings.Right(StrTMP1(I), 8))
                    Case 11
                        StrGCF2(I) = Trim(Strings.Right(StrTMP1(I), 9))
                    Case 12
                        StrGCF2(I) = Trim(Strings.Right(StrTMP1(I), 10))
                    Case 13
                        StrGCF2(I) = Trim(Strings.Right(StrTMP1(I), 11))
                    Case 14
                        StrGCF2(I) = Trim(Strings.Right(StrTMP1(I), 12))
                End Select

            ElseIf Lx Like "SD " Then
                StrTMP = Split(StrSSSywj(I), ",")
                If UBound(StrTMP) < 1 Then
                    StrTMP = Split(StrSSSywj(I), ",")
                End If
                StrTMP1(I) = StrTMP(0)
                StrHD(I) = StrTMP(1)
                ' An "SD" line supplies two values, StrHD from the second field and Str7 from the
                ' third, which the "BS" and "SS" cases below read from the line after them.
                Str7(I) = StrTMP(2)
                F1 = Len(StrTMP1(I))
                Select Case F1
                    Case 13
                        Str3(I) = Trim(Strings.Right(StrTMP1(I), 9))
                    Case 14
                        Str3(I) = Trim(Strings.Right(StrTMP1(I), 9))
                    Case 15
                        Str3(I) = Trim(Strings.Right(StrTMP1(I), 9))
                    Case 16
                        Str3(I) = Trim(Strings.Right(StrTMP1(I), 9))
                    Case 17
                        Str3(I) = Trim(Strings.Right(StrTMP1(I), 9))
                End Select
            End If
        Next

        ORGWj = Strings.Left(FileName, Len(FileName) - 4) + ".ORG"
        Dim SW1 As New StreamWriter(ORGWj)
        ' UBound(StrTMP1) equals F, so every source line, including the closing blank, is visited.
        For I = 1 To UBound(StrTMP1)
            Select Case Strings.Left(StrTMP1(I), 3)
                Case "STN"
                    ' A "2" line carries the station name and the second field of the STN line.
                    SW1.WriteLine("2,  " + Str5(I) + ", " + StrLC(I))
                Case "BS "
                    ' A "5" line pairs the back-sight name with the Str3 of the line directly
                    ' after it, so each BS record must be followed by its measurement line.
                    SW1.WriteLine("5,  " + Str1(I) + ", " + Str3(I + 1))
                    ' When the next line supplied a third field, as an SD line does, its values
                    ' are copied down and a "3" line is written for the back-sight as well.
                    ' StrGCF1 is empty here because only SS lines set it.
                    If Len(Str7(I + 1)) <> 0 Then
                        Str3(I) = Str3(I + 1)
                        StrHD(I) = StrHD(I + 1)
                        Str7(I) = Str7(I + 1)
                        SW1.WriteLine("3, " + Str1(I) + ", " + Str3(I) + ", " + StrHD(I) + ", " + Str7(I) + ", " + StrJ(I) + ", " + StrGCF1(I))
                    End If

                Case "SS "
                    ' When the following line's third field reads as zero, no "3" line is written
                    ' for this foresight.
                    If Str7(I + 1) = 0 Then

                    Else
                        Str3(I) = Str3(I + 1)
                        StrHD(I) = StrHD(I + 1)
                        Str7(I) = Str7(I + 1)
                        ' The "3" line names the foresight point (StrGCF2) and takes Str3, StrHD
                        ' and Str7 from the line below it.
                        SW1.WriteLine("3, " + StrGCF2(I) + ", " + Str3(I) + ", " + StrHD(I) + ", " + Str7(I) + ", " + StrJ(I) + ", " + StrGCF1(I))
                    End If
            End Select
        Next
        SW1.Close()

        '反序标记并污染数据的修正
        Dim SR2 As New StreamReader(ORGWj)
        I = 0
        Do While Not SR2.EndOfStream
            I = I + 1
            ReDim Preserve StrSSSywj(I + 1)
            v = Trim(SR2.ReadLine)
            StrSSSywj(I) = v
            If v = "" Then
                Exit Do
            End If
        Loop
        SR2.Close()

        ' Reopening the .ORG file with a new StreamWriter truncates it, so only lines written in
        ' this pass remain.
        Dim SW2 As New StreamWriter(ORGWj)
        For I = 1 To F
            ' "2" and "5" lines are copied unchanged; only "3" lines are reworked.
            Lx = Strings.Left(StrSSSywj(I), 1)
            If Lx Like "2" Then
                SW2.WriteLine(StrSSSywj(I))
            ElseIf Lx Like "5" Then
                SW2.WriteLine(StrSSSywj(I))
            ElseIf Lx Like "3" Then
                ' Fields of a "3" line in output order are code, point, then the three measured
                ' values, then StrJ and StrGCF1.
                StrTMP = Split(StrSSSywj(I), ",")
                If UBound(StrTMP) < 1 Then
                    StrTMP = Split(StrSSSywj(I), ",")
                End If
                StrTMP1(I) = StrTMP(0)
                StrGCF2(I) = StrTMP(1)
                Str3(I) = StrTMP(2)
                StrHD(I) = StrTMP(3)
                Str7(I) = StrTMP(4)
                StrJ(I) = StrTMP(5)
                StrGCF1(I) = StrTMP(6)
                ' Two consecutive "3" lines with the same point name are merged into one "1" line
                ' that holds both value sets, so the earlier one is not written on its own. Like
                ' treats ?, *, # and [ in the point name as pattern characters.
                If StrGCF2(I - 1) Like StrGCF2(I) Then
                    SW2.WriteLine("1, " + StrGCF2(I - 1) + "," + Str3(I - 1) + "," + StrHD(I - 1) + "," + Str7(I - 1) + "," + Str3(I) + "," + StrHD(I) + "," + Str7(I) + "," + StrJ(I) + "," + StrGCF1(I))
                ElseIf Strings.Left(StrSSSywj(I + 1), 1) = "3" AndAlso StrGCF2(I) Like Split(StrSSSywj(I + 1), ",")(1) Then
                Else
                    SW2.WriteLine("3, " + StrGCF2(I) + "," + Str3(I) + "," + StrHD(I) + "," + Str7(I) + "," + StrJ(I) + "," + StrGCF1(I))
                End If
            End If
            ' A blank entry marks the end of the reread lines.
            If StrSSSywj(I) = "" Then
                Exit For
            End If
        Next
        SW2.Close()

        ' The temporary copy is removed only after both passes succeed; on failure L7 removes it.
        Kill(SSSWj)
        Dim SFileNmae As String
        ' Shell returns a process id, which is stored in a String here. The path is quoted so
        ' folders with spaces still open.
        SFileNmae = Shell("notepad.exe """ + ORGWj + """", AppWinStyle.NormalFocus)   '打开.ORG文件

        Exit Sub
' Every runtime error in the conversion ends here: the .ORG writers are closed, the temporary copy
' is deleted if it was written, the message is shown and the form closes.
L7:
        ' The writers are Nothing if the error occurred before they were created, hence the
        ' checks.
        If SW1 IsNot Nothing Then SW1.Close()
        If SW2 IsNot Nothing Then SW2.Close()
        If File.Exists(SSSWj) Then Kill(SSSWj)
        ' F is the count of source lines read in the first pass.
        MsgBox("数据格式错误！ 提示如下: " + vbCrLf + vbCrLf + "定向时没有测量距离，请在第 " + CStr(F) + " 行定向点的行尾追加一个逗号！ ", vbExclamation, "提示信息")
        Close()
    End Sub

    Private Sub RichTextBoxSSS_TextChanged(sender As Object, e As EventArgs) Handles RichTextBoxSSS.TextChanged
        ' Only the Save item and the two toolbar buttons follow the text; the convert button only
        ' once a file has been opened, as the conversion builds its paths from that file. The
        ' conversion menu item stays enabled once a file has been opened.
        If RichTextBoxSSS.Text = "" Then
            SaveToolStripMenuItem.Enabled = False
            ToolStripButton2.Enabled = False
            ToolStripButton3.Enabled = False
        Else
            SaveToolStripMenuItem.Enabled = True
            ToolStripButton2.Enabled = True
            ToolStripButton3.Enabled = FileName <> ""
        End If
    End Sub

    Private Sub HelpZTToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HelpZTToolStripMenuItem.Click
        MsgBox("暂无帮助信息！" + vbCrLf, MsgBoxStyle.Information, "帮助信息")
    End Sub

    Private Sub ToolStripButton4_Click(sender As Object, e As EventArgs) Handles ToolStripButton4.Click
        HelpZTToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub ToolStripButton3_Click(sender As Object, e As EventArgs) Handles ToolStripButton3.Click
        SJZHToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub OpenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenToolStripMenuItem.Click
        OpenFileDialog1.Title = " 请选择SSS观测文件"
        OpenFileDialog1.Filter = "SSS文件(*.sss)|*.sss|文本文件(*.txt)|*.txt|数据文件(*.dat)|*.dat|所有文件(*.*)|*.*"
        OpenFileDialog1.FilterIndex = 1
        OpenFileDialog1.ReadOnlyChecked = False
        OpenFileDialog1.RestoreDirectory = True
        OpenFileDialog1.FileName = ""

        ' FileName and FilePath change only when the reader opens. On failure the earlier values
        ' remain, but the conversion items are still enabled below.
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim strmr As StreamReader

            Try
                strmr = New StreamReader(OpenFileDialog1.FileName, System.Text.Encoding.GetEncoding("gb2312"))
                FilePath = System.IO.Path.GetDirectoryName(OpenFileDialog1.FileName)             '获取文件所在的绝对路径 
                FileName = OpenFileDialog1.FileName
                RichTextBoxSSS.Text = strmr.ReadToEnd()
                strmr.Close()
                strmr = Nothing
                ToolStripButton3.Enabled = True
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "错误提示")
            End Try

            FileClose()
            SaveAsToolStripMenuItem.Enabled = True
            SJZHToolStripMenuItem.Enabled = True
            ToolStripButton3.Enabled = True
            ' The status bar shows FileName, which is empty if no file has ever opened.
            ToolStripStatusLabel1.Text = FileName
        End If
    End Sub

    Private Sub FrmGTS6_ORG_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ResizeInit(Me)       '窗体初始化

        ' Saving and conversion stay disabled until a file is opened or text is entered.
        SaveToolStripMenuItem.Enabled = False
        SaveAsToolStripMenuItem.Enabled = False
        SJZHToolStripMenuItem.Enabled = False
        ToolStripButton2.Enabled = False
        ToolStripButton3.Enabled = False
        ToolStripStatusLabel1.Text = ""
        ' Date and time are captured once, at load, and are not refreshed.
        ToolStripStatusLabel2.Text = FormatDateTime(Now(), DateFormat.LongDate)
        ToolStripStatusLabel3.Text = FormatDateTime(Now(), DateFormat.ShortTime)
    End Sub

    Private Sub ToolStripButton5_Click(sender As Object, e As EventArgs) Handles ToolStripButton5.Click
        AboutToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub AboutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutToolStripMenuItem.Click
        MsgBox("  关于【拓普康GTS文件(SSS→ORG)转换】" + vbCrLf + vbCrLf + Space(32) + "系统设计：velledor", MsgBoxStyle.Information, "关于")
    End Sub

    Private Sub FrmGTS6_ORG_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        '将窗体重新设定大小
        If Me.Width < 500 Then Me.Width = 500
        If Me.Height < 500 Then Me.Height = 500
        RichTextBoxSSS.Width = Me.Width - 16
        RichTextBoxSSS.Height = Me.Height - 147
        ToolStripStatusLabel1.Width = Me.Width - 200
    End Sub

End Class
