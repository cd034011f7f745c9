' Reads a leveling-network file of known heights and observed height differences, then adjusts the
' network by indirect least squares and reports approximate heights, corrections, adjusted heights
' and the error per kilometre. The open handler parses the file into class fields (point counts,
' the Pname table with known points first, and for each observation its start and end indices,
' height difference and distance), echoes the input, and enables the compute button. The compute
' handler then derives approximate heights along the observations and builds the design matrix,
' constant vector and diagonal weights. It passes them to InAdjust, which forms the normal
' equations with MatrixTrans and Matrix_Multy and solves them with MajorInColGuass. The report
' goes to TextBoxOUT, which the save handler writes out, and the loop counters i, j and n are
' shared fields reused by several handlers.
Imports System.IO
Public Class FrmSZWPCJS
    ''' <summary>
    ''' The open handler sets these counts and the adjustment reads them: kn known points, hn
    ''' observations, un unknown points, and tn = kn + un; i, j and n serve as loop counters in more
    ''' than one handler.
    ''' </summary>
    Private kn, vn, nn, un, tn, hn, i, j, n As Integer                '定义变量类型
    ''' <summary>
    ''' Pname holds the known names at 1..kn, followed by the unknown names at kn+1..tn in the order
    ''' they first appear; dmID holds the same unknown names sorted, for the result table.
    ''' </summary>
    Private Pname(), dmID() As String
    ''' <summary>
    ''' Hknown is indexed like Pname: known heights first, then the approximate heights the
    ''' adjustment fills in; Hknown3 and Hknown4 hold approximate and adjusted heights in dmID
    ''' order.
    ''' </summary>
    Private Hknown(), Hknown2(), Hknown3(), Hknown4() As Double
    ''' <summary>
    ''' BE and en give, for each observation, the Pname index of its start point and its end point,
    ''' as found by Order.
    ''' </summary>
    Private BE(), en() As Integer
    ''' <summary>
    ''' H holds observed height differences in metres and s the distances in kilometres, both per
    ''' observation; m collects the p·v² terms and xv the corrections in dmID order.
    ''' </summary>
    Private H(), s(), ze(), m(), xv() As Double
    ''' <summary>
    ''' a is the hn×un design matrix, p the diagonal weight matrix, L the constant vector and x the
    ''' solution; the (n,1) arrays are one-column copies for MatrixMulti, which needs a second
    ''' dimension.
    ''' </summary>
    Private L(), x(), a(,), p(,), v(,), V0(,), X0(,), l0(,), c(,) As Double

    '水准网间接平差计算,打开数据文件
    '  数据文件按格式编辑:识别码1为已知点(点名,高程),识别码2为观测
    '高差(起点名,终点名,距离,高差),高差数据按推算路线的先后顺序输入.
    '  计算结果包括:近似高程,改正数,平差后的高程等信息,可保存为
    '文本文件之后打印


    Private Sub ToolStripButtonSaveJG_Click(sender As Object, e As EventArgs) Handles ToolStripButtonSaveJG.Click
        SaveFileDialog1.Title = " 保存平差结果文件"                      '设置文件的标题
        SaveFileDialog1.Filter = "文本文件(*.txt)|*.txt|数据文件(*.dat)|*.dat|所有文件(*.*)|*.*"
        SaveFileDialog1.FileName = ""
        Dim FilePath As String = SaveFileDialog1.FileName
        Try
            If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then          '文件的保存结果判断
                ' Writes the report in the GB2312 code page, the same one the open handler reads
                ' with, and overwrites any existing file because append is False.
                My.Computer.FileSystem.WriteAllText(SaveFileDialog1.FileName, TextBoxOUT.Text, False, System.Text.Encoding.GetEncoding("gb2312"))
            End If
        Catch
            ' A failure in the dialog or in the write ends up here, and the message shown is fixed
            ' text whatever the cause.
            MessageBox.Show(Me, "坐标文件格式错误，请仔细检查！  ", "错误文件信息", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub ToolStripButtonDataGS_Click(sender As Object, e As EventArgs) Handles ToolStripButtonDataGS.Click '定义文件格式的输出内容
        ' Slots 1 to 24 are filled and printed; slot 0 stays unused.
        Dim gs(24) As String
        GroupBox2.Text = "文 件 格 式"                   '给分组框添加标题
        TextBoxOUT.Text = ""                                                          '给文本框赋值
        TextBoxOUT.Text = "本程序采用文本文件输入数据，输入数据时请先建立一个文本文件(文件名.TXT)。" & vbCrLf & vbCrLf & _
        "按照以下格式输入数据：" & vbCrLf & vbCrLf
        gs(1) = "识别码 1,已知点名,高程"                                        '定义第一行示例数据
        gs(2) = "… … … … … …"                                                    '定义定高程数据
        gs(3) = "识别码 2,起点名,终点名,距离(m),高差(m)"            '定义第一行示例数据
        gs(4) = "… … … … … … … … … … … … …"                                  '定义未知数据
        gs(5) = "注：点名长度取1～4个汉字或1～8个数字或英文字符。高程路线从第一个已知点起，按顺序排列即可。"
        gs(6) = ""
        gs(7) = "示例数据："
        gs(8) = "1,P11,2087.825"                              '已知点数据
        gs(9) = "1,P15,2091.820"
        gs(10) = "1,P14,2095.113"
        gs(11) = "1,P38,2094.325"
        gs(12) = "1,P36,2101.852"
        gs(13) = "1,P42,2106.917"
        gs(14) = "2,P11,BM1,730.16,5.2701"            '观测数据
        gs(15) = "2,P36,BM1,2229.1,-8.7702"
        gs(16) = "2,BM1,BM2,4340.33,14.1013"
        gs(17) = "2,P15,BM2,372.86,15.3480"
        gs(18) = "2,P38,BM2,1687.47,12.8776"
        gs(19) = "2,BM3,BM2,121.75,17.9095"
        gs(20) = "2,P14,BM3,225.44,-5.8518"
        gs(21) = "2,P42,BM3,3084.58,-17.6004"
        gs(22) = "2,BM1,BM4,100.84,7.1570"
        gs(23) = "2,P36,BM4,111.01,-1.6042"
        gs(24) = "2,P38,BM4,135.14,5.9324"
        ' This loop uses the class field n as its counter, the same field the open handler uses
        ' for its parsing loop.
        For n = 1 To 24                                                               '给文本框赋值
            TextBoxOUT.Text = TextBoxOUT.Text & gs(n) & vbCrLf
        Next
        ' Turns saving off so that this format help, which now fills the result box, is not saved
        ' as a result; only a completed adjustment turns saving back on.
        ToolStripButtonSaveJG.Enabled = False
    End Sub

    '打开水准网观测文件
    Private Sub ToolStripButtonOpen_Click(sender As Object, e As EventArgs) Handles ToolStripButtonOpen.Click
        Dim ln As String
        Try                 '输入文件名 
            OpenFileDialog1.Title = " 请选择水准网观测文件"
            OpenFileDialog1.Filter = "文本文件(*.txt)|*.txt|数据文件(*.dat)|*.dat|所有文件(*.*)|*.*"
            OpenFileDialog1.FilterIndex = 1
            OpenFileDialog1.ReadOnlyChecked = False
            OpenFileDialog1.RestoreDirectory = True
            OpenFileDialog1.FileName = ""
            If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then           '文件的打开结果判断
                Dim CurrentFileName As String
                CurrentFileName = OpenFileDialog1.FileName
                ' GB2312 decoding matches the encoding the save handler writes with.
                Dim sr As New System.IO.StreamReader(CurrentFileName, System.Text.Encoding.GetEncoding("gb2312"))

                Dim line(), temp() As String                    '行数及标识符
                Dim LineNum As Integer = 0
                ' Lines go into a 1-based array that grows one slot at a time. Reading stops at
                ' end of file or at the first line that is blank after trimming, so anything after
                ' a blank line is ignored.
                While Not sr.EndOfStream                              '判断输入文件的行数
                    LineNum = LineNum + 1                        '行数计算
                    ReDim Preserve line(LineNum)                          '动态数组重定义
                    line(LineNum) = sr.ReadLine()                   '读取文本行,去掉回车
                    line(LineNum) = Trim(line(LineNum))
                    If line(LineNum) = "" Then Exit While     '文件读完停止
                End While
                sr.Close()

                ' The line count bounds both the number of known points and the number of
                ' observations, so the buffers are sized by it; the name buffers get twice that
                ' because each observation contributes two names.
                Dim yb(), k As Integer                                    '定义水准已知点序号和识别码
                ReDim yb(LineNum)
                Dim yz() As String                                                    '定义已知点的点名
                ReDim yz(LineNum)
                Dim yHkc() As Double                                                  '定义已知点的高程
                ReDim yHkc(LineNum)

                Dim no() As Integer
                Dim AZ(), EZ(), dm(), xx(), xm() As String
                Dim x(), y() As Double
                ReDim no(LineNum), AZ(LineNum), EZ(LineNum), dm(2 * LineNum)
                ReDim x(LineNum), y(LineNum), xx(2 * LineNum), xm(2 * LineNum)
                Dim pn, wn, jj, kk As Integer

                ' The counters are reset here so that opening another file starts from zero.
                kn = 0                                                                  '已知点计数
                hn = 0                                                                  '观测高差数计数
                tn = 0                                                                 '统计所有点的个数
                un = 0                                                                '统计待测点的个数

                For n = 1 To LineNum                                      '按识别码分类读取数据
                    ' Only the first character decides the record type. Val gives 1 for a known
                    ' point and 2 for an observation; any other line, including a header, matches
                    ' no Case and is skipped.
                    k = CInt(Val(Microsoft.VisualBasic.Left(line(n), 1)))
                    Select Case k                                                               ' 读取行的第一个数
                        Case "1"                                                                        '第一个数=1,已知定高程
                            temp = Split(line(n), ",")                                       '以逗号为识别符分离新的数组temp
                            If UBound(temp) < 1 Then temp = Split(line(n), ",")
                            kn = kn + 1                                                                              '已知点数+1
                            ' A known-point line needs at least three comma-separated fields, and
                            ' fewer raise an index error that ends the whole load in the Catch.
                            ' Val turns an unreadable height into 0.
                            yb(kn) = CInt(Val(temp(0)))                                 '已知点的识别码,名称,高程
                            yz(kn) = Trim(temp(1))
                            yHkc(kn) = CDbl(Val(temp(2)))
                        Case "2"                                                                        '观测路线
                            temp = Split(line(n), ",")
                            If UBound(temp) < 1 Then temp = Split(line(n), ",")
                            hn = hn + 1                                                                             ' 观测高差数量+1
                            ' The observation fields are the start name, the end name, the
                            ' distance in metres (stored in y) and the height difference in metres
                            ' (stored in x).
                            no(hn) = CInt(Val(temp(0)))                           '编号,起点名,终点名,距离,高差
                            AZ(hn) = Trim(temp(1))
                            EZ(hn) = Trim(temp(2))
                            y(hn) = CDbl(Val(temp(3)))
                            x(hn) = CDbl(Val(temp(4)))
                    End Select
                Next

                '点名数组的动态赋值
                pn = 0                                                                                 '去掉已知点数和观测数中的重复点
                ' Each observation's start name goes to an odd slot and its end name to the next
                ' even slot, so pn ends at 2·hn.
                For jj = 1 To hn
                    pn = pn + 2                                                                             '观测点总点名序号赋值,起点名称和终点名称
                    xx(jj * 2 - 1) = AZ(jj)                                         '奇数赋起点值
                    xx(jj * 2 * 1) = EZ(jj)                                         '偶数赋终点值
                Next

                ' Each slot whose name matches a known point is overwritten with a marker so that
                ' only unknown points remain. Like does pattern matching, so characters such as *,
                ' ? and # in a name act as wildcards.
                For kk = 1 To kn                                                           '找出与观测路线相同的已知点名
                    For jj = 1 To pn
                        If yz(kk) Like xx(jj) Then
                            xx(jj) = "yzdm"                                             '搜索到与已知点相同的名称,赋值"yzdm"
                        End If
                    Next
                Next

                ' Moves the unmarked names to the front of xx, keeping their order; wn counts
                ' them, duplicates included.
                wn = 0
                For jj = 1 To pn
                    If xx(jj) <> "yzdm" Then                                         '已知点不参加排列
                        wn = wn + 1
                        xx(wn) = xx(jj)
                    End If
                Next

                ' ze(i) will hold the index of the first slot that carries the same name as slot
                ' i.
                ReDim ze(wn), dmID(wn)                                                   '未知点的首次计数,先看数组子段,再看点名的异同

                ' A name is kept only at the slot where it first occurs, so each unknown point
                ' enters dm once, in first-appearance order. With the sample data xx becomes BM1,
                ' BM1, BM1, BM2, …, and the names kept are BM1, BM2, BM3 and BM4 at slots 1, 4, 7
                ' and 12.
                For i = 1 To wn                                                                    '去除名称中相同的点
                    For jj = 1 To wn                                                                '搜索第一个相同的名称
                        If xx(i) Like xx(jj) Then
                            ze(i) = jj                                                                    '赋值第一个相同值
                            xm(CInt(ze(i))) = xx(jj)
                            Exit For
                        End If
                    Next
                    If CStr(i) Like CStr(ze(i)) Then
                        un = un + 1
                        dm(un) = xm(CInt(ze(i)))
                        dmID(un) = xm(CInt(ze(i)))
                    End If
                Next

                ' Exchange sort of dmID by string comparison, which sets the row order of the
                ' result table; dm and Pname keep the first-appearance order that the
                ' approximate-height pass relies on.
                For i = 1 To un                                                             '对待测点名进行排序
                    For jj = i + 1 To un
                        If dmID(i) > dmID(jj) Then
                            ln = dmID(i) : dmID(i) = dmID(jj) : dmID(jj) = ln
                        End If
                    Next                                                                  '排序完毕
                Next

50:             tn = kn + un                                                              '已知点与待测点总数
                ' All these arrays are used from index 1. Hknown entries for unknown points start
                ' at 0.0 here, and the adjustment reads 0.0 as a height not yet computed.
                ReDim Pname(tn), Hknown(tn), Hknown2(tn), H(hn), s(hn), BE(hn), en(hn)

                For i = 1 To kn                                                          '将所有已知点放入数组
                    Pname(i) = yz(i)
                    Hknown(i) = yHkc(i)
                Next

                ' Unknown points follow the known ones, so any index above kn is an unknown point,
                ' and unknown j sits at Pname(kn + j).
                For i = 1 To un
                    Pname(kn + i) = dm(i)                                '将未知点也保存入点名数组中
                Next

                ' Order needs Pname and tn filled first. Distances are divided by 1000 to give
                ' kilometres, which later become the weights; for example, 730.16 m becomes
                ' 0.73016 km.
                For i = 1 To hn
                    BE(i) = Order(AZ(i))                                  ' BE,EN调用函数Order,起点,终点的序号调入
                    en(i) = Order(EZ(i))
                    H(i) = x(i)                                                                 'H,s赋值
                    s(i) = y(i) / 1000.0
                Next

                ' The input echo is built by appending to the text box one line at a time, with
                ' LSet and RSet padding names and numbers to fixed column widths.
                TextBoxIN.Text = ""                                                      '输出原始数据文件,水准路线的已知点数据  
                TextBoxIN.Text = TextBoxIN.Text + Space(15) & "起 算 点 数 据" & vbCrLf    ' 起算点数据
                TextBoxIN.Text = TextBoxIN.Text + Space(15) & StrDup(14, "=") & vbCrLf & vbCrLf     'Space(15)空格个数
                TextBoxIN.Text = TextBoxIN.Text & Space(11) & "点名" & Space(11) & "高  程" & vbCrLf    '已知点个数和间隔
                TextBoxIN.Text = TextBoxIN.Text & Space(10) & StrDup(25, "-") & vbCrLf
                For i = 1 To kn
                    TextBoxIN.Text = TextBoxIN.Text & Space(11) & LSet(yz(i), 8) & Space(5) & RSet(Format(yHkc(i), "###0.0000"), 10) & vbCrLf
                Next

                TextBoxIN.Text = TextBoxIN.Text & vbCrLf & vbCrLf           '各线路观测值
                TextBoxIN.Text = TextBoxIN.Text & Space(12) & "各 线 路 观 测 值" & vbCrLf
                TextBoxIN.Text = TextBoxIN.Text & Space(12) & StrDup(17, "=") & vbCrLf & vbCrLf    '水准路线的观测值
                TextBoxIN.Text = TextBoxIN.Text & Space(2) & "起点" & Space(6) & "终点" & Space(6) & "距离(Km)" & Space(6) & "高差(m)" & vbCrLf
                TextBoxIN.Text = TextBoxIN.Text & StrDup(45, "-") & vbCrLf
                For i = 1 To hn
                    TextBoxIN.Text = TextBoxIN.Text & Space(2) & LSet(Pname(BE(i)), 8) & Space(2) & LSet(Pname(en(i)), 8) & Space(2) & _
                    RSet(Format(s(i), "###0.0000"), 7) & Space(4) & RSet(Format(H(i), "###0.0000"), 10) & vbCrLf
                Next

                TextBoxIN.Text = TextBoxIN.Text & StrDup(23, "─") & vbCrLf       '原始数据个数
                TextBoxIN.Text = TextBoxIN.Text & Space(1) & "已知点 " & kn & " 个，待测点 " & un & " 个，观测高差 " & hn & " 个。" & vbCrLf
                ' Only a successful load turns on the compute button; the form's Load handler
                ' starts it off.
                ToolStripButtonPCJS.Enabled = True
                TextBoxOUT.Text = ""
                GroupBox2.Text = "平差计算结果"
            End If
        Catch ex As Exception
            ' Parse errors, such as a line with too few fields, end the load here and leave the
            ' compute button as it was.
            MessageBox.Show(ex.Message, "错误", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    '进行平差计算并输出报表
    Private Sub ToolStripButtonPCJS_Click(sender As Object, e As EventArgs) Handles ToolStripButtonPCJS.Click
        TextBoxOUT.Text = ""
        GroupBox2.Text = "平差计算结果"
        Try
            ' Approximate heights are propagated in Pname order. For point kn+i, the first
            ' observation that links it to a lower index (a known point or an earlier unknown
            ' whose height is already set) gives its height: the difference is added when the
            ' point is the end and subtracted when it is the start. Sample: BM1 = 2087.825 +
            ' 5.2701 = 2093.0951; BM2 = 2093.0951 + 14.1013 = 2107.1964; BM3, the start of
            ' BM3→BM2, = 2107.1964 − 17.9095 = 2089.2869.
            For i = 1 To un
                For j = 1 To hn
                    If en(j) = kn + i And BE(j) < kn + i Then
                        Hknown(kn + i) = Hknown(BE(j)) + H(j)
                        Exit For
                    End If
                    If BE(j) = kn + i And en(j) < kn + i Then
                        Hknown(kn + i) = Hknown(en(j)) - H(j)
                        Exit For
                    End If
                Next
                ' A height of 0.0 counts as not yet set. The run stops here, naming the first
                ' observation of that point, and the compute button stays disabled until a file
                ' is opened again.
                If Hknown(kn + i) = 0.0 Then
                    ' Finds the first observation that touches this point, to name it in the
                    ' message; one exists because every unknown name was taken from the
                    ' observations.
                    j = 1
                    Do Until BE(j) = kn + i Or en(j) = kn + i
                        j = j + 1
                    Loop
                    MsgBox(" 高差数据顺序,应从已知点起按推算路线先后顺序编辑，请检查！ " & vbCrLf & vbCrLf & " 线路观测值的第 " & j & " 行 " & Pname(BE(j)) & "--" & Pname(en(j)) & " 没有与上行顺序连接。 ", _
                           vbExclamation, "观测路线错误")
                    ToolStripButtonPCJS.Enabled = False
                    Exit Sub
                End If
            Next

            ' These arrays are sized from 0, so row and column 0 stay zero and add nothing to the
            ' products that loop from LBound.
            ReDim a(hn, un), L(hn), p(hn, hn), x(un), X0(un, 1), l0(hn, 1), v(hn, 1), V0(hn, 1), m(hn), xv(un)
            ReDim Hknown3(un), Hknown4(un)

            ' The error equation for observation i is v = x_end − x_start − L, with +1 in the
            ' column of an unknown end point and −1 in the column of an unknown start point; known
            ' points get no column. L = h − (H0_end − H0_start), which is zero for the observation
            ' that set an approximate height, such as P11→BM1. The weight is 1/s with s in km, so
            ' a 1 km line has unit weight.
            For i = 1 To hn                                                                  '组成误差方程的系数矩阵、常数项和权阵
                If en(i) > kn Then a(i, en(i) - kn) = 1
                If BE(i) > kn Then a(i, BE(i) - kn) = -1
                L(i) = -(Hknown(en(i)) - Hknown(BE(i)) - H(i))
                p(i, i) = 1 / s(i)
            Next

            ' InAdjust solves the normal equations AᵀPA·x = AᵀPL and writes the corrections into
            ' the field x, since arrays passed as Object are still references.
            Call InAdjust(a, p, L, x)
            ' Copies x into a one-column array because MatrixMulti reads the second bound of its
            ' second argument.
            For i = 1 To un
                X0(i, 1) = x(i)
            Next
            For i = 1 To hn
                l0(i, 1) = L(i)
            Next
            ' V0 receives A·x, which is combined with L just below to give the residuals.
            Call MatrixMulti(a, X0, V0)
            ShowMatrix(V0)
            For i = 1 To hn
                v(i, 1) = V0(i, 1) - L(i)                               '改正数V= AX-L
            Next
            Dim s0, m0 As Double                                                       '单位中误差
            s0 = 0.0
            ' Sums p·v² over all observations.
            For i = 1 To hn
                m(i) = p(i, i) * v(i, 1) * v(i, 1)
                s0 = s0 + m(i)
            Next
            ' The redundancy hn − un must be positive for a finite result. The factor 1000 turns
            ' metres into millimetres, and because unit weight belongs to a 1 km line, the value
            ' is the error per kilometre, as the report labels it.
            m0 = 1000 * Math.Sqrt(s0 / (hn - un))                             ' m0以毫米为单位
            Dim Ms As Double                                                       '测段高差中误差
            Ms = m0 / Math.Sqrt(1000.0)
            ' Maps each sorted name in dmID back to its slot kn + j, because x is in Pname order
            ' while the report is in dmID order; the adjusted height is the approximate height
            ' plus the correction.
            For i = 1 To un                                                                      '取待测点的近似高程和平差高程
                For j = 1 To un
                    If dmID(i) Like Pname(kn + j) Then
                        Hknown3(i) = Hknown(kn + j)
                        Hknown4(i) = (Hknown(kn + j)) + x(j)
                        xv(i) = x(j)
                    End If
                Next
            Next

            ' The report repeats the inputs as stored after parsing, then gives the results in
            ' sorted name order, then the counts and m0 rounded to 0.1 mm.
            TextBoxOUT.Text = TextBoxOUT.Text + Space(12) & "水 准 网 平 差 报 告" & vbCrLf
            TextBoxOUT.Text = TextBoxOUT.Text + Space(12) & "====================" & vbCrLf & vbCrLf  '输出处理后的已知数据文件,水准路线的已知点数据
            TextBoxOUT.Text = TextBoxOUT.Text + Space(15) & "起 算 点 数 据" & vbCrLf
            TextBoxOUT.Text = TextBoxOUT.Text + Space(15) & StrDup(14, "=") & vbCrLf & vbCrLf
            TextBoxOUT.Text = TextBoxOUT.Text & Space(11) & "点名" & Space(11) & "高  程" & vbCrLf 'Space(11)空格的个数
            TextBoxOUT.Text = TextBoxOUT.Text & Space(10) & StrDup(25, "-") & vbCrLf                '上一行空格的个数定位
            For i = 1 To kn
                TextBoxOUT.Text = TextBoxOUT.Text & Space(11) & LSet(Pname(i), 8) & Space(5) & RSet(Format(Hknown(i), "###0.0000"), 10) & vbCrLf
            Next

            TextBoxOUT.Text = TextBoxOUT.Text & vbCrLf & vbCrLf
            TextBoxOUT.Text = TextBoxOUT.Text + Space(14) & "各 线 路 观 测 值" & vbCrLf
            TextBoxOUT.Text = TextBoxOUT.Text + Space(14) & StrDup(17, "=") & vbCrLf & vbCrLf       '水准路线的观测值
            TextBoxOUT.Text = TextBoxOUT.Text + Space(2) & "起点" & Space(6) & "终点" & Space(6) & "距离(Km)" & Space(5) & "高差(m)" & vbCrLf
            TextBoxOUT.Text = TextBoxOUT.Text & StrDup(43, "-") & vbCrLf
            For i = 1 To hn
                TextBoxOUT.Text = TextBoxOUT.Text & Space(2) & LSet(Pname(BE(i)), 8) & Space(2) & LSet(Pname(en(i)), 8) & Space(2) & _
                RSet(Format(s(i), "###0.0000"), 7) & Space(3) & RSet(Format(H(i), "###0.0000"), 10) & vbCrLf
            Next

            TextBoxOUT.Text = TextBoxOUT.Text + Space(1) & StrDup(22, "─") & vbCrLf & vbCrLf
            TextBoxOUT.Text = TextBoxOUT.Text + Space(13) & "水 准 网 平 差 成 果" & vbCrLf
            TextBoxOUT.Text = TextBoxOUT.Text + Space(13) & StrDup(20, "=") & vbCrLf & vbCrLf     '输出平差结果
            TextBoxOUT.Text = TextBoxOUT.Text + Space(2) & "点名" & Space(6) & "近似高程" & Space(4) & " 改正数" & Space(3) & "平差高程" & vbCrLf  '占空格个数
            TextBoxOUT.Text = TextBoxOUT.Text + Space(1) & StrDup(43, "-") & vbCrLf
            For i = 1 To un
                TextBoxOUT.Text = TextBoxOUT.Text + Space(2) & LSet(dmID(i), 8) & Space(1) & RSet(Format(Hknown3(i), "###0.0000"), 10) & Space(3) & RSet(Format(xv(i), "#0.0000"), 7) & Space(2) & RSet(Format(Hknown4(i), "###0.0000"), 10) & vbCrLf
            Next

            TextBoxOUT.Text = TextBoxOUT.Text + Space(1) & StrDup(22, "─") & vbCrLf & vbCrLf
            TextBoxOUT.Text = TextBoxOUT.Text + Space(3) & "已知点数： N = " & kn & " 个" & vbCrLf
            TextBoxOUT.Text = TextBoxOUT.Text & Space(3) & "待定点数： N = " & un & " 个" & vbCrLf
            TextBoxOUT.Text = TextBoxOUT.Text & Space(3) & "观测高差： N = " & hn & " 段" & vbCrLf
            TextBoxOUT.Text = TextBoxOUT.Text & Space(3) & "每公里高差中误差： M ＝ ±" & Format(m0, "#0.0") & " mm" & vbCrLf & vbCrLf
            TextBoxOUT.Text = TextBoxOUT.Text + StrDup(46, "=") & vbCrLf
            ' The time printed is read from the system clock when the report is built.
            TextBoxOUT.Text = TextBoxOUT.Text + "计算者：" & Space(6) & "计算时间: " & FormatDateTime(Now, DateFormat.LongDate) & _
                Space(1) & FormatDateTime(Now, DateFormat.LongTime)
            ToolStripButtonPCJS.Enabled = True
            ToolStripButtonSaveJG.Enabled = True

        Catch ex As Exception
            MessageBox.Show(ex.Message, "错误信息", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    '调用函数确定高差的起始索引值
    Function Order(ByVal str As String) As Integer
        ' Linear search of Pname over 1..tn. With no match the function returns Integer's default
        ' of 0, and with a repeated name the first slot wins.
        Dim k As Integer
        For k = 1 To tn
            If str = Pname(k) Then Order = k : Exit For
        Next
        Order = Order
    End Function
    '关闭
    Private Sub ToolStripButtonClose_Click(sender As Object, e As EventArgs) Handles ToolStripButtonClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Both buttons start disabled, since computing needs a loaded file and saving needs a finished
    ''' report.
    ''' </summary>
    Private Sub FrmSZWPCJS_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ToolStripButtonPCJS.Enabled = False
        ToolStripButtonSaveJG.Enabled = False
    End Sub

    '矩阵(向量、数)相乘: Qn = Qn + Qa * Qb
    Public Sub Matrix_Multy(ByVal Qn As Object, ByVal Qa As Object, ByVal Qb As Object)
        ' Classifies each operand by probing its bounds under On Error Resume Next: asking for
        ' dimension 2 of a 1-D array or of a scalar raises an error that only sets Err. Each On
        ' Error statement clears Err, which is why the statement is repeated before every probe.
        On Error Resume Next
        Dim ii, jj, kk As Integer
        Dim aErr2, bErr2, nErr1, aErr0, bErr0, aErr1, bErr1 As Boolean
        Dim aRows, bCols As Integer
        Dim aCols As Integer = UBound(Qa, 2) - LBound(Qa, 2)
        If Err.Number Then
            aErr2 = True
        End If
        On Error Resume Next
        bCols = UBound(Qb, 2) - LBound(Qb, 2)
        If Err.Number Then
            bErr2 = True
        End If
        Dim nRows As Integer
        ' When both operands are 2-D this is the ordinary product summed over Qa's columns;
        ' InAdjust uses it for AtP = At·P and AtPA = AtP·A.
        If Not aErr2 And Not bErr2 Then
            For ii = LBound(Qa, 1) To UBound(Qa, 1)
                For jj = LBound(Qb, 2) To UBound(Qb, 2)
                    For kk = LBound(Qa, 2) To UBound(Qa, 2)
                        ' The product is added into Qn rather than assigned, so the target must
                        ' start at zero.
                        Qn(ii, jj) = Qn(ii, jj) + Qa(ii, kk) * Qb(kk, jj)
                    Next
                Next
            Next
        ElseIf aErr2 And Not bErr2 Then
            ' Qa is not 2-D here. A scalar Qa scales every element of Qb, and a 1-D Qa gives the
            ' row-vector product Qaᵀ·Qb in a 1-D Qn.
            On Error Resume Next
            aRows = UBound(Qa, 1) - LBound(Qa, 1)
            If Err.Number Then
                aErr1 = True
            End If
            If aErr1 Then
                For ii = LBound(Qb, 1) To UBound(Qb, 1)
                    For jj = LBound(Qb, 2) To UBound(Qb, 2)
                        Qn(ii, jj) = Qa * Qb(ii, jj)
                    Next
                Next
            Else
                For kk = LBound(Qb, 2) To UBound(Qb, 2)
                    For ii = LBound(Qa, 1) To UBound(Qa, 1)
                        Qn(kk) = Qn(kk) + Qa(ii) * Qb(ii, kk)
                    Next
                Next
            End If
        ElseIf Not aErr2 And bErr2 Then
            ' Qb is not 2-D here. A scalar Qb scales Qa, and a 1-D Qb gives the matrix-vector
            ' product Qa·Qb; InAdjust uses this case for AtPL = AtP·L.
            On Error Resume Next
            aCols = UBound(Qb, 1) - LBound(Qb, 1)
            If Err.Number Then
                bErr1 = True
            End If
            If bErr1 Then
                For ii = LBound(Qa, 1) To UBound(Qa, 1)
                    For jj = LBound(Qa, 2) To UBound(Qa, 2)
                        Qn(ii, jj) = Qa(ii, jj) * Qb
                    Next
                Next
            Else
                For ii = LBound(Qa, 1) To UBound(Qa, 1)
                    For jj = LBound(Qa, 2) To UBound(Qa, 2)
                        Qn(ii) = Qn(ii) + Qa(ii, jj) * Qb(jj)
                    Next
                Next
            End If
        Else
            ' Neither operand is 2-D, so the remaining cases are chosen by probing Qn, then Qa,
            ' then Qb for a first dimension.
            On Error Resume Next
            nRows = UBound(Qn, 1)
            If Err.Number Then
                nErr1 = True
            End If
            If nErr1 Then
                For ii = LBound(Qa, 1) To UBound(Qa, 1)
                    For jj = LBound(Qa, 2) To UBound(Qa, 2)
                        Qn = Qn + Qa(ii) * Qb(jj)
                    Next
                Next
                Exit Sub
            End If
            On Error Resume Next
            aRows = UBound(Qa, 1) - LBound(Qa, 1)
            If Err.Number Then
                aErr0 = True
            End If
            If aErr0 Then
                For jj = LBound(Qa, 2) To UBound(Qa, 2)
                    Qn(jj) = Qa * Qb(jj)
                Next
                Exit Sub
            End If
            On Error Resume Next
            bCols = UBound(Qb, 1) - LBound(Qb, 1)
            If Err.Number Then
                bErr0 = True
            End If
            If bErr0 Then
                For ii = LBound(Qa, 1) To UBound(Qa, 1)
                    Qn(ii) = Qa(ii) * Qb
                Next
                Exit Sub
            End If
            For ii = LBound(Qa, 1) To UBound(Qa, 1)
                For jj = LBound(Qa, 2) To UBound(Qa, 2)
                    Qn(ii, jj) = Qa(ii) * Qb(jj)
                Next
            Next
        End If
    End Sub

    '矩阵的行列数
    Public Sub ShowMatrix(ByVal tt As Object)
        ' The counts run from LBound to UBound, so they include index 0 for arrays made by ReDim;
        ' a 1-D argument raises an error on the second bound.
        Dim mRow As Integer = UBound(tt, 1) - LBound(tt, 1) + 1
        Dim mCol As Integer = UBound(tt, 2) - LBound(tt, 2) + 1
    End Sub

    '矩阵相乘: c = A * b
    Public Sub MatrixMulti(ByVal A As Object, ByVal b As Object, ByVal c As Object)
        ' A missing second dimension on A or b shows a message and returns with c unchanged.
        On Error Resume Next
        Dim aCol As Integer = UBound(A, 2)
        If Err.Number Then
            MsgBox("第一个矩阵维数不对！")
            Exit Sub
        End If
        On Error Resume Next
        Dim bCol As Integer = UBound(b, 2)
        If Err.Number Then
            MsgBox("第二个矩阵维数不对！")
            Exit Sub
        End If
        Dim ii, jj, kk As Integer
        Dim rowN, midN, colN As Object
        Dim aRow As Integer = UBound(A, 1)
        Dim bRow As Integer = UBound(b, 1)
        ' The inner sizes must agree (columns of A equal rows of b), counted as upper bounds
        ' because the loops run from 1.
        If aCol <> bRow Then
            MsgBox("输入的两个矩阵大小不对，不能相乘！")
            Exit Sub
        End If
        rowN = aRow
        midN = aCol
        colN = bCol
        ' c is the caller's array, sized and zero-filled by its ReDim, so the sums in the loop
        ' below start from zero and stay in it.
        For ii = 1 To rowN
            For jj = 1 To colN
                For kk = 1 To midN
                    c(ii, jj) = c(ii, jj) + A(ii, kk) * b(kk, jj)
                Next
            Next
        Next
    End Sub

    '矩阵转置: c = A的转置
    Public Sub MatrixTrans(ByVal A As Object, ByVal c As Object)
        ' c must already be sized with A's column count as its first bound; InAdjust redimensions
        ' At to (aCol, aRow) just before the call.
        On Error Resume Next
        Dim aCol As Integer = UBound(A, 2)
        If Err.Number Then
            MsgBox("输入的矩阵维数不对！")
            Exit Sub
        End If
        Dim ii, jj As Integer
        Dim aRow As Integer = UBound(A, 1)
        ' Index 0 is skipped, so row and column 0 of c keep their zeros.
        For ii = 1 To aRow
            For jj = 1 To aCol
                c(jj, ii) = A(ii, jj)
            Next
        Next
    End Sub

    '间接平差: 由A,P,L求解X
    Public Sub InAdjust(ByVal A As Object, ByVal P As Object, ByVal L As Object, ByVal X As Object)
        Dim aRow, aCol As Integer
        Dim At(,) As Double = CType(Array.CreateInstance(GetType(Double), New Integer() {100, 100}, New Integer() {1, 1}), Double(,))
        Dim AtP(,) As Double = CType(Array.CreateInstance(GetType(Double), New Integer() {100, 100}, New Integer() {1, 1}), Double(,))
        Dim lRow As Integer
        Dim AtPA(,) As Double = CType(Array.CreateInstance(GetType(Double), New Integer() {100, 100}, New Integer() {1, 1}), Double(,))
        Dim pRow, pCol As Integer
        Dim AtPL() As Double
        Dim xRow As Integer
        ' Each size probe runs under a fresh On Error Resume Next, which clears Err, so a failed
        ' UBound on any argument stops with a message naming that argument.
        On Error Resume Next
        aRow = UBound(A, 1)
        If Err.Number Then
            MsgBox("系数矩阵A大小错误！")
            Exit Sub
        End If
        On Error Resume Next
        aCol = UBound(A, 2)
        If Err.Number Then
            MsgBox("系数矩阵A大小错误！")
            Exit Sub
        End If
        On Error Resume Next
        lRow = UBound(L, 1)
        If Err.Number Then
            MsgBox("常数向量L大小错误！")
            Exit Sub
        End If
        On Error Resume Next
        xRow = UBound(X, 1)
        If Err.Number Then
            MsgBox("解向量X大小错误！")
            Exit Sub
        End If
        On Error Resume Next
        pRow = UBound(P, 1)
        If Err.Number Then
            MsgBox("权矩阵P大小错误！")
            Exit Sub
        End If
        On Error Resume Next
        pCol = UBound(P, 2)
        If Err.Number Then
            MsgBox("权矩阵P大小错误！")
            Exit Sub
        End If
        ' The arrays are used from index 1, so every size check counts 1 to UBound.
        If pRow <> pCol Then
            MsgBox("权矩阵P不是方阵！")
            Exit Sub
        End If
        ' P must be hn×hn to match A's rows, and X must have one slot for each column of A.
        If pRow <> aRow Or pCol <> aRow Then
            MsgBox("权矩阵P与系数矩阵A大小不符！")
            Exit Sub
        End If
        If aCol <> xRow Then
            MsgBox("系数矩阵A大小与解向量X大小不符！")
            Exit Sub
        End If
        If aRow <> lRow Then
            MsgBox("系数矩阵A大小与常数向量L大小不符！")
            Exit Sub
        End If
        ' The working arrays are recreated zero-filled at the sizes of Aᵀ (un×hn), AᵀP, AᵀPA
        ' (un×un) and AᵀPL (un), which matters because Matrix_Multy adds into its target.
        ReDim At(aCol, aRow)
        ReDim AtP(aCol, aRow)
        ReDim AtPA(aCol, aCol)
        ReDim AtPL(aCol)
        ShowMatrix(A)
        MatrixTrans(A, At)
        ShowMatrix(At)
        ShowMatrix(P)
        ' The normal equations are built in steps: AᵀP first, then AᵀPA and AᵀPL from it, so P
        ' takes part in one product.
        Matrix_Multy(AtP, At, P)
        ShowMatrix(AtP)
        Matrix_Multy(AtPA, AtP, A)
        ShowMatrix(AtPA)
        Matrix_Multy(AtPL, AtP, L)
        ' Gaussian elimination overwrites AtPA and AtPL and leaves the solution in X, the caller's
        ' array.
        MajorInColGuass(AtPA, AtPL, X)
    End Sub

    '列主元高斯消去法解方程组 A * X = b
    Public Sub MajorInColGuass(ByVal A As Object, ByVal b As Object, ByVal X As Object)
        Dim nCol, jc, iMax, ii, kk As Integer
        Dim mk() As Double
        Dim nb As Integer
        Dim nRow As Integer = UBound(A, 1)
        nCol = UBound(A, 2)
        Dim sum, temp As Double
        ' The matrix must be square and its size must match b's upper bound; otherwise only a
        ' message is shown and X is not written.
        If nRow <> nCol Then
            MsgBox("方程组的系数矩阵有误！")
        Else
            nb = UBound(b, 1)
            If nb <> nRow Then
                MsgBox("方程组的系数矩阵与常数项大小不符！")
            Else
                ReDim mk(nRow)
                ' Forward elimination goes column by column. iMax ends as the last row below kk
                ' whose entry is larger in magnitude than the current diagonal; if there is one,
                ' rows kk and iMax of A and b are swapped before eliminating.
                For kk = 1 To nb - 1
                    iMax = 0
                    For ii = kk + 1 To nb
                        If Math.Abs(A(ii, kk)) > Math.Abs(A(kk, kk)) Then iMax = ii
                    Next
                    If iMax > kk Then
                        For jc = kk To nb
                            temp = A(kk, jc)
                            A(kk, jc) = A(iMax, jc)
                            A(iMax, jc) = temp
                        Next
                        temp = b(kk)
                        b(kk) = b(iMax)
                        b(iMax) = temp
                    End If
                    ' Each lower row has mk times the pivot row subtracted, which zeroes column kk
                    ' below the diagonal; the row operations start at column kk because earlier
                    ' columns are already zero. A zero pivot gives an infinite or NaN value rather
                    ' than an exception, since the entries are Double.
                    For ii = kk + 1 To nb
                        mk(ii) = A(ii, kk) / A(kk, kk)
                        For jc = kk To nb
                            A(ii, jc) = A(ii, jc) - mk(ii) * A(kk, jc)
                        Next
                        b(ii) = b(ii) - mk(ii) * b(kk)
                    Next
                Next
                ' Back substitution runs from the last unknown upward over the upper triangle left
                ' by elimination.
                X(nb) = b(nb) / A(nb, nb)
                For ii = nb - 1 To 1 Step -1
                    sum = 0.0
                    For jc = nb To ii + 1 Step -1
                        sum = sum + A(ii, jc) * X(jc)
                    Next
                    X(ii) = (b(ii) - sum) / A(ii, ii)
                Next
            End If
        End If
    End Sub

End Class
