Public Class FrmPinnacleFZCLTests
    <Fact>
    Public Sub GPS辅助处理()
        Dim jx = TestFiles.Write("jx.txt", "2,30.5", "A01,B02,35.123,38.456,1523.456,1523.460", "A01,B03,35.123,31.002,2104.118,2104.120")
        Dim gc = TestFiles.Write("gc.txt", "2,30.5", "A01,B02,35.123,38.456,6371000,1523.456", "A01,B03,35.123,31.002,6371000,2104.118")
        Dim hx = TestFiles.Write("hx.txt", "loop test", "4,4", "P1,3520000.000,500000.000", "P2,3520600.000,500800.000", "P3,3521400.000,500200.000",
            "P4,3520800.000,499400.000", "P1,P2,1000.012", "P2,P3,999.995", "P3,P4,1000.004", "P4,P1,999.991")
        Dim f As New FrmPinnacleFZCL
        f.Show()
        Using d As New Dialogs(jx, gc, hx)
            f.RadioButton2.PerformClick()
            f.ButtonOpen.PerformClick()
            f.ButtonZhuanHuan.PerformClick()
            f.RadioButton3.PerformClick()
            f.ButtonOpen.PerformClick()
            f.ButtonZhuanHuan.PerformClick()
            f.RadioButton4.PerformClick()
            f.ButtonOpen.PerformClick()
            f.ButtonZhuanHuan.PerformClick()
        End Using
        Assert.Equal({"A01,B02,3.3330", "A01,B03,-4.1210"}, File.ReadAllLines(Path.ChangeExtension(jx, Nothing) & "_基线高差.TXT", TestFiles.Gb2312))
        Assert.Equal({"A01,B02,", "1523.4545", "A01,B03,", "2104.1172"}, File.ReadAllLines(Path.ChangeExtension(gc, Nothing) & "_平均高程面基线.TXT", TestFiles.Gb2312))
        Dim text = File.ReadAllText(Path.ChangeExtension(hx, Nothing) & "_环线坐标平差成果.TXT", TestFiles.Gb2312)
        Assert.Contains("P2     3520600.0052     500800.0086", text)
        Assert.Contains("fx = 8.0 mm    fy = 4.0 mm", text)
        f.Close()
    End Sub
End Class
