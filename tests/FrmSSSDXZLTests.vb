Public Class FrmSSSDXZLTests
    ' One 9-line block: station, back sight, back FL, fore sight, fore FL, fore, fore FR, back, back FR.
    Private Shared Function Block(stn As String, hi As String, bs As String, bh As String, fs As String, fh As String, sd() As String) As String()
        Return {"STN     " & stn & "," & hi & ",", "BS      " & bs & "," & bh & ",", "SD      " & sd(0), "SS      " & fs & "," & fh & ",",
                "SD      " & sd(1), "SS      " & fs & "," & fh & ",", "SD      " & sd(2), "SS      " & bs & "," & bh & ",", "SD      " & sd(3)}
    End Function

    <Fact>
    Public Sub SSS导线数据整理()
        Dim sss = TestFiles.Write("gts.sss", Block("GCX1", "1.500", "GCX0", "1.600", "TC02", "1.650", {"0.0000,90.0000,100.000", "203.0749,88.3002,250.086", "23.0749,271.2954,250.088", "180.0000,270.0000,100.000"}).Concat(
            Block("TC02", "1.480", "GCX1", "1.700", "TC03", "1.750", {"0.0000,91.2942,250.087", "220.0010,90.3000,300.012", "40.0010,269.3004,300.014", "180.0000,268.3018,250.087"})).Concat(
            Block("TC03", "1.530", "TC02", "1.800", "GCX4", "1.600", {"0.0000,89.2752,300.013", "159.5958,90.0000,200.000", "339.5958,270.0000,200.000", "180.0000,270.3208,300.013"})).ToArray())
        Dim org = Path.Combine(Path.GetDirectoryName(sss), "gts.org")
        Dim f As New FrmSSSDXZL
        f.Show()
        Using d As New Dialogs(sss, org)
            f.ToolStripMenuItem_Open.PerformClick()
            f.ToolStripMenuItem_RunDX.PerformClick()
            f.ToolStripMenuItem_SaveORG.PerformClick()
        End Using
        f.Close()
        Assert.Equal({"GCX1,203.0749,250.087,1.2956,1.500,1.650,-1.2942,1.480,1.700", "TC02,220.0010,300.013,-0.2958,1.480,1.750,0.3208,1.530,1.800", "TC03,159.5958,0,0"},
                     IO.File.ReadAllLines(org))
    End Sub
End Class
