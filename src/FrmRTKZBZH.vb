' Fits a plane similarity transformation with two shifts, a scale and a rotation, plus a mean
' height offset, from common points, and applies it to RTK observation points. Either side can be
' given as plane x, y or as geodetic B, L on a chosen ellipsoid and central meridian. Common
' points go into AxMSFlexGrid1, where ButtonJiSuanCS brings both sides to Gauss plane coordinates,
' solves the parameters by centred least squares and writes residuals; the parameters can also be
' saved to and reloaded from a five-line text file. Observation points go into AxMSFlexGrid2, and
' ButtonRTKZBZH converts them with the parameters held in the text boxes. The projection routines
' exchange data only through class fields: a caller sets jingdulo, runs ZBXitong1 or ZBXitong2 to
' load aa and e1, then passes KB, KL into GeodeticToGauss to get Px, Py, or Px, Py into
' GaussToGeodetic to get KB, KL.
Imports System.IO
Imports System.Text
''' <summary>
''' Every handler shares the fields below, so each one re-reads its inputs from the grids or text
''' boxes and ReDims the arrays it fills, instead of relying on arrays another handler left behind.
''' </summary>
Public Class FrmRTKZBZH
    '===================================================================================
    ';转换计算变量
    '--参数获取--
    Dim B(), L(), DH(), x1(), y1(), H1(), x2(), y2(), h2() As Double
    Dim b1(), L1(), Dh1(), b2(), L2(), DH2() As Double
    ''' <summary>
    ''' Arrays for AxMSFlexGrid2's observation points; hh holds each common point's target minus
    ''' source height during the parameter fit.
    ''' </summary>
    Dim xx1(), yy1(), hh1(), hh(), BB1(), LL1(), DDH1(), BB2(), LL2(), DDH2() As Double
    ''' <summary>
    ''' Kc and Ks are the scale times the cosine and sine of the rotation. KB, KL and Px, Py are the
    ''' input and output registers of the two projection routines, and Kaa is the fitted angle in
    ''' degrees before it is normalised.
    ''' </summary>
    Dim Ks, Kc, Kaa, KB, KL, Px, Py As Double
    '--参数定义--
    Dim p, Q, k, Kq As Double
    ''' <summary>
    ''' Height offset, the negated mean of target minus source heights, so a converted height is the
    ''' source height minus this value.
    ''' </summary>
    Dim GCYC As Double
    ''' <summary>
    ''' n is the point count, and every handler that uses it sets it again from a file or a grid
    ''' first.
    ''' </summary>
    Dim i, j, n As Integer
    Dim PtName(), Codes() As String
    Dim FileNo, strLine As String
    '--椭球参数定义--
    Dim aa, e1, f1, jingdulo, jingdulo1, jingdulo2 As Double

    ''' <summary>
    ''' Sets up the combos, the ellipsoid boxes, the grid headers and the meridian lists. Any error
    ''' jumps to the empty l0 label, so the form opens with whatever had been set up before the
    ''' failure.
    ''' </summary>
    Private Sub FrmRTKZBZH_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        On Error GoTo l0
        '--设置窗口缺省值：
        ComboBox3.Enabled = True
        ComboBox4.Enabled = False
        TextBoxa1.ReadOnly = True
        TextBoxf1.ReadOnly = True
        TextBoxa2.ReadOnly = True
        TextBoxf2.ReadOnly = True
        ' These preset values equal the ones the change handlers write for the 2000 and 1954
        ' entries that the SelectedIndex assignments below select.
        TextBoxa1.Text = 6378137
        TextBoxa2.Text = 6378245
        '----------------------------------------------
        TextBoxf1.Text = 298.257222101
        TextBoxf2.Text = 298.3
        '----------------------------------------------
        ComboBox1.Items.Add("1954年北京坐标系    (克拉索夫斯基椭球)")
        ComboBox1.Items.Add("1980西安坐标系      (1975年国际椭球)")
        ComboBox1.Items.Add("2000国家大地坐标系  (2000坐标系椭球)")
        ComboBox1.Items.Add("WGS-84坐标系        (WGS-84椭球)")
        ComboBox1.Items.Add("自定义坐标系        (自定义椭球)")
        ComboBox2.Items.Add("1954年北京坐标系    (克拉索夫斯基椭球)")
        ComboBox2.Items.Add("1980西安坐标系      (1975年国际椭球)")
        ComboBox2.Items.Add("2000国家大地坐标系  (2000坐标系椭球)")
        ComboBox2.Items.Add("WGS-84坐标系        (WGS-84椭球)")
        ComboBox2.Items.Add("自定义坐标系        (自定义椭球)")
        ' Assigning SelectedIndex raises SelectedIndexChanged, which fills and locks the a and 1/f
        ' boxes for the chosen system.
        ComboBox1.SelectedIndex = 2
        ComboBox2.SelectedIndex = 0
        '初始化观测文件列表表格--------------------
        With AxMSFlexGrid1
            .TextMatrix(0, 0) = "点名"
            .TextMatrix(0, 1) = "   纬  度 B"
            .TextMatrix(0, 2) = "   经  度 L"
            .TextMatrix(0, 3) = " 大地高 H"
            .TextMatrix(0, 4) = "   坐 标 x"
            .TextMatrix(0, 5) = "   坐 标 y"
            .TextMatrix(0, 6) = " 正常高 h"
            .TextMatrix(0, 7) = " 残差Dx"
            .TextMatrix(0, 8) = " 残差Dy"
            .TextMatrix(0, 9) = " 残差Dh"
            .ColWidth(0) = 750
            .ColWidth(1) = 1300
            .ColWidth(2) = 1400
            .ColWidth(3) = 900
            .ColWidth(4) = 1400
            .ColWidth(5) = 1300
            .ColWidth(6) = 1000
            .ColWidth(7) = 800
            .ColWidth(8) = 800
            .ColWidth(9) = 800
        End With
        '-------------------------------------------

        '初始化转换文件列表表格
        With AxMSFlexGrid2
            ' Grid 2 layout: column 0 is the name, 1 to 3 the observed values, 4 the code from the
            ' file, 5 to 7 the converted values, and 8 the code copied across by ButtonRTKZBZH.
            .TextMatrix(0, 0) = "点名"
            .TextMatrix(0, 1) = "   纬  度 B"
            .TextMatrix(0, 2) = "   经  度 L"
            .TextMatrix(0, 3) = " 大地高 H"
            .TextMatrix(0, 4) = "编码/备注"
            .TextMatrix(0, 5) = "   坐 标 x"
            .TextMatrix(0, 6) = "   坐 标 y"
            .TextMatrix(0, 7) = " 正常高 h"
            .TextMatrix(0, 8) = "编码/备注"
            .ColWidth(0) = 850
            .ColWidth(1) = 1300
            .ColWidth(2) = 1400
            .ColWidth(3) = 1000
            .ColWidth(4) = 1100
            .ColWidth(5) = 1400
            .ColWidth(6) = 1300
            .ColWidth(7) = 1000
            .ColWidth(8) = 1100
        End With
        '---------------------------------------------------------
        '--中央子午线往下拉菜单
        Dim j As Double
        ' This local j hides the class field. The loop adds 72, 75 and so on up to 138, which is
        ' 23 meridians in 3° steps; the Until test compares Doubles exactly, and every value stays
        ' a whole number.
        j = 69
        Do
            j = j + 3
            ComboBox3.Items.Add(j)
        Loop Until j = 138
        Dim h As Double
        h = 69
        Do
            h = h + 3
            ComboBox4.Items.Add(h)
        Loop Until h = 138
        Exit Sub
