''' <summary>
''' Fills the inputs of the form's four tabs, clicks each tab's compute button and compares the text
''' of its result boxes. Tabs 1 to 3 all get the same two known points and two angles, and tab 1
''' also gets TxtBox1Pa. Tab 4 gets three known points and two angles.
''' </summary>
Public Class CalculationFormTests
    <Fact>
    Public Sub 三角形交会计算()
        Dim f As New CalculationForm
        f.Show()
        For Each b In {({f.TxtBox1AX, f.TxtBox1AY, f.SectionOneBXTextBox, f.TxtBox1BY, f.TxtBox1AA, f.TxtBox1BA}),
                       ({f.TxtBox2AX, f.TxtBox2AY, f.Section2BxBox, f.TxtBox2BY, f.TxtBox2Aa, f.TxtBox2Ba}),
                       ({f.TxtBox3AX, f.TxtBox3AY, f.SectionThreeBXTextBox, f.TxtBox3BY, f.TxtBox3Aa, f.TxtBox3Ba})}
            For i = 0 To 5
                ' The six boxes in each row of the outer array get these six values in the same
                ' order, so the rows must list their boxes in matching order.
                b(i).Text = {"3378456.123", "512345.678", "3378156.456", "513012.345", "52.3252", "76.2528"}(i)
            Next
        Next
        f.TxtBox1Pa.Text = "51.0146"
        ' This overwrites the value the loop gave tab 3's last box, so tab 3 computes from 51.0140
        ' rather than 76.2528 and still yields the same point as tab 2.
        f.TxtBox3Ba.Text = "51.0140"
        f.Btn_JS1.PerformClick()
        Assert.Equal({"6.0", "3378889.9845", "513149.9898", "61.3924", "10.3740", "913.867", "746.331"},
                     {f.TxtBox1dW.Text, f.TxtBox1PX.Text, f.TxtBox1PY.Text, f.TxtBox1AP.Text, f.TxtBox1BP.Text, f.TxtBox1SA.Text, f.TxtBox1SB.Text})
        ' Button.PerformClick does nothing unless the button can be selected, which needs its tab
        ' page to be showing, so each tab is selected before its click.
        f.TabControl1.SelectedTab = f.TabPage2
        f.Btn_JS2.PerformClick()
        Assert.Equal({"3378890.0001", "513150.0001"}, {f.TxtBox2PX.Text, f.TxtBox2PY.Text})
        f.TabControl1.SelectedTab = f.TabPage3
        f.Btn_JS3.PerformClick()
        Assert.Equal({"3378890.0001", "513150.0001"}, {f.TxtBox3PX.Text, f.TxtBox3PY.Text})
        f.TabControl1.SelectedTab = f.TabPage4
        Dim b4 = {f.TxtBox4AX, f.TxtBox4AY, f.Section4BxBox, f.TxtBox4BY, f.TxtBox4CX, f.TxtBox4CY, f.TxtBox4Aa, f.TxtBox4Ba}
        For i = 0 To 7
            b4(i).Text = {"3379350.120", "511980.450", "3379420.880", "513240.670", "3378310.220", "513620.340", "70.5439", "65.4234"}(i)
        Next
        f.Btn_JS4.PerformClick()
        Assert.Equal({"3378500.0021", "512599.9976", "1051.922", "1121.819", "1037.842"},
                     {f.TxtBox4PX.Text, f.TxtBox4PY.Text, f.TxtBox4SA.Text, f.TxtBox4SB.Text, f.TxtBox4SC.Text})
        f.Close()
    End Sub
End Class
