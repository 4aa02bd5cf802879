Imports WELRIVIA.NET

Public Class LoginTests
    Public Sub New()
        World.Build()
    End Sub

    <Fact>
    Public Sub RealmLoginOpensTheMainWindowWithMapAndGrids()
        DBConnection.ReichConStr = Nothing
        Dim start As Start = WELRIVIA.NET.My.MyProject.Forms.Start
        start.Show()
        start.reich.SelectedItem = "Theostelos"
        start.cboMonat.SelectedIndex = 0
        start.password.Text = "<DB_PASSWORD>"
        Assert.Equal(System.Drawing.Color.Green, start.Panel1.BackColor)

        start.btn_start.PerformClick()

        Dim main As WELRIVIA_MAIN = WELRIVIA_MAIN.GetInstance()
        Assert.True(main.Visible)
        Assert.Contains("Theostelos", main.Text)
        Assert.True(main.SelectedGrid.Rows.Count > 0)
        Assert.NotNull(main.m_mapHelper(27, 8))
    End Sub
End Class
