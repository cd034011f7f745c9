''' <summary>
''' Converts points between geodetic latitude, longitude and height and X, Y, Z through the form's
''' open, compute and save buttons. The first line of a file, Z or F with a number, sets the
''' direction. A saved file must reopen with the coordinate system that was chosen on the form.
''' </summary>
Public Class CoordinateConverterFormTests
    <Fact>
    Public Sub 大地坐标与空间直角坐标相互换算()
        Dim zs = TestFiles.Write("z.txt", "Z,54", "G1,34.30151234,117.45305,85.123")
        Dim fs = TestFiles.Write("f.txt", "F,54", "G1,-2450723.1986,4656387.5607,3592787.9542")
        Dim report = Path.Combine(Path.GetDirectoryName(zs), "cg.txt")
        Dim f As New CoordinateConverterForm
        f.Show()
        ' The queue is consumed in click order: the open dialog takes zs and the save dialog takes
        ' report, while ButtonZBHS asks for no file.
        Using d As New Dialogs(zs, report)
            f.ButtonOpen.PerformClick()
            f.ButtonZBHS.PerformClick()
            f.ButtonSaveCG.PerformClick()
        End Using
        ' The same grid columns 5 to 7 hold X, Y, Z after the forward run and latitude, longitude,
        ' height after the reverse run.
        Dim result = Function() String.Join(" ", From c In {5, 6, 7} Select f.DataGridView1.Item(c, 0).Value)
        Assert.Equal("-2450723.1986 4656387.5607 3592787.9542", result())
        Assert.Contains(" G1       34°30′15.12340″   117°45′30.50000″     85.1230   -2450723.1986   4656387.5607   3592787.9542", File.ReadAllText(report))
        Using d As New Dialogs(fs)
            f.ButtonOpen.PerformClick()
            f.ButtonZBHS.PerformClick()
        End Using
        ' The reverse run on the forward result's numbers gives back the first file's input.
        Assert.Equal("34.301512340 117.453050000 85.1230", result())
        f.Close()
    End Sub

    <Fact>
    Public Sub 保存的文件重新打开恢复坐标系统()
        Dim input = TestFiles.Write("f.txt", "F,54", "G1,-2450723.1986,4656387.5607,3592787.9542")
        Dim saved = Path.Combine(Path.GetDirectoryName(input), "saved.txt")
        Dim f As New CoordinateConverterForm
        f.Show()
        Using d As New Dialogs(input, saved)
            f.ButtonOpen.PerformClick()
            f.RadioButton2.Checked = True
            f.ButtonSave.PerformClick()
            ' The radio button is switched back before reopening, so RadioButton2 being checked
            ' afterwards can only come from the saved header.
            f.RadioButton1.Checked = True
        End Using
        ' The file opened as 54, but the saved header reads 80 because RadioButton2 was checked
        ' before saving.
        Assert.StartsWith("F, 80" & vbCrLf, File.ReadAllText(saved))
        Using d As New Dialogs(saved)
            f.ButtonOpen.PerformClick()
        End Using
        Assert.True(f.RadioButton2.Checked)
        f.Close()
    End Sub
End Class
