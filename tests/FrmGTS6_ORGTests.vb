Public Class FrmGTS6_ORGTests
    <Fact>
    Public Sub 拓普康SSS坐标数据转换()
        Dim sss = TestFiles.Write("job.sss", "STN    A1,1.500", "BS     K1,1.600", "HV       0.0000,90.0000", "SS    101,1.500,JD",
                                  "SD     45.3000,88.0000,100.000", "SS    102,1.500,", "SD    120.1530,91.3000,85.432",
                                  "SS    102,1.500,", "SD    300.1530,268.3000,85.433")
        Dim other = Path.Combine(TestFiles.NewFolder(), "copy.sss")
        Dim f As New FrmGTS6_ORG
        f.Show()
        Using d As New Dialogs(sss, other)
            f.ToolStripButton1.PerformClick()
            f.ToolStripButton3.PerformClick()
            Assert.Equal({"2,  A1, 1.500", "5,  K1, 0.0000", "3,  101, 45.3000, 88.0000, 100.000, 1.500, JD", "1,  102, 120.1530, 91.3000, 85.432, 300.1530, 268.3000, 85.433, 1.500,"},
                         File.ReadAllLines(Path.ChangeExtension(sss, "ORG")))
            ' 保 存 writes the edited text back to the opened file, 另存为 to the chosen one.
            f.RichTextBoxSSS.Text = "STN    测1,1.500"
            f.ToolStripButton2.PerformClick()
            Assert.Equal("STN    测1,1.500", File.ReadAllText(sss, TestFiles.Gb2312))
            f.RichTextBoxSSS.Text = "STN    A2,1.450"
            f.SaveAsToolStripMenuItem.PerformClick()
            Assert.Equal("STN    A2,1.450", File.ReadAllText(other, TestFiles.Gb2312))
        End Using
        ' The opened file's folder is gone, so the temporary copy cannot be written: the error is
        ' shown and the form closes.
        Directory.Delete(Path.GetDirectoryName(sss), True)
        Using d As New Dialogs()
            f.ToolStripButton3.PerformClick()
            Assert.Single(d.Messages)
        End Using
        Assert.False(f.Visible)
    End Sub

    <Fact>
    Public Sub 未打开文件时保存即另存为()
        Dim target = Path.Combine(TestFiles.NewFolder(), "new.sss")
        Dim f As New FrmGTS6_ORG
        f.Show()
        f.RichTextBoxSSS.Text = "STN    A1,1.500"
        ' Conversion needs an opened file: its paths are built from it.
        Assert.False(f.ToolStripButton3.Enabled)
        Using d As New Dialogs(target)
            f.ToolStripButton2.PerformClick()
        End Using
        Assert.Equal("STN    A1,1.500", File.ReadAllText(target, TestFiles.Gb2312))
        f.Close()
    End Sub
End Class
