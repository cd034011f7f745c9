Public Class FrmGPSWeekDayTests
    <Fact>
    Public Sub GPS周与年积日计算()
        Dim f As New FrmGPSWeekDay
        f.Show()
        f.MonthCalendar1.SetDate(New Date(2024, 3, 1))
        Assert.Equal({"2303", "5", "061", "2024年"}, {f.TxtBoxWeek.Text, f.TxtBoxDay.Text, f.TxtBoxNJR.Text, f.LblYear.Text})
        f.Close()
    End Sub
End Class
