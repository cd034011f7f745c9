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
        ' Each unknown point is checked for its own approximate height: a first line between two
        ' unknowns is fine once both get one, and a point that gets none is named with its line.
        Using d As New Dialogs(TestFiles.Write("net2.txt", "1,A,100.000", "1,B,104.000", "2,P1,P2,1000,2.000", "2,A,P1,1000,1.000", "2,B,P2,1000,-1.000"),
                               TestFiles.Write("net3.txt", "1,A,100.000", "2,A,P1,1000,1.000", "2,P1,A,1000,-1.000", "2,P2,P3,1000,2.000", "2,P3,P1,1000,1.000"))
            f.ToolStripButtonOpen.PerformClick()
            f.ToolStripButtonPCJS.PerformClick()
            Assert.Contains("P2         103.0000    0.0000", f.TextBoxOUT.Text)
            f.ToolStripButtonOpen.PerformClick()
            f.ToolStripButtonPCJS.PerformClick()
            Assert.Contains("第 3 行 P2--P3 ", Assert.Single(d.Messages))
        End Using
        f.Close()
    End Sub
End Class
