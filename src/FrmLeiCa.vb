''' <summary>
''' A form that reads a survey observation text file in GB2312 encoding. It shows header values from
''' the file in text boxes, then turns the record lines it selects into a comma-separated .HVS file,
''' which it opens in Notepad. The Open button must run first: it stores the chosen path in
''' TextBoxLeiCaFile and enables the convert button, which Load disables. The convert handler reads
''' the file again from that stored path and does not use anything else the Open handler parsed.
''' </summary>
Public Class FrmLeiCa
    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        Me.Close()
    End Sub

    Private Sub ButtonOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOpen.Click
        Dim TxtFn As String
        OpenFileDialog1.Title = "请选择需要转换的文件"
        OpenFileDialog1.Filter = "文本文件(*.txt)|*.txt|数据文件(*.dat)|*.dat|所有文件(*.*)|*.*"
        OpenFileDialog1.FilterIndex = 1
        OpenFileDialog1.ReadOnlyChecked = False
        OpenFileDialog1.RestoreDirectory = True
        OpenFileDialog1.FileName = ""

        Dim TxtLine As String, ttstr() As String
        Dim STream As System.IO.StreamReader = Nothing
        Try
            If OpenFileDialog1.ShowDialog = DialogResult.OK Then
                TxtFn = OpenFileDialog1.FileName
                TextBoxLeiCaFile.Text = TxtFn
                ButtonZhuanHuan.Enabled = True
            Else
                Exit Sub
            End If

            STream = New System.IO.StreamReader(TxtFn, System.Text.Encoding.GetEncoding("gb2312"))
            Do Until STream.EndOfStream
                ' Mid(TxtLine, 2, 11) checks characters 2 to 12, so the keyword must follow
                ' exactly one leading character; the instrument values are on the next line, which
                ' is read at once.
                TxtLine = Trim(STream.ReadLine)
                If Mid(TxtLine, 2, 11) = "INSTRUMENTS" Then
                    TxtLine = Trim(STream.ReadLine)
                    ttstr = Split(TxtLine, ",")
                    ' Drops the first three characters and the last one of the first field, e.g.
                    ' "12=ABCDE;" (length 9) gives Mid(s, 4, 5) = "ABCDE"; the fourth field loses
                    ' its first character and last two, e.g. "(ABC)." gives "ABC".
                    TextBoxYiQiName.Text = Mid(ttstr(0), 4, Len(ttstr(0)) - 4)
                    TextBoxYiQiType.Text = Mid(ttstr(3), 2, Len(ttstr(3)) - 3)
                End If
                ' The value starts after a nine-character prefix, so Mid(TxtLine, 10, Len - 9)
                ' takes everything from character 10; the next line uses the same layout, and Val
                ' turns text that is not numeric into 0 before it is formatted to three decimals.
                If Mid(TxtLine, 3, 6) = "STN_ID" Then
                    TextBoxSTN.Text = Mid(TxtLine, 10, Len(TxtLine) - 9)
                    TxtLine = Trim(STream.ReadLine)
                    TextBoxYiQiHeight.Text = Format(Val(Mid(TxtLine, 10, Len(TxtLine) - 9)), "#0.000")
                End If
40:
            Loop

            STream.Close()
        Catch ex As Exception
            ' A line with too few characters or fields throws here, so a malformed file closes the
            ' reader and shows the error box, while the chosen path stays in the text box.
            If STream IsNot Nothing Then STream.Close()
            MessageBox.Show(Me, "打开的徕卡观测文件错误，请检查文件是否正确！", "错误文件信息", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub FrmLeiCa_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ButtonZhuanHuan.Enabled = False
    End Sub

    Private Sub ButtonZhuanHuan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonZhuanHuan.Click
        Dim TxtFId As String
        Dim aaa() As String
        Dim STream As System.IO.StreamReader
        Dim WriteToText As System.IO.StreamWriter
        Dim tstr() As String
        Dim Line() As String
        Dim ReQ_Line() As String
        Dim ReP_ID() As String
        Dim ReV2() As String, ReV3() As String, ReV4() As String
        Dim ReV5() As String, ReV6() As String, ReV7() As String, ReV8() As String
        Dim ReV9() As String, ReV10() As Integer, ReV11() As String, ReV12() As String
        Dim NOW As Long
        Dim i, CurLen, ReQ_Num As Integer
        Dim shellid As Double
        Dim TmpStr As String
        On Error GoTo READ_OPEN_ERR
        TxtFId = TextBoxLeiCaFile.Text
        STream = New System.IO.StreamReader(TxtFId, System.Text.Encoding.GetEncoding("gb2312"))

30:
        ' Loads every trimmed line into Line starting at index 1, so i ends as the line count and
        ' index 0 stays empty.
        Do Until STream.EndOfStream
            i = i + 1
            ReDim Preserve Line(i)
            Line(i) = Trim(STream.ReadLine)
40:
        Loop
        STream.Close()
        NOW = i
        Dim resultfilename As String
        ' Replaces the last four characters with ".HVS", e.g. "obs.dat" becomes "obs.HVS".
        resultfilename = Microsoft.VisualBasic.Left(TxtFId, Len(TxtFId) - 4) & ".HVS"

        ReDim tstr(NOW)
        ReDim ReQ_Line(NOW)
        ReDim ReP_ID(NOW)
        ReQ_Num = 0
50:
        For NOW = 1 To i
            TmpStr = Microsoft.VisualBasic.Right(Line(NOW), 9)
            ' With no wildcards, Like compares literally, so only lines whose last nine characters
            ' are exactly one of these two strings become records.
            If TmpStr Like "00000000;" Or TmpStr Like "00001100;" Then
                ReQ_Num = ReQ_Num + 1
                ReDim Preserve ReV12(ReQ_Num)
                ReDim Preserve ReV11(ReQ_Num)
                ReDim Preserve ReV10(ReQ_Num)
                ReDim Preserve ReV9(ReQ_Num)
                ReDim Preserve ReV8(ReQ_Num)
                ReDim Preserve ReV7(ReQ_Num)
                ReDim Preserve ReV6(ReQ_Num)
                ReDim Preserve ReV5(ReQ_Num)
                ReDim Preserve ReV4(ReQ_Num)
                ReDim Preserve ReV3(ReQ_Num)
                ReDim Preserve ReV2(ReQ_Num)
                ' At least eleven fields are needed; a shorter line raises an index error that
                ' jumps to READ_OPEN_ERR.
                aaa = Split(Line(NOW), ",")
                If UBound(aaa) < 1 Then aaa = Split(Line(NOW), ",")

                ReV12(ReQ_Num) = Val(aaa(0))
                ReV11(ReQ_Num) = Trim(aaa(1))
                ReV10(ReQ_Num) = Val(aaa(2))
                ' Right(s, Len - 1) removes the first character of fields 3 to 6 before Val reads
                ' them later.
                ReV9(ReQ_Num) = Microsoft.VisualBasic.Right(aaa(3), Len(aaa(3)) - 1)
                ReV8(ReQ_Num) = Microsoft.VisualBasic.Right(aaa(4), Len(aaa(4)) - 1)
                ReV7(ReQ_Num) = Microsoft.VisualBasic.Right(aaa(5), Len(aaa(5)) - 1)
                ReV6(ReQ_Num) = Microsoft.VisualBasic.Right(aaa(6), Len(aaa(6)) - 1)
                ReV5(ReQ_Num) = aaa(7)
                ReV4(ReQ_Num) = Val(aaa(8))
                ReV3(ReQ_Num) = Val(aaa(9))
                ReV2(ReQ_Num) = aaa(10)
                CurLen = Len(ReV11(ReQ_Num))
                ' For lengths 4 to 9, the first two characters and the last one are dropped, e.g.
                ' "XY105;" (length 6) gives Mid(s, 3, 3) = "105"; length 3 is kept whole, and
                ' other lengths are left unchanged.
                Select Case CurLen
                    Case 3
                        ReV11(ReQ_Num) = Mid(ReV11(ReQ_Num), 1, 3)
                    Case 4
                        ReV11(ReQ_Num) = Mid(ReV11(ReQ_Num), 3, 1)
                    Case 5
                        ReV11(ReQ_Num) = Mid(ReV11(ReQ_Num), 3, 2)
                    Case 6
                        ReV11(ReQ_Num) = Mid(ReV11(ReQ_Num), 3, 3)
                    Case 7
                        ReV11(ReQ_Num) = Mid(ReV11(ReQ_Num), 3, 4)
                    Case 8
                        ReV11(ReQ_Num) = Mid(ReV11(ReQ_Num), 3, 5)
                    Case 9
                        ReV11(ReQ_Num) = Mid(ReV11(ReQ_Num), 3, 6)
                End Select
                ReV12(ReQ_Num) = Microsoft.VisualBasic.Left(ReV12(ReQ_Num), 1)
            End If
60:
        Next NOW
        WriteToText = New System.IO.StreamWriter(resultfilename, False, System.Text.Encoding.GetEncoding("gb2312"))
        For NOW = 1 To ReQ_Num
            ' Each output line has the trimmed point field, then fields 3 and 4 with four decimals
            ' and fields 5 and 6 with three, followed by a trailing comma.
            WriteToText.WriteLine(ReV11(NOW) & ", " & Format(Val(ReV9(NOW)), "##0.0000") & ", " & Format(Val(ReV8(NOW)), "#0.0000") & ", " & Format(Val(ReV7(NOW)), "#0.000") & ", " & Format(Val(ReV6(NOW)), "#0.000") & ",")
        Next
        WriteToText.Close()
        ' The path is quoted so Notepad receives it as one argument even if it contains spaces.
        shellid = Shell("notepad.exe """ & resultfilename & """", AppWinStyle.NormalFocus)
        Exit Sub
READ_OPEN_ERR:
        ' Style 16 shows the critical-error icon.
        MsgBox("打开文件错误，请选择正确的观测文件！  ", 16, "错误信息")
    End Sub


End Class
