Imports WELRIVIA.NET

Public Class LoginTests
    <Fact>
    Public Sub RealmLoginOpensTheMainWindowWithMapAndGrids()
        Dim main As WELRIVIA_MAIN = World.MainWindow()

        ' A green panel at login, a visible window titled with the realm, units in the grid and
        ' field 27/8 on the map together show the login went through.
        Assert.Equal(System.Drawing.Color.Green, World.PanelColourAtLogin)
        Assert.True(main.Visible)
        Assert.Contains("Theostelos", main.Text)
        Assert.True(main.SelectedGrid.Rows.Count > 0)
        Assert.NotNull(main.m_mapHelper(27, 8))
    End Sub

    <Fact>
    Public Sub ASavedLoginThatCannotBeDecryptedIsLeftEmpty()
        ' MainWindow is called first so the program has logged in before the credentials file is
        ' replaced.
        World.MainWindow()
        Dim credentials As String = AppDomain.CurrentDomain.BaseDirectory & "Anmeldedaten.dat"
        Dim saved As Byte() = If(System.IO.File.Exists(credentials), System.IO.File.ReadAllBytes(credentials), Nothing)
        Try
            ' As from another computer or another user: Start_Load reads it as if there were none.
            System.IO.File.WriteAllBytes(credentials, {1, 2, 3, 4})
            Assert.Null(AnmeldedatenSpeicher.Laden().reichstext)
        Finally
            ' The original file is put back, or the test's file deleted if there was none before.
            If saved Is Nothing Then System.IO.File.Delete(credentials) Else System.IO.File.WriteAllBytes(credentials, saved)
        End Try
    End Sub
End Class