l0:

    End Sub

    Private Sub ButtonClose_Click(sender As Object, e As EventArgs) Handles ButtonClose.Click
        Close()
    End Sub

    ''' <summary>
    ''' The source side becomes plane coordinates, which need no source meridian, so ComboBox3 is
    ''' disabled. Only the headers change, and numbers already in the grids are read with the new
    ''' meaning at the next calculation or conversion.
    ''' </summary>
    Private Sub RadioButton1_Click(sender As Object, e As EventArgs) Handles RadioButton1.Click
        ' The integer 0 converts to False for Enabled; 1 in the next handler converts to True.
        ComboBox3.Enabled = 0
        With AxMSFlexGrid1
            .TextMatrix(0, 1) = "   坐 标 x"
            .TextMatrix(0, 2) = "   坐 标 y"
            .TextMatrix(0, 3) = " 正常高h"
            .ColWidth(1) = 1400
            .ColWidth(2) = 1300
            .ColWidth(3) = 1000
        End With
        With AxMSFlexGrid2
            .TextMatrix(0, 1) = "   坐 标 x"
            .TextMatrix(0, 2) = "   坐 标 y"
            .TextMatrix(0, 3) = " 正常高h"
            .ColWidth(1) = 1400
            .ColWidth(2) = 1300
            .ColWidth(3) = 1000
        End With
    End Sub

    ''' <summary>
    ''' The source side becomes geodetic B, L, H, so a source meridian must be chosen from ComboBox3
    ''' before fitting or converting.
    ''' </summary>
    Private Sub RadioButton2_Click(sender As Object, e As EventArgs) Handles RadioButton2.Click
        ComboBox3.Enabled = 1
        With AxMSFlexGrid1
            .TextMatrix(0, 1) = "   纬  度 B"
            .TextMatrix(0, 2) = "   经  度 L"
            .TextMatrix(0, 3) = " 大地高H"
            .ColWidth(1) = 1300
            .ColWidth(2) = 1400
            .ColWidth(3) = 1000
        End With
        With AxMSFlexGrid2
            .TextMatrix(0, 1) = "   纬  度 B"
            .TextMatrix(0, 2) = "   经  度 L"
            .TextMatrix(0, 3) = " 大地高H"
            .ColWidth(1) = 1300
            .ColWidth(2) = 1400
            .ColWidth(3) = 1000
        End With
    End Sub

    ''' <summary>
    ''' The target side becomes plane coordinates, which are grid 1 columns 4 to 6 and grid 2
    ''' columns 5 to 7, so ComboBox4 is disabled.
    ''' </summary>
    Private Sub RadioButton3_Click(sender As Object, e As EventArgs) Handles RadioButton3.Click
        ComboBox4.Enabled = 0
        With AxMSFlexGrid1
            .TextMatrix(0, 4) = "   坐 标 x"
            .TextMatrix(0, 5) = "   坐 标 y"
            .TextMatrix(0, 6) = " 正常高h"
            .ColWidth(4) = 1400
            .ColWidth(5) = 1300
            .ColWidth(6) = 1000
        End With
        With AxMSFlexGrid2
            .TextMatrix(0, 5) = "   坐 标 x"
            .TextMatrix(0, 6) = "   坐 标 y"
            .TextMatrix(0, 7) = " 正常高h"
            .ColWidth(5) = 1400
            .ColWidth(6) = 1300
            .ColWidth(7) = 1000
        End With
    End Sub

    ''' <summary>
    ''' The target side becomes geodetic, so ComboBox4 is enabled for the target meridian that
    ''' GaussToGeodetic and the target projection use.
    ''' </summary>
    Private Sub RadioButton4_Click(sender As Object, e As EventArgs) Handles RadioButton4.Click
        ComboBox4.Enabled = 1
        With AxMSFlexGrid1
            .TextMatrix(0, 4) = "   纬  度 B"
            .TextMatrix(0, 5) = "   经  度 L"
            .TextMatrix(0, 6) = " 大地高H"
            .ColWidth(4) = 1300
            .ColWidth(5) = 1400
            .ColWidth(6) = 1000
        End With
        With AxMSFlexGrid2
            .TextMatrix(0, 5) = "   纬  度 B"
            .TextMatrix(0, 6) = "   经  度 L"
            .TextMatrix(0, 7) = " 大地高H"
            .ColWidth(5) = 1300
            .ColWidth(6) = 1400
            .ColWidth(7) = 1000
        End With
    End Sub

    ''' <summary>
    ''' The index order follows the items added in Load. Indexes 0 to 3 fill fixed a and 1/f values
    ''' and lock the boxes, and 4 clears and unlocks them. ZBXitong1 reads these boxes only for the
    ''' custom entry and uses its own constants for the other four.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        Select Case ComboBox1.SelectedIndex
            Case 0
                TextBoxa1.Text = 6378245
                TextBoxf1.Text = 298.3
                TextBoxa1.ReadOnly = True
                TextBoxf1.ReadOnly = True
            Case 1
                TextBoxa1.Text = 6378140
                TextBoxf1.Text = 298.257
                TextBoxa1.ReadOnly = True
                TextBoxf1.ReadOnly = True
            Case 2
                TextBoxa1.Text = 6378137
                TextBoxf1.Text = 298.257222101
                TextBoxa1.ReadOnly = True
                TextBoxf1.ReadOnly = True
            Case 3
                TextBoxa1.Text = 6378137
                TextBoxf1.Text = 298.257223563
                TextBoxa1.ReadOnly = True
                TextBoxf1.ReadOnly = True
            Case 4
                TextBoxa1.Text = ""
                TextBoxf1.Text = ""
                TextBoxa1.ReadOnly = False
                TextBoxf1.ReadOnly = False
        End Select
    End Sub

    ''' <summary>
    ''' The same mapping for the target ellipsoid, whose boxes ZBXitong2 reads in the custom case.
    ''' </summary>
    Private Sub ComboBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox2.SelectedIndexChanged
        Select Case ComboBox2.SelectedIndex
            Case 0
                TextBoxa2.Text = 6378245
                TextBoxf2.Text = 298.3
                TextBoxa2.ReadOnly = True
                TextBoxf2.ReadOnly = True
            Case 1
                TextBoxa2.Text = 6378140
                TextBoxf2.Text = 298.257
                TextBoxa2.ReadOnly = True
                TextBoxf2.ReadOnly = True
            Case 2
                TextBoxa2.Text = 6378137
                TextBoxf2.Text = 298.257222101
                TextBoxa2.ReadOnly = True
                TextBoxf2.ReadOnly = True
            Case 3
                TextBoxa2.Text = 6378137
                TextBoxf2.Text = 298.257223563
                TextBoxa2.ReadOnly = True
                TextBoxf2.ReadOnly = True
            Case 4
                TextBoxa2.Text = ""
                TextBoxf2.Text = ""
                TextBoxa2.ReadOnly = False
                TextBoxf2.ReadOnly = False
        End Select
    End Sub

    ''' <summary>
    ''' Loads common points. Each line is a name and six comma-separated numbers, the source triple
    ''' and then the target triple; the file is read once to count lines and a second time to parse
    ''' them.
    ''' </summary>
    Private Sub ButtonOpen1_Click(sender As Object, e As EventArgs) Handles ButtonOpen1.Click
        OpenFileDialog1.Title = "请选择RTK坐标转换公共点文件"
        OpenFileDialog1.Filter = "文本文件(*.txt)|*.txt|数据文件(*.dat)|*.dat|所有文件(*.*)|*.*"
        OpenFileDialog1.FilterIndex = 1
        OpenFileDialog1.ReadOnlyChecked = False
        OpenFileDialog1.RestoreDirectory = True
        OpenFileDialog1.FileName = ""
        Dim objReader As StreamReader = Nothing
        Try
            If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim FileName As String = OpenFileDialog1.FileName
                '----重置列表----
                With AxMSFlexGrid1
                    ' Every old row is blanked before the row count changes, so no values from a
                    ' previous file remain when the new file has fewer points.
                    For i = 1 To .Rows - 1
                        For j = 0 To 9
                            .TextMatrix(i, j) = ""
                        Next
                    Next
                End With
                '----------------
                Dim curLine As String = ""
                '---------获取文件行数---------
                objReader = New StreamReader(FileName, System.Text.Encoding.GetEncoding("gb2312"))
                n = 0
                ' The first pass only counts lines. It stops at the first blank line, which is
                ' not counted. Example: two data lines followed by a blank line give n = 2.
                While Not (objReader.EndOfStream)
                    curLine = objReader.ReadLine
                    If Trim(curLine) = "" Then Exit While
                    n = n + 1
                End While
                objReader.Close()
                '----------------------------------
                '----------定义数组-----------------
                Dim PtName() As String
                Dim x1(), y1(), x2(), y2() As Double
                ' The arrays are sized from the full line count before the cap below, so they are
                ' never shorter than the rows that get parsed.
                ReDim PtName(n), x1(n), y1(n), H1(n), x2(n), y2(n), h2(n), b1(n), L1(n), Dh1(n), b2(n), L2(n), DH2(n)
                ' The file is reopened because the counting pass has already consumed the first
                ' reader.
                objReader = New StreamReader(FileName, System.Text.Encoding.GetEncoding("gb2312"))
                ' Only the first three lines are parsed and shown. A five-line file gives n = 3
                ' and Rows = 4, a header row plus three points.
                If n > 3 Then
                    n = 3
                End If
                With AxMSFlexGrid1
                    .Rows = n + 1
                    '--读取数据--
                    If RadioButton1.Checked And RadioButton3.Checked Then
                        For i = 1 To n
                            ' A line with fewer than seven fields, or a field that does not
                            ' convert to Double, throws and lands in the Catch below.
                            Dim splitlines() As String = Split(objReader.ReadLine(), ",")
                            PtName(i) = splitlines(0)
                            x1(i) = splitlines(1)
                            y1(i) = splitlines(2)
                            H1(i) = splitlines(3)
                            x2(i) = splitlines(4)
                            y2(i) = splitlines(5)
                            h2(i) = splitlines(6)
                            .TextMatrix(i, 0) = PtName(i)
                            .TextMatrix(i, 1) = Format(x1(i), "#0.000")
                            .TextMatrix(i, 2) = Format(y1(i), "#0.000")
                            .TextMatrix(i, 3) = Format(H1(i), "#0.000")
                            .TextMatrix(i, 4) = Format(x2(i), "#0.000")
                            .TextMatrix(i, 5) = Format(y2(i), "#0.000")
                            .TextMatrix(i, 6) = Format(h2(i), "#0.000")
                        Next
                    End If
                    ' Plane source with geodetic target: fields 4 to 6 go into b2, L2 and DH2.
                    If RadioButton1.Checked And RadioButton4.Checked Then
                        For i = 1 To n
                            Dim splitlines() As String = Split(objReader.ReadLine(), ",")
                            PtName(i) = splitlines(0)
                            x1(i) = splitlines(1)
                            y1(i) = splitlines(2)
                            H1(i) = splitlines(3)
                            b2(i) = splitlines(4)
                            L2(i) = splitlines(5)
                            DH2(i) = splitlines(6)
                            .TextMatrix(i, 0) = PtName(i)
                            .TextMatrix(i, 1) = Format(x1(i), "#0.000")
                            .TextMatrix(i, 2) = Format(y1(i), "#0.000")
                            .TextMatrix(i, 3) = Format(H1(i), "#0.000")
                            .TextMatrix(i, 4) = Format(b2(i), "#0.000000000")
                            .TextMatrix(i, 5) = Format(L2(i), "#0.000000000")
                            .TextMatrix(i, 6) = Format(DH2(i), "#0.000")
                        Next
                    End If
                    ' Geodetic source with plane target: fields 1 to 3 go into b1, L1 and Dh1.
                    If RadioButton2.Checked And RadioButton3.Checked Then
                        For i = 1 To n
                            Dim splitlines() As String = Split(objReader.ReadLine(), ",")
                            PtName(i) = splitlines(0)
                            b1(i) = splitlines(1)
                            L1(i) = splitlines(2)
                            Dh1(i) = splitlines(3)
                            x2(i) = splitlines(4)
                            y2(i) = splitlines(5)
                            h2(i) = splitlines(6)
                            .TextMatrix(i, 0) = PtName(i)
                            .TextMatrix(i, 1) = Format(b1(i), "#0.000000000")
                            .TextMatrix(i, 2) = Format(L1(i), "#0.000000000")
                            .TextMatrix(i, 3) = Format(Dh1(i), "#0.000")
                            .TextMatrix(i, 4) = Format(x2(i), "#0.000")
                            .TextMatrix(i, 5) = Format(y2(i), "#0.000")
                            .TextMatrix(i, 6) = Format(h2(i), "#0.000")
                        Next
                    End If
                    ' Both sides geodetic, so all six numbers are B, L, H pairs.
                    If RadioButton2.Checked And RadioButton4.Checked Then
                        For i = 1 To n
                            Dim splitlines() As String = Split(objReader.ReadLine(), ",")
                            PtName(i) = splitlines(0)
                            b1(i) = splitlines(1)
                            L1(i) = splitlines(2)
                            Dh1(i) = splitlines(3)
                            b2(i) = splitlines(4)
                            L2(i) = splitlines(5)
                            DH2(i) = splitlines(6)
                            .TextMatrix(i, 0) = PtName(i)
                            .TextMatrix(i, 1) = Format(b1(i), "#0.000000000")
                            .TextMatrix(i, 2) = Format(L1(i), "#0.000000000")
                            .TextMatrix(i, 3) = Format(Dh1(i), "#0.000")
                            .TextMatrix(i, 4) = Format(b2(i), "#0.000000000")
                            .TextMatrix(i, 5) = Format(L2(i), "#0.000000000")
                            .TextMatrix(i, 6) = Format(DH2(i), "#0.000")
                        Next
                    End If
                End With
                '-------------清空转换参数--------------
                objReader.Close()
                ' Parameters from earlier points are cleared so they are not taken as ones fitted
                ' to the new file.
                TextBoxP.Text = ""
                TextBoxQ.Text = ""
                TextBoxK.Text = ""
                TextBoxA.Text = ""
                TextBoxDh.Text = ""
                '----两列颜色标识-----
                SetRowColor(AxMSFlexGrid1)
                '---------------------
            End If

            MsgBox("试用版最多计算3个点，如果正常使用本软件，请与作者联系。", vbExclamation, "温馨提示")
        Catch ex As Exception
            If objReader IsNot Nothing Then objReader.Close()
            ' On any read or parse error the grid shrinks to a header plus one data row.
            AxMSFlexGrid1.Rows = 2
            MessageBox.Show(Me, "打开转换公共点文件错误，请检查文件是否正确！", "错误文件信息", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Fits the parameters to the rows of AxMSFlexGrid1. Each radio combination first brings both
    ''' sides to plane coordinates, projecting geodetic columns with the matching ellipsoid and
    ''' meridian, and then runs the same centred least-squares solution. The shared tail computes
    ''' the height offset, the RMS values and the residual columns. Any error jumps to the empty L0
    ''' label and ends the handler with output only partly updated.
    ''' </summary>
    Private Sub ButtonJiSuanCS_Click(sender As Object, e As EventArgs) Handles ButtonJiSuanCS.Click
        Dim fx(), fy(), jcht() As Double
        Dim mxft1, myft1, mxft2, myft2, gdyc1, gdyc2, hhfc1, gcypj As Double
        Dim gydzx1(), gydzx2(), gydzy1(), gydzy2(), dhf(), dhf2() As Double
        Dim gdyc01, gdyc02 As Double
        Dim hhfc02, hhfc01 As Double
        ' v5 to v8, Kc1, Ks1, gdyc01, gdyc02, hhfc01 and hhfc02 are locals, so every click starts
        ' these sums at zero.
        Dim v1, v2, v3, v4, v5, v6, v7, v8 As Double
        Dim Kc1, Ks1 As Double
        Dim mxft, myft As Double
        On Error GoTo L0
        '----------------------------------------
        With AxMSFlexGrid1
            ' The fit uses whatever the grid rows hold now, parsed with Val, so a blank or
            ' non-numeric cell reads as 0.
            n = .Rows - 1
            Dim PtName(n) As String
            ReDim x1(n), y1(n), H1(n), x2(n), y2(n), h2(n), b1(n), L1(n), Dh1(n), b2(n), L2(n), DH2(n), gydzx1(n), gydzy1(n), gydzx2(n), gydzy2(n), jcht(n), dhf2(n), dhf(n), fx(n), fy(n), hh(n)
            If RadioButton1.Checked = True And RadioButton3.Checked = True Then
                For i = 1 To n
                    PtName(i) = .TextMatrix(i, 0)
                    x1(i) = Val(.TextMatrix(i, 1))
                    y1(i) = Val(.TextMatrix(i, 2))
                    H1(i) = Val(.TextMatrix(i, 3))
                    x2(i) = Val(.TextMatrix(i, 4))
                    y2(i) = Val(.TextMatrix(i, 5))
                    h2(i) = Val(.TextMatrix(i, 6))
                    ' hh is target minus source height for each point; its mean becomes the height
                    ' offset after the With block.
                    hh(i) = h2(i) - H1(i)
                Next
                v1 = 0
                v2 = 0
                v3 = 0
                v4 = 0
                For i = 1 To n
                    v1 = v1 + x1(i)
                    v2 = v2 + y1(i)
                    v3 = v3 + x2(i)
                    v4 = v4 + y2(i)
                Next
                ' These are the source centroid (mxft1, myft1) and the target centroid (mxft2,
                ' myft2); centring both sides separates the shifts from the scale and rotation.
                mxft1 = v1 / n
                myft1 = v2 / n
                mxft2 = v3 / n
                myft2 = v4 / n

                ' For the model x2 = p + Kc·x1 − Ks·y1 and y2 = Q + Kc·y1 + Ks·x1, the
                ' least-squares solution is Kc = Σ(fx·X + fy·Y)/Σ(fx² + fy²) and Ks = Σ(fx·Y −
                ' fy·X)/Σ(fx² + fy²), with X = dhf2 and Y = dhf the centred target values.
                ' Example: sources (0,0), (10,0) and targets (100,200), (100,210) give fx = −5, 5,
                ' fy = 0, 0, X = 0, 0 and Y = −5, 5, so v5 = 50, v6 = v7 = v8 = 0 and Kc1 + Ks1 =
                ' 50.
                For i = 1 To n
                    fx(i) = x1(i) - mxft1
                    fy(i) = y1(i) - myft1
                    dhf2(i) = x2(i) - mxft2
                    dhf(i) = y2(i) - myft2
                    v5 = v5 + fx(i) * dhf(i)
                    v6 = v6 + dhf2(i) * fy(i)
                    v7 = v7 + dhf2(i) * fx(i)
                    v8 = v8 + dhf(i) * fy(i)
                    Kc1 = Kc1 + fx(i) * fx(i)
                    Ks1 = Ks1 + fy(i) * fy(i)
                Next
                ' gdyc1 is the numerator on the sine side and gdyc2 the one on the cosine side. In
                ' the example Ks = 50/50 = 1 and Kc = 0/50 = 0.
                gdyc1 = v5 - v6
                gdyc2 = v7 + v8
                ' If every source point is the same, hhfc1 is 0 and these Double divisions give
                ' NaN or infinity instead of raising an error.
                hhfc1 = Kc1 + Ks1
                Ks = gdyc1 / hhfc1
                Kc = gdyc2 / hhfc1
                ' This equals Sqrt(Kc² + Ks²), here computed from the numerators before dividing;
                ' the example gives k = 1, so no scale change.
                k = Math.Sqrt((gdyc1) ^ 2 + (gdyc2) ^ 2) / hhfc1
                ' Kaa is the angle of (Kc, Ks) in degrees and lies within −180..180. In the example
                ' Kc = 0 and Ks = 1, so α = 90°.
                Kaa = Math.Atan2(gdyc1, gdyc2) * 57.29577951308238#
                ' Negative angles are moved into 180..360 so TextBoxA shows a non-negative angle.
                If Kaa >= 0 Then
                    Kq = Kaa
                ElseIf Kaa < 0 Then
                    Kq = Kaa + 360
                End If
                Dim kq1 As Double
                ' The absolute angle goes through DegreesToPackedDms, and the next lines split the
                ' result.
                kq1 = Math.Abs(Kaa)
                Dim hdz1 As Double
                hdz1 = DegreesToPackedDms(kq1)
                Dim jfz1 As Double
                Dim fjz1 As Double
                Dim miaozhi1 As Double
                ' The split reads hdz1 as degrees.minutes-seconds: the whole part is degrees, the
                ' next two decimals are minutes and the rest is seconds, so 90.3015 gives 90, 30
                ' and 15, subject to floating error.
                jfz1 = Fix(hdz1)
                fjz1 = Fix((hdz1 - jfz1) * 100)
                miaozhi1 = ((hdz1 * 100) - Fix(hdz1 * 100)) * 100
                ' The shifts make the transformed source centroid land on the target centroid. In
                ' the example p = 100 − 0·5 + 1·0 = 100 and Q = 205 − 0·0 − 1·5 = 200, and point
                ' (10,0) then maps to (100, 210).
                p = mxft2 - Kc * mxft1 + Ks * myft1
                Q = myft2 - Kc * myft1 - Ks * mxft1
                gcypj = 0
                For i = 1 To n
                    ' Each residual is the observed target minus the fitted target, and their
                    ' squares are summed for the RMS after the With block; the example fits
                    ' exactly, so every residual is 0.
                    gydzx1(i) = p + Kc * x1(i) - Ks * y1(i)
                    gydzy1(i) = Q + Kc * y1(i) + Ks * x1(i)
                    gydzx2(i) = x2(i) - gydzx1(i)
                    gydzy2(i) = y2(i) - gydzy1(i)
                    gdyc01 = gdyc01 + gydzx2(i) * gydzx2(i)
                    gdyc02 = gdyc02 + gydzy2(i) * gydzy2(i)
                    gcypj = gcypj + hh(i)
                Next
            End If
            ' Plane source, geodetic target: the target B, L are projected with the target
            ' ellipsoid and ComboBox4's meridian, so the fit runs wholly in plane coordinates.
            If RadioButton1.Checked = True And RadioButton4.Checked = True Then
                ' Without a target meridian nothing is fitted, and the parameter boxes keep their
                ' previous contents.
                If ComboBox4.Text = "" Then
                    MsgBox("请设置中央子午线经度！ ", vbExclamation, "警告信息")
                    ComboBox4.Focus()
                    Exit Sub
                End If
                ' jingdulo and ZBXitong2 must be set before the loop, because GeodeticToGauss
                ' reads aa, e1 and jingdulo from the fields.
                jingdulo = Val(ComboBox4.Text)
                ZBXitong2()
                For i = 1 To n
                    PtName(i) = .TextMatrix(i, 0)

                    x1(i) = Val(.TextMatrix(i, 1))
                    y1(i) = Val(.TextMatrix(i, 2))

                    H1(i) = Val(.TextMatrix(i, 3))
                    b2(i) = Val(.TextMatrix(i, 4))
                    L2(i) = Val(.TextMatrix(i, 5))
                    DH2(i) = Val(.TextMatrix(i, 6))
                    hh(i) = DH2(i) - H1(i)
                    ' KB and KL are GeodeticToGauss's input registers, and it returns the plane
                    ' point in Px and Py, which are copied out at once before the next call
                    ' overwrites them.
                    KB = b2(i)
                    KL = L2(i)
                    GeodeticToGauss()
                    x2(i) = Px
                    y2(i) = Py
                Next
                ' From here on the solution is the same as in the plane-to-plane branch, now
                ' applied to the projected target values.
                v1 = 0
                v2 = 0
                v3 = 0
                v4 = 0
                For i = 1 To n
                    v1 = v1 + x1(i)
                    v2 = v2 + y1(i)
                    v3 = v3 + x2(i)
                    v4 = v4 + y2(i)
                Next
                mxft1 = v1 / n
                myft1 = v2 / n
                mxft2 = v3 / n
                myft2 = v4 / n

                For i = 1 To n
                    fx(i) = x1(i) - mxft1
                    fy(i) = y1(i) - myft1
                    dhf2(i) = x2(i) - mxft2
                    dhf(i) = y2(i) - myft2
                    v5 = v5 + fx(i) * dhf(i)
                    v6 = v6 + dhf2(i) * fy(i)
                    v7 = v7 + dhf2(i) * fx(i)
                    v8 = v8 + dhf(i) * fy(i)
                    Kc1 = Kc1 + fx(i) * fx(i)
                    Ks1 = Ks1 + fy(i) * fy(i)
                Next
                gdyc1 = v5 - v6
                gdyc2 = v7 + v8
                hhfc1 = Kc1 + Ks1
                Ks = gdyc1 / hhfc1
                Kc = gdyc2 / hhfc1
                k = Math.Sqrt((gdyc1) ^ 2 + (gdyc2) ^ 2) / hhfc1
                Kaa = Math.Atan2(gdyc1, gdyc2) * 57.29577951308238#
                If Kaa >= 0 Then
                    Kq = Kaa
                ElseIf Kaa < 0 Then
                    Kq = Kaa + 360
                End If
                Dim kq1 As Double
                kq1 = Math.Abs(Kaa)
                Dim hdz1 As Double
                hdz1 = DegreesToPackedDms(kq1)
                Dim jfz1 As Double
                Dim fjz1 As Double
                Dim miaozhi1 As Double
                jfz1 = Fix(hdz1)
                fjz1 = Fix((hdz1 - jfz1) * 100)
                miaozhi1 = ((hdz1 * 100) - Fix(hdz1 * 100)) * 100
                p = mxft2 - Kc * mxft1 + Ks * myft1
                Q = myft2 - Kc * myft1 - Ks * mxft1
                gcypj = 0
                For i = 1 To n
                    gydzx1(i) = p + Kc * x1(i) - Ks * y1(i)
                    gydzy1(i) = Q + Kc * y1(i) + Ks * x1(i)
                    gydzx2(i) = x2(i) - gydzx1(i)
                    gydzy2(i) = y2(i) - gydzy1(i)
                    gdyc01 = gdyc01 + gydzx2(i) * gydzx2(i)
                    gdyc02 = gdyc02 + gydzy2(i) * gydzy2(i)

                    gcypj = gcypj + hh(i)
                Next

            End If
            ' Geodetic source, plane target: the source B, L are projected with ComboBox1's
            ' ellipsoid and ComboBox3's meridian into x1, y1.
            If RadioButton2.Checked = True And RadioButton3.Checked = True Then
                If ComboBox3.Text = "" Then
                    MsgBox("请设置中央子午线经度！ ", vbExclamation, "警告信息")
                    ComboBox3.Focus()
                    Exit Sub
                End If
                jingdulo = Val(ComboBox3.Text)
                ZBXitong1()
                For i = 1 To n
                    PtName(i) = .TextMatrix(i, 0)

                    b1(i) = Val(.TextMatrix(i, 1))
                    L1(i) = Val(.TextMatrix(i, 2))
                    Dh1(i) = Val(.TextMatrix(i, 3))
                    x2(i) = Val(.TextMatrix(i, 4))
                    y2(i) = Val(.TextMatrix(i, 5))
                    h2(i) = Val(.TextMatrix(i, 6))
                    hh(i) = h2(i) - Dh1(i)
                    KB = b1(i)
                    KL = L1(i)
                    GeodeticToGauss()
                    x1(i) = Px
                    y1(i) = Py
                Next
                v1 = 0
                v2 = 0
                v3 = 0
                v4 = 0
                For i = 1 To n
                    v1 = v1 + x1(i)
                    v2 = v2 + y1(i)
                    v3 = v3 + x2(i)
                    v4 = v4 + y2(i)
                Next
                mxft1 = v1 / n
                myft1 = v2 / n
                mxft2 = v3 / n
                myft2 = v4 / n

                For i = 1 To n
                    fx(i) = x1(i) - mxft1
                    fy(i) = y1(i) - myft1
                    dhf2(i) = x2(i) - mxft2
                    dhf(i) = y2(i) - myft2
                    v5 = v5 + fx(i) * dhf(i)
                    v6 = v6 + dhf2(i) * fy(i)
                    v7 = v7 + dhf2(i) * fx(i)
                    v8 = v8 + dhf(i) * fy(i)
                    Kc1 = Kc1 + fx(i) * fx(i)
                    Ks1 = Ks1 + fy(i) * fy(i)
                Next
                gdyc1 = v5 - v6
                gdyc2 = v7 + v8
                hhfc1 = Kc1 + Ks1
                Ks = gdyc1 / hhfc1
                Kc = gdyc2 / hhfc1
                k = Math.Sqrt((gdyc1) ^ 2 + (gdyc2) ^ 2) / hhfc1
                Kaa = Math.Atan2(gdyc1, gdyc2) * 57.29577951308238#
                If Kaa >= 0 Then
                    Kq = Kaa
                ElseIf Kaa < 0 Then
                    Kq = Kaa + 360
                End If
                Dim kq1 As Double
                kq1 = Math.Abs(Kaa)
                Dim hdz1 As Double
                hdz1 = DegreesToPackedDms(kq1)
                Dim jfz1 As Double
                Dim fjz1 As Double
                Dim miaozhi1 As Double
                jfz1 = Fix(hdz1)
                fjz1 = Fix((hdz1 - jfz1) * 100)
                miaozhi1 = ((hdz1 * 100) - Fix(hdz1 * 100)) * 100
                p = mxft2 - Kc * mxft1 + Ks * myft1
                Q = myft2 - Kc * myft1 - Ks * mxft1
                gcypj = 0
                For i = 1 To n
                    gydzx1(i) = p + Kc * x1(i) - Ks * y1(i)
                    gydzy1(i) = Q + Kc * y1(i) + Ks * x1(i)
                    gydzx2(i) = x2(i) - gydzx1(i)
                    gydzy2(i) = y2(i) - gydzy1(i)
                    gdyc01 = gdyc01 + gydzx2(i) * gydzx2(i)
                    gdyc02 = gdyc02 + gydzy2(i) * gydzy2(i)

                    gcypj = gcypj + hh(i)
                Next

            End If
            ' Both sides geodetic. Both meridians are checked before any projection, so a missing
            ' one stops the handler before any shared field changes.
            If RadioButton2.Checked = True And RadioButton4.Checked = True Then
                If ComboBox3.Text = "" Then
                    MsgBox("请设置中央子午线经度！ ", vbExclamation, "警告信息")
                    ComboBox3.Focus()
                    Exit Sub
                End If
                If ComboBox4.Text = "" Then
                    MsgBox("请设置中央子午线经度！ ", vbExclamation, "警告信息")
                    ComboBox4.Focus()
                    Exit Sub
                End If
                For i = 1 To n
                    PtName(i) = .TextMatrix(i, 0)
                    b1(i) = Val(.TextMatrix(i, 1))
                    L1(i) = Val(.TextMatrix(i, 2))
                    Dh1(i) = Val(.TextMatrix(i, 3))
                    b2(i) = Val(.TextMatrix(i, 4))
                    L2(i) = Val(.TextMatrix(i, 5))
                    DH2(i) = Val(.TextMatrix(i, 6))
                Next
                ' The whole source side is projected on the source ellipsoid before ZBXitong2
                ' loads the target one, because both loops share aa, e1 and jingdulo.
                jingdulo = Val(ComboBox3.Text)
                ZBXitong1()
                For i = 1 To n
                    KB = b1(i)
                    KL = L1(i)
                    GeodeticToGauss()
                    x1(i) = Px
                    y1(i) = Py
                Next
                jingdulo = Val(ComboBox4.Text)
                ZBXitong2()
                For i = 1 To n
                    KB = b2(i)
                    KL = L2(i)
                    GeodeticToGauss()
                    x2(i) = Px
                    y2(i) = Py
                Next

                v1 = 0
                v2 = 0
                v3 = 0
                v4 = 0
                For i = 1 To n
                    v1 = v1 + x1(i)
                    v2 = v2 + y1(i)
                    v3 = v3 + x2(i)
                    v4 = v4 + y2(i)
                Next
                mxft1 = v1 / n
                myft1 = v2 / n
                mxft2 = v3 / n
                myft2 = v4 / n
                For i = 1 To n
                    fx(i) = x1(i) - mxft1
                    fy(i) = y1(i) - myft1
                    dhf2(i) = x2(i) - mxft2
                    dhf(i) = y2(i) - myft2
                    v5 = v5 + fx(i) * dhf(i)
                    v6 = v6 + dhf2(i) * fy(i)
                    v7 = v7 + dhf2(i) * fx(i)
                    v8 = v8 + dhf(i) * fy(i)
                    Kc1 = Kc1 + fx(i) * fx(i)
                    Ks1 = Ks1 + fy(i) * fy(i)
                Next
                gdyc1 = v5 - v6
                gdyc2 = v7 + v8
                hhfc1 = Kc1 + Ks1
                Ks = gdyc1 / hhfc1
                Kc = gdyc2 / hhfc1
                k = Math.Sqrt((gdyc1) ^ 2 + (gdyc2) ^ 2) / hhfc1
                Kaa = Math.Atan2(gdyc1, gdyc2) * 57.29577951308238#
                If Kaa >= 0 Then
                    Kq = Kaa
                ElseIf Kaa < 0 Then
                    Kq = Kaa + 360
                End If
                Dim kq1 As Double
                kq1 = Math.Abs(Kaa)
                Dim hdz1 As Double
                hdz1 = DegreesToPackedDms(kq1)
                Dim jfz1 As Double
                Dim fjz1 As Double
                Dim miaozhi1 As Double
                jfz1 = Fix(hdz1)
                fjz1 = Fix((hdz1 - jfz1) * 100)
                miaozhi1 = ((hdz1 * 100) - Fix(hdz1 * 100)) * 100
                p = mxft2 - Kc * mxft1 + Ks * myft1
                Q = myft2 - Kc * myft1 - Ks * mxft1
                gcypj = 0
                For i = 1 To n
                    gydzx1(i) = p + Kc * x1(i) - Ks * y1(i)
                    gydzy1(i) = Q + Kc * y1(i) + Ks * x1(i)
                    gydzx2(i) = x2(i) - gydzx1(i)
                    gydzy2(i) = y2(i) - gydzy1(i)
                    gdyc01 = gdyc01 + gydzx2(i) * gydzx2(i)
                    gdyc02 = gdyc02 + gydzy2(i) * gydzy2(i)
                    gcypj = gcypj + hh(i)
                Next


            End If
        End With
        '--------------计算公共点残差-----------------
        GCYC = -gcypj / n
        ' GCYC is minus the mean of target minus source heights. With source heights 50.0 and 52.0
        ' and targets 48.0 and 49.6, hh = −2.0 and −2.4, their mean is −2.2, so GCYC = 2.2; mxft
        ' and myft are the RMS of the plane residuals over the n points.
        mxft = Math.Sqrt(gdyc01 / n)
        myft = Math.Sqrt(gdyc02 / n)

        '-------------输出转换参数-------------------
        TextBoxP.Text = Format(p, "#0.00000000000")
        ' Along with TextBoxP above, these boxes are where the parameters are kept: ButtonSaveCS
        ' writes them out and ButtonRTKZBZH reads them back, with 11 to 15 decimals so the values
        ' it reads back are close to the ones computed.
        TextBoxQ.Text = Format(Q, "#0.00000000000")
        TextBoxK.Text = Format(k, "#0.000000000000000")
        TextBoxA.Text = Format(Kq, "#0.000000000000000")
        TextBoxDh.Text = Format(GCYC, "#0.000")
        '------------------------------------------
        TextBoxMdx.Text = Format(mxft, "±#0.000")
        TextBoxMdy.Text = Format(myft, "±#0.000")
        '------------------误差-------------------------------
        With AxMSFlexGrid1
            For i = 1 To n
                ' A height residual is hh + GCYC, the point's deviation from the mean difference;
                ' the example gives 0.2 and −0.2, so the RMS in TextBoxMdh is 0.2.
                jcht(i) = hh(i) + GCYC
                .TextMatrix(i, 7) = Format(gydzx2(i), "#0.000")
                .TextMatrix(i, 8) = Format(gydzy2(i), "#0.000")
                .TextMatrix(i, 9) = Format(jcht(i), "#0.000")
                hhfc01 = hhfc01 + jcht(i) * jcht(i)
            Next
            hhfc02 = Math.Sqrt(hhfc01 / n)
            '----------------------------------------------------
            TextBoxMdh.Text = Format(hhfc02, "±#0.000")
        End With
        Exit Sub
