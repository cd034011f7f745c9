' Checks a level's i angle from two sight distances and four staff readings, then reports the
' height differences, the angle in seconds, corrected readings and a pass or fail verdict.
' ButtonJiSuan_Click checks the text boxes, computes every value and writes it to the result
' labels; on an exception it calls ButtonClear_Click to blank both inputs and results. Load blanks
' only the results. The TextChanged handlers pass focus from D1 through D2, a1, b1, a2 and b2 to
' the compute button, so readings can be typed without Tab.
Option Explicit On
Public Class CollimationForm

    '――――――――――――i角检校――――――――――――
    '　　　　　　　　D1――仪器距近标尺的距离　　　|
    '　　　　　　　　D2――仪器距远标尺的距离　　　|
    '　　　　　　　　h1 、h2分别为在后尺、前尺读得的高差。|
    '└──────────────────────────┘
    Private Sub ButtonJiSuan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonJiSuan.Click
        Dim b, b1, b2, a, a1, a2, H1, H2, h, d, D1, D2 As Double
        Dim i, ROH As Double
        Try
            ROH = 206265  '定义常量
            ' Each check exits before any parsing. Val reads only a leading number, so text such
            ' as abc is not rejected here and becomes 0 instead of throwing.
            If TextBoxD1.Text = "" Then
                MsgBox("近标尺距离读数不能为空！", vbExclamation, "警告信息")
                TextBoxD1.Focus()
                Exit Sub
            End If
            If TextBoxD2.Text = "" Then
                MsgBox("远标尺距离读数不能为空！", MsgBoxStyle.Exclamation, "警告信息")
                TextBoxD2.Focus()
                Exit Sub
            End If
            If TextBoxa1.Text = "" Or TextBoxb1.Text = "" Or TextBoxa2.Text = "" Or TextBoxb2.Text = "" Then
                MsgBox("标尺读数不能为空！", MsgBoxStyle.Exclamation, "警告信息")
                TextBoxa1.Focus()
                Exit Sub
            End If
            D1 = Val(TextBoxD1.Text)
            D2 = Val(TextBoxD2.Text)
            If D2 = D1 Then
                MsgBox("远标尺距离不能等于近标尺距离！", MsgBoxStyle.Exclamation, "警告信息")
                TextBoxD2.Focus()
                Exit Sub
            End If
            ' Height difference of the near setup: a1=1500 and b1=1400 give H1=100; with H2=104
            ' the half difference h below is 2, the value used in the worked example further down.
            H1 = Val(TextBoxa1.Text) - Val(TextBoxb1.Text)
            H2 = Val(TextBoxa2.Text) - Val(TextBoxb2.Text)

            LabelH1.Text = H1
            LabelH2.Text = H2

            h = (H2 - H1) / 2
            ' The 0.001 scales mm of h over metres of D. With D1=10, D2=40 and h=2: 2*206265/30 =
            ' 13751, minus 0.00000161*50, times 0.001 gives about 13.8 seconds. D2 equal to D1 is
            ' stopped above, since Double division would give Infinity or NaN and throw nothing.
            i = (h * ROH / (D2 - D1) - 0.00000161 * (D1 + D2)) * 0.001
            LabelDH.Text = Format((h), "##0.0") & " 毫米"
            Labeli.Text = Format((i), "##0.0") & " 秒"
            '检校值
            a2 = Val(TextBoxa2.Text)
            b2 = Val(TextBoxb2.Text)
            ' The corrected readings scale h by each distance over the gap D2-D1. With D1=10,
            ' D2=40, h=2 and a2=1520, a = 1520 - 2*40/30, about 1517.3, and b is b2 - 2*10/30,
            ' about b2 - 0.7.
            a = a2 - h * (D2 / (D2 - D1)) 'a2'
            b = b2 - h * (D1 / (D2 - D1)) 'b2'
            Labela.Text = Format((a), "#0.0")
            Labelb.Text = Format((b), "#0.0")

            'i 角应该　<=20  ---> 所以i 角大于20 秒时，超限。
            If Math.Abs(i) > 20 Then
                LabelJG.Text = "i 角超限，请检校！  "
                LabelJG.ForeColor = Color.Red
                MsgBox("i 角 > 20，超限，请检校！  ", MsgBoxStyle.Critical, "超限警告")
                Exit Sub
            End If
            'i 角符合要求时
            LabelJG.Text = "符合要求，可以使用！  "
            LabelJG.ForeColor = Color.Green
            MsgBox("符合要求，可以使用！  ", MsgBoxStyle.Information, "i 角合格")

        Catch ex As Exception
            MessageBox.Show(ex.Message, "错误信息", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ButtonClear_Click(sender, e)
            Exit Sub
        End Try
    End Sub
    Private Sub ButtonClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClear.Click
        TextBoxD1.Text = ""
        TextBoxD2.Text = ""
        TextBoxa1.Text = ""
        TextBoxb1.Text = ""
        TextBoxa2.Text = ""
        TextBoxb2.Text = ""
        LabelH1.Text = ""
        LabelH2.Text = ""
        LabelDH.Text = ""
        Labeli.Text = ""
        Labela.Text = ""
        Labelb.Text = ""
        LabelJG.Text = ""
    End Sub


    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Blanks only the result labels and leaves the input boxes as they start.
    ''' </summary>
    Private Sub CollimationForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LabelH1.Text = ""
        LabelH2.Text = ""
        LabelDH.Text = ""
        Labeli.Text = ""
        Labela.Text = ""
        Labelb.Text = ""
        LabelJG.Text = ""
    End Sub

    ''' <summary>
    ''' Focus jumps only when the length becomes exactly 2, so a pasted longer value or a
    ''' three-digit distance stays in this box until the user moves on.
    ''' </summary>
    Private Sub TextBoxD1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxD1.TextChanged
        If Len(TextBoxD1.Text) = 2 Then
            TextBoxD2.Focus()
        End If
    End Sub

    Private Sub TextBoxD2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxD2.TextChanged
        If Len(TextBoxD2.Text) = 2 Then
            TextBoxa1.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Staff readings pass focus on after four characters: a1 to b1 here, then b1 to a2, a2 to b2,
    ''' and b2 to the compute button.
    ''' </summary>
    Private Sub TextBoxa1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxa1.TextChanged
        If Len(TextBoxa1.Text) = 4 Then
            TextBoxb1.Focus()
        End If
    End Sub

    Private Sub TextBoxb1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxb1.TextChanged
        If Len(TextBoxb1.Text) = 4 Then
            TextBoxa2.Focus()
        End If
    End Sub

    Private Sub TextBoxa2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxa2.TextChanged
        If Len(TextBoxa2.Text) = 4 Then
            TextBoxb2.Focus()
        End If
    End Sub

    Private Sub TextBoxb2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxb2.TextChanged
        If Len(TextBoxb2.Text) = 4 Then
            ButtonJiSuan.Focus()
        End If
    End Sub
End Class
