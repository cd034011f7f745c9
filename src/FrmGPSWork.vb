''' <summary>
''' Computes a GPS survey plan from the point count, setups per point and receiver count, filling
''' boxes for sessions and for total, independent, necessary and redundant baselines.
''' </summary>
Public Class FrmGPSWork

    ''' <summary>
    ''' Example: 10 points, 2 setups and 3 receivers give ceil(20/3)=7 sessions, 21 total, 14
    ''' independent, 9 necessary and 5 redundant baselines; later results reread earlier result
    ''' boxes.
    ''' </summary>
    Private Sub Btn_JiSuan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_JiSuan.Click
        On Error GoTo Err_Handle

        If TxtGPSPoints.Text = "" Then
            MsgBox("GPS点数不能为空！", MsgBoxStyle.Exclamation, "警告信息")
            TxtGPSPoints.Focus()
            Return
        ElseIf TxtStatN.Text = "" Then
            MsgBox("每点的设站次数！", MsgBoxStyle.Exclamation, "警告信息")
            TxtStatN.Focus()
            Return
        ElseIf TxtGPSN.Text = "" OrElse Val(TxtGPSN.Text) = 0 Then
            MsgBox("GPS接收机台数！", MsgBoxStyle.Exclamation, "警告信息")
            TxtGPSN.Focus()
            Return
        End If
        '时段数
        TxtC.Text = Math.Ceiling(Val(TxtGPSPoints.Text) * Val(TxtStatN.Text) / Val(TxtGPSN.Text))
        '总基线数
        TxtJzong.Text = Math.Round(Val(TxtC.Text) * Val(TxtGPSN.Text) * (Val(TxtGPSN.Text) - 1) / 2)
        '独立基线数
        TxtJduli.Text = Math.Round(Val(TxtC.Text) * (Val(TxtGPSN.Text) - 1))
        '必要基线数
        TxtJbiyao.Text = Math.Round(Val(TxtGPSPoints.Text) - 1)
        '多余基线数
        TxtJduoyu.Text = Math.Round(Val(TxtJduli.Text) - Val(TxtJbiyao.Text))

' Reached after success and on any runtime error, which ends the handler silently.
Err_Handle:

    End Sub

    Private Sub Btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Close.Click
        Me.Close()
    End Sub

End Class
