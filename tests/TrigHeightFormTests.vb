''' <summary>
''' Writes a trigonometric levelling file and computes it either as an open line (tab 1) or as a
''' line closing on BM2 (tab 2). It then reads the report named after the file's first line.
''' </summary>
Public Class TrigHeightFormTests
    ''' <summary>
    ''' Each row is a name, a distance, then a forward and a backward set of one angle and two
    ''' heights.
    ''' </summary>
    Private Shared ReadOnly Rows() As String = {"BM1,412.345,88.4512,1.450,1.800,91.0851,1.420,1.800", "T1,356.789,91.3020,1.430,1.800,88.2303,1.460,1.800"}

    Private Shared Function Run(tab As Integer, head() As String, last As String) As String
        Dim file = TestFiles.Write("obs.txt", head.Concat(Rows).Concat({last}).ToArray())
        Dim f As New TrigHeightForm
        f.Show()
        f.TabControl1.SelectedIndex = tab - 1
        Using d As New Dialogs(file)
            If tab = 1 Then f.Button1Open.PerformClick() : f.Button1JiSuan.PerformClick()
            If tab = 2 Then f.Button2Open.PerformClick() : f.Button2JiSuan.PerformClick()
        End Using
        f.Close()
        Return IO.File.ReadAllText(Path.Combine(Path.GetDirectoryName(file), head(0) & ".TXT"))
    End Function

    <Fact>
    Public Sub 支线三角高程()
        Dim r = Run(1, {"ZX01", "LiSi", "2,5", "BM1,100.000"}, "T2,0,0")
        Assert.Contains("BM1     412.255    8.633    -8.626    8.629", r)
        Assert.Contains("T1     356.656    -9.735    9.729    -9.732", r)
        ' T1 = 100.000 + 8.629, the mean of 8.633 and 8.626. T2 = 108.629 − 9.732 = 98.897.
        Assert.Contains("T1" & vbTab & vbTab & "108.629", r)
        Assert.Contains("T2" & vbTab & vbTab & "98.897", r)
    End Sub

    <Fact>
    Public Sub 附合三角高程()
        Dim r = Run(2, {"FH01", "LiSi", "2,5", "BM1,100.000", "BM2,98.880"}, "BM2,0,0")
        ' The open-line value 98.897 against BM2's 98.880 gives +0.017. Spreading that back moves
        ' T1 to 108.620.
        Assert.Contains("fh = ±0.044m" & vbTab & "线路高程闭合差:  fh = +0.017m", r)
        Assert.Contains("T1" & vbTab & vbTab & "108.620", r)
        Assert.Contains("BM2" & vbTab & vbTab & "98.880", r)
    End Sub
End Class
