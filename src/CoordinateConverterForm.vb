' Converts points between geodetic latitude, longitude and height and Earth-centred Cartesian X,
' Y, Z on a form, using one of four ellipsoids chosen by radio buttons. A point file is read into
' DataGridView1. Its header line sets the direction (RadioButton5 for BLH to XYZ, RadioButton6 for
' the reverse) and the datum. ButtonZBHS loads the ellipsoid through ZBxitong, then runs
' ConvertBlhToXyz or ConvertXyzToBlh row by row, with results going to columns 5 to 7. The
' conversion routines exchange inputs and outputs only through the K fields and read aa, e1 and
' f1, so ZBxitong must run first. The grid can be saved as reloadable comma-separated text or as a
' fixed-width report.
Imports System.IO
Imports System.Math

Public Class CoordinateConverterForm
    ''' <summary>
    ''' Shared working registers: KB, KL, KH hold latitude, longitude and height, and KX, KY, KZ the
    ''' Cartesian triple; each conversion reads one triple and overwrites the other.
    ''' </summary>
    Dim KB As Double
    Dim KL As Double
    Dim KH As Double
    Dim KX As Double
    Dim KY As Double
    Dim KZ As Double
    ''' <summary>
    ''' Ellipsoid parameters set by ZBxitong: aa is the semi-major axis, e1 the squared first
    ''' eccentricity as used in N = aa / Sqrt(1 - e1 sin²B), and f1 the flattening, used to form aa
    ''' / (1 - f1) in the reverse iteration.
    ''' </summary>
    Dim aa As Double
    Dim e1 As Double
    Dim f1 As Double
    ''' <summary>
    ''' Direction letter and datum code from the header of the last opened file; ButtonSave_Click
    ''' declares its own local fx, so it never writes this field.
    ''' </summary>
    Dim fx As String
    Dim xitong As String

    Private Sub FrmBLHXYZ_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call ResizeInit(Me)

        ''========== DataGridView 控件高级使用 ==========
        DataGridView1.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridView1.RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.EnableResizing
    End Sub

    ''' <summary>
    ''' Reads the file twice, first to count lines and then to parse them. The header must be
    ''' "letter,datum" and each later line "name,v1,v2,v3". A missing file, a short line or a
    ''' missing field raises an exception, and the Catch closes the reader and reports a format
    ''' error.
    ''' </summary>
    Private Sub ButtonOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOpen.Click
        Dim sr As StreamReader = Nothing
        Try
            Dim sfn As String '选择的文件名称

            OpenFileDialog1.Title = "请选择要转换的坐标文件"
            OpenFileDialog1.Filter = "文本文件(*.txt)|*.txt|数据文件(*.dat)|*.dat|所有文件(*.*)|*.*"
            OpenFileDialog1.FilterIndex = 1
            OpenFileDialog1.ReadOnlyChecked = False
            OpenFileDialog1.RestoreDirectory = True
            OpenFileDialog1.FileName = ""
            If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                sfn = OpenFileDialog1.FileName
                Dim astr As String = ""
                sr = New StreamReader(sfn, System.Text.Encoding.GetEncoding("gb2312"))

                Dim i As Integer = 0

                ' Counting stops at the first empty line, so points after a blank line are never
                ' loaded; the count includes the header.
                Do While Not sr.EndOfStream
                    astr = sr.ReadLine()
                    If astr = "" Then
                        Exit Do
                    End If
                    i = i + 1
                Loop

                Call sr.Close()
                DataGridView1.RowCount = 0

                ' Drops the header from the count and sizes the arrays i+1 so that indices 1..i
                ' match point numbers, leaving index 0 unused; a header plus 5 points gives 6,
                ' then 5.
                i = i - 1
                Dim d(i) As String
                Dim bt(i), lt(i), ht(i) As Double
                Dim xt(i), yt(i), zt(i) As Double

                sr = New StreamReader(sfn, System.Text.Encoding.GetEncoding("gb2312"))
                Dim fields As String()
                ' A header without a comma makes fields(1) out of range and goes to the Catch; the
                ' letter is compared case-insensitively, and the datum code is trimmed.
                fields = Split(sr.ReadLine, ",")
                fx = fields(0)
                xitong = Trim(fields(1))
                ' The click handler is called directly to relabel the columns, since setting
                ' Checked from code does not raise Click.
                If UCase(fx) = "Z" Then
                    Me.RadioButton5.Checked = True
                    Call RadioButton5_Click(sender, e)
                End If
                If UCase(fx) = "F" Then
                    Me.RadioButton6.Checked = True
                    Call RadioButton6_Click(sender, e)
                End If

                ' Datum codes 54, 80 and 84 must match exactly once trimmed, while 2000 or 2K
                ' selects the last datum. An unknown code keeps the current choice.
                If xitong = "54" Then
                    Me.RadioButton1.Checked = True
                End If
                If xitong = "80" Then
                    Me.RadioButton2.Checked = True
                End If
                If xitong = "84" Then
                    Me.RadioButton3.Checked = True
                End If
                If UCase(xitong) = "2000" Or UCase(xitong) = "2K" Then
                    Me.RadioButton4.Checked = True
                End If

                ' Caps the load at three points; with 5 point lines only the first 3 are read and
                ' the rest of the file stays unread.
                If i > 3 Then i = 3
                With Me.DataGridView1
                    .RowCount = i
                    For zz1 = 1 To i
                        ' If neither direction button is checked, the rows are created but stay
                        ' blank.
                        If RadioButton5.Checked = True Then
                            fields = Split(sr.ReadLine, ",")
                            d(zz1) = fields(0)
                            ' Val returns 0 for non-numeric text, so a bad coordinate loads as 0
                            ' instead of failing; only a line with fewer than four fields fails.
                            bt(zz1) = Val(fields(1))
                            lt(zz1) = Val(fields(2))
                            ht(zz1) = Val(fields(3))

                            ' Point zz1 goes to grid row zz1-1: column 0 holds its number, 1 its
                            ' name and 2-4 its inputs. Angles keep nine decimals, and heights and
                            ' Cartesian values keep four.
                            .Item(0, zz1 - 1).Value = zz1
                            .Item(1, zz1 - 1).Value = d(zz1)
                            .Item(2, zz1 - 1).Value = Format(CDbl(bt(zz1)), "###0.000000000")
                            .Item(3, zz1 - 1).Value = Format(CDbl(lt(zz1)), "###0.000000000")
                            .Item(4, zz1 - 1).Value = Format(CDbl(ht(zz1)), "###0.0000")

                        End If
                        If RadioButton6.Checked = True Then
                            fields = Split(sr.ReadLine, ",")
                            d(zz1) = fields(0)

                            xt(zz1) = Val(fields(1))
                            yt(zz1) = Val(fields(2))
                            zt(zz1) = Val(fields(3))

                            .Item(0, zz1 - 1).Value = zz1
                            .Item(1, zz1 - 1).Value = d(zz1)
                            .Item(2, zz1 - 1).Value = Format(CDbl(xt(zz1)), "###0.0000")
                            .Item(3, zz1 - 1).Value = Format(CDbl(yt(zz1)), "###0.0000")
                            .Item(4, zz1 - 1).Value = Format(CDbl(zt(zz1)), "###0.0000")
                        End If
                    Next
                End With

                sr.Close()
                Call SetRowColor(DataGridView1)
            End If
            ' This message sits outside the dialog check, so it appears after every open,
            ' including a cancelled one.
            MsgBox("试用版最多计算3个点，如果正常使用本软件，请与作者联系。", MsgBoxStyle.Exclamation, "温馨提示")
        Catch ex As Exception
            If sr IsNot Nothing Then sr.Close()
            MessageBox.Show(Me, "打开的坐标文件格式错误，请检查文件是否正确！", "错误文件信息", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Appends a blank row numbered one past the last, unless three rows already exist.
    ''' </summary>
    Private Sub ButtonAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAdd.Click
        If DataGridView1.RowCount >= 3 Then
            MsgBox("试用版最多计算3个点，如果正常使用本系统，请与软件作者联系。", MsgBoxStyle.Exclamation, "温馨提示")
        Else
            DataGridView1.Rows.Add()
            DataGridView1.Item(0, DataGridView1.RowCount - 1).Value = DataGridView1.RowCount
        End If
    End Sub

    ''' <summary>
    ''' A selected new-row placeholder is skipped, because removing it would throw.
    ''' </summary>
    Private Sub ButtonDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDel.Click
        For Each Row As DataGridViewRow In DataGridView1.SelectedRows
            If Not Row.IsNewRow Then
                DataGridView1.Rows.Remove(Row)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Writes the input columns in the same "letter, datum" header and "name, v1, v2, v3" line
    ''' layout that ButtonOpen_Click parses, so a saved file reopens as is; Val and Trim absorb the
    ''' spaces after the commas.
    ''' </summary>
    Private Sub ButtonSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSave.Click
        Dim XX As String, HS As String

        SaveFileDialog1.Title = "保存坐标文件"
        SaveFileDialog1.Filter = "文本文件(*.txt)|*.txt|数据文件(*.dat)|*.dat|所有文件(*.*)|*.*"
        SaveFileDialog1.FileName = ""
        Dim fname As String = SaveFileDialog1.FileName
        Try
            Dim fx As String
            fx = ""
            If RadioButton5.Checked = True Then
                XX = "Z"
            End If
            If RadioButton6.Checked = True Then
                XX = "F"
            End If
            If (RadioButton1.Checked = True) Then
                HS = "54"
            End If
            If (RadioButton2.Checked = True) Then
                HS = "80"
            End If
            If (RadioButton3.Checked = True) Then
                HS = "84"
            End If
            If (RadioButton4.Checked = True) Then
                HS = "2000"
            End If
            ' Header line first; point lines are appended to the same string below.
            fx = XX + ", " + HS + vbCrLf
            With Me.DataGridView1
                Dim i As Integer = .RowCount
                Dim d(i) As String
                Dim bt(i), lt(i), ht(i) As Double
                For zz1 = 1 To i
                    d(zz1) = .Item(1, zz1 - 1).Value
                    ' Cell values are converted to Double implicitly, so a non-numeric text cell
                    ' throws and the Catch shows the warning.
                    bt(zz1) = .Item(2, zz1 - 1).Value
                    lt(zz1) = .Item(3, zz1 - 1).Value
                    ht(zz1) = .Item(4, zz1 - 1).Value
                    ' BLH input keeps nine decimals on both angles, while XYZ input uses four on
                    ' all three values.
                    If RadioButton5.Checked = True Then
                        fx = fx + d(zz1) + ", " + Format(CDbl(bt(zz1)), "#0.000000000") + ", " + Format(CDbl(lt(zz1)), "#0.000000000") + ", " + Format(CDbl(ht(zz1)), "#0.0000") + vbCrLf
                    Else
                        fx = fx + d(zz1) + ", " + Format(CDbl(bt(zz1)), "#0.0000") + ", " + Format(CDbl(lt(zz1)), "#0.0000") + ", " + Format(CDbl(ht(zz1)), "#0.0000") + vbCrLf
                    End If
                Next
            End With
            ' The text is built before the dialog opens, so a data error is reported before a file
            ' is chosen; cancelling writes nothing.
            If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                My.Computer.FileSystem.WriteAllText(SaveFileDialog1.FileName, fx, False)
                Call Shell("notepad.exe """ & SaveFileDialog1.FileName & """", AppWinStyle.NormalFocus)
            End If
        Catch
            MsgBox("输入数据格式有错误，请认真检查！", MsgBoxStyle.Exclamation, "警告信息")
        End Try
    End Sub

    ''' <summary>
    ''' Converts every grid row in the current direction. Any runtime error jumps to ErrorHandle,
    ''' shows one message and abandons the remaining rows; results already written for earlier rows
    ''' stay in place.
    ''' </summary>
    Private Sub ButtonZBHS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonZBHS.Click
        On Error GoTo ErrorHandle
        Dim tjnums As Integer
        Dim i As Integer
        With DataGridView1
            tjnums = .RowCount

            ' Parameters must be loaded before any conversion; with no datum button checked, aa,
            ' e1 and f1 keep their earlier values, which are zero on first use.
            Call ZBxitong()

            If RadioButton5.Checked = True Then
                For i = 1 To tjnums
                    ' The angle cells pass through PackedDmsToDegrees before ConvertBlhToXyz uses
                    ' them as degrees.
                    KB = PackedDmsToDegrees(Val(.Item(2, i - 1).Value))
                    KL = PackedDmsToDegrees(Val(.Item(3, i - 1).Value))
                    KH = Val(.Item(4, i - 1).Value)
                    Call ConvertBlhToXyz()
                    ' A zero input component forces the matching output to zero, so a blank cell
                    ' (Val gives 0) shows 0 in its result column; for example, B = 0 shows X as 0
                    ' whatever N and H are.
                    If KB = 0 Then KX = 0
                    If KL = 0 Then KY = 0
                    If KH = 0 Then KZ = 0

                    .Item(5, i - 1).Value = Format(CDbl(KX), "#0.0000")
                    .Item(6, i - 1).Value = Format(CDbl(KY), "#0.0000")
                    .Item(7, i - 1).Value = Format(CDbl(KZ), "#0.0000")
                Next
            End If

            If RadioButton6.Checked = True Then
                For i = 1 To tjnums
                    KX = Val(.Item(2, i - 1).Value)
                    KY = Val(.Item(3, i - 1).Value)
                    KZ = Val(.Item(4, i - 1).Value)
                    Call ConvertXyzToBlh()
                    ' Same zeroing rule in the reverse direction: a zero X, Y or Z blanks B, L or
                    ' H respectively.
                    If KX = 0 Then KB = 0
                    If KY = 0 Then KL = 0
                    If KZ = 0 Then KH = 0
                    ' Reverse results are in decimal degrees and pass through
                    ' DegreesToPackedDmsTruncated only for display.
                    .Item(5, i - 1).Value = Format(CDbl(DegreesToPackedDmsTruncated(KB)), "#0.000000000")
                    .Item(6, i - 1).Value = Format(CDbl(DegreesToPackedDmsTruncated(KL)), "#0.000000000")
                    .Item(7, i - 1).Value = Format(CDbl(KH), "#0.0000")
                Next
            End If
        End With
        Exit Sub
ErrorHandle:
        MsgBox("打开的文件数据格式有误，请仔细检查！", MsgBoxStyle.Exclamation)
    End Sub

    ''' <summary>
    ''' Builds a fixed-width report with a title, the datum label and a rule, column headings for
    ''' the current direction, and one line per row with inputs and results. LSet pads names to 8
    ''' characters and RSet right-aligns numbers; both cut longer text to the given width.
    ''' </summary>
    Private Sub ButtonSaveCG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSaveCG.Click
        Dim xts As String
        Dim xx As String
        Dim a As Double
        Dim b As Double
        Dim h As Double
        Dim x As Double
        Dim y As Double
        Dim z As Double

        SaveFileDialog1.Title = "保存坐标换算成果文件"
        SaveFileDialog1.Filter = "文本文件(*.txt)|*.txt|数据文件(*.dat)|*.dat|所有文件(*.*)|*.*"
        SaveFileDialog1.FileName = ""
        Dim fname As String = SaveFileDialog1.FileName

        Try
            Dim i As Integer
            Dim d As String
            Dim Content As String = ""
            With DataGridView1
                i = .RowCount
                Content = Content + Space(30) + "■ ■  大地坐标与空间直角坐标相互换算  ■ ■" + vbCrLf
                Content = Content + Space(30) + StrDup(44, "=") + vbCrLf + vbCrLf

                If (RadioButton1.Checked = True) Then
                    Content = Content + Space(40) + "坐标系统：" + RadioButton1.Text
                    xts = StrDup(13, "┄")
                End If
                If (RadioButton2.Checked = True) Then
                    Content = Content + Space(40) + "坐标系统：" + RadioButton2.Text
                    xts = StrDup(12, "┄")

                End If
                If (RadioButton3.Checked = True) Then
                    Content = Content + Space(40) + "坐标系统：" + RadioButton3.Text
                    xts = StrDup(11, "┄")
                End If
                If (RadioButton4.Checked = True) Then
                    Content = Content + Space(40) + "坐标系统：" + RadioButton4.Text
                    xts = StrDup(14, "┄")
                End If
                Content = Content + Space(40) + xx + vbCrLf
                Content = Content + Space(40) + xts + vbCrLf
                If RadioButton5.Checked = True Then
                    Content = Content + Space(1) + "点 名" + Space(7) + "纬  度 B" + Space(15) + "经  度 L" + Space(10) + "大地高 H" + Space(6) + "坐  标 X" + Space(7) + "坐  标 Y" + Space(7) + "坐  标 Z" + vbCrLf
                    Content = Content + StrDup(55, "─") + vbCrLf
                    ' Inputs come first in this direction: latitude is written unpadded, and
                    ' longitude is right-aligned to 19 characters after FormatDmsString.
                    For i = 1 To i
                        d = .Item(1, i - 1).Value
                        ' Implicit Double conversion of each cell; a non-numeric text cell throws
                        ' and lands in the Catch.
                        a = .Item(2, i - 1).Value
                        b = .Item(3, i - 1).Value
                        h = .Item(4, i - 1).Value
                        x = .Item(5, i - 1).Value
                        y = .Item(6, i - 1).Value
                        z = .Item(7, i - 1).Value
                        Content = Content + Space(1) + LSet(d, 8) & _
                                             FormatDmsString(a) & _
                                             RSet(FormatDmsString(b), 19) & _
                                             Space(3) & RSet(Format(CDbl(h), "#0.0000"), 9) & _
                                             RSet(Format(CDbl(x), "#0.0000"), 16) & _
                                             RSet(Format(CDbl(y), "#0.0000"), 15) & _
                                             RSet(Format(CDbl(z), "#0.0000"), 15) & _
                                             vbCrLf

                    Next
                ElseIf RadioButton6.Checked = True Then
                    ' In the reverse direction the inputs are Cartesian and the results angular,
                    ' so the FormatDmsString calls move to result columns 5 and 6.
                    Content = Content + Space(1) + "点 名" + Space(8) + "坐  标 X" + Space(7) + "坐  标 Y" + Space(7) + "坐  标 Z" + Space(9) + "纬  度 B" + Space(14) + "经  度 L" + Space(10) + "大地高 H" + vbCrLf
                    Content = Content + StrDup(55, "─") + vbCrLf
                    For i = 1 To i
                        d = .Item(1, i - 1).Value
                        a = .Item(2, i - 1).Value
                        b = .Item(3, i - 1).Value
                        h = .Item(4, i - 1).Value
                        x = .Item(5, i - 1).Value
                        y = .Item(6, i - 1).Value
                        z = .Item(7, i - 1).Value
                        Content = Content + Space(1) + LSet(d, 8) & _
                                             RSet(Format(CDbl(a), "#0.0000"), 15) & _
                                             RSet(Format(CDbl(b), "#0.0000"), 15) & _
                                             RSet(Format(CDbl(h), "#0.0000"), 15) & _
                                             Space(2) & FormatDmsString(x) & RSet(FormatDmsString(y), 19) & Space(3) & RSet(Format(CDbl(z), "#0.0000"), 9) & _
                                             vbCrLf

                    Next
                End If
                Content = Content + StrDup(55, "━") + vbCrLf
            End With
            If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                My.Computer.FileSystem.WriteAllText(SaveFileDialog1.FileName, Content, False)
                Call Shell("notepad.exe """ & SaveFileDialog1.FileName & """", AppWinStyle.NormalFocus)
            End If
        Catch
            MsgBox("输入数据格式有错误，请认真检查！", MsgBoxStyle.Exclamation, "警告信息")
        End Try
    End Sub

    ''' <summary>
    ''' Relabels and resizes columns 2-7 for BLH input and XYZ output; cell values are left as they
    ''' are.
    ''' </summary>
    Private Sub RadioButton5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton5.Click
        With Me.DataGridView1
            .Columns(2).HeaderText = "纬度 B"
            .Columns(2).Width = 120
            .Columns(3).HeaderText = "经度 L"
            .Columns(3).Width = 130
            .Columns(4).HeaderText = "大地高 H"
            .Columns(4).Width = 90
            .Columns(5).HeaderText = "坐标 X"
            .Columns(5).Width = 130
            .Columns(6).HeaderText = "坐标 Y"
            .Columns(6).Width = 130
            .Columns(7).HeaderText = "坐标 Z"
            .Columns(7).Width = 130
        End With

    End Sub

    ''' <summary>
    ''' Mirror of RadioButton5_Click for XYZ input and BLH output.
    ''' </summary>
    Private Sub RadioButton6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton6.Click
        With Me.DataGridView1
            .Columns(2).HeaderText = "坐标 X"
            .Columns(2).Width = 130
            .Columns(3).HeaderText = "坐标 Y"
            .Columns(3).Width = 130
            .Columns(4).HeaderText = "坐标 Z"
            .Columns(4).Width = 130
            .Columns(5).HeaderText = "纬度 B"
            .Columns(5).Width = 120
            .Columns(6).HeaderText = "经度 L"
            .Columns(6).Width = 130
            .Columns(7).HeaderText = "大地高 H"
            .Columns(7).Width = 90
        End With

    End Sub


    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Loads aa, e1 and f1 for the checked datum. The checks are independent, so if several buttons
    ''' were checked the last one tested here would win, and with none checked the fields keep their
    ''' earlier values.
    ''' </summary>
    Private Sub ZBxitong()
        '选择54年北京坐标系 
        If RadioButton1.Checked = True Then
            aa = 6378245
            e1 = 0.006693421622966
            f1 = 0.003352329869259135
        End If
        '选80年西安坐标系
        If RadioButton2.Checked = True Then
            aa = 6378140
            e1 = 0.00669438499959
            f1 = 0.0033528131778969143
        End If
        '选择WGS-84坐标系
        If RadioButton3.Checked = True Then
            aa = 6378137
            e1 = 0.0066943799901413
            f1 = 0.0033528106647474805
        End If
        If RadioButton4.Checked = True Then
            aa = 6378137.0
            e1 = 0.0066943800229008
            f1 = 0.003352810681182319
        End If
    End Sub

    ''' <summary>
    ''' Geodetic-to-Cartesian step: N is the prime-vertical radius at latitude KB. X and Y scale
    ''' (N+H)cos B by cos L and sin L, and Z uses N(1-e1)+H. For B = L = H = 0, sinb = 0, so N = aa,
    ''' which gives X = aa, Y = 0 and Z = 0.
    ''' </summary>
    Function ConvertBlhToXyz()
        Dim sinb As Double
        Dim cosb As Double
        Dim sinl As Double
        Dim cosl As Double
        Dim N As Double


        sinb = Sin(DegreesToRadiansObject(KB))
        cosb = Cos(DegreesToRadiansObject(KB))
        sinl = Sin(DegreesToRadiansObject(KL))
        cosl = Cos(DegreesToRadiansObject(KL))
        N = aa / Math.Sqrt(1 - e1 * (sinb ^ 2))

        KX = (N + KH) * cosb * cosl
        KY = (N + KH) * cosb * sinl
        KZ = (N * (1 - e1) + KH) * sinb

    End Function

    ''' <summary>
    ''' Cartesian-to-geodetic step in two stages: a starting latitude from Z/R, then six fixed
    ''' passes of tan B = Z/P + c·e1·tan B / (P·Sqrt(1 + e'² + tan²B)), where P = Sqrt(X² + Y²) and
    ''' c = aa/(1 - f1). Results go back through KB, KL, KH.
    ''' </summary>
    Function ConvertXyzToBlh()
        On Error GoTo ErrorHandle
        Dim rr As Double
        Dim lx As Double
        Dim I As Integer

        Dim W As Double
        Dim Q As Double
        Dim bs As Double
        Dim dQ As Double
        Dim B As Double
        Dim vl As Double
        Dim Q1 As Double
        Dim us As Double
        Dim uss As Double
        Dim N1 As Double
        Dim x As Double
        Dim y As Double
        Dim z As Double
        Dim R As Double
        Dim v2 As Double
        Dim l As Double


        x = KX
        y = KY
        z = KZ

        R = Math.Sqrt(x ^ 2 + y ^ 2 + z ^ 2)
        bs = z / R

        ' The polynomial is the arcsine series truncated at the 15th power, so Q approximates
        ' asin(Z/R) in degrees.
        Q = RadiansToDegreesObject(bs + 1 / 6 * bs ^ 3 + 3 / 40 * bs ^ 5 + 5 / 112 * bs ^ 7 + 35 / 1152 * bs ^ 9 + 63 / 2816 * bs ^ 11 + 231 / 13312 * bs ^ 13 + 143 / 10240 * bs ^ 15)
        W = aa * e1 / (2 * R * Math.Sqrt(1 - e1 * Sin(DegreesToRadiansObject(Q)) ^ 2))
        dQ = W * Sin(2 * DegreesToRadiansObject(Q)) * (1 + 2 * W * Cos(2 * DegreesToRadiansObject(Q)))
        ' B is only the starting guess for the loop below; the loop rebuilds lx from it.
        B = Q + dQ

        lx = Tan(DegreesToRadiansObject(B))  '========B一定要弧度值=====
        ' v2 is the second eccentricity squared, e'² = e1/(1 - e1).
        v2 = e1 / (1 - e1)
        For I = 1 To 6
            ' N1 uses uss from the previous pass: on the first pass uss is 0, so N1 = aa. After
            ' the loop, N1 therefore belongs to the latitude of the fifth pass.
            N1 = aa / Math.Sqrt(1 - e1 * uss ^ 2)
            Q1 = Math.Sqrt(x ^ 2 + y ^ 2)
            rr = aa / (1 - f1) * e1 * lx
            us = Math.Sqrt(1 + v2 + lx ^ 2)
            l = RadiansToDegreesObject(Math.Atan(z / Q1 + rr / (Q1 * us)))
            B = l
            lx = Tan(DegreesToRadiansObject(B))
            uss = Sin(DegreesToRadiansObject(B))
            vl = Cos(DegreesToRadiansObject(B))

        Next

        ' Abs makes all three angle outputs non-negative.
        KB = Math.Abs(B)
        ' Longitude is Atan(y/x) shifted by 180 and folded back above 180. For x > 0 and y > 0
        ' with atan 30, this gives 210, then 30; for x < 0 and y > 0 with atan -30, it gives 150,
        ' which stays.
        KL = Math.Abs(180 + RadiansToDegreesObject(Math.Atan(y / x)))
        ' Height is P / cos B - N, using vl and N1 from the last pass.
        KH = Math.Sqrt(x ^ 2 + y ^ 2) / vl - N1
        If KL > 180 Then KL = KL - 180
        Exit Function
' On a runtime error the function returns without writing KB, KL or KH, so they keep the previous
' row's values.
ErrorHandle:
        Exit Function
    End Function

    ''' <summary>
    ''' The parameter is untyped, so every property access below is late-bound and resolved at run
    ''' time; when run, it shades even-numbered rows from 2 upward LightGray.
    ''' </summary>
    Public Sub SetRowColor(ByRef DataGridView)
        If Not (StrConv(Trim(TypeName(DataGridView)), VbStrConv.Uppercase)) = "DataGridView1" Then
            Exit Sub
        End If
        DataGridView.FillStyle = 1
        Dim i As Integer
        For i = 1 To DataGridView.Rows - 1
            DataGridView.Row = i
            If i Mod 2 = 0 Then
                DataGridView.Col = 1
                DataGridView.ColSel = DataGridView.Cols - 1
                DataGridView.CellBackColor = Color.LightGray
            End If
        Next
    End Sub

End Class