L0:
    End Sub

    ''' <summary>
    ''' Writes five lines of the form label, value in the order P, Q, K, a, Dh. ButtonInCS relies on
    ''' exactly this order and on each value following the first ASCII comma, and the labels use a
    ''' full-width equals sign so they add no comma.
    ''' </summary>
    Private Sub ButtonSaveCS_Click(sender As Object, e As EventArgs) Handles ButtonSaveCS.Click
        ' Only P is checked, so this counts as having parameters whenever the fit has run or a
        ' file has been imported.
        If TextBoxP.Text = "" Then
            MsgBox("转换参数为空！  ", vbExclamation, "警告信息")
            Exit Sub
        End If
        SaveFileDialog1.Title = "保存转换参数文件"
        SaveFileDialog1.Filter = "文本文件(*.txt)|*.txt|数据文件(*.dat)|*.dat|所有文件(*.*)|*.*"
        Dim savehead As String = ""
        savehead = savehead & "Dx＝, " & TextBoxP.Text & vbNewLine
        savehead = savehead & "Dy＝, " & TextBoxQ.Text & vbNewLine
        savehead = savehead & " K＝, " & TextBoxK.Text & vbNewLine
        savehead = savehead & " a＝, " & TextBoxA.Text & vbNewLine
        savehead = savehead & "高程异常dh＝, " & TextBoxDh.Text
        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The third argument 0 converts to append = False, so an existing file is overwritten.
            My.Computer.FileSystem.WriteAllText(SaveFileDialog1.FileName, savehead, 0)
        End If
    End Sub

    ''' <summary>
    ''' Reads the five lines ButtonSaveCS writes and puts the text after the first comma of each
    ''' line into its box, keeping the space that follows the comma. The text is converted to
    ''' numbers only when ButtonRTKZBZH uses it. This reader uses the default encoding, not gb2312.
    ''' </summary>
    Private Sub ButtonInCS_Click(sender As Object, e As EventArgs) Handles ButtonInCS.Click
        Dim MyReader As System.IO.StreamReader = Nothing
        On Error GoTo l0
        OpenFileDialog1.Title = "请选择转换四参数文件"
        OpenFileDialog1.Filter = "文本文件(*.txt)|*.txt|数据文件(*.dat)|*.dat|所有文件(*.*)|*.*"
        OpenFileDialog1.FilterIndex = 1
        OpenFileDialog1.ReadOnlyChecked = False
        OpenFileDialog1.RestoreDirectory = True
        OpenFileDialog1.FileName = ""
        Dim str1 As String
        Dim Conditions() As String
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim FileName As String = OpenFileDialog1.FileName
            MyReader = New System.IO.StreamReader(FileName)
            ' A line with no comma makes Conditions(1) throw, and a missing line makes Split
            ' return Nothing, so both lead to the l0 handler.
            str1 = MyReader.ReadLine
            Conditions = Split(str1, ",")
            TextBoxP.Text = Conditions(1)
            str1 = MyReader.ReadLine
            Conditions = Split(str1, ",")
            TextBoxQ.Text = Conditions(1)
            str1 = MyReader.ReadLine
            Conditions = Split(str1, ",")
            TextBoxK.Text = Conditions(1)
            str1 = MyReader.ReadLine
            Conditions = Split(str1, ",")
            TextBoxA.Text = Conditions(1)
            str1 = MyReader.ReadLine
            Conditions = Split(str1, ",")
            TextBoxDh.Text = Conditions(1)
            MyReader.Close()
        End If
        Exit Sub
