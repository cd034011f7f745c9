''' <summary>
''' Report writes a point file whose fifth line ends in the given mode, opens it after an older
''' file, computes, and returns the report named from the first line, here DL1.TXT.
''' </summary>
Public Class FrmDLZBGHTests
    Private Shared Function Report(mode As String) As String
        Dim input = TestFiles.Write("dl.txt", "DL1", "李四", "3", "54, 117, 117.45", "G01, 500, " & mode,
            "G01, 3819919.8375, 569656.4842, 34.30151234, 117.45305000",
            "G02, 3829385.3522, 576714.9366, 34.35204567, 117.50102345",
            "G03, 3811547.0251, 579810.5100, 34.25407890, 117.52056789")
        ' A file opened before it must leave no points behind.
        Dim earlier = TestFiles.Write("old.txt", "OLD", "张三", "1", "54, 117, 117.45", "G09, 500, 1", "G09, 3800000.0000, 570000.0000")
        Dim f As New FrmDLZBGH
        f.Show()
        ' Dialogs hands out earlier then input, so the second open must replace every point from
        ' the first one.
        Using d As New Dialogs(earlier, input)
            f.ButtonOpen.PerformClick()
            f.ButtonOpen.PerformClick()
            f.ButtonJiSuan.PerformClick()
        End Using
        f.Close()
        Return File.ReadAllText(Path.Combine(Path.GetDirectoryName(input), "DL1.TXT"))
    End Function

    <Fact>
    Public Sub 平均高程面独立坐标改化计算()
        Dim text = Report("1")
        Assert.Contains(" G02       3829385.352     576714.937        3829070.929     507906.117", text)
        Assert.Contains(" G02       11806.752     37°08′14.25″", text)
        Assert.Contains(" G02       1.0000783908        11807.677", text)
        Assert.Contains(" G02       3829071.667     507906.676", text)
        Assert.Contains("k = 1.0000783341", text)
    End Sub

    <Fact>
    Public Sub 模式2取各边尺度系数中数()
        Dim text = Report("2")
        ' In mode 2, each side uses the same factor, 1.0000783341, which equals the k that mode 1
        ' reports as a whole.
        Assert.Contains(" G02       1.0000783341        11807.677", text)
        Assert.Contains(" G03       1.0000783341        13160.990", text)
    End Sub

    <Fact>
    Public Sub 模式4原点行为原坐标()
        ' In mode 4, the origin's line repeats its original coordinates rounded to three decimals,
        ' after 17 spaces.
        Assert.Contains(Space(17) & "G01       3819919.838     569656.484", Report("4"))
    End Sub

    <Fact>
    Public Sub 坐标原点不在点名中时不出报表()
        Dim input = TestFiles.Write("dl.txt", "DL2", "李四", "1", "54, 117, 117.45", "G01, 500, 1", "G01, 3819919.8375, 569656.4842, 34.30151234, 117.45305000")
        Dim f As New FrmDLZBGH
        f.Show()
        Using d As New Dialogs(input)
            f.ButtonOpen.PerformClick()
            ' An origin name that matches no point must give one message naming it, and no report
            ' file.
            f.TextBoxZBYD.Text = "G1"
            f.ButtonJiSuan.PerformClick()
            Assert.Contains("G1", Assert.Single(d.Messages))
        End Using
        Assert.False(File.Exists(Path.Combine(Path.GetDirectoryName(input), "DL2.TXT")))
        f.Close()
    End Sub
End Class
