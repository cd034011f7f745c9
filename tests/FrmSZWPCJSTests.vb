Public Class FrmSZWPCJSTests
    <Fact>
    Public Sub 水准网间接平差()
        Dim f As New FrmSZWPCJS
        f.Show()
        f.ToolStripButtonDataGS.PerformClick()
        Dim sample = f.TextBoxOUT.Lines.SkipWhile(Function(l) l <> "示例数据：").Skip(1).TakeWhile(Function(l) l <> "").ToArray()
        Using d As New Dialogs(TestFiles.Write("net.txt", sample))
            f.ToolStripButtonOpen.PerformClick()
        End Using
        f.ToolStripButtonPCJS.PerformClick()
        For Each s In {"BM1       2093.0951   -0.0013", "BM2       2107.1964   -0.0213   2107.1751", "BM3       2089.2869   -0.0215", "BM4       2100.2521   -0.0005", "M ＝ ±17.1 mm"}
            Assert.Contains(s, f.TextBoxOUT.Text)
        Next
        f.Close()
    End Sub
End Class