l0:
        ' On failure the reader is closed and P, Q, K and a are cleared.
        If MyReader IsNot Nothing Then MyReader.Close()
        TextBoxP.Text = ""
        TextBoxQ.Text = ""
        TextBoxK.Text = ""
        TextBoxA.Text = ""
        MsgBox("导入的转换参数文件错误！", vbExclamation, "错误信息")
        Exit Sub
    End Sub

    ''' <summary>
    ''' Loads observation points as a name, three values and a code on each line. The source radio
    ''' button decides whether the values go to the plane or the geodetic arrays. It uses the same
    ''' count-then-parse passes and the same three-point cap as ButtonOpen1.
    ''' </summary>
    Private Sub ButtonOpen2_Click(sender As Object, e As EventArgs) Handles ButtonOpen2.Click
        OpenFileDialog1.Title = "请选择RTK观测文件"
        OpenFileDialog1.Filter = "文本文件(*.txt)|*.txt|数据文件(*.dat)|*.dat|所有文件(*.*)|*.*"
        OpenFileDialog1.FilterIndex = 1
        OpenFileDialog1.ReadOnlyChecked = False
        OpenFileDialog1.RestoreDirectory = True
        OpenFileDialog1.FileName = ""
        Dim objReader As StreamReader = Nothing

        Try
            If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim FileName As String = OpenFileDialog1.FileName

                '-----重置列表--------------------
                With AxMSFlexGrid2
                    For i = 1 To .Rows - 1
                        For col As Integer = 0 To 8
                            .TextMatrix(i, col) = ""
                        Next
                    Next
                End With
                '-----------------------------------
                Dim curLine As String = ""
                '------------读取文件行数---------------
                objReader = New StreamReader(FileName, System.Text.Encoding.GetEncoding("gb2312"))
                n = 0
                While Not (objReader.EndOfStream)
                    curLine = objReader.ReadLine
                    If Trim(curLine) = "" Then Exit While
                    n = n + 1
                End While
                objReader.Close()

                '-----------定义数组--------------------
                Dim PtName(n) As String
                ' Codes keeps the fifth field as text, and ButtonRTKZBZH later copies it into
                ' column 8.
                ReDim xx1(n), yy1(n), hh1(n), BB1(n), LL1(n), DDH1(n), Codes(n)
                objReader = New StreamReader(FileName, System.Text.Encoding.GetEncoding("gb2312"))
                If n > 3 Then
                    n = 3
                End If
                '-----------------读取数据----------------
                With AxMSFlexGrid2
                    .Rows = n + 1
                    For i = 1 To n
                        ' The source radio button is checked on each line, and with neither button
                        ' checked no line is read, so the rows stay blank.
                        If RadioButton1.Checked = True Then
                            ' A line with fewer than five fields, or with non-numeric values,
                            ' throws into the Catch below.
                            Dim splitlines() As String = Split(objReader.ReadLine(), ",")
                            PtName(i) = splitlines(0)
                            xx1(i) = splitlines(1)
                            yy1(i) = splitlines(2)
                            hh1(i) = splitlines(3)
                            Codes(i) = splitlines(4)
                            .TextMatrix(i, 0) = PtName(i)
                            .TextMatrix(i, 1) = Format(xx1(i), "###0.000")
                            .TextMatrix(i, 2) = Format(yy1(i), "###0.000")
                            .TextMatrix(i, 3) = Format(hh1(i), "###0.000")
                            .TextMatrix(i, 4) = Codes(i)
                        ElseIf RadioButton2.Checked = True Then
                            Dim splitlines() As String = Split(objReader.ReadLine(), ",")
                            PtName(i) = splitlines(0)
                            BB1(i) = splitlines(1)
                            LL1(i) = splitlines(2)
                            DDH1(i) = splitlines(3)
                            Codes(i) = splitlines(4)
                            .TextMatrix(i, 0) = PtName(i)
                            .TextMatrix(i, 1) = Format(BB1(i), "###0.000000000")
                            .TextMatrix(i, 2) = Format(LL1(i), "###0.000000000")
                            .TextMatrix(i, 3) = Format(DDH1(i), "###0.000")
                            .TextMatrix(i, 4) = Codes(i)
                        End If
                    Next
                End With
                objReader.Close()
                SetRowColor(AxMSFlexGrid2)
                '------------------------------------
            Else
                Exit Sub
            End If
            MsgBox("试用版最多计算3个点，如果正常使用本软件，请与作者联系。", vbExclamation, "温馨提示")
        Catch ex As Exception
            ' Unlike ButtonOpen1, a failure leaves the grid's row count as it was last set.
            If objReader IsNot Nothing Then objReader.Close()
            MessageBox.Show(Me, "打开转换公共点文件错误，请检查文件是否正确！", "错误文件信息", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Converts every row of AxMSFlexGrid2 with the parameters in the text boxes, writing columns 5
    ''' to 7 and copying the code to 8. Plane input goes straight through the similarity transform,
    ''' geodetic input is first projected with the source ellipsoid and ComboBox3's meridian, and
    ''' geodetic output comes from GaussToGeodetic with the target ellipsoid and ComboBox4's
    ''' meridian. Any error, including a non-numeric parameter box, ends at the empty l0 label.
    ''' </summary>
    Private Sub ButtonRTKZBZH_Click(sender As Object, e As EventArgs) Handles ButtonRTKZBZH.Click
        On Error GoTo l0
        Dim xx, yy As Double
        ' The handler stops here only when both P and Q are empty; an empty K or a box throws at
        ' the conversion below and ends at l0.
        If TextBoxP.Text = "" And TextBoxQ.Text = "" Then
            MsgBox("请先计算或导入转换参数！ ", vbExclamation, "提示信息")
            Exit Sub
        End If
        p = TextBoxP.Text
        Q = TextBoxQ.Text
        k = TextBoxK.Text
        Kq = TextBoxA.Text
        ' Kc and Ks are rebuilt from the scale and the angle, because a parameter file carries
        ' only k and a, not the two components.
        Kc = k * Math.Cos(DegreesToRadians(Kq))
        Ks = k * Math.Sin(DegreesToRadians(Kq))

        With AxMSFlexGrid2
            n = .Rows - 1
            ReDim PtName(n), xx1(n), yy1(n), hh1(n), BB1(n), LL1(n), DDH1(n), Codes(n)
            ' Plane to plane: the transform is applied directly to columns 1 and 2.
            If RadioButton1.Checked = True And RadioButton3.Checked = True Then
                For i = 1 To n
                    xx1(i) = Val(.TextMatrix(i, 1))
                    yy1(i) = Val(.TextMatrix(i, 2))
                    hh1(i) = Val(.TextMatrix(i, 3))
                    Codes(i) = .TextMatrix(i, 4)
                    xx = xx1(i)
                    yy = yy1(i)
                    ' These use the same model ButtonJiSuanCS fitted: x′ = p + Kc·x − Ks·y and y′
                    ' = Q + Kc·y + Ks·x.
                    .TextMatrix(i, 5) = Format(p + Kc * Val(xx) - Ks * Val(yy), "###0.000")
                    .TextMatrix(i, 6) = Format(Q + Kc * Val(yy) + Ks * Val(xx), "###0.000")
                    ' A height is the source height minus Dh, so with Dh = 2.2 a height of 50.0
                    ' becomes 47.8; an empty Dh box reads as 0.
                    .TextMatrix(i, 7) = Format(hh1(i) - Val(TextBoxDh.Text), "###0.000")
                    .TextMatrix(i, 8) = Codes(i)
                Next
            End If
            ' Plane to geodetic: the transformed point is turned into target B, L on ComboBox2's
            ' ellipsoid and ComboBox4's meridian.
            If RadioButton1.Checked = True And RadioButton4.Checked = True Then
                If ComboBox4.Text = "" Then
                    MsgBox("请设置中央子午线经度！ ", vbExclamation, "警告信息")
                    ComboBox4.Focus()
                    Exit Sub
                End If
                jingdulo = Val(ComboBox4.Text)
                ZBXitong2()
                For i = 1 To n
                    xx1(i) = Val(.TextMatrix(i, 1))
                    yy1(i) = Val(.TextMatrix(i, 2))
                    hh1(i) = Val(.TextMatrix(i, 3))
                    Codes(i) = .TextMatrix(i, 4)
                    xx = xx1(i)
                    yy = yy1(i)
                    ' The transformed plane point goes into Px and Py, the input registers of
                    ' GaussToGeodetic, which returns target B and L in KB and KL.
                    Px = p + Kc * Val(xx) - Ks * Val(yy)
                    Py = Q + Kc * Val(yy) + Ks * Val(xx)
                    GaussToGeodetic()
                    .TextMatrix(i, 5) = Format(KB, "#0.000000000")
                    .TextMatrix(i, 6) = Format(KL, "#0.000000000")
                    .TextMatrix(i, 7) = Format(hh1(i) - Val(TextBoxDh.Text), "###0.000")
                    .TextMatrix(i, 8) = Codes(i)
                Next
            End If
            ' Geodetic to plane: each point is projected with the source ellipsoid first, and the
            ' transform then acts on the projected x and y.
            If RadioButton2.Checked = True And RadioButton3.Checked = True Then
                If ComboBox3.Text = "" Then
                    MsgBox("请设置中央子午线经度！ ", vbExclamation, "警告信息")
                    ComboBox3.Focus()
                    Exit Sub
                End If
                jingdulo = Val(ComboBox3.Text)
                ZBXitong1()
                For i = 1 To n
                    BB1(i) = Val(.TextMatrix(i, 1))
                    LL1(i) = Val(.TextMatrix(i, 2))
                    DDH1(i) = Val(.TextMatrix(i, 3))
                    Codes(i) = .TextMatrix(i, 4)
                    KB = BB1(i)
                    KL = LL1(i)
                    GeodeticToGauss()
                    xx = Px
                    yy = Py
                    '求地面坐标
                    .TextMatrix(i, 5) = Format(p + Kc * Val(xx) - Ks * Val(yy), "##0.000")
                    .TextMatrix(i, 6) = Format(Q + Kc * Val(yy) + Ks * Val(xx), "##0.000")
                    .TextMatrix(i, 7) = Format(DDH1(i) - Val(TextBoxDh.Text), "#0.000")
                    .TextMatrix(i, 8) = Codes(i)
                Next
            End If
            ' Geodetic to geodetic. Only ComboBox3 is checked before the loop, and ComboBox4 is
            ' checked inside it just before the first inverse projection.
            If RadioButton2.Checked = True And RadioButton4.Checked = True Then
                If ComboBox3.Text = "" Then
                    MsgBox("请设置中央子午线经度！ ", vbExclamation, "警告信息")
                    ComboBox3.Focus()
                    Exit Sub
                End If
                For i = 1 To n
                    BB1(i) = Val(.TextMatrix(i, 1))
                    LL1(i) = Val(.TextMatrix(i, 2))
                    DDH1(i) = Val(.TextMatrix(i, 3))
                    Codes(i) = .TextMatrix(i, 4)
                    KB = BB1(i)
                    KL = LL1(i)
                    ' Both ZBXitong calls run again for every point because the forward and
                    ' inverse projections share aa, e1 and jingdulo; without this call the second
                    ' point would be projected forward on the target ellipsoid left by the
                    ' previous inverse.
                    jingdulo = Val(ComboBox3.Text)
                    ZBXitong1()
                    GeodeticToGauss()
                    xx = Px
                    yy = Py
                    '求地面坐标
                    Px = p + Kc * Val(xx) - Ks * Val(yy)
                    Py = Q + Kc * Val(yy) + Ks * Val(xx)

                    If ComboBox4.Text = "" Then
                        MsgBox("请设置中央子午线经度！ ", vbExclamation, "警告信息")
                        ComboBox4.Focus()
                        Exit Sub
                    End If
                    jingdulo = Val(ComboBox4.Text)
                    ZBXitong2()
                    GaussToGeodetic()
                    .TextMatrix(i, 5) = Format(KB, "##0.000000000")
                    .TextMatrix(i, 6) = Format(KL, "##0.000000000")
                    .TextMatrix(i, 7) = Format(DDH1(i) - Val(TextBoxDh.Text), "#0.000")
                    .TextMatrix(i, 8) = Codes(i)
                Next
            End If
        End With
        Exit Sub
