Public Class AreaCalculatorFormTests
    <Fact>
    Public Sub 解析面积计算()
        Dim file = TestFiles.Write("area.txt", "J1,3381000,501000", "J2,3381000,501100", "J3,3380900,501100")
        Dim f As New AreaCalculatorForm
        f.Show()
        Using d As New Dialogs(file)
            f.ButtonOpen.PerformClick()
        End Using
        Assert.Equal("J3", f.AxMSFlexGrid1.TextMatrix(3, 1))
        f.ButtonJS.PerformClick()
        Assert.Contains("5000.000 平方米", f.TxtBoxMJJG.Text)
        f.Close()
    End Sub
End Class
