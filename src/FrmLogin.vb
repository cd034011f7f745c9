' Counts launches in the user's registry settings and ends the program once 30 have been recorded.
' Otherwise the Load handler increments and saves the count, and the timer moves the progress bar
' one step per tick. At 100 the timer hides this form and shows MDIForm.
Option Strict Off
Option Explicit On

Public Class FrmLogin
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        On Error GoTo Err_
10:
        ' Starting from 0, the bar reaches 100 after 100 ticks.
        ProgressBar1.Value = ProgressBar1.Value + 1

20:
        If (ProgressBar1.Value = 100) Then
30:
            ' Disabling the timer first stops later ticks from pushing the value past 100.
            Timer1.Enabled = False
40:
            Me.Hide()
50:
            MDIForm.Show()
60:      Exit Sub
        End If
' Any error in a tick is dropped and the handler returns.
Err_:
    End Sub

    Private Sub FrmLogin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '本过程共调用4个函数
        'ChDir(Application.StartupPath)：-----Application.StartupPath 是自带的函数，ChDir()是VB自己的，用来改变工作路径
        'ResizeInit(Me)  =====  自定义函数，窗口自适应分辨率调整，在公用模块
        ' CenterForm(Me)  ===== 自定义函数，窗口居中
        'GetSetting("Registry Duster", "RegData", "UseNum", 0)  =====  VB自带函数，读取注册表信息


        On Error GoTo Err_

10:
        ChDir(Application.StartupPath)
20:
        ResizeInit(Me)
30:
        CenterForm(Me)

40:     Dim RegData As Long = CLng(GetSetting("Registry Duster", "RegData", "UseNum", 0))       '定义变量
50:       If RegData >= 30 Then    '试用满30次后关闭试用
143:              Timer1.Enabled = False
142:              MsgBox("    您的试用次数已满，如果您继续使用本软件，请与软件作者联系！" & vbCrLf & vbCrLf & "    联系电话：13800000000（微信同号），QQ：10000000", MsgBoxStyle.Exclamation, "温馨提示")
141:              End
70:          End If
80:          RegData = RegData + 1
            ' A missing setting reads as 0, so the first run shows 1. A stored 29 becomes 30 and
            ' is saved, so the next load ends the program.
            LabelINFO.Text = "这是您第 " & RegData & " 次试用，如果正常使用本系统，请与作者联系！"
90:          SaveSetting("Registry Duster", "RegData", "UseNum", RegData)

        Exit Sub
Err_:
      ' Any load error restores the startup folder, shows the message and ends the program.
      ChDir(Application.StartupPath)
        MsgBox(" 系统启动时出现错误！ ", MsgBoxStyle.Critical, "错误警告")
        End
End Sub
End Class
