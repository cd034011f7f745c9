Public Class FrmSBDZBJSTests
    <Fact>
    Public Sub 碎部点观测数据坐标计算()
        Dim obs = TestFiles.Write("obs.org", "2,A1,1.500", "5,K1,0.0000", "3,101,45.3000,88.0000,100.000,1.500,JD",
            "3,102,120.1530,91.3000,85.432,1.500,", "1,Z1,200.0000,88.3000,60.000,20.0000,271.3000,60.002,1.500,",
            "2,Z1,1.450", "5,A1,0.0000", "3,103,90.0000,90.0000,30.000,1.500,")
        File.WriteAllText(Path.Combine(Path.GetDirectoryName(obs), "KZD.TXT"),
            "A1,3381234.567,38501234.567,100.000,C01" & vbCrLf & "K1,3381284.567,38501321.170,101.000,C01" & vbCrLf, TestFiles.Gb2312)
        Dim f As New FrmSBDZBJS
        f.Show()
        Using d As New Dialogs(obs)
            f.ToolStripButton1.PerformClick()
            f.ToolStripButton6.PerformClick()
            ' Back to the observations and compute again: the list must not grow.
            f.ToolStripButton4.PerformClick()
            f.ToolStripButton6.PerformClick()
        End Using
        Assert.Equal({"101, 3381207.859, 38501330.871, 103.491, JD", "102, 3381149.165, 38501234.182, 97.764, ",
                      "103, 3381194.607, 38501180.707, 101.521, ", "A1, 3381234.567, 38501234.567, 100.000, C01",
                      "K1, 3381284.567, 38501321.170, 101.000, C01", "Z1, 3381224.152, 38501175.498, 101.571, "},
                     f.RichTextBoxZBSJ.Text.Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries))
        Dim cas = File.ReadAllLines(Path.ChangeExtension(obs, Nothing) & "_CAS.DAT")
        Assert.Equal(6, cas.Length)
        Assert.Equal("101, JD, 38501330.871, 3381207.859, 103.491", cas(0))
        ' A detail line added in the editor is computed as one.
        f.ToolStripButton4.PerformClick()
        f.RichTextBoxGCSJ.Text = f.RichTextBoxGCSJ.Text.TrimEnd() & vbLf & "3,104,90.0000,90.0000,40.000,1.500,"
        Using d As New Dialogs()
            f.ToolStripButton6.PerformClick()
        End Using
        Assert.StartsWith("104, 3381184.759, 38501182.444, 101.521, ", f.RichTextBoxZBSJ.Lines(3))
        f.Close()
    End Sub
End Class
