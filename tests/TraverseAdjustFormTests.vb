''' <summary>
''' Writes a traverse observation file, opens it on one of three tabs chosen by index, and computes
''' it. It then checks the report the form writes beside the input as FH01.TXT. All three tabs are
''' covered, along with a grade too strict for the data and the grade labels.
''' </summary>
Public Class TraverseAdjustFormTests
    ''' <summary>
    ''' These station rows are shared by every case: a name, a packed-DMS angle, a distance, then
    ''' paired readings. B ends the list with zeros.
    ''' </summary>
    Private Shared ReadOnly Rows() As String = {"A,203.0748,250.086,88.3000,1.500,1.600,91.2734,1.520,1.600",
        "P1,220.0004,300.012,90.3000,1.480,1.600,89.2750,1.510,1.600", "P2,159.5958,280.049,89.0000,1.530,1.600,90.5800,1.500,1.600", "B,220.0006,0,0"}

    ' Opens the file on the tab, computes (and saves to saveAs); returns the report written beside the file ("" if none).
    Private Shared Function Run(tab As Integer, known() As String, Optional grade As String = "5", Optional msgs As List(Of String) = Nothing, Optional saveAs As String = Nothing) As String
        ' The header lines are the report name (which names FH01.TXT), the observer, a line ending
        ' in the grade, and start point A with x, y and height. The case's known points follow.
        Dim file = TestFiles.Write("obs.txt", {"FH01", "LiSi", "3,5," & grade, "A,3512000.000,456000.000,45.000"}.Concat(known).Concat(Rows).ToArray())
        Dim f As New TraverseAdjustForm
        f.Show()
        f.TabControl1.SelectedIndex = tab - 1
        Using d As New Dialogs(file, saveAs)
            ' Buttons are found by name, so each tab index needs matching ButtonNOpen,
            ' ButtonNJiSuan and ButtonNSave controls.
            CType(f.Controls.Find("Button" & tab & "Open", True)(0), Button).PerformClick()
            CType(f.Controls.Find("Button" & tab & "JiSuan", True)(0), Button).PerformClick()
            If saveAs IsNot Nothing Then CType(f.Controls.Find("Button" & tab & "Save", True)(0), Button).PerformClick()
            If msgs IsNot Nothing Then msgs.AddRange(d.Messages)
        End Using
        f.Close()
        Dim report = Path.Combine(Path.GetDirectoryName(file), "FH01.TXT")
        ' Gives an empty result when no report file exists, as in the grade 2.5 case.
        Return If(IO.File.Exists(report), IO.File.ReadAllText(report), "")
    End Function

    <Fact>
    Public Sub 支导线平差计算()
        Dim saved = Path.Combine(TestFiles.NewFolder(), "save.txt")
        Dim r = Run(1, {"C,3511800.000,455850.000"}, saveAs:=saved)
        Assert.Contains("导线等级: 一级导线", r)
        Assert.Contains("P1           3512125.002     456216.508     51.448", r)
        Assert.Contains("P2           3512072.902     456511.950     48.720", r)
        Assert.Contains("B            3512121.523     456787.704     53.541", r)
        ' Saving writes numbers without trailing zeros (3512000.000 becomes 3512000) and appends
        ' （支导线）.
        Assert.Equal({"FH01", "LiSi", "3,5,5", "A,3512000,456000,45", "C,3511800,455850"}.Concat(Rows).Concat({"（支导线）"}), IO.File.ReadAllLines(saved))
    End Sub

    <Fact>
    Public Sub 附合导线平差计算()
        Dim r = Run(3, {"B,3512121.536,456787.699,53.553", "C,3511800.000,455850.000", "D,3511921.536,457134.109"})
        Assert.Contains("导线等级: 一级导线", r)
        Assert.Contains("fa =±20.00″   " & vbTab & "导线方位角闭合差: fa = 7.59″", r)
        Assert.Contains("fs = 0.003m", r)
        ' ΣD = 250.086 + 300.012 + 280.049 = 830.147 m. Over fs ≈ 0.00316 m this gives 1/262472,
        ' while fs prints rounded as 0.003.
        Assert.Contains("允许值: 1/14000" & vbTab & vbTab & "导线全长相对闭合差: 1/262472", r)
        Assert.Contains("fh = ±0.046m" & vbTab & vbTab & "导线高程闭合差: fh = -0.012m", r)
        Assert.Contains("P1           3512125.007     456216.505     51.451", r)
        Assert.Contains("P2           3512072.909     456511.946     48.728", r)
    End Sub

    <Fact>
    Public Sub 无定向导线平差计算()
        Dim r = Run(2, {"B,3512121.543,456787.743,53.553"})
        Assert.Contains("fs = 0.043m", r)
        ' 830.147 / 19493 gives fs ≈ 0.0426, which prints as 0.043.
        Assert.Contains("导线全长相对闭合差: 1/19493", r)
        Assert.Contains("P1           3512125.007     456216.519", r)
        Assert.Contains("456511.976", r)
        Assert.Contains("fh = ±0.073m", r)
        ' Grade 2.5 asks for 1/40000: the blunder list gives each leg's azimuth less the closure's.
        Dim msgs As New List(Of String)
        Assert.Equal("", Run(2, {"B,3512121.543,456787.743,53.553"}, "2.5", msgs))
        Assert.Contains("A┅┅┅┅┅┅┅201°13′47 ″" & vbCrLf & "P1┅┅┅┅┅┅┅161°13′43 ″" & vbCrLf & "P2┅┅┅┅┅┅┅181°13′45 ″", msgs(0))
    End Sub

    <Fact>
    Public Sub 测角中误差为空或非数字时为等外导线()
        Dim f As New TraverseAdjustForm
        f.Show()
        f.ComboBox2CS.Text = ""
        f.ComboBox3CS.Text = "五"
        Assert.Equal({"等外导线", "等外导线"}, {f.Label2DJ.Text, f.Label3DJ.Text})
        f.Close()
    End Sub
End Class
