Public Class FrmDXCSJSTests
    <Fact>
    Public Sub 定向参数计算()
        Dim f As New FrmDXCSJS
        f.Show()
        f.ActualX1Box.Text = "12.345" : f.TxtBoxTsy1.Text = "8.765"
        f.ActualX2Box.Text = "512.145" : f.TxtBoxTsy2.Text = "508.965"
        f.Button1.PerformClick()
        Assert.Equal({"499.800", "500.200"}, {f.ActualDeltaXBox.Text, f.TxtBoxTsdy.Text})
        f.TheoryX1Box.Text = "3378000" : f.TxtBoxTLy1.Text = "512000"
        f.TheoryX2Box.Text = "3378500" : f.TxtBoxTLy2.Text = "512500"
        f.Button2.PerformClick()
        Assert.Equal({"500.000", "500.000"}, {f.TxtBoxTLdx.Text, f.TxtBoxTLdy.Text})
        f.Button3.PerformClick()
        Assert.Equal({"1.00040016006403", "0.99960015993603"}, {f.TxtBoxTex.Text, f.TxtBoxTey.Text})
        f.ShiftInputXBox.Text = "12.345" : f.TxtBoxTzy1.Text = "8.765"
        f.Button4.PerformClick()
        Assert.Equal({"3377987.655", "511991.235"}, {f.ShiftXBox.Text, f.TxtBoxTzy.Text})
        f.Close()
    End Sub
End Class
