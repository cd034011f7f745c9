Public Class FrmRTKZBZHTests
    <Fact>
    Public Sub RTK手簿观测数据坐标转换()
        Dim common = TestFiles.Write("common.txt", "G01,31.501234567,117.101234567,45.678,3523696.596,517100.031,33.337",
            "G02,31.553456789,117.183456789,52.345,3533648.886,530279.045,39.994", "G03,31.452345678,117.252345678,38.912,3514860.280,541091.022,26.569")
        Dim obs = TestFiles.Write("obs.txt", "T01,31.512345678,117.153456789,47.321,tree", "T02,31.484512345,117.223456789,41.005,wall")
        Dim dir = TestFiles.NewFolder()
        Dim f As New FrmRTKZBZH
        f.Show()
        f.ComboBox3.Text = "117"
        Using d As New Dialogs(common)
            f.ButtonOpen1.PerformClick()
        End Using
        f.ButtonJiSuanCS.PerformClick()
        Assert.Equal({"-34.88099852278", "479.78602675387", "1.0000119759479", "0.008337013198541", "12.345", "±0.003", "±0.002", "±0.004"},
                     {f.TextBoxP.Text, f.TextBoxQ.Text, Strings.Left(f.TextBoxK.Text, 15), f.TextBoxA.Text, f.TextBoxDh.Text, f.TextBoxMdx.Text, f.TextBoxMdy.Text, f.TextBoxMdh.Text})
        Using d As New Dialogs(dir & "/cs.txt", dir & "/cs.txt", obs, dir & "/cg.txt")
            f.ButtonSaveCS.PerformClick()
            f.TextBoxP.Text = ""
            f.ButtonInCS.PerformClick()
            f.ButtonOpen2.PerformClick()
            f.ButtonRTKZBZH.PerformClick()
            f.ButtonSaveRTKJG.PerformClick()
        End Using
        Assert.Equal(" -34.88099852278", f.TextBoxP.Text)
        Dim g = f.AxMSFlexGrid2
        Assert.Equal({"3525902.461", "525567.916", "34.976", "3521056.246", "536625.647", "28.660"},
                     {g.TextMatrix(1, 5), g.TextMatrix(1, 6), g.TextMatrix(1, 7), g.TextMatrix(2, 5), g.TextMatrix(2, 6), g.TextMatrix(2, 7)})
        Assert.Contains("T02" & vbTab & vbTab & "3521056.246" & vbTab & "536625.647" & vbTab & "28.660" & vbTab & "wall", File.ReadAllText(dir & "/cg.txt"))
        f.Close()
    End Sub

    <Fact>
    Public Sub 大地坐标到大地坐标每点先用源设置再用目标设置()
        Dim obs = TestFiles.Write("obs.txt", "T01,31.512345678,117.153456789,47.321,tree", "T01,31.512345678,117.153456789,47.321,tree")
        Dim f As New FrmRTKZBZH
        f.Show()
        f.RadioButton4.PerformClick()
        f.ComboBox3.Text = "117"
        f.ComboBox4.Text = "117"
        Using d As New Dialogs(obs)
            f.ButtonOpen2.PerformClick()
            ' Before the conversion there is nothing to save (the first message is the trial notice).
            f.ButtonSaveRTKJG.PerformClick()
            Assert.Equal("请先进行坐标转换！ ", d.Messages.Last())
        End Using
        f.TextBoxP.Text = "0" : f.TextBoxQ.Text = "0" : f.TextBoxK.Text = "1" : f.TextBoxA.Text = "0" : f.TextBoxDh.Text = "0"
        f.ButtonRTKZBZH.PerformClick()
        Dim g = f.AxMSFlexGrid2
        Assert.Equal({"31.512142403", "117.153454653", "31.512142403", "117.153454653"}, {g.TextMatrix(1, 5), g.TextMatrix(1, 6), g.TextMatrix(2, 5), g.TextMatrix(2, 6)})
        ' A custom ellipsoid with the target's a and 1/f goes there and back unchanged.
        f.ComboBox1.SelectedIndex = 4
        f.TextBoxa1.Text = "6378245" : f.TextBoxf1.Text = "298.3"
        f.ButtonRTKZBZH.PerformClick()
        Assert.Equal({"31.512345682", "117.153456793"}, {g.TextMatrix(1, 5), g.TextMatrix(1, 6)})
        f.Close()
    End Sub

    <Fact>
    Public Sub 按GB2312读取公共点和观测文件()
        Dim f As New FrmRTKZBZH
        f.Show()
        Using d As New Dialogs(TestFiles.Write("common.txt", "甲01,31.5,117.1,45.678,3523696.596,517100.031,33.337"), TestFiles.Write("obs.txt", "乙01,31.5,117.1,47.321,树木"))
            f.ButtonOpen1.PerformClick()
            f.ButtonOpen2.PerformClick()
        End Using
        Assert.Equal({"甲01", "乙01", "树木"}, {f.AxMSFlexGrid1.TextMatrix(1, 0), f.AxMSFlexGrid2.TextMatrix(1, 0), f.AxMSFlexGrid2.TextMatrix(1, 4)})
        f.Close()
    End Sub
End Class
