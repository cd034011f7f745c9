''' <summary>
''' Per-axis scale factors and an offset are derived between an actual and a theoretical coordinate
''' system, each given by a lower-left and an upper-right point. Form-level Double fields carry
''' state between the button handlers. Button1 and Button2 compute each system's increments, Button3
''' divides theory by actual increment, and Button4 offsets an entered point from the theory
''' lower-left corner. Button4 relies on Lx1/Ly1, which only Button2 sets, so they stay zero until
''' Button2 has run.
''' </summary>
Public Class FrmDXCSJS
    ''实际坐标变量声明
    Dim Sx1, Sy1, Sx2, Sy2, Sdx, Sdy As Double ''左下角、右上角、增量
    ''理论坐标变量声明
    Dim Lx1, Ly1, Lx2, Ly2, ldx, ldy As Double ''左下角、右上角、增量
    ''比例参数变量声明
    Dim ex, ey As Double ''X、Y比例

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Me.Close() ''关闭
    End Sub

    ''' <summary>
    ''' Only the text boxes are cleared; the fields keep their last values, so Button4 still uses
    ''' the previous Lx1/Ly1.
    ''' </summary>
    Private Sub Button5_Click(sender As System.Object, e As System.EventArgs) Handles Button5.Click
        ''清除
        ActualX1Box.Text = "" : TxtBoxTsy1.Text = "" : ActualX2Box.Text = "" : TxtBoxTsy2.Text = ""
        ActualDeltaXBox.Text = "" : TxtBoxTsdy.Text = ""
        TheoryX1Box.Text = "" : TxtBoxTLy1.Text = "" : TheoryX2Box.Text = "" : TxtBoxTLy2.Text = ""
        TxtBoxTLdx.Text = "" : TxtBoxTLdy.Text = ""
        TxtBoxTex.Text = "" : TxtBoxTey.Text = ""
        ShiftInputXBox.Text = "" : TxtBoxTzy1.Text = ""
        ShiftXBox.Text = "" : TxtBoxTzy.Text = ""
    End Sub

    ''计算位移参数
    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        ' These locals shadow the form-level scale fields, so computing the offset leaves the
        ' scale values untouched.
        Dim ex, ey As Double
        ex = Val(ShiftInputXBox.Text)
        ey = Val(TxtBoxTzy1.Text)
        ''内部处理
        Dim tx, ty As Double
        ' For example, Lx1 = 100 and an entered X of 98.5 give 1.500.
        tx = Lx1 - ex
        ty = Ly1 - ey
        ShiftXBox.Text = Format(tx, "###0.000")
        TxtBoxTzy.Text = Format(ty, "###0.000")
    End Sub

    ''计算比例参数
    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        ' Increments are reread from the boxes, so edited values win; Val turns non-numeric text
        ' into 0.
        ldx = Val(TxtBoxTLdx.Text)
        ldy = Val(TxtBoxTLdy.Text)
        Sdx = Val(ActualDeltaXBox.Text)
        Sdy = Val(TxtBoxTsdy.Text)
        ' Only the actual increments are checked, since they are the divisors; a zero theory
        ' increment yields a zero scale.
        If Sdx = 0 Or Sdy = 0 Then
            MessageBox.Show(Me, "请先完成【实际坐标】与【理论坐标】两项计算！ ", "提示信息", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            ' For example, ldx = 200 and Sdx = 199.8 give about 1.001001001001.
            ex = ldx / Sdx
            ey = ldy / Sdy
            TxtBoxTex.Text = Format(ex, "###0.00000000000000")
            TxtBoxTey.Text = Format(ey, "###0.00000000000000")
        End If
    End Sub

    ''计算理论坐标增量
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Lx1 = Val(TheoryX1Box.Text)
        Ly1 = Val(TxtBoxTLy1.Text)
        Lx2 = Val(TheoryX2Box.Text)
        Ly2 = Val(TxtBoxTLy2.Text)
        ''内部处理
        ldx = Lx2 - Lx1
        ldy = Ly2 - Ly1
        TxtBoxTLdx.Text = Format(ldx, "###0.000")
        TxtBoxTLdy.Text = Format(ldy, "###0.000")
    End Sub

    ''计算实际坐标增量
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Sx1 = Val(ActualX1Box.Text)
        Sy1 = Val(TxtBoxTsy1.Text)
        Sx2 = Val(ActualX2Box.Text)
        Sy2 = Val(TxtBoxTsy2.Text)
        ''内部处理
        Sdx = Sx2 - Sx1
        Sdy = Sy2 - Sy1
        ActualDeltaXBox.Text = Format(Sdx, "###0.000")
        TxtBoxTsdy.Text = Format(Sdy, "###0.000")
    End Sub
    
End Class
