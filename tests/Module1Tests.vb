''' <summary>
''' PackedDmsToDegrees reads d.mmss: 45.3 is 45°30′, and 1.17 is 1°17′.
''' </summary>
Public Class Module1Tests
    <Fact>
    Public Sub 度分秒换算()
        Assert.Equal(45.5, Module1.PackedDmsToDegrees(45.3), 12)
        Assert.Equal(90.5, Module1.PackedDmsToDegrees(90.3), 12)
        Assert.Equal(1 + 17 / 60, Module1.PackedDmsToDegrees(1.17), 12)
    End Sub
End Class
