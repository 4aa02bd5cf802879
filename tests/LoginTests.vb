Imports WELRIVIA.NET

Public Class LoginTests
    <Fact>
    Public Sub RealmLoginOpensTheMainWindowWithMapAndGrids()
        Dim main As WELRIVIA_MAIN = World.MainWindow()

        Assert.Equal(System.Drawing.Color.Green, World.PanelColourAtLogin)
        Assert.True(main.Visible)
        Assert.Contains("Theostelos", main.Text)
        Assert.True(main.SelectedGrid.Rows.Count > 0)
        Assert.NotNull(main.m_mapHelper(27, 8))
    End Sub
End Class
