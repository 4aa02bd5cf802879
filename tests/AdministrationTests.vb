Imports WELRIVIA.NET

''' <summary>
''' The administration menu and the army grids' filter, each from the main window after the login:
''' fiefs, window settings, map reload, "Show Zombies".
''' </summary>
Public Class AdministrationTests
    ''' <summary>
    ''' xUnit makes a new instance of the class for each test, so World.Build runs before every test
    ''' here.
    ''' </summary>
    Public Sub New()
        World.Build()
    End Sub

    <Fact>
    Public Sub LehensvergabeSavesTheEditOfTheCurrentRow()
        Dim main As WELRIVIA_MAIN = World.MainWindow()
        Dim id As Integer
        ' Adds and stores a row named Ritter Alt first, so the dialog has a known row to edit. Its
        ' ID comes from the database and is read back from the grid.
        Using lehen As Databoss = DBConnection.getdata("Lehensvergabe")
            Dim row As DataRow = lehen.Table.Rows.Add()
            row("Charname") = "Ritter Alt"
            lehen.Update()
        End Using
        Try
            ' Without the edit ended, Update finds nothing to store and says so in a message box.
            Answering(Sub() WhileModal(Of Lehensvergabe)(Sub() main.LehensvergabeToolStripMenuItem.PerformClick(),
                                         Sub(dlg)
                                             ' Single throws if no row, or more than one row,
                                             ' carries the old name, for instance a row left over
                                             ' from an earlier run.
                                             Dim zeile As DataGridViewRow = dlg.m_grid.Rows.Cast(Of DataGridViewRow)().Single(Function(r) "Ritter Alt".Equals(r.Cells("GC_Charname").Value))
                                             id = CInt(zeile.Cells("GC_ID").Value)
                                             zeile.Cells("GC_Charname").Value = "Ritter Neu"
                                             dlg.btn_action.PerformClick()
                                         End Sub), DialogResult.OK)
            ' Reads the row again by the ID taken from the grid, so the check sees what was stored
            ' rather than the grid's own value.
            Using lehen As Databoss = DBConnection.getdataWithFilter("Lehensvergabe", "WHERE ID = " & id)
                Assert.Equal("Ritter Neu", CStr(lehen.Table.Rows(0)("Charname")))
            End Using
        Finally
            Using lehen As Databoss = DBConnection.getdata("Lehensvergabe")
                ' Charname LIKE 'Ritter*' matches both the old and the new name, so the row is
                ' removed whether or not the edit was stored.
                lehen.Table.Select("Charname LIKE 'Ritter*'")(0).Delete()
                lehen.Update()
            End Using
        End Try
    End Sub

    <Fact>
    Public Sub SettingsListsTheFormsAndStoresAnEditedValue()
        Dim main As WELRIVIA_MAIN = World.MainWindow()
        Dim namen As New List(Of String)
        Dim vorher As Integer
        ' With nothing to store, Update says so in a message box.
        Answering(Sub() WhileModal(Of MySettings)(Sub() main.SettingsToolStripMenuItem.PerformClick(),
                                      Sub(dlg)
                                          ' Collects every form name before any check, so the
                                          ' assertion below reports the full list. Without a Main
                                          ' row the edit is skipped and that assertion fails.
                                          namen.AddRange(dlg.m_grid.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells("gc_formname").Value)))
                                          If Not namen.Contains("Main") Then Return
                                          Dim zeile As DataGridViewRow = dlg.m_grid.Rows(namen.IndexOf("Main"))
                                          vorher = CInt(zeile.Cells("GC_loc_x").Value)
                                          ' Moves Main by 7: a loc_x of 100 is stored as 107, and
                                          ' the block after the assertions writes 100 back.
                                          zeile.Cells("GC_loc_x").Value = vorher + 7
                                          dlg.btn_action.PerformClick()
                                      End Sub), DialogResult.OK)
        Assert.Equal({"Main", "Heeresblaetter"}, namen.ToArray())
        Using forms As Databoss = DBConnection.getdata("myforms")
            Dim main_row As DataRow = forms.Table.Select("formname = 'Main'")(0)
            Assert.Equal(vorher + 7, CInt(main_row("loc_x")))
            main_row("loc_x") = vorher
            forms.Update()
        End Using
    End Sub

    <Fact>
    Public Sub ReloadMapShowsTheChangedMapAndKeepsTheUnitCounters()
        Dim main As WELRIVIA_MAIN = World.MainWindow()
        ' 27/8, the capital, with army 102 and character 601 on it.
        Dim krieger As Integer = main.m_mapHelper(6, 5).Krieger_eigen
        Dim chars As Integer = main.m_mapHelper(6, 5).char_eigen
        Try
            ' Only the database row of the map field changes. Reloading must show the new name,
            ' while the unit counts read before must stay the same.
            Rename("Theopolis Neu")
            main.ReloadMapToolStripMenuItem.PerformClick()
            Assert.Equal("Theopolis Neu", main.m_mapHelper(6, 5).Bauwerknamen)
            Assert.Equal(krieger, main.m_mapHelper(6, 5).Krieger_eigen)
            Assert.Equal(chars, main.m_mapHelper(6, 5).char_eigen)
        Finally
            Rename("Theopolis")
            ' Restores the name and reloads, so later tests see the usual map even when an
            ' assertion failed.
            main.ReloadMapToolStripMenuItem.PerformClick()
        End Try
    End Sub

    Private Shared Sub Rename(ByVal name As String)
        ' Rows(0) needs a Karte row for x 6, y 5. Update writes the changed name back.
        Using karte As Databoss = DBConnection.getdataWithFilter("Karte", "WHERE x = 6 AND y = 5")
            karte.Table.Rows(0)("Bauwerknamen") = name
            karte.Update()
        End Using
    End Sub

    <Fact>
    Public Sub ShowZombiesHidesTheEmptyArmiesAndShowsThemAgain()
        Dim main As WELRIVIA_MAIN = World.MainWindow()
        Dim grid As DataGridView = main.UnitGrids.GetGridByTableName("Krieger")
        ' The expected counts come from the database: armies with Staerke above 0 when the filter
        ' hides the empty ones, and every row when it shows them.
        Dim armies As Integer = DBConnection.getdata("Krieger").Table.Select("Staerke > 0").Length
        Dim all As Integer = DBConnection.getdata("Krieger").Table.Rows.Count
        ' Two clicks, so the filter ends where it was; each on the menu of a selected row, as a user does.
        For i As Integer = 1 To 2
            grid.ClearSelection()
            grid.Rows(0).Selected = True
            Dim item As ToolStripMenuItem = CType(grid.ContextMenuStrip.Items(0), ToolStripMenuItem)
            ' The click flips the item. From unchecked, the grid shows all rows and the item
            ' becomes checked. With 5 rows, 3 of them with strength, the counts are 5 and then 3.
            Dim zeigen As Boolean = Not item.Checked
            item.PerformClick()
            ' Lets pending window messages run, so the grid has applied the filter before its rows
            ' are counted.
            Application.DoEvents()
            Assert.Equal(If(zeigen, all, armies), grid.Rows.Count)
            Assert.Equal(zeigen, CType(grid.ContextMenuStrip.Items(0), ToolStripMenuItem).Checked)
        Next
    End Sub
End Class
