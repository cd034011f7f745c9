Public Class FrmQiYaQiXiangCSTests
    <Fact>
    Public Sub 概略气压与气象参数计算()
        Dim f As New FrmQiYaQiXiangCS
        f.Show()
        For Each c In {({"0", "15", "1013.25", "760.00", "0.0"}), ({"1000", "20", "898.76", "674.12", "35.8"}),
                       ({"2500", "-5", "746.85", "560.18", "58.1"}), ({"", "15", "1013.25", "760.00", "0.0"})}
            f.TxtBoxH.Text = c(0)
            f.TxtBoxT.Text = c(1)
            f.Button1.PerformClick()
            Assert.Equal({c(2), c(3), c(4)}, {f.TxtBoxP.Text, f.TxtBoxMmHg.Text, f.TxtBoxDS.Text})
        Next
        f.Button2.PerformClick()
        Assert.Equal("", f.TxtBoxP.Text)
        f.Close()
    End Sub
End Class
