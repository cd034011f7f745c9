Public Class FrmDLZZJSTests
    <Fact>
    Public Sub 道路中桩计算()
        Dim f As New FrmDLZZJS
        f.Show()
        Dim g = f.AxMSFlexGrid1
        Dim stake = Function(r As Integer) g.TextMatrix(r, 0) & " " & g.TextMatrix(r, 1)
        f.TxtBoxA.Text = "30.1530"
        f.TxtBoxR.Text = "300"
        f.TxtBoxJD.Text = "K1+234.56"
        f.Btn_JiSuan.PerformClick()
        Assert.Equal("ZY K1+153.449933630938", g.TextMatrix(1, 0))
        Assert.Equal("QZ K1+232.666062218661", g.TextMatrix(6, 0))
        Assert.Equal("YZ K1+311.882190806384", g.TextMatrix(11, 0))
        Assert.Equal({"+160 6.55", "6.55", "0.07"}, {stake(2), g.TextMatrix(2, 3), g.TextMatrix(2, 4)})
        Assert.Equal("+180 26.55", stake(3))
        Assert.Equal({"+220 66.55", "66.01", "7.35"}, {stake(5), g.TextMatrix(5, 3), g.TextMatrix(5, 4)})
        Assert.Equal("+240 71.88", stake(7))
        Assert.Equal("+300 11.88", stake(10))

        ' With spirals: ZH, +160, HY, +180..+220, QZ, +240..+280, YH, +300, +320, HZ.
        f.CheckBox1.Checked = True
        f.TxtBoxV.Text = "60"
        f.Btn_JiSuan.PerformClick()
        Assert.Equal("ZH K1+140.826828151426", g.TextMatrix(1, 0))
        Assert.Equal("HZ K1+324.459085326872", g.TextMatrix(14, 0))
        Assert.Equal("+160 19.17", stake(2))
        Assert.Equal("+300 24.46", stake(12))
        Assert.Equal("+320 4.46", stake(13))
        ' Li from ZH before QZ and from HZ after it (lines 210 and 217).
        Assert.Equal("+180 39.17", stake(4))
        Assert.Equal("+240 84.46", stake(8))
        f.Close()
    End Sub

    <Fact>
    Public Sub 末桩取YZ之前的20米整倍数()
        Dim f As New FrmDLZZJS
        f.Show()
        Dim g = f.AxMSFlexGrid1
        f.TxtBoxA.Text = "12.3456"
        f.TxtBoxR.Text = "800"
        f.TxtBoxJD.Text = "K3+132.214"
        f.Btn_JiSuan.PerformClick()
        Assert.StartsWith("YZ K3+219.69", g.TextMatrix(g.Rows - 1, 0))
        Assert.Equal({"+200", "19.70", "19.70", "0.24"}, {g.TextMatrix(g.Rows - 2, 0), g.TextMatrix(g.Rows - 2, 1), g.TextMatrix(g.Rows - 2, 3), g.TextMatrix(g.Rows - 2, 4)})
        f.Close()
    End Sub

    <Fact>
    Public Sub 重新计算不留上次的数值()
        Dim f As New FrmDLZZJS
        f.Show()
        Dim g = f.AxMSFlexGrid1
        f.TxtBoxA.Text = "30.1530"
        f.TxtBoxR.Text = "300"
        f.TxtBoxJD.Text = "K1+234.56"
        f.CheckBox1.Checked = True
        f.TxtBoxV.Text = "60"
        f.Btn_JiSuan.PerformClick()
        ' The plain curve's QZ row (6) was a spiral run's stake row; only its 桩号 is written.
        f.CheckBox1.Checked = False
        f.Btn_JiSuan.PerformClick()
        Assert.Equal({"QZ K1+232.666062218661", "", "", "", ""}, Enumerable.Range(0, 5).Select(Function(c) g.TextMatrix(6, c)).ToArray())
        f.Close()
    End Sub

    <Fact>
    Public Sub 缓和曲线的圆曲线桩()
        Dim f As New FrmDLZZJS
        f.Show()
        Dim g = f.AxMSFlexGrid1
        Dim row = Function(r As Integer) String.Join(" ", Enumerable.Range(0, 5).Where(Function(c) c <> 2).Select(Function(c) g.TextMatrix(r, c)))
        f.TxtBoxA.Text = "45"
        f.TxtBoxR.Text = "500"
        f.TxtBoxJD.Text = "K2+500"
        f.CheckBox1.Checked = True
        f.TxtBoxV.Text = "80"
        f.Btn_JiSuan.PerformClick()
        Dim rows = Enumerable.Range(1, g.Rows - 1).Select(row).ToList()
        ' Li from ZH before QZ, from HZ after it; X = R sin φ + t, Y = R(1 - cos φ) + Beta0.
        Assert.Contains("+400 125.07 124.25 11.54", rows)
        Assert.Contains("+600 103.47 103.05 7.41", rows)
        f.Close()
    End Sub
End Class
