''' <summary>
''' Opens a point file with plane and geodetic coordinates per point and runs the check. The report
''' is written beside the input under the name from the file's first line plus .TXT, here AREA1.TXT.
''' </summary>
Public Class CoordinateCompatibilityFormTests
    <Fact>
    Public Sub 坐标兼容性检验()
        Dim input = TestFiles.Write("jr.txt", "AREA1", "张三", "3", "54, 117",
            "G01, 3819919.8375, 569656.4842, 34.30151234, 117.45305000",
            "G02, 3829385.3522, 576714.9366, 34.35204567, 117.50102345",
            "G03, 3811547.0251, 579810.5100, 34.25407890, 117.52056789")
        Dim f As New CoordinateCompatibilityForm
        f.Show()
        Using d As New Dialogs(input)
            f.ButtonOpen.PerformClick()
        End Using
        ' This is clicked with no Dialogs open, so the calculation must raise no modal dialog,
        ' since nothing would close one.
        f.ButtonJiSuan.PerformClick()
        Dim report = File.ReadAllText(Path.Combine(Path.GetDirectoryName(input), "AREA1.TXT"))
        Assert.Contains(" G02         3829385.3522    576714.9366    3829385.3223    576714.9566", report)
        Assert.Contains(" G03         3811547.0251    579810.5100    3811547.0401    579810.4700", report)
        Assert.Contains(" G02          -0.0299 +0.0200 11807.528 11807.516  983960", report)
        Assert.Contains(" G03          +0.0150 -0.0400 13160.860 13160.819  329020", report)
        f.Close()
    End Sub
End Class
