Imports System.Reflection

Public Class AreaCalculatorFormTests
    <Fact>
    Public Sub 解析面积计算()
        Dim file = TestFiles.Write("area.txt", "J1,3381000,501000", "J2,3381000,501100", "J3,3380900,501100")
        Dim f As New AreaCalculatorForm
        f.Show()
        Using d As New Dialogs(file)
            f.ButtonOpen.PerformClick()
        End Using
        Assert.Equal("J3", f.AxMSFlexGrid1.TextMatrix(3, 1))
        f.ButtonJS.PerformClick()
        Assert.Contains("5000.000 平方米", f.TxtBoxMJJG.Text)
        ' A bad line clears the grid to one empty row and the result, and says so.
        Dim bad = TestFiles.Write("bad.txt", "J1,3381000,501000", "J2,3381000,501100", "J3,3380900")
        Using d As New Dialogs(bad)
            f.ButtonOpen.PerformClick()
            Assert.Equal({"打开的坐标文件格式错误，请仔细检查！  "}, d.Messages)
        End Using
        Assert.Equal(2, f.AxMSFlexGrid1.Rows)
        Assert.Equal("", f.AxMSFlexGrid1.TextMatrix(1, 1))
        Assert.Equal("", f.TxtBoxMJJG.Text)
        f.Close()
    End Sub

    ''' <summary>Calls a control's protected On... method, as its window does on mouse and key input.</summary>
    Private Shared Sub Raise(c As Control, name As String, arg As EventArgs)
        c.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {arg.GetType()}, Nothing).Invoke(c, {arg})
    End Sub

    <Fact>
    Public Sub 解析面积计算_键入坐标()
        Dim f As New AreaCalculatorForm
        f.Show()
        ' Double-click cell (1, 1) of the grid: the mouse moves onto it, presses and double-clicks.
        Dim v = f.AxMSFlexGrid1.Controls.OfType(Of DataGridView)().Single()
        Dim r = v.GetCellDisplayRectangle(1, 1, False)
        Dim m As New MouseEventArgs(MouseButtons.Left, 2, r.X + 5, r.Y + 5, 0)
        Raise(v, "OnMouseMove", m)
        Raise(v, "OnMouseDown", m)
        Raise(v, "OnDoubleClick", m)
        Assert.True(f.MHTxtBox.Visible)
        ' Type each cell and press Enter; Enter after a row's last cell adds the next row, which
        ' stays empty after the last point.
        Dim cells = {"J1", "3381000", "501000", "J2", "3381000", "501100", "J3", "3380900", "501100"}
        For i = 0 To 8
            f.MHTxtBox.Text = cells(i)
            Raise(f.MHTxtBox, "OnKeyUp", New KeyEventArgs(Keys.Enter))
        Next
        Assert.Equal(5, f.AxMSFlexGrid1.Rows)
        f.ButtonJS.PerformClick()
        Assert.Contains("5000.000 平方米" & Space(10) & "（0.500 公顷" & Space(6) & "7.500 亩）", f.TxtBoxMJJG.Text)
        Dim sides = f.TxtBoxMJJG.Lines.Where(Function(l) l.StartsWith(Space(44))).Select(Function(l) l.Substring(44, 9).Trim())
        Assert.Equal({"100.000", "100.000", "141.421"}, sides)
        f.Close()
    End Sub
End Class
