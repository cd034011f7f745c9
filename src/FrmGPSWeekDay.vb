''' <summary>
''' Shows the GPS week, the day of the week and the day of the year for the date chosen in the
''' calendar. The load handler and the calendar's date-change handler both copy the selected year,
''' month and day into the shared fields. They then call tianshu, which counts the days since 6
''' January 1980 and uses leap for the leap days. Any runtime error in either handler jumps to the
''' empty label and leaves the boxes unchanged.
''' </summary>
Public Class FrmGPSWeekDay
    Dim yearS As Integer    '定义yearS，manthS，dayS为全局变量
    Dim manthS As Integer
    Dim dayS As Integer

    ''' <summary>
    ''' 窗体打开同时显示当天时间所对应的GPS年积日和GPS周及天数
    ''' </summary>
    Private Sub FrmGPSWeekDay_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error GoTo lll
        yearS = MonthCalendar1.SelectionStart.Year
        manthS = MonthCalendar1.SelectionStart.Month
        dayS = MonthCalendar1.SelectionStart.Day
        ' tianshu gives the days since the GPS start: integer division gives the week and Mod
        ' gives the weekday, so 55 days gives week 7, day 6.
        TxtBoxWeek.Text = tianshu(yearS, manthS, dayS) \ 7  '周
        TxtBoxDay.Text = tianshu(yearS, manthS, dayS) Mod 7 '天
        TxtBoxNJR.Text = Format(MonthCalendar1.SelectionStart.DayOfYear, "000")    '年积日
        LblYear.Text = yearS & "年"
        Exit Sub
lll:

    End Sub

    ''' <summary>
    ''' 通过改变日期，自动计算GPS时间
    ''' </summary>
    Private Sub MonthCalendar1_DateChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MonthCalendar1.DateChanged
        On Error GoTo lll
        yearS = MonthCalendar1.SelectionStart.Year
        manthS = MonthCalendar1.SelectionStart.Month
        dayS = MonthCalendar1.SelectionStart.Day
        TxtBoxWeek.Text = tianshu(yearS, manthS, dayS) \ 7  '周
        TxtBoxDay.Text = tianshu(yearS, manthS, dayS) Mod 7 '天
        TxtBoxNJR.Text = Format(MonthCalendar1.SelectionStart.DayOfYear, "000") '年积日
        LblYear.Text = yearS & "年"
        Exit Sub
lll:

    End Sub

    ''' <summary>
    ''' 计算自1980年起到所给年份所有的闰年数量
    ''' </summary>
    Private Function leap(ByVal ye As Integer) As Integer
        Dim lpd As Integer = 0   '定义一个整形变量，用来记录闰年数量，再用此变量作为函数返回值
        ' Counts y itself too, so leap(1980) is 1, and any year before 1980 gives 0.
        While ye >= 1980       '对于ye年份，获取自1980年起到ye年的所有的闰年的数量
            If (ye Mod 4 = 0 And ye Mod 100 <> 0) Or ye Mod 400 = 0 Then lpd = lpd + 1
            ye = ye - 1
        End While
        leap = lpd  '函数返回值
    End Function

    ''' <summary>
    ''' 通过公历的年月日，计算自GPS时起点（1980年1月6日）起经历的天数
    ''' </summary>
    Private Function tianshu(ByVal y As Integer, ByVal m As Integer, ByVal d As Integer) As Integer
        Dim tS As Integer = 0
        tS = (y - 1980) * 365   '计算自公元1980年起到y年所经历的天数，累加到tS上

        tS = tS + d - 6     '加上当月的天数，再减去1980年1月6日之前的6天
        ' Worked example: 1 March 1980 gives 0+1-6=-5, plus one leap day is -4, plus 28 for
        ' February and 31 for January is 55.
        If m >= 3 Then      '如果本年的3月1号或以后，则1980年到今天之间所有的闰年都是有366天的，则在上面的基础上，再加上所有闰年的天数，即为闰年数量
            tS = tS + leap(y)
        Else                '如果今天在3/1之前，则今年闰年的2月29号还没有到，所以要在以上的基础上，再减去1天
            If (y Mod 4 = 0 And y Mod 100 <> 0) Or y Mod 400 = 0 Then  '如果今年是闰年，且在三月一号之前，则减去1
                tS = tS + leap(y) - 1
            Else                        '不是闰年则不减去1
                tS = tS + leap(y)
            End If
        End If

        '对于当月之前的所有月份，计算月份的天数，累加到总天数上
        For m = m - 1 To 1 Step -1
            If m = 1 Or m = 3 Or m = 5 Or m = 7 Or m = 8 Or m = 10 Then '1、3、5、7、8、10月份有31天
                tS = tS + 31
            ElseIf m = 4 Or m = 6 Or m = 9 Or m = 11 Then   '4、6、9、11月份有30天
                tS = tS + 30
            Else
                tS = tS + 28
            End If
        Next m
        tianshu = tS    '函数返回值
    End Function

    Private Sub Btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Close.Click

        Me.Close()
    End Sub

End Class
