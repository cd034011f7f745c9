''' <summary>
''' Converts latitude and longitude to plane x, y and back through the open, compute and save
''' buttons. The first line of a file, Z or F, then system and a third number, sets the direction.
''' The tests cover a locked input, the system a saved file restores, and seconds values too small
''' to show.
''' </summary>
Public Class FrmBLXYTests
    <Fact>
    Public Sub 大地坐标与平面坐标相互换算()
        Dim zs = TestFiles.Write("z.txt", "Z,54,117", "P1,34.30151234,117.45305", "P2,34.3,117.0")
        Dim fs = TestFiles.Write("f.txt", "F,54,117", "P1,3819919.8375,569656.4842")
        Dim report = Path.Combine(Path.GetDirectoryName(zs), "cg.txt")
        Dim f As New FrmBLXY
        f.Show()
        ' In click order, the open dialog takes zs and the save dialog takes report.
        Using d As New Dialogs(zs, report)
            f.ButtonOpen.PerformClick()
            f.ButtonZBHS.PerformClick()
            f.ButtonSaveCG.PerformClick()
        End Using
        ' Columns 4 and 5 of the given row hold the two converted coordinates in either direction.
        Dim result = Function(r As Integer) f.DataGridView1.Item(4, r).Value & " " & f.DataGridView1.Item(5, r).Value
        Assert.Equal("3819919.8375 569656.4842", result(0))
        Assert.Equal("3819192.6335", f.DataGridView1.Item(4, 1).Value) ' x = 3819192.633452…; the issue's 3819192.6334 is that value cut, not rounded
        Assert.Contains(" P1         34°30′15.12340″   117°45′30.50000″    3819919.8375    569656.4842", File.ReadAllText(report))
        Using d As New Dialogs(fs)
            f.ButtonOpen.PerformClick()
            f.ButtonZBHS.PerformClick()
        End Using
        ' Converting the forward result back gives 34.301512344 rather than the first file's
        ' 34.30151234, so the round trip is checked only to this printed precision.
        Assert.Equal("34.301512344 117.453050004", result(0))
        ' A file that another program holds open is reported, and the table stays as it was.
        Using lock = File.Open(fs, FileMode.Open, FileAccess.Read, FileShare.None), d As New Dialogs(fs)
            f.ButtonOpen.PerformClick()
            Assert.Equal({"打开的坐标文件格式错误，请检查文件是否正确！"}, d.Messages)
        End Using
        ' A failed open must leave the rows from the previous file untouched.
        Assert.Equal("34.301512344 117.453050004", result(0))
        f.Close()
    End Sub

    <Fact>
    Public Sub 保存的文件重新打开恢复坐标系统()
        Dim input = TestFiles.Write("f.txt", "F,54,117", "P1,3819919.8375,569656.4842")
        Dim saved = Path.Combine(Path.GetDirectoryName(input), "saved.txt")
        Dim f As New FrmBLXY
        f.Show()
        Using d As New Dialogs(input, saved)
            f.ButtonOpen.PerformClick()
            f.RadioButton2.Checked = True
            f.ButtonSave1.PerformClick()
            f.RadioButton1.Checked = True
        End Using
        ' The header keeps the third field, 117, but takes 80 from RadioButton2.
        Assert.StartsWith("F, 80, 117" & vbCrLf, File.ReadAllText(saved))
        Using d As New Dialogs(saved)
            f.ButtonOpen.PerformClick()
        End Using
        Assert.True(f.RadioButton2.Checked)
        f.Close()
    End Sub

    <Fact>
    Public Sub 不足万分之一秒的秒值()
        Dim input = TestFiles.Write("f.txt", "F,80,120", "P2,3985660.1521,454917.9564")
        Dim report = Path.Combine(Path.GetDirectoryName(input), "cg.txt")
        Dim f As New FrmBLXY
        f.Show()
        Using d As New Dialogs(input, report)
            f.ButtonOpen.PerformClick()
            f.ButtonZBHS.PerformClick()
            f.ButtonSaveCG.PerformClick()
        End Using
        ' Seconds below 0.0001 must still print as 00.00004 in the fixed two-digit, five-decimal
        ' form.
        Assert.Contains("P2          3985660.1521    454917.9564    36°00′00.00004″   119°30′00.00004″", File.ReadAllText(report))
        f.Close()
    End Sub
End Class
