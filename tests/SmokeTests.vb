Public Class SmokeTests
    <Fact>
    Public Sub ItemsHaveDefaults()
        Assert.Equal("", New WELRIVIA.NET.charitem().Beschriftung)
    End Sub
End Class
