Imports Microsoft.Win32
Module Module2
    ''' <summary>
    ''' This is read once at module load from the current user's display settings, and is 96,
    ''' the standard setting, where the value is missing.
    ''' </summary>
    Public DPIValue As String = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Control Panel\Desktop\WindowMetrics", "AppliedDPI", 96)
    ''' <summary>
    ''' Example: 96 DPI gives 1440/96/15 = 1, and 120 DPI gives 0.8.
    ''' </summary>
    Public DPIRatio As Double = 1440 / DPIValue / (15) '20160923-1440为标准屏幕分辨率


    Public Sub CenterForm(ByVal TheForm As Form)
        Dim er As System.Drawing.Rectangle
        er = System.Windows.Forms.Screen.GetBounds(TheForm)
        ' An MDI child is placed in its parent's client area, whose origin is not the screen's.
        If TheForm.IsMdiChild Then er.Location = Point.Empty
        TheForm.Left = er.Left + (er.Width - TheForm.Width) / 2
        TheForm.Top = er.Top + (er.Height - TheForm.Height) / 2
    End Sub


    Sub ResizeInit(ByVal FormName As Form)
        Dim ScreenWidth As Long
        Dim ScreenHeigh As Long
        Dim StandardWidth As Long
        Dim StandardHeigh As Long
        Dim ScaleWidth As Double
        Dim ScaleHeigh As Double

        ScreenWidth = My.Computer.Screen.WorkingArea.Size.Width
        ScreenHeigh = My.Computer.Screen.WorkingArea.Size.Height

        ' Forms are sized for a 1920x1080 reference.
        StandardWidth = 1920
        StandardHeigh = 1080

        ' Capping keeps each scale at most 1, so a form never grows.
        If ScreenWidth > StandardWidth Then ScreenWidth = StandardWidth
        If ScreenHeigh > StandardHeigh Then ScreenHeigh = StandardHeigh

        ScaleWidth = ScreenWidth / StandardWidth
        ScaleHeigh = ScreenHeigh / StandardHeigh

        FormName.Width = FormName.Width * ScaleWidth
        FormName.Height = FormName.Height * ScaleHeigh
    End Sub

End Module
