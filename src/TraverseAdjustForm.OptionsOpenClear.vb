' Handles the traverse form's grade combo boxes, loading an observation file, and clearing the
' input boxes. Choosing an angle error in any of the three grade combo boxes sets the shared
' _gradeName and _precisionDenominator fields and shows the grade in that box's label, so the most
' recent change wins. Opening a file fills the boxes numbered 2 line by line from a GB2312 text
' file, and putting the file's angle error into ComboBox2CS also runs the grade lookup. The clear
' buttons blank text boxes only, so the grade fields keep their last values.
Imports System.IO
Imports System.Text

Partial Public Class TraverseAdjustForm
    Inherits System.Windows.Forms.Form

    '观测文件存取路径

#Region "控件事件"

    Private Sub ComboBox2CS_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2CS.TextChanged
        ' The text is converted to a number with Val before comparing, so "5" and "5.0" both pick
        ' the same grade, and empty or non-numeric text reads as 0. Each angle error in seconds
        ' maps to a grade and a required relative precision of 1/_precisionDenominator (for
        ' example 5 gives 1/14000). Any other value falls to 等外导线 at 1/1000.
        If Val(ComboBox2CS.Text) = 1.5 Then
            _gradeName = "三等导线"
            _precisionDenominator = 60000
        ElseIf Val(ComboBox2CS.Text) = 2.5 Then
            _gradeName = "四等导线"
            _precisionDenominator = 40000
        ElseIf Val(ComboBox2CS.Text) = 5 Then
            _gradeName = "一级导线"
            _precisionDenominator = 14000
        ElseIf Val(ComboBox2CS.Text) = 8 Then
            _gradeName = "二级导线"
            _precisionDenominator = 10000
        ElseIf Val(ComboBox2CS.Text) = 12 Then
            _gradeName = "三级导线"
            _precisionDenominator = 6000
        ElseIf Val(ComboBox2CS.Text) = 20 Then
            _gradeName = "一级图根导线"
            _precisionDenominator = 4000
        ElseIf Val(ComboBox2CS.Text) = 30 Then
            _gradeName = "二级图根导线"
            _precisionDenominator = 2000
        Else
            _gradeName = "等外导线"
            _precisionDenominator = 1000
        End If
        ' Only the label beside ComboBox2CS changes here, although the two fields set above are
        ' shared with the other two combo boxes.
        Label2DJ.Text = _gradeName
    End Sub
    ''' <summary>
    ''' Uses the same table as ComboBox2CS for ComboBox3CS and ComboBox1CS (the sender), but writes
    ''' the same _gradeName and _precisionDenominator fields, so whichever box changed last decides them.
    ''' </summary>
    Private Sub ComboBox3CS_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox3CS.TextChanged, ComboBox1CS.TextChanged
        ' sender is declared as Object, so sender.Text is resolved by late binding at run time;
        ' this works for both combo boxes that this handler is wired to.
        If Val(sender.Text) = 1.5 Then
            _gradeName = "三等导线"
            _precisionDenominator = 60000
        ElseIf Val(sender.Text) = 2.5 Then
            _gradeName = "四等导线"
            _precisionDenominator = 40000
        ElseIf Val(sender.Text) = 5 Then
            _gradeName = "一级导线"
            _precisionDenominator = 14000
        ElseIf Val(sender.Text) = 8 Then
            _gradeName = "二级导线"
            _precisionDenominator = 10000
        ElseIf Val(sender.Text) = 12 Then
            _gradeName = "三级导线"
            _precisionDenominator = 6000
        ElseIf Val(sender.Text) = 20 Then
            _gradeName = "一级图根导线"
            _precisionDenominator = 4000
        ElseIf Val(sender.Text) = 30 Then
            _gradeName = "二级图根导线"
            _precisionDenominator = 2000
        Else
            _gradeName = "等外导线"
            _precisionDenominator = 1000
        End If
        ' ComboBox3CS is the only other sender this handler is wired to, so the Else branch always
        ' updates Label3DJ.
        If sender Is ComboBox1CS Then Label1DJ.Text = _gradeName Else Label3DJ.Text = _gradeName
    End Sub

    Private Sub Button2Open_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2Open.Click
        '打开无定向导线观测文件
        Dim str As String
        ' The dialog is set up again on each click, and FileName is blanked so the previous choice
        ' is not preselected.
        With OpenFileDialog1
            .Title = " 请选择无定向导线观测文件"
            .Filter = "文本文件(*.txt)|*.txt|数据文件(*.dat)|*.dat|所有文件(*.*)|*.*"
            .FilterIndex = 1       '缺省使用第一种过滤器 
            .ReadOnlyChecked = False        '只读选项默认不选中 
            .RestoreDirectory = True       '再次打开OpenFileDialog时原来目录不变
            .FileName = ""
            If .ShowDialog = DialogResult.OK Then
                ' FilePath and FileName are form fields, so they keep the chosen file after this
                ' handler returns.
                FilePath = Path.GetDirectoryName(.FileName)   '获得文件的路径
                FileName = .FileName       '获得文件的名字 
                Dim sR As StreamReader = Nothing
                Try
                    ' Text is decoded as GB2312 so Chinese names read correctly; a file saved in
                    ' another encoding gives garbled text rather than an error.
                    sR = New StreamReader(FileName, System.Text.Encoding.GetEncoding("gb2312"))
                    TextBox2DXName.Text = sR.ReadLine '读取导线名称
                    TextBox2JSZ.Text = sR.ReadLine  '读取计算者
                    ' The third line holds three comma-separated values: N, P and the angle error.
                    ' If it has fewer fields, indexing throws, and the catch below handles it.
                    sLine = Split(sR.ReadLine, ",") '读取导线
                    TextBox2N.Text = sLine(0)
                    TextBox2P.Text = sLine(1)
                    ' Assigning the text raises ComboBox2CS_TextChanged, so the grade and
                    ' precision fields follow the file's angle error.
                    ComboBox2CS.Text = sLine(2)
                    sLine = Split(sR.ReadLine, ",") '读取起算点
                    TextBox2A.Text = sLine(0)
                    ' Val takes the leading number and returns 0 for non-numeric text, so a bad
                    ' coordinate becomes 0 instead of raising an error.
                    TextBox2AX.Text = Val(sLine(1))
                    TextBox2AY.Text = Val(sLine(2))
                    TextBox2AH.Text = Val(sLine(3))
                    ' The second known point uses the same name,X,Y,H layout.
                    sLine = Split(sR.ReadLine, ",") '读取起算点
                    TextBox2B.Text = sLine(0)
                    TextBox2BX.Text = Val(sLine(1))
                    TextBox2BY.Text = Val(sLine(2))
                    TextBox2BH.Text = Val(sLine(3))
                    TextBox2PN.Text = ""
                    ' N decides how many raw lines are copied. With N = 3, three lines are added,
                    ' each followed by a line break. The read after the loop then adds a fourth
                    ' line with no trailing break. The field _pointIndex serves as the loop
                    ' counter.
                    _pointCount = Val(TextBox2N.Text)
                    For _pointIndex = 1 To _pointCount
                        str = sR.ReadLine
                        TextBox2PN.Text += str + vbCrLf
                    Next
                    str = sR.ReadLine
                    TextBox2PN.Text += str
                    sR.Close()
                Catch ex As Exception
                    ' The reader is closed on failure as well. Boxes filled before the failing
                    ' line keep their new values.
                    If sR IsNot Nothing Then sR.Close()
                    MessageBox.Show(ex.Message, "错误提示", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            Else
                ' Cancelling the dialog leaves every box and field unchanged.
                Exit Sub
            End If
        End With
    End Sub
    Private Sub Button2Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2Close.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Only text boxes are blanked. The combo boxes, grade labels and grade fields stay as they
    ''' were.
    ''' </summary>
    Private Sub Button1Clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1Clear.Click
        TextBox1DXName.Text = ""
        TextBox1JSZ.Text = ""
        TextBox1N.Text = ""
        TextBox1P.Text = ""
        TextBox1A.Text = ""
        TextBox1AX.Text = ""
        TextBox1AY.Text = ""
        TextBox1AH.Text = ""
        TextBox1B.Text = ""
        TextBox1BX.Text = ""
        TextBox1BY.Text = ""
        TextBox1PN.Text = ""
    End Sub
    Private Sub Button2Clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2Clear.Click
        TextBox2DXName.Text = ""
        TextBox2JSZ.Text = ""
        TextBox2N.Text = ""
        TextBox2P.Text = ""
        TextBox2A.Text = ""
        TextBox2AX.Text = ""
        TextBox2AY.Text = ""
        TextBox2AH.Text = ""
        TextBox2B.Text = ""
        TextBox2BX.Text = ""
        TextBox2BY.Text = ""
        TextBox2BH.Text = ""
        TextBox2PN.Text = ""
    End Sub
    ''' <summary>
    ''' Set 3 also has points C and D, which have X and Y boxes but no H box, and they are cleared
    ''' here too.
    ''' </summary>
    Private Sub Button3Clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3Clear.Click
        TextBox3DXName.Text = ""
        TextBox3JSZ.Text = ""
        TextBox3N.Text = ""
        TextBox3P.Text = ""
        TextBox3A.Text = ""
        TextBox3AX.Text = ""
        TextBox3AY.Text = ""
        TextBox3AH.Text = ""
        TextBox3B.Text = ""
        TextBox3BX.Text = ""
        TextBox3BY.Text = ""
        TextBox3BH.Text = ""
        TextBox3C.Text = ""
        TextBox3CX.Text = ""
        TextBox3CY.Text = ""
        TextBox3D.Text = ""
        TextBox3DX.Text = ""
        TextBox3DY.Text = ""
        TextBox3PN.Text = ""
    End Sub
#End Region
End Class
