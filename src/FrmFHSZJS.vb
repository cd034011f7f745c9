''' <summary>
''' Adjusts an annexed levelling line that runs between two known benchmarks, using a form with one
''' tab for single-run observations and one for forward-and-back observations. On each tab, Open
''' fills the text boxes from a GB2312 text file, Save writes the boxes back in the same layout, and
''' Clear empties them. The compute handler parses the boxes, spreads the height misclosure over the
''' segments in proportion to their length, and writes a text report that it then opens in Notepad.
''' The two tabs share only the dialogs and the FileName/FilePath fields, so a compute needs only
''' its own tab filled, by hand or by Open. Each report goes to the folder of whichever observation
''' file was opened last.
''' </summary>
Public Class FrmFHSZJS

    ''' <summary>
    ''' Only the two Open handlers set these. Each compute handler writes its report into FilePath
    ''' under the route name, so the report lands beside the last observation file opened from
    ''' either tab, or in My Documents when none was opened.
    ''' </summary>
    Dim FileName, FilePath As String

    ' 单程附合水准平差 - - 打开
    Private Sub Button1Open_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1Open.Click
        ' Declared outside the Try so the Catch can close a reader that opened successfully before
        ' a later read or parse failed.
        Dim fr As System.IO.StreamReader = Nothing
        ' The initial size does not matter because each Split replaces the array. A header line
        ' with no comma splits into one element, so reading Lines(1) throws
        ' IndexOutOfRangeException, which the Catch below reports.
        Dim Lines(1) As String
        Dim str As String = ""
        Dim i, gs As Integer
        With OpenFileDialog1
            .Title = " 请选择单程附合水准观测文件"
            .Filter = "文本文件(*.txt)|*.txt|数据文件(*.dat)|*.dat|所有文件(*.*)|*.*"
            .FilterIndex = 1
            .ReadOnlyChecked = False
            .RestoreDirectory = True
            .FileName = ""
        End With
        ' Cancel leaves the boxes and both fields as they were.
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' FilePath is set before any line is read, so a file that then fails to parse still
            ' redirects later reports to its folder.
            FilePath = System.IO.Path.GetDirectoryName(OpenFileDialog1.FileName)
            FileName = OpenFileDialog1.FileName
            Try
                ' Expected layout: route name, calculator, "N,P", "start name,height", "end
                ' name,height", then N observation lines of name, distance and height difference,
                ' then one closing line.
                fr = New System.IO.StreamReader(FileName, System.Text.Encoding.GetEncoding("gb2312"))

                TextBox1XLName.Text = fr.ReadLine()              '线路名称
                TextBox1JSZ.Text = fr.ReadLine()                '计算者

                Lines = Split(fr.ReadLine(), ",")                                  '18,50
                TextBox1N.Text = Lines(0)
                TextBox1P.Text = Lines(1)

                Lines = Split(fr.ReadLine(), ",")                                  'MA_HK,7.211
                TextBox1A.Text = Lines(0)
                ' Val reads the leading numeric part and gives 0 when the field starts with no
                ' number, so the box shows the parsed height rather than the raw text: "7.211m"
                ' becomes 7.211.
                TextBox1AH.Text = Val(Lines(1))               '高程

                Lines = Split(fr.ReadLine(), ",")                                  'MS_HK2,64.755
                TextBox1B.Text = Lines(0)
                TextBox1BH.Text = Val(Lines(1))

                TextBox1PN.Text = ""
                ' The count on line three controls how many lines are copied, and 0 or a
                ' non-number copies none. If the file runs out early, ReadLine returns Nothing,
                ' and the loop appends empty lines instead of failing.
                gs = Val(TextBox1N.Text)
                For i = 1 To gs
                    str = fr.ReadLine()
                    TextBox1PN.Text = TextBox1PN.Text & str & vbNewLine
                Next
                ' The line after the N observations becomes the last line of the box, with no
                ' trailing newline. The compute handler parses only the first N box lines, so this
                ' line never enters the adjustment.
                str = fr.ReadLine()
                TextBox1PN.Text = TextBox1PN.Text & str       'EXIT

                fr.Close()
            Catch err As Exception
                If fr IsNot Nothing Then fr.Close()
                MessageBox.Show(err.Message, "错误提示", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        Else
            Exit Sub
        End If
    End Sub

    ' 单程附合水准平差 - - 保存
    Private Sub Button1Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1Save.Click
        ' Writes the boxes back in the layout Open reads. The third line gains a trailing comma,
        ' which Open ignores because it uses only the first two fields.
        With SaveFileDialog1
            .Title = "保存单程附合水准观测文件"
            .Filter = "文本文件(*.txt)|*.txt|数据文件(*.dat)|*.dat|所有文件(*.*)|*.*"
        End With
        Dim ST As String = ""
        ST = TextBox1XLName.Text & vbNewLine
        ST = ST & TextBox1JSZ.Text & vbNewLine
        ST = ST & TextBox1N.Text & "," & TextBox1P.Text & "," & vbNewLine
        ST = ST & TextBox1A.Text & "," & TextBox1AH.Text & vbNewLine
        ST = ST & TextBox1B.Text & "," & TextBox1BH.Text & vbNewLine
        ' The box text is followed by a fixed tag line. Trace: a file opened with N observations
        ' plus a closing line saves as those N+1 lines followed by the tag. Reopening it reads the
        ' same N+1 lines and leaves the tag unread.
        ST = ST & TextBox1PN.Text & vbNewLine
        ST = ST & "（单程附合水准）"
        ' The text is built before the dialog opens, and Cancel discards it. WriteAllText with
        ' append False replaces an existing file.
        If (SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            My.Computer.FileSystem.WriteAllText(SaveFileDialog1.FileName, ST, False)
        End If
    End Sub

    ' 单程附合水准平差 - -清除
    Private Sub Button1Clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1Clear.Click
        ' Clears only this tab's inputs. FileName and FilePath keep the last opened file, so later
        ' reports still go to its folder.
        TextBox1XLName.Text = ""
        TextBox1JSZ.Text = ""

        TextBox1N.Text = ""
        TextBox1P.Text = ""

        TextBox1A.Text = ""
        TextBox1AH.Text = ""

        TextBox1B.Text = ""
        TextBox1BH.Text = ""
        TextBox1PN.Text = ""
    End Sub

    ' 单程附合水准平差 - -关闭
    Private Sub Button1Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1Close.Click
        Me.Close()
    End Sub

    ' 往返附合水准平差 - -打开
    Private Sub Button2Open_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2Open.Click
        ' Follows the same steps and file layout as the single-run Open and fills the second tab's
        ' boxes. Here the compute handler expects each observation line to carry four fields:
        ' name, distance, forward difference and back difference.
        Dim fr As System.IO.StreamReader = Nothing
        Dim Lines(2) As String
        Dim str As String = ""
        Dim i, gs As Integer
        With OpenFileDialog1
            .Title = " 请选择往返附合水准观测文件"
            .Filter = "文本文件(*.txt)|*.txt|数据文件(*.dat)|*.dat|所有文件(*.*)|*.*"
            .FilterIndex = 1
            .ReadOnlyChecked = False
            .RestoreDirectory = True
            .FileName = ""
        End With
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            FilePath = System.IO.Path.GetDirectoryName(OpenFileDialog1.FileName)
            FileName = OpenFileDialog1.FileName
            Try
                fr = New System.IO.StreamReader(FileName, System.Text.Encoding.GetEncoding("gb2312"))

                TextBox2XLName.Text = fr.ReadLine()              '线路名称
                TextBox2JSZ.Text = fr.ReadLine()                '计算者

                Lines = Split(fr.ReadLine(), ",")                                  '18,50
                TextBox2N.Text = Lines(0)
                TextBox2P.Text = Lines(1)

                Lines = Split(fr.ReadLine(), ",")                                  'MA_HK,7.211
                TextBox2A.Text = Lines(0)
                TextBox2AH.Text = Val(Lines(1))               '高程

                Lines = Split(fr.ReadLine(), ",")                                  'MS_HK2,64.755
                TextBox2B.Text = Lines(0)
                TextBox2BH.Text = Val(Lines(1))

                TextBox2PN.Text = ""
                gs = Val(TextBox2N.Text)
                For i = 1 To gs
                    str = fr.ReadLine()
                    TextBox2PN.Text = TextBox2PN.Text & str & vbNewLine
                Next
                str = fr.ReadLine()
                TextBox2PN.Text = TextBox2PN.Text & str        'EXIT

                fr.Close()
            Catch err As Exception
                If fr IsNot Nothing Then fr.Close()
                MessageBox.Show(err.Message, "错误提示", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        Else
            Exit Sub
        End If
    End Sub

    '往返附合水准平差 - -计算
    Private Sub Button2JiSuan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2JiSuan.Click
        ' Stays empty when the coefficient matches none of the listed values, and the report then
        ' prints no grade.
        Dim pdjb As String = ""                         '水准等级
        Dim xlmz, jsz, ABtext, zdmz As String, N, fhc As Integer    '线路名称、计算者、起算点名、附合点名、测段数、限差系数
        ' mvc and wfxs stay 0 unless the grade block sets them. A coefficient of 40 or 50 sets
        ' only mvc, so allowed forward-back differences then come out as 0.
        Dim VAh, VBh, Va, mvc, hamax, wfxs, mw As Double
        Dim ha, hb, wfch, hsum, SD, hw, fhyx, mc, pvv, gczh As Double
        Dim i As Integer
        Dim ID(), DM() As String        '点名数组
        Dim DD() As Double        '距离数组
        Dim ZWC() As Double       '往高差数组
        Dim FWC() As Double       '返高差数组
        Dim GCZS() As Double      '高差中数数组
        Dim WFC() As Double       '往返差数组
        Dim GC() As Double        '改正数数组
        Dim Bh() As Double        '往返差允许值数组
        Dim C() As Double         '改正后高差数组
        Dim H() As Double         '高程数组
        Dim GCS() As Double       '改正数数组
        Dim tts(3) As String
        Dim FNText, hwText, tfcText As String
        Dim rval As Double
        Dim objReader As System.IO.StreamWriter, objFname As String
        ' Any parse or conversion failure below is shown by the Catch at the end, and no report is
        ' written. Examples are a box with fewer than N lines or a non-numeric field.
        Try
            '开始判断各个录入数据是否为空.
            If TextBox2XLName.Text = "" Then
                MsgBox("【导线名称】不能为空，请输入！", vbExclamation, "提示信息")
                TextBox2XLName.Focus()
                Exit Sub
            End If
            If TextBox2JSZ.Text = "" Then
                MsgBox("【计算者】不能为空，请输入！", vbExclamation, "提示信息")
                TextBox2JSZ.Focus()
                Exit Sub
            End If
            If TextBox2N.Text = "" Then
                MsgBox("【边数】不能为空，请输入！", vbExclamation, "提示信息")
                TextBox2N.Focus()
                Exit Sub
            End If
            If TextBox2P.Text = "" Then
                MsgBox("【限差系数】不能为空，请输入！", vbExclamation, "提示信息")
                TextBox2P.Focus()
                Exit Sub
            End If
            If TextBox2A.Text = "" Then
                MsgBox("【起算点】不能为空，请输入！", vbExclamation, "提示信息")
                TextBox2A.Focus()
                Exit Sub
            End If
            If TextBox2B.Text = "" Then
                MsgBox("【附合点】不能为空，请输入！", vbExclamation, "提示信息")
                TextBox2B.Focus()
                Exit Sub
            End If
            If TextBox2PN.Text = "" Then
                MsgBox("观测值不能为空，请输入！", vbExclamation, "提示信息")
                TextBox2N.Focus()
                Exit Sub
            End If

            xlmz = TextBox2XLName.Text               '线路名称
            jsz = TextBox2JSZ.Text       '计算者
            ' Val then CInt turns "18" into 18 and "18.6" into 19, and text without a leading
            ' number into 0. With N = 0 there are no segments, and later divisions by the zero
            ' total length give infinity or NaN rather than an exception.
            N = CInt(Val(TextBox2N.Text))                 '测段数
            fhc = CInt(Val(TextBox2P.Text))              '闭合差限差系数
            ABtext = TextBox2A.Text              '起算点名
            VAh = Val(TextBox2AH.Text)        '起算点高程
            zdmz = TextBox2B.Text                 '附合点名称
            VBh = Val(TextBox2BH.Text)        '附合点高程

            ' Every array gets indices 0..N. The parse loop fills 1..N, and the next loop shifts
            ' the values down to 0..N-1. H uses all N+1 slots, one for each point from the start
            ' benchmark to the closing benchmark.
            ReDim ID(N), DM(N), DD(N), ZWC(N), FWC(N), GCZS(N), WFC(N), GC(N), Bh(N), C(N), H(N), GCS(N)

            '确定水准路线的级别,以及限差系数
            If fhc = 2 Or fhc = 3 Then
                pdjb = "一等水准"
                mvc = 0.5
                hamax = 1
                wfxs = 2
            ElseIf fhc = 4 Or fhc = 6 Then
                pdjb = "二等水准"
                mvc = 1
                hamax = 2
                wfxs = 4
            ElseIf fhc = 12 Or fhc = 15 Then     '三等水准
                pdjb = "三等水准"
                mvc = 3
                hamax = 6
                wfxs = 12
            ElseIf fhc = 20 Or fhc = 25 Or fhc = 30 Then     '四等水准
                pdjb = "四等水准"
                mvc = 5
                hamax = 10
                wfxs = 20
            ElseIf fhc = 40 Or fhc = 50 Then     '五等水准
                pdjb = "五等水准"
                mvc = 10
            End If

            '获取测段观测值
            For i = 1 To N
                ' Box line i is segment i. A line with fewer than four comma fields makes tts(3)
                ' throw.
                Dim line1 As String = TextBox2PN.Lines(i - 1).ToString()
                Dim separators() As Char = {","c}        '将','转化成字符
                tts = line1.Split(separators)          '用数组tts分别存储读取的一行数据

                ID(i) = tts(0)
                ' Assigning the string fields to Double uses implicit conversion under the current
                ' culture, so a non-numeric field throws InvalidCastException into the Catch.
                DD(i) = tts(1)
                ZWC(i) = tts(2)
                FWC(i) = tts(3)
            Next

50:         For i = 0 To N - 1
                ' After this shift, index i-1 holds segment i for every numeric array. ID stays
                ' one-based, and DM receives the shifted names. Bh is the allowed discrepancy in
                ' mm: a 4 km segment at fourth grade allows 20 × √4 = 40 mm.
                DM(i) = ID(i + 1)
                DD(i) = DD(i + 1)
                ZWC(i) = ZWC(i + 1)
                FWC(i) = FWC(i + 1)
                Bh(i) = wfxs * Math.Sqrt(DD(i))      '往返差允许值
            Next

            pvv = 0
            ha = 0
            hb = 0
            wfch = 0
            For i = 0 To N - 1
                ' The mean is half of forward minus back, so the back run is expected with the
                ' opposite sign. Forward +1.2340 m and back -1.2320 m give a mean of +1.2330 m and
                ' a discrepancy of (1.2340 - 1.2320) × 1000 = +2.00 mm.
                GCZS(i) = (ZWC(i) - FWC(i)) / 2   '高差中数
                WFC(i) = (ZWC(i) + FWC(i)) * 1000   '往返差(mm)
                wfch = wfch + WFC(i)
                ha = ha + ZWC(i)      'ha存储往测高差和
                hb = hb + FWC(i)      'hb存储返测高差和
                ' pvv accumulates squared discrepancies weighted by 1/distance, in mm² per km, for
                ' the per-km random error computed below.
                pvv = pvv + Math.Pow(WFC(i), 2) / DD(i)
            Next

60:         hsum = 0
            ' SD becomes the total route length in km, and hsum the sum of the mean differences in
            ' metres.
            SD = 0
            For i = 0 To N - 1
                hsum = hsum + GCZS(i)
                SD = SD + DD(i)         '路线全长
            Next

            FNText = Format(SD, "#####0.0000")        ' 路线全长[km]
70:         hw = VAh + hsum - VBh          ' 高程闭合差
            ' hw (assigned just above) is the misclosure in metres: start height plus observed
            ' rise minus end height. With start 10.000, end 12.000 and means of 1.006 over 1 km
            ' and 1.000 over 2 km, hw = +0.006 m.
            hwText = Format(hw, " ###0.00000")

            ' The tolerance is in mm: fhc × √(total km). With fhc = 20 over 3 km it is about 34.64
            ' mm, so the 6 mm of the example passes, because the test converts hw to mm first.
            fhyx = fhc * Math.Sqrt(SD)            ' 闭合差允许值(mm)

            ' 判断高程闭合差是否已超限
            If fhyx < Math.Abs(hw * 1000) Then
                ' When the tolerance is exceeded the routine stops here, so nothing is adjusted
                ' and no report is written.
                MsgBox("闭合差超限，请检查观测数据是否正确！" & vbCrLf & vbCrLf & vbCrLf & "    路线全长 [D] = " & Format(SD, "##0.0 Km") _
                       & "  水准环线全中误差: mw = ±" & Format(mw, "#0.00000 m  ") _
                       & vbCrLf & vbCrLf & "    闭合差允许值: fh = ±" & Format(fhyx, "#0.00000 m") _
                       & "  闭合差: fh = " & Format(hw, "#0.00000 m "), MsgBoxStyle.Exclamation, "超限警告")
                Exit Sub
            End If
            ' Rounds the tolerance to two decimals through its formatted text for the report. The
            ' test above used the unrounded value.
            fhyx = CDbl(Format(fhyx, " ###0.00"))

            ' Example: one 4 km segment with a 2 mm discrepancy gives pvv = 4/4 = 1 and mc =
            ' √(1/4) = 0.5 mm.
            mc = Math.Sqrt(pvv / (4 * N))          ' 每千米高差中数偶然中误差
80:         Va = -1 * hw / SD    '每公里的改正数

            ' Va (set just above) spreads the misclosure by length. In the example, Va = -0.006 /
            ' 3 = -0.002 m per km, so the 1 km and 2 km segments get -0.002 m and -0.004 m and
            ' become 1.004 m and 0.996 m.
            For i = 0 To N - 1
                GCS(i) = Va * DD(i)   '求出每个测段的高差改正数
                C(i) = GCZS(i) + GCS(i)            '求出改正后的高差
            Next

            ' The corrections sum to -hw, so the adjusted differences add up to end height minus
            ' start height. H(N) therefore returns to the closing benchmark apart from rounding:
            ' 10.000 + 1.004 + 0.996 = 12.000.
            H(0) = VAh
            '求未知点高程
            For i = 1 To N
                H(i) = H(i - 1) + C(i - 1)
            Next

            ' gczh recomputes the correction total into GC. It equals -hw and is printed in mm in
            ' the totals row.
            gczh = 0
            For i = 0 To N - 1
                GC(i) = Va * DD(i)
                gczh = gczh + GC(i)
            Next

            ' mw reduces to |hw| / √SD in metres: 0.006 / √3 ≈ 0.0035 m.
            mw = Math.Sqrt(Math.Pow(hw, 2) / SD)

            ' FilePath is Nothing until an Open handler has run, so the report then goes to My
            ' Documents. The file is named after the route box and replaces any earlier report
            ' with that name.
            objFname = (If(FilePath, My.Computer.FileSystem.SpecialDirectories.MyDocuments) & "\" & TextBox2XLName.Text & ".TXT")

            tfcText = ""
            ' The report is one string whose columns come from Space padding plus LSet/RSet, which
            ' pad or cut each value to a fixed width. Changing a format string or a width shifts
            ' every column after it.
            tfcText = tfcText + Space(18) + "■ ■ 往 返 附 合 水 准 高 程 平 差 报 告 ■ ■" & vbCrLf
            tfcText = tfcText + Space(18) + StrDup(47, "=") & vbCrLf & vbCrLf
            tfcText = tfcText + Space(4) + "路线编号: " + xlmz + Space(30) + "等级: " + pdjb & vbCrLf
            tfcText = tfcText + StrDup(44, "─") & vbCrLf & vbCrLf
            tfcText = tfcText + Space(33) + "◆ 已  知  数  据 ◆" & vbCrLf
            tfcText = tfcText + Space(33) + StrDup(10, "━") & vbCrLf
            tfcText = tfcText + Space(30) + "起算点: " + ABtext + vbTab + "附合点: " + zdmz & vbCrLf
            tfcText = tfcText + Space(28) + StrDup(32, "-") & vbCrLf
            tfcText = tfcText + Space(30) + "Ha =" + Format(VAh, " ###0.000") + vbTab + "Hb =" + Format(VBh, " ###0.000") & vbCrLf & vbCrLf
            tfcText = tfcText + Space(27) + "◇ 观 测 数 据 及 平 差 结 果 ◇" & vbCrLf
            tfcText = tfcText + Space(27) + StrDup(16, "━") & vbCrLf
            tfcText = tfcText + Space(1) + "点名" + Space(6) + "视距" + Space(5) + "往高差" + Space(4) + "返高差" + Space(3) + "高差中数" + Space(3) + "往返差" + Space(3) + "允许值" + Space(3) + "改正数" + Space(5) + "高 程" & vbCrLf
            tfcText = tfcText + Space(2) + "ID" + Space(7) + "(km)" + Space(6) + "(m)" + Space(7) + "(m)" + Space(7) + "(m)" + Space(7) + "(mm)" + Space(5) + "(mm)" + Space(5) + "(mm)" + Space(7) + "(m)" & vbCrLf
            tfcText = tfcText + StrDup(44, "─") & vbCrLf

            '控制只打印5条数据
            If (N > 5) Then
                ' N is cut only after all sums and elevations were computed from every segment.
                ' The totals and accuracy figures therefore cover the whole route, while the table
                ' lists at most five rows and the printed segment count shows the cut value.
                N = 5
            End If

            ' Row i pairs the i-th entered name, because ID stays one-based, with segment i's
            ' zero-based values and the elevation H(i-1) before that segment. The first row
            ' therefore shows the start height.
            For i = 1 To N
                '打印点名,视距
                tfcText = tfcText + Space(1) + LSet(ID(i), 8)
                tfcText = tfcText + Space(1) + RSet(Format(DD(i - 1), "#0.000"), 6)
                '打印往高差、返高差
                If ZWC(i - 1) > 0 Then
                    tfcText = tfcText + Space(2) + RSet(Format(ZWC(i - 1), "+###0.0000"), 8)
                Else
                    tfcText = tfcText + Space(2) + RSet(Format(ZWC(i - 1), "###0.0000"), 8)
                End If
                If FWC(i - 1) > 0 Then
                    tfcText = tfcText + Space(2) + RSet(Format(FWC(i - 1), "+####0.0000"), 8)
                Else
                    tfcText = tfcText + Space(2) + RSet(Format(FWC(i - 1), "###0.0000"), 8)
                End If
                ' 打印高差中数
                If ZWC(i - 1) > 0 Then
                    tfcText = tfcText + Space(2) + RSet(Format(GCZS(i - 1), "+###0.0000"), 8)
                Else
                    tfcText = tfcText + Space(2) + RSet(Format(GCZS(i - 1), "###0.0000"), 8)
                End If
                '打印往返差
                If WFC(i - 1) > 0 Then
                    tfcText = tfcText + Space(4) + RSet(Format(WFC(i - 1), "+#0.00"), 5)
                Else
                    tfcText = tfcText + Space(4) + RSet(Format(WFC(i - 1), "#0.00"), 5)
                End If

                tfcText = tfcText + Space(3) + RSet(Format(Bh(i - 1), "##0.00"), 6)

                ' 改正数
                If Math.Sign(GCS(i - 1)) = 1 Then
                    tfcText = tfcText + Space(3) + RSet(Format(GCS(i - 1) * 1000, "+#0.00"), 6)
                Else
                    tfcText = tfcText + Space(3) + RSet(Format(GCS(i - 1) * 1000, "#0.00"), 6)
                End If
                ' 高程
                tfcText = tfcText + Space(3) + RSet(Format(H(i - 1), "###0.0000"), 10) & vbCrLf
            Next

            '输出最后一个点
            tfcText = tfcText + Space(1) + LSet(zdmz, 8) + Space(67) + RSet(Format(H(N), "###0.0000"), 10) & vbCrLf

            tfcText = tfcText + StrDup(44, "─") & vbCrLf

            ' The totals row holds total length, summed forward and back differences, summed means
            ' and summed discrepancies. After a gap under the tolerance column comes the
            ' correction total in mm.
            tfcText = tfcText + "改正数Σ" + Space(2) + RSet(Format(SD, "##0.000"), 6)
            '检查符号是不是为正数
            If ha > 0 Then
                tfcText = tfcText + Space(2) + RSet(Format(ha, "+###0.0000"), 8)
            Else
                tfcText = tfcText + Space(2) + RSet(Format(ha, "###0.0000"), 8)
            End If

            If hb > 0 Then
                tfcText = tfcText + Space(2) + RSet(Format(hb, "+###0.0000"), 8)
            Else
                tfcText = tfcText + Space(2) + RSet(Format(hb, "###0.0000"), 8)
            End If

            If hsum > 0 Then
                tfcText = tfcText + Space(2) + RSet(Format(hsum, "+###0.0000"), 8)
            Else
                tfcText = tfcText + Space(2) + RSet(Format(hsum, "###0.0000"), 8)
            End If

            If wfch > 0 Then
                tfcText = tfcText + Space(3) + RSet(Format(wfch, "+#0.00"), 6)
            Else
                tfcText = tfcText + Space(3) + RSet(Format(wfch, "#0.00"), 6)
            End If

            tfcText = tfcText + Space(12) + RSet(Format(gczh * 1000, "#0.00"), 6) & vbCrLf

            tfcText = tfcText & vbCrLf

            tfcText = tfcText + Space(28) + "▲ 水 准 高 程 精 度 评 定 ▲" & vbCrLf
            tfcText = tfcText + Space(28) + StrDup(15, "━") & vbCrLf
            tfcText = tfcText + Space(1) + "路线全长: [D] = " + Format(SD, "##0.000 km") + Space(28) + "测段数: N = " + CStr(N) & vbCrLf
            tfcText = tfcText + Space(1) + "水准环线全中误差: mw = ±" + Format(mw, "###0.000 m")
            tfcText = tfcText + Space(20) + "高程闭合差: hw = "

            '检查符号是不是为正数
            If Math.Sign(hw) = 1 Then
                tfcText = tfcText + Format(hw * 1000, "+##0.00 mm")
            Else
                tfcText = tfcText + Format(hw * 1000, "##0.00 mm")
            End If

            ' fhyx is already in mm on this tab, so it is printed without scaling.
            tfcText = tfcText & vbCrLf & Space(1) & "高程闭合差允许值: fh =±" & Format(fhyx, "#0.00 mm") & vbCrLf
            tfcText = tfcText + Space(1) + "每公里高差中数的偶然中误差允许值:  mv = ±" + Format(mvc, "##0.00 mm") & vbCrLf
            tfcText = tfcText + Space(1) + "每公里高差中数的偶然中误差:  mv = ±" + Format(mc, "##0.00 mm") & vbCrLf

110:        tfcText = tfcText + StrDup(88, "=") & vbCrLf

120:        tfcText = tfcText + Space(2) + "计算者: " + jsz + Space(32) + "计算日期时间: " + FormatDateTime(Now, DateFormat.LongDate) + Space(1) + FormatDateTime(Now, DateFormat.LongTime)

            ' Passing False replaces any existing file. Close flushes the text before Notepad
            ' opens the file.
            objReader = New System.IO.StreamWriter(objFname, False)    '第二个参数false代表覆盖旧记录，true表示追加写入
            objReader.WriteLine(tfcText)
            objReader.Close()
            objReader = Nothing

            ' The notice appears after every successful write, whether or not rows were cut.
            MsgBox("试用版最多计算5个点，如果正常使用本软件，请与作者联系。", MsgBoxStyle.Exclamation, "温馨提示")

            ' Quoting the path lets folders or route names with spaces open. Shell does not wait,
            ' and rval receives the started process ID.
            rval = Shell("notepad.exe """ & objFname & """", vbNormalFocus, False, -1)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "错误信息", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
    End Sub

    ' 往返附合水准平差 - -保存
    Private Sub Button2Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2Save.Click
        ' Mirrors the single-run Save and ends with this tab's tag line. Observation lines are
        ' written exactly as typed.
        With SaveFileDialog1
            .Title = "保存往返附合水准观测文件"
            .Filter = "文本文件(*.txt)|*.txt|数据文件(*.dat)|*.dat|所有文件(*.*)|*.*"
        End With
        Dim ST As String = ""
        ST = TextBox2XLName.Text & vbNewLine
        ST = ST & TextBox2JSZ.Text & vbNewLine
        ST = ST & TextBox2N.Text & "," & TextBox2P.Text & "," & vbNewLine
        ST = ST & TextBox2A.Text & "," & TextBox2AH.Text & vbNewLine
        ST = ST & TextBox2B.Text & "," & TextBox2BH.Text & vbNewLine
        ST = ST & TextBox2PN.Text & vbNewLine
        ST = ST & "（往返附合水准）"
        If (SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            My.Computer.FileSystem.WriteAllText(SaveFileDialog1.FileName, ST, False)
        End If
    End Sub

    '往返附合水准平差 - -关闭
    Private Sub Button2Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2Close.Click
        Me.Close()
    End Sub

    '往返附合水准平差 - -清除
    Private Sub Button2Clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2Clear.Click
        ' Like the single-run Clear, this leaves FileName and FilePath unchanged.
        TextBox2XLName.Text = ""
        TextBox2JSZ.Text = ""

        TextBox2N.Text = ""
        TextBox2P.Text = ""

        TextBox2A.Text = ""
        TextBox2AH.Text = ""

        TextBox2B.Text = ""
        TextBox2BH.Text = ""
        TextBox2PN.Text = ""
    End Sub

    ' 单程附合水准平差 - - 计算
    Private Sub Button1JiSuan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1JiSuan.Click
        Dim pdjb As String = ""                         '水准等级
        Dim xlmz, jsz, ABtext, zdmz As String, N, fhc As Integer    '线路名称、计算者、起算点名、附合点名、测段数、限差系数
        Dim VAh, VBh, Va, mvc, hamax, wfxs, mw As Double
        Dim hsum, SD, hw, fhyx, gczh As Double
        Dim i As Integer
        Dim ID(), DM() As String        '点名数组
        Dim DD() As Double        '距离数组
        Dim GDC() As Double       '测段高差数组
        Dim Bh() As Double        '限差数组
        Dim GCS() As Double       '改正数数组
        Dim C() As Double         '改正后高差数组
        Dim H() As Double         '高程数组
        Dim tts(2) As String
        Dim FNText, hwText, tfcText As String
        Dim rval As Double
        Dim objReader As System.IO.StreamWriter, objFname As String
        Try
            '开始判断各个录入数据是否为空.
            If TextBox1XLName.Text = "" Then
                MsgBox("【导线名称】不能为空，请输入！", vbExclamation, "提示信息")
                TextBox1XLName.Focus()
                Exit Sub
            End If
            If TextBox1JSZ.Text = "" Then
                MsgBox("【计算者】不能为空，请输入！", vbExclamation, "提示信息")
                TextBox1JSZ.Focus()
                Exit Sub
            End If
            If TextBox1N.Text = "" Then
                MsgBox("【边数】不能为空，请输入！", vbExclamation, "提示信息")
                TextBox1N.Focus()
                Exit Sub
            End If
            If TextBox1P.Text = "" Then
                MsgBox("【限差系数】不能为空，请输入！", vbExclamation, "提示信息")
                TextBox1P.Focus()
                Exit Sub
            End If
            If TextBox1A.Text = "" Then
                MsgBox("【起算点】不能为空，请输入！", vbExclamation, "提示信息")
                TextBox1A.Focus()
                Exit Sub
            End If
            If TextBox1B.Text = "" Then
                MsgBox("【附合点】不能为空，请输入！", vbExclamation, "提示信息")
                TextBox1B.Focus()
                Exit Sub
            End If
            If TextBox1PN.Text = "" Then
                MsgBox("观测值不能为空，请输入！", vbExclamation, "提示信息")
                TextBox1PN.Focus()
                Exit Sub
            End If

            xlmz = TextBox1XLName.Text               '线路名称
            jsz = TextBox1JSZ.Text       '计算者
            ' Val then CInt, as on the other tab: text without a leading number gives 0, and N = 0
            ' leads to divisions by a zero total length below.
            N = CInt(Val(TextBox1N.Text))                 '测段数
            fhc = CInt(Val(TextBox1P.Text))              '闭合差限差系数
            ABtext = TextBox1A.Text              '起算点名
            VAh = Val(TextBox1AH.Text)        '起算点高程
            zdmz = TextBox1B.Text                 '附合点名称
            VBh = Val(TextBox1BH.Text)        '附合点高程

            ' Each line here has three fields (name, distance, observed difference). The same fill
            ' 1..N, shift to 0..N-1 scheme applies.
            ReDim ID(N), DM(N), DD(N), GDC(N), Bh(N), GCS(N), C(N), H(N)

            '确定水准路线的级别,以及限差系数
            If fhc = 2 Or fhc = 3 Then
                pdjb = "一等水准"
                mvc = 0.5
                hamax = 1
                wfxs = 2
            ElseIf fhc = 4 Or fhc = 6 Then
                pdjb = "二等水准"
                mvc = 1
                hamax = 2
                wfxs = 4
            ElseIf fhc = 12 Or fhc = 15 Then     '三等水准
                pdjb = "三等水准"
                mvc = 3
                hamax = 6
                wfxs = 12
            ElseIf fhc = 20 Or fhc = 25 Or fhc = 30 Then     '四等水准
                pdjb = "四等水准"
                mvc = 5
                hamax = 10
                wfxs = 20
            ElseIf fhc = 40 Or fhc = 50 Then     '五等水准
                pdjb = "五等水准"
                mvc = 10
            End If

            '获取测段高差
            For i = 1 To N
                ' Box lines beyond N are ignored. A line with fewer than three fields makes tts(2)
                ' throw, and a non-numeric distance or difference fails its implicit Double
                ' conversion.
                Dim line1 As String = TextBox1PN.Lines(i - 1).ToString()
                Dim separators() As Char = {","c}        '将','转化成字符
                tts = line1.Split(separators)          '用数组tts分别存储读取的一行数据

                ID(i) = tts(0)
                DD(i) = tts(1)
                GDC(i) = tts(2)
            Next

50:         For i = 0 To N - 1
                ' After this shift, index i-1 holds segment i. ID stays one-based for the report
                ' rows.
                DM(i) = ID(i + 1)
                DD(i) = DD(i + 1)
                GDC(i) = GDC(i + 1)
            Next

60:         hsum = 0
            ' SD is the total length in km, and hsum the sum of the observed differences in
            ' metres.
            SD = 0
            For i = 0 To N - 1
                hsum = hsum + GDC(i)      '高差累加
                SD = SD + DD(i)       '路线全长
            Next

            FNText = Format(SD, "########.0000")
70:         hw = VAh + hsum - VBh          ' 高程闭合差
            ' hw (assigned just above) is start height plus the summed differences minus end
            ' height, in metres.
            hwText = Format(hw, " ###0.00000")

            ' On this tab the tolerance is kept in metres: coefficient / 1000 × √km. fhc = 20 over
            ' 4 km gives 0.040 m, which is compared with |hw| directly.
            fhyx = fhc / 1000 * Math.Sqrt(SD)            ' 闭合差允许值(m)

            ' 判断高程闭合差是否已超限
            If fhyx < Math.Abs(hw) Then
                ' Unlike the round-trip tab, exceeding the tolerance only warns, and the
                ' adjustment and report still follow.
                MsgBox("高程闭合差的超限,应引起注意. " & vbCrLf & vbCrLf & Format(Math.Abs(hw * 1000), "###0.0000") & " m > " & Format(fhyx, " ###0.0000") & " m" & vbCrLf, MsgBoxStyle.Exclamation, "警告信息")
            End If

80:         Va = -1 * hw / SD    '每公里的改正数

            ' Va (just above) is -hw / SD, and gczh accumulates the corrections, so it ends at
            ' -hw. Example: hw = -0.012 m over 4 km gives Va = +0.003 m per km, and a 1.5 km
            ' segment gets +0.0045 m, printed as +4.50 mm.
            gczh = 0
            For i = 0 To N - 1
                GCS(i) = Va * DD(i)   '求出每个测段的高差改正数
                C(i) = GDC(i) + GCS(i)            '求出改正后的高差
                gczh = gczh + GCS(i)
            Next

            ' Reduces to |hw| / √SD in metres.
            mw = Math.Sqrt(Math.Pow(hw, 2) / SD)

            ' The chain ends with H(N) at the closing height apart from rounding, because the
            ' corrections cancel hw. The closing row prints the known height VBh itself.
            H(0) = VAh
            '求未知点高程
            For i = 1 To N
                H(i) = H(i - 1) + C(i - 1)
            Next

            ' The report falls back to My Documents when no file was opened, and it replaces an
            ' earlier report named after the same route.
            objFname = (If(FilePath, My.Computer.FileSystem.SpecialDirectories.MyDocuments) & "\" & TextBox1XLName.Text & ".TXT")

            tfcText = ""
            tfcText = tfcText + Space(18) + "■ ■ 单程附合水准高程平差报告 ■ ■" & vbCrLf
            tfcText = tfcText + Space(18) + StrDup(36, "=") & vbCrLf & vbCrLf
            tfcText = tfcText + Space(4) + "路线编号: " + xlmz + Space(8) + "等级: " + pdjb & vbCrLf
            tfcText = tfcText + Space(2) + StrDup(32, "─") & vbCrLf & vbCrLf
            tfcText = tfcText + Space(26) + "◆ 已  知  数  据 ◆" & vbCrLf
            tfcText = tfcText + Space(26) + StrDup(10, "━") & vbCrLf
            tfcText = tfcText + Space(21) + "起算点: " + ABtext + vbTab + "附合点: " + zdmz & vbCrLf
            tfcText = tfcText + Space(21) + StrDup(32, "-") & vbCrLf
            tfcText = tfcText + Space(21) + "Ha =" + Format(VAh, " ###0.000") + vbTab + "Hb =" + Format(VBh, " ###0.000") & vbCrLf & vbCrLf
            tfcText = tfcText + Space(20) + "◇ 观 测 数 据 及 平 差 结 果 ◇" & vbCrLf
            tfcText = tfcText + Space(20) + StrDup(16, "━") & vbCrLf
            tfcText = tfcText + Space(5) + "点名" + Space(9) + "视距" + Space(8) + "高 差" + Space(8) + "改正值" + Space(6) + "高 程" & vbCrLf
            tfcText = tfcText + Space(6) + "ID" + Space(10) + "(km)" + Space(9) + "(m)" + Space(10) + "(mm)" + Space(8) + "(m)" & vbCrLf
            tfcText = tfcText + Space(3) + StrDup(64, "-") & vbCrLf

            '控制只打印5条数据
            If (N > 5) Then
                ' The cut comes after all computation, so sums and accuracy figures still cover
                ' every segment, while at most five rows are listed.
                N = 5
            End If

            ' Row i shows the i-th entered name with segment i's distance, difference and
            ' correction, and the elevation H(i-1) before that segment.
            For i = 1 To N
                tfcText = tfcText + Space(5) + LSet(ID(i), 8)
                tfcText = tfcText + Space(2) + RSet(Format(DD(i - 1), "##0.000"), 8)

                If Math.Sign(GDC(i - 1)) = 1 Then
                    tfcText = tfcText + Space(3) + RSet(Format(GDC(i - 1), "+###0.00000"), 10)
                Else
                    tfcText = tfcText + Space(3) + RSet(Format(GDC(i - 1), "###0.00000"), 10)
                End If

                ' The correction is converted from metres to mm, with an explicit plus for
                ' positive values.
                If Math.Sign(GCS(i - 1)) = 1 Then
                    tfcText = tfcText + Space(4) + RSet(Format((GCS(i - 1) * 1000), "+###0.00"), 8)
                Else
                    tfcText = tfcText + Space(4) + RSet(Format((GCS(i - 1) * 1000), "###0.00"), 8)
                End If

                tfcText = tfcText + Space(4) + RSet(Format(H(i - 1), "###0.0000"), 10) & vbCrLf
100:
            Next

            '输出最后一个点
            tfcText = tfcText + Space(5) + LSet(zdmz, 8) + Space(39) + RSet(Format(VBh, "###0.0000"), 10) & vbCrLf
            tfcText = tfcText + Space(3) + StrDup(32, "─") & vbCrLf

            '输出各项之和
            tfcText = tfcText + Space(5) + "数和∑" + Space(4) + RSet(Format(SD, " ###0.000"), 8)
            '检查符号是不是为正数
            If Math.Sign(hsum) = 1 Then
                ' The plus sign is added only for a positive total. Negatives already carry a
                ' minus, and zero prints unsigned.
                tfcText = tfcText + Space(3) + RSet(Format(hsum, "+###0.00000"), 10)
            Else
                tfcText = tfcText + Space(3) + RSet(Format(hsum, "###0.00000"), 10)
            End If

            If Math.Sign(gczh) = 1 Then
                tfcText = tfcText + Space(4) + RSet(Format((gczh * 1000), "+###0.00"), 8)
            Else
                tfcText = tfcText + Space(4) + RSet(Format((gczh * 1000), "###0.00"), 8)
            End If

            tfcText = tfcText & vbCrLf & vbCrLf

            tfcText = tfcText + Space(21) + "▲ 水 准 高 程 精 度 评 定 ▲" & vbCrLf
            tfcText = tfcText + Space(21) + StrDup(15, "━") & vbCrLf
            tfcText = tfcText + Space(1) + "路线全长: [D] = " + Format(SD, "##0.000 km") + vbTab + vbTab + "测段数: N = " + CStr(N) & vbCrLf
            tfcText = tfcText + Space(1) + "水准环线全中误差: mw = ±" + Format(mw, "###0.000 m") & vbCrLf
            ' fhyx is in metres on this tab, so it is multiplied by 1000 to print in mm.
            tfcText = tfcText + Space(1) + "高程闭合差允许值: fh =±" + Format(fhyx * 1000, "#0.00 mm") & vbCrLf
            tfcText = tfcText + Space(1) + "高程闭合差: hw = "

            '检查符号是不是为正数
            If Math.Sign(hw) = 1 Then
                tfcText = tfcText + Format((hw * 1000), "+###0.00 mm")
            Else
                tfcText = tfcText + Format((hw * 1000), "###0.00 mm")
            End If

110:        tfcText = tfcText & vbCrLf & StrDup(70, "=") & vbCrLf
120:        tfcText = tfcText + Space(2) + "计算者: " + jsz + vbTab + vbTab + "计算日期时间: " + FormatDateTime(Now, DateFormat.LongDate) + Space(1) + FormatDateTime(Now, DateFormat.LongTime)

            ' Passing False replaces any existing file, and Close flushes the text before Notepad
            ' reads it.
            objReader = New System.IO.StreamWriter(objFname, False)    '第二个参数false代表覆盖旧记录，true表示追加写入
            objReader.WriteLine(tfcText)
            objReader.Close()
            objReader = Nothing

            ' Shown after every successful write, whether or not rows were cut.
            MsgBox("试用版最多计算5个点，如果正常使用本软件，请与作者联系。", MsgBoxStyle.Exclamation, "温馨提示")

            ' The path is quoted so spaces survive. Shell returns at once, and rval holds the
            ' started process ID.
            rval = Shell("notepad.exe """ & objFname & """", vbNormalFocus, False, -1)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "错误信息", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

    End Sub
End Class