l0:
    End Sub

    ''' <summary>
    ''' Loads the source ellipsoid into aa, e1 and f1 by matching ComboBox1's text against the item
    ''' strings added in Load. Text that matches no Case leaves the previous values in place.
    ''' </summary>
    Public Sub ZBXitong1()
        Select Case ComboBox1.Text
            Case "1954年北京坐标系    (克拉索夫斯基椭球)"
                aa = 6378245.0
                e1 = 0.006693421622966
                f1 = 0.003352329869259135
            Case "1980西安坐标系      (1975年国际椭球)"
                aa = 6378140.0#
                e1 = 0.00669438499959
                f1 = 0.0033528131778969143
            Case "2000国家大地坐标系  (2000坐标系椭球)"
                aa = 6378137.0#
                e1 = 0.0066943800229008
                f1 = 0.003352810681182319
            Case "WGS-84坐标系        (WGS-84椭球)"
                aa = 6378137.0#
                e1 = 0.0066943799901413
                f1 = 0.0033528106647474805
            Case "自定义坐标系        (自定义椭球)"
                ' Val of an empty box gives 0, so a custom ellipsoid with no semi-major axis
                ' entered projects with aa = 0. e1 = 2f − f² comes from the entered 1/f.
                aa = Val(TextBoxa1.Text)
                e1 = 2 / Val(TextBoxf1.Text) - 1 / Val(TextBoxf1.Text) ^ 2
                f1 = 1.0! / Val(TextBoxf1.Text)
        End Select
    End Sub
    ''' <summary>
    ''' The same table for the target side, keyed on ComboBox2 and on the a2 and f2 boxes in the
    ''' custom case.
    ''' </summary>
    Public Sub ZBXitong2()
        Select Case ComboBox2.Text
            Case "1954年北京坐标系    (克拉索夫斯基椭球)"
                aa = 6378245.0
                e1 = 0.006693421622966
                f1 = 0.003352329869259135
            Case "1980西安坐标系      (1975年国际椭球)"
                aa = 6378140.0#
                e1 = 0.00669438499959
                f1 = 0.0033528131778969143
            Case "2000国家大地坐标系  (2000坐标系椭球)"
                aa = 6378137.0#
                e1 = 0.0066943800229008
                f1 = 0.003352810681182319
            Case "WGS-84坐标系        (WGS-84椭球)"
                aa = 6378137.0#
                e1 = 0.0066943799901413
                f1 = 0.0033528106647474805
            Case "自定义坐标系        (自定义椭球)"
                aa = Val(TextBoxa2.Text)
                e1 = 2 / Val(TextBoxf2.Text) - 1 / Val(TextBoxf2.Text) ^ 2
                f1 = 1.0! / Val(TextBoxf2.Text)
        End Select
    End Sub
    ''' <summary>
    ''' Forward Gauss–Krüger projection on the current ellipsoid. The meridian arc length to
    ''' latitude B is summed from a series in e1, and power series in the longitude difference add
    ''' the northing correction and the easting. Px gets the northing and Py the easting plus 500000
    ''' m, with no zone prefix.
    ''' </summary>
    Public Function GeodeticToGauss()
        '-----系数计算---------------------------------
        Dim A0, A2, A4, A6 As Double
        ' A0 to A6 are the meridian-arc series coefficients in powers of e1, the squared
        ' eccentricity, cut off after e1⁴.
        A0 = 1 + 3 * e1 / 4 + 45 * e1 ^ 2 / 64 + 350 * e1 ^ 3 / 512 + 11025 * e1 ^ 4 / 16384
        A2 = 3 * e1 / 4 + 60 * e1 ^ 2 / 64 + 525 * e1 ^ 3 / 512 + 17640 * e1 ^ 4 / 16384
        A4 = 15 * e1 ^ 2 / 64 + 210 * e1 ^ 3 / 512 + 8820 * e1 ^ 4 / 16384
        A6 = 35 * e1 ^ 3 / 512 + 2520 * e1 ^ 4 / 16384
        '------------正算公式计算------------------------
        Dim Ma As Double
        Dim Xs, Xa, Xb, Xc As Double
        Dim Bz, Lz, dl, u, v, t, Nr, w, e2 As Double
        Dim c2, c4, c3, c5, c1, c6 As Double
        ' Multiplying by aa(1 − e1) turns the coefficients into metres: Ma multiplies the latitude
        ' in radians, and Xs, Xa and Xb the sin 2B, sin 4B and sin 6B terms.
        Ma = aa * (1 - e1) * A0
        Xs = aa * (1 - e1) * A2 / 2
        Xa = aa * (1 - e1) * A4 / 4
        Xb = aa * (1 - e1) * A6 / 6
        '------度分秒换算为度----------
        Bz = PackedDmsToDegrees(KB)
        ' The grid's B and L values reach here unchanged through KB and KL and are read by
        ' PackedDmsToDegrees; the meridian from the combo goes through DegreesToPackedDmsTruncated
        ' before it is subtracted.
        Lz = PackedDmsToDegrees(KL)
        '---度换算为弧度-----
        dl = DegreesToRadiansObject(Lz - DegreesToPackedDmsTruncated(jingdulo))
        '---计算sinb.cosb,tanb-----------------
        u = Math.Sin(DegreesToRadiansObject(Bz))
        v = Math.Cos(DegreesToRadiansObject(Bz))
        t = Math.Tan(DegreesToRadiansObject(Bz))
        ' e2 is the second eccentricity squared, and w = e2·cos²B enters the higher-order terms.
        e2 = e1 / (1 - e1)
        w = e2 * v ^ 2
        '-------计算N-------------------------
        Nr = aa / Math.Sqrt(1 - e1 * u ^ 2)
        '-------计算公式-----------------------
        Xc = Ma * DegreesToRadiansObject(Bz) - Xs * Math.Sin(2 * DegreesToRadiansObject(Bz)) + Xa * Math.Sin(4 * DegreesToRadiansObject(Bz)) - Xb * Math.Sin(6 * DegreesToRadiansObject(Bz))
        ' c2, c4, c3, c5, c1 and c6 are the coefficients of l, l², l³, l⁴, l⁵ and l⁶ in that
        ' order. The odd powers build the easting and the even powers correct the northing.
        c2 = Nr * v
        c4 = Nr / 2 * t * v ^ 2
        c3 = Nr / 6 * (1 - t ^ 2 + w) * v ^ 3
        c5 = Nr / 24 * t * (5 - t ^ 2 + 9 * w + 4 * w ^ 2) * v ^ 4
        c1 = Nr / 120 * (5 - 18 * t ^ 2 + t ^ 4 + 14 * w - 58 * w * t ^ 2) * v ^ 5
        c6 = Nr / 720 * t * (61 - 58 * t ^ 2 + t ^ 4 + 270 * w - 330 * w * t ^ 2) * v ^ 6
        ' On the central meridian dl = 0, so Px is just the arc length Xc and Py is exactly
        ' 500000.
        Px = Xc + c4 * dl ^ 2 + c5 * dl ^ 4 + c6 * dl ^ 6
        Py = c2 * dl + c3 * dl ^ 3 + c1 * dl ^ 5 + 500000
    End Function
    ''' <summary>
    ''' Inverse projection. It reads Px, Py and the shared ellipsoid and meridian, and writes KB and
    ''' KL through DegreesToPackedDmsTruncated.
    ''' </summary>
    Public Function GaussToGeodetic()
        '------系数计算-----------------------
        Dim A0, A2, A4, A6 As Double
        ' These are the same arc coefficients as in GeodeticToGauss, recomputed from the e1
        ' currently in the field.
        A0 = 1 + 3 * e1 / 4 + 45 * e1 ^ 2 / 64 + 350 * e1 ^ 3 / 512 + 11025 * e1 ^ 4 / 16384
        A2 = 3 * e1 / 4 + 60 * e1 ^ 2 / 64 + 525 * e1 ^ 3 / 512 + 17640 * e1 ^ 4 / 16384
        A4 = 15 * e1 ^ 2 / 64 + 210 * e1 ^ 3 / 512 + 8820 * e1 ^ 4 / 16384
        A6 = 35 * e1 ^ 3 / 512 + 2520 * e1 ^ 4 / 16384
        Dim Ma As Double
        Dim Xs, Xa, Xb, Bf, Nf, tf, ep2, Bf1, Dy As Double
        Dim erro As Integer
        Ma = aa * (1 - e1) * A0
        Xs = aa * (1 - e1) * A2 / 2
        Xa = aa * (1 - e1) * A4 / 4
        Xb = aa * (1 - e1) * A6 / 6
        '---初值计算-----
        Bf = Px
        Dy = Py
        Dy = Dy - 500000
        ' The footpoint latitude Nf starts at 0 and is refined exactly six times with no
        ' convergence test. Each pass sets Nf to (Bf + Bf1)/Bfh, where Bf1 is the periodic part of
        ' the arc series at the current Nf and Bfh is Ma passed through DegreesToRadiansObject;
        ' subtracting and adding tf cancel each other.
        erro = 0
        Nf = 0
        Dim Bfh As Double
        Bfh = DegreesToRadiansObject(Ma)
        Do
            Bf1 = Xs * Math.Sin(2 * DegreesToRadiansObject(Nf)) - Xa * Math.Sin(4 * DegreesToRadiansObject(Nf)) + Xb * Math.Sin(6 * DegreesToRadiansObject(Nf))
            tf = Int(Nf)
            Nf = (Bf + Bf1) / Bfh - tf
            Nf = tf + Nf
            erro = erro + 1
        Loop Until erro = 6

        '-----------------------------
        '---计算sinBf,cosBf,tanBf-----------------
        Dim usf, vsf, tsf, nvf, Mf, Mfh, Nfh1, Nfh2, Nfh3, Nfh4, Nfh5, Nfh6, Brad, Lrad As Double
        usf = Math.Sin(DegreesToRadiansObject(Nf))
        vsf = Math.Cos(DegreesToRadiansObject(Nf))
        tsf = Math.Tan(DegreesToRadiansObject(Nf))
        ' ep2·cos²Bf, and the radii at the footpoint, Mfh for the prime vertical and Mf for the
        ' meridian, feed the inverse series.
        ep2 = e1 / (1 - e1)
        nvf = ep2 * vsf ^ 2
        '---计算Mf,Nf----
        Mfh = aa / Math.Sqrt(1 - e1 * usf ^ 2)
        Mf = aa * (1 - e1) / Math.Sqrt(((1 - e1 * usf ^ 2) ^ 3))
        '-------------------------------------
        Nfh1 = 1 / (Mfh * vsf)
        Nfh2 = tsf / (2 * Mf * Mfh)
        Nfh3 = (1 + 2 * tsf ^ 2 + nvf) / (6 * Mfh ^ 3 * vsf)
        Nfh4 = tsf * (5 + 3 * tsf ^ 2 + nvf - 9 * nvf * tsf ^ 2) / (24 * Mf * Mfh ^ 3)   '(19)式
        Nfh5 = (5 + 28 * tsf ^ 2 + 24 * tsf ^ 4 + 6 * nvf + 8 * nvf * tsf ^ 2) / (120 * Mfh ^ 5 * vsf)   '(20)式
        Nfh6 = tsf * (61 + 90 * tsf ^ 2 + 45 * tsf ^ 4) / (720 * Mf * Mfh ^ 5) '(21)式
        ' On the central meridian Dy = 0, so the latitude equals the footpoint latitude and the
        ' longitude difference is 0.
        Brad = DegreesToRadiansObject(Nf) - Nfh2 * Dy ^ 2 + Nfh4 * Dy ^ 4 - Nfh6 * Dy ^ 6
        Lrad = Nfh1 * Dy - Nfh3 * Dy ^ 3 + Nfh5 * Dy ^ 5
        KB = DegreesToPackedDmsTruncated(RadiansToDegreesObject(Brad) + 0.00000001)
        KL = DegreesToPackedDmsTruncated(RadiansToDegreesObject(Lrad) + fndeg(jingdulo) + 0.00000001)
    End Function

    ''' <summary>
    ''' Shades each even data row light grey from column 1 to the last column, leaving column 0 and
    ''' the odd rows unchanged; with three points only row 2 is shaded. The grid is passed
    ''' late-bound, and any object whose type name is not AxMSFlexGrid is ignored.
    ''' </summary>
    Sub SetRowColor(ByRef MSFlexGrid)
        Dim Row As Integer
        Dim MSFlexGridType
        MSFlexGridType = TypeName(MSFlexGrid)
        If StrConv(Trim(MSFlexGridType), vbUpperCase) <> "AXMSFLEXGRID" Then Exit Sub
        ' FillStyle 1 makes CellBackColor apply to the whole selected range from Col to ColSel
        ' instead of to the single current cell.
        MSFlexGrid.FillStyle = 1 'flexFillRepeat
        For Row = 1 To MSFlexGrid.Rows - 1
            MSFlexGrid.Row = Row
            If Row Mod 2 = 0 Then
                MSFlexGrid.Col = 1
                MSFlexGrid.ColSel = MSFlexGrid.Cols - 1
                MSFlexGrid.CellBackColor = Color.LightGray
            End If
        Next

    End Sub

    ''' <summary>
    ''' Writes the converted rows of AxMSFlexGrid2 as a tab-separated text file, with a header
    ''' chosen by the target radio button, and then opens the file in Notepad.
    ''' </summary>
    Private Sub ButtonSaveRTKJG_Click(sender As Object, e As EventArgs) Handles ButtonSaveRTKJG.Click
        SaveFileDialog1.Title = " 保存网络RTK计算成果文件"
        SaveFileDialog1.Filter = "文本文件(*.txt)|*.txt|数据文件(*.dat)|*.dat|所有文件(*.*)|*.*"
        SaveFileDialog1.FileName = ""
        Dim ResultStr As String = ""
        Dim pname(), ptCodes() As String
        Dim x(), y(), H() As Double

        With AxMSFlexGrid2
            n = .Rows - 1
            ReDim pname(n), x(n), y(n), H(n), ptCodes(n)
            ' Header and decimals follow the target radio group. Columns 5–7 convert to Double
            ' without Val, so nothing is saved while the last row has no conversion result.
            If .TextMatrix(n, 7) = "" Then
                MsgBox("请先进行坐标转换！ ", vbExclamation, "提示信息")
                Exit Sub
            End If
            ' Plane results keep three decimals for x, y and height.
            If RadioButton3.Checked = True Then
                ResultStr = "点名" & vbTab & vbTab & "坐标 x" & vbTab & vbTab & "坐标 y" & vbTab & vbTab & "正常高h" & vbTab & vbTab & "编码/备注" & vbNewLine
                ResultStr = ResultStr & StrDup(74, "-") & vbNewLine

                For i = 1 To n
                    pname(i) = .TextMatrix(i, 0)
                    x(i) = .TextMatrix(i, 5)
                    y(i) = .TextMatrix(i, 6)
                    H(i) = .TextMatrix(i, 7)
                    ptCodes(i) = .TextMatrix(i, 8)
                    ResultStr = ResultStr & pname(i) & vbTab & vbTab & Format(x(i), "#0.000") & vbTab & Format(y(i), "#0.000") & vbTab & Format(H(i), "#0.000") & vbTab & ptCodes(i) & vbNewLine
                Next

            End If
            ' Geodetic results keep nine decimals for B and L and three for the height.
            If RadioButton4.Checked = True Then
                ResultStr = "点名" & vbTab & vbTab & "纬度 B" & vbTab & vbTab & "经度 L" & vbTab & vbTab & "大地高H" & vbTab & vbTab & "编码/备注" & vbNewLine
                ResultStr = ResultStr & StrDup(74, "-") & vbNewLine

                For i = 1 To n
                    pname(i) = .TextMatrix(i, 0)
                    x(i) = .TextMatrix(i, 5)
                    y(i) = .TextMatrix(i, 6)
                    H(i) = .TextMatrix(i, 7)
                    ptCodes(i) = .TextMatrix(i, 8)
                    ResultStr = ResultStr & pname(i) & vbTab & vbTab & Format(x(i), "#0.000000000") & vbTab & Format(y(i), "#0.000000000") & vbTab & Format(H(i), "#0.000") & vbTab & ptCodes(i) & vbNewLine
                Next
            End If
        End With
        Dim RetVal As Double
        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' With append set to False, an existing file is replaced.
            My.Computer.FileSystem.WriteAllText(SaveFileDialog1.FileName, ResultStr, False)
            ' The path is wrapped in quotes so a path containing spaces reaches Notepad as one
            ' argument.
            RetVal = Shell("notepad.exe """ & SaveFileDialog1.FileName & """", vbNormalFocus)
        End If
    End Sub
End Class
