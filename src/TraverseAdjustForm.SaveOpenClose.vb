' Handlers that save and reopen traverse observation files as plain text and close the form. Each
' save handler joins the tab's text boxes into one string, one record per line with
' comma-separated fields, writes it to the chosen file, and shows it in Notepad. The open handler
' reads the connecting-traverse layout back in the same line order, so the field order in
' Button3Save_Click and Button3Open_Click must stay in step. Opening also sets the form fields
' FilePath, FileName, sLine and the point counters.
Partial Public Class TraverseAdjustForm
    Inherits System.Windows.Forms.Form


    Private Sub Button2Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2Save.Click

        SaveFileDialog1.Title = "保存无定向导线观测文件"
        SaveFileDialog1.Filter = "文本文件(*.txt)|*.txt|数据文件(*.dat)|*.dat|所有文件(*.*)|*.*"

        Dim ex As Double
        Dim strtmp As String
        strtmp = ""
        ' Record order: name, then the JSZ value, then N,P,CS, then station A and station B, each
        ' as name,X,Y,H.
        strtmp = TextBox2DXName.Text & vbNewLine
        strtmp = strtmp & TextBox2JSZ.Text & vbNewLine
        strtmp = strtmp & TextBox2N.Text & "," & _
                 TextBox2P.Text & "," & _
                 ComboBox2CS.Text & vbNewLine
        strtmp = strtmp & TextBox2A.Text & "," & _
                 TextBox2AX.Text & "," & _
                 TextBox2AY.Text & "," & _
                 TextBox2AH.Text & vbNewLine
        strtmp = strtmp & TextBox2B.Text & "," & _
                 TextBox2BX.Text & "," & _
                 TextBox2BY.Text & "," & _
                 TextBox2BH.Text & vbNewLine

        strtmp = strtmp & TextBox2PN.Text & vbNewLine
        ' The closing marker is added with no line break after it, so it is the last line of the
        ' file.
        strtmp = strtmp & "（无定向导线）"
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Passing False overwrites any existing file instead of appending to it.
            My.Computer.FileSystem.WriteAllText(SaveFileDialog1.FileName, strtmp, False)
            ' The path is wrapped in quotes so a path with spaces reaches Notepad as one argument;
            ' style 1 opens the window with focus.
            ex = Shell("notepad.exe """ & SaveFileDialog1.FileName & """", 1)
        End If

    End Sub

    Private Sub Button3Open_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3Open.Click

        OpenFileDialog1.Title = " 请选择附合导线观测文件"            '设置参数
        OpenFileDialog1.Filter = "文本文件(*.txt)|*.txt|数据文件(*.dat)|*.dat|所有文件(*.*)|*.*"
        OpenFileDialog1.FilterIndex = 1
        OpenFileDialog1.ReadOnlyChecked = False
        OpenFileDialog1.RestoreDirectory = True                 '对话框关闭前还原当前目录
        OpenFileDialog1.FileName = ""
        ' On Cancel nothing is read and the text boxes keep their contents.
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then '如果对话框返回OK

            ' 选择文件后返回文件全路径名称
            FilePath = System.IO.Path.GetDirectoryName(OpenFileDialog1.FileName)
            FileName = OpenFileDialog1.FileName

            Dim ff As System.IO.StreamReader = Nothing            '声明一个读入流变量ff。
            Dim tmp As String

            Try
                ' The file is decoded as gb2312.
                ff = New System.IO.StreamReader(FileName, System.Text.Encoding.GetEncoding("gb2312"))
                TextBox3DXName.Text = ff.ReadLine
                TextBox3JSZ.Text = ff.ReadLine
                ' A line with fewer comma-separated fields than indexed makes sLine throw, and the
                ' Catch below reports the error.
                sLine = Split(ff.ReadLine, ",")
                TextBox3N.Text = sLine(0)
                TextBox3P.Text = sLine(1)
                ComboBox3CS.Text = sLine(2)

                sLine = Split(ff.ReadLine, ",")
                TextBox3A.Text = sLine(0)
                ' Val takes only the leading number, so "12.5m" gives 12.5 and non-numeric text
                ' gives 0.
                TextBox3AX.Text = Val(sLine(1))
                TextBox3AY.Text = Val(sLine(2))
                TextBox3AH.Text = Val(sLine(3))

                sLine = Split(ff.ReadLine, ",")
                TextBox3B.Text = sLine(0)
                TextBox3BX.Text = Val(sLine(1))
                TextBox3BY.Text = Val(sLine(2))
                TextBox3BH.Text = Val(sLine(3))

                ' Stations C and D have only name, X and Y, with no H, matching the lines
                ' Button3Save_Click writes.
                sLine = Split(ff.ReadLine, ",")
                TextBox3C.Text = sLine(0)
                TextBox3CX.Text = Val(sLine(1))
                TextBox3CY.Text = Val(sLine(2))
                sLine = Split(ff.ReadLine, ",")
                TextBox3D.Text = sLine(0)
                TextBox3DX.Text = Val(sLine(1))
                TextBox3DY.Text = Val(sLine(2))

                TextBox3PN.Text = ""
                ' N from the third line sets how many point lines to read; a value of 0 or less
                ' skips the loop.
                _pointCount = Val(TextBox3N.Text)
                ' With N = 3, three lines are read, each followed by a line break.
                For _pointIndex = 1 To _pointCount
                    tmp = ff.ReadLine
                    TextBox3PN.Text = TextBox3PN.Text & tmp & vbNewLine
                Next

                ' One more line is read after the N point lines and appended without a trailing
                ' line break; at end of file ReadLine returns Nothing, which adds no text.
                tmp = ff.ReadLine
                TextBox3PN.Text = TextBox3PN.Text & tmp

                ff.Close()
            Catch eX As Exception
                ' Closes the reader on failure so the file is not left open.
                If ff IsNot Nothing Then ff.Close()
                MessageBox.Show(eX.Message, "错误提示", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

        Else
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' One handler closes the form for both tabs' close buttons.
    ''' </summary>
    Private Sub Button3Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3Close.Click, Button1Close.Click
        Me.Close()                    '关闭表单窗口
    End Sub

    ''' <summary>
    ''' Same layout as Button2Save_Click, plus the C and D lines that Button3Open_Click reads back.
    ''' </summary>
    Private Sub Button3Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3Save.Click

        SaveFileDialog1.Title = "保存附合导线观测文件"
        SaveFileDialog1.Filter = "文本文件(*.txt)|*.txt|数据文件(*.dat)|*.dat|所有文件(*.*)|*.*"

        Dim ex As Double
        Dim strtmp As String
        strtmp = ""
        strtmp = TextBox3DXName.Text & vbNewLine
        strtmp = strtmp & TextBox3JSZ.Text & vbNewLine
        strtmp = strtmp & TextBox3N.Text & "," & _
                 TextBox3P.Text & "," & _
                 ComboBox3CS.Text & vbNewLine
        strtmp = strtmp & TextBox3A.Text & "," & _
                 TextBox3AX.Text & "," & _
                 TextBox3AY.Text & "," & _
                 TextBox3AH.Text & vbNewLine
        strtmp = strtmp & TextBox3B.Text & "," & _
                 TextBox3BX.Text & "," & _
                 TextBox3BY.Text & "," & _
                 TextBox3BH.Text & vbNewLine

        strtmp = strtmp & TextBox3C.Text & "," & _
                 TextBox3CX.Text & "," & _
                 TextBox3CY.Text & vbNewLine

        strtmp = strtmp & TextBox3D.Text & "," & _
                 TextBox3DX.Text & "," & _
                 TextBox3DY.Text & vbNewLine

        ' The point lines sit between the D line and the marker, where the open handler's loop
        ' expects them.
        strtmp = strtmp & TextBox3PN.Text & vbNewLine
        strtmp = strtmp & "（附合导线）"
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            My.Computer.FileSystem.WriteAllText(SaveFileDialog1.FileName, strtmp, False)
            ex = Shell("notepad.exe """ & SaveFileDialog1.FileName & """", 1)
        End If
    End Sub

End Class
