Imports System.Drawing
Imports System.IO
Imports System.Reflection
Imports WELRIVIA.NET

''' <summary>
''' Administration, map and grids: bestiary, realm administration, quit, zoom, countdown, field
''' info, picking a unit on a field and the route of a selected unit, each from the main window
''' after the login.
''' </summary>
Public Class MapAndGridTests
    ''' <summary>
    ''' Each test builds the shared world again through World.Build before it runs, so each one
    ''' starts from the state that call sets up.
    ''' </summary>
    Public Sub New()
        World.Build()
    End Sub

    <Fact>
    Public Sub BestiaryShowsTheChosenCreature()
        Dim main As WELRIVIA_MAIN = World.MainWindow()
        ' The list and the two holders are filled inside the dialog callback and are only checked
        ' after the dialog has closed, so the asserts run outside the modal loop.
        Dim namen As New List(Of String)
        Dim erste As String = Nothing, drache As String() = Nothing
        WhileModal(Of Bestiarium)(Sub() main.m_menueBestiarium.PerformClick(),
                                  Sub(dlg)
                                      ' The names are copied as strings while the dialog is still
                                      ' open, because the list box goes away with the dialog.
                                      namen.AddRange(dlg.lst_Kreaturenname.Items.Cast(Of Object)().Select(Function(o) o.ToString()))
                                      ' The description is read before any selection is made, so
                                      ' it belongs to the first creature in the list.
                                      erste = dlg.Beschreibung1.Text
                                      ' Mono's PictureBox loads one picture at a time: the first one ends before the next is chosen.
                                      Dim bis As Date = Date.Now.AddSeconds(1)
                                      ' Application.DoEvents pumps messages for one second, so the
                                      ' first picture finishes loading before the selection
                                      ' changes.
                                      Do While Date.Now < bis
                                          Application.DoEvents()
                                      Loop
                                      ' Index 2 is the third entry, so with the list checked below
                                      ' this selects the dragon, and every field read next must
                                      ' belong to it.
                                      dlg.lst_Kreaturenname.SelectedIndex = 2
                                      drache = {dlg.Beschreibung1.Text, dlg.Waffengattung.Text, dlg.GP.Text, dlg.staerke.Text, dlg.bp.Text, dlg.PictureBox.ImageLocation}
                                  End Sub)
        Assert.Equal({"Wolf", "Troll", "Drache"}, namen.ToArray())
        Assert.Equal("Jagt im Rudel.", erste)
        ' The picture location is the bestiary folder from myConstants followed by the creature's
        ' file name, so the path depends on that setting and not on a fixed folder.
        Assert.Equal({"Bewacht einen Hort.", "Feuer", "40", "1", "24", myConstants.Instance.Bestiriumpath & "drache.jpg"}, drache)
    End Sub

    <Fact>
    Public Sub RealmAdministrationStoresTheEditedRow()
        Dim main As WELRIVIA_MAIN = World.MainWindow()
        ' A row is stored in the table before the dialog opens, so the grid shows it; the Finally
        ' block deletes it again even if an assert fails.
        Using personal As Databoss = DBConnection.getdata("Lehensvergabe")
            personal.Table.Rows.Add()("Vorname") = "Alrike"
            personal.Update()
        End Using
        Try
            ' The edit of the current row is still open when the button is clicked (if Update found
            ' nothing to store, it would say so in a message box).
            Answering(Sub() WhileModal(Of Personal)(Sub() main.ReichsverwaltungToolStripMenuItem.PerformClick(),
                                    Sub(dlg)
                                        ' Single fails the test if the name is missing or appears
                                        ' more than once, so the grid must hold exactly the one
                                        ' row added above.
                                        Dim zeile As DataGridViewRow = dlg.m_grid.Rows.Cast(Of DataGridViewRow)().Single(Function(r) "Alrike".Equals(r.Cells("GC_Vorname").Value))
                                        zeile.Cells("GC_Nachname").Value = "Kanzler"
                                        zeile.Cells("GC_Pos").Value = "Kanzlei"
                                        ' The button is clicked while the cell edits are still
                                        ' open, which shows that the dialog commits the pending
                                        ' edit before it stores the data.
                                        dlg.btn_action.PerformClick()
                                    End Sub), DialogResult.OK)
            ' Reading the row back through a fresh filtered Databoss shows that the values reached
            ' the database and do not just sit in the grid's DataTable.
            Using personal As Databoss = DBConnection.getdataWithFilter("Lehensvergabe", "WHERE Vorname = 'Alrike'")
                Assert.Equal({"Kanzler", "Kanzlei"}, {CStr(personal.Table.Rows(0)("Nachname")), CStr(personal.Table.Rows(0)("Pos"))})
            End Using
        Finally
            Using personal As Databoss = DBConnection.getdata("Lehensvergabe")
                ' Select returns an array, and its first element is deleted; Update then writes
                ' the deletion back, so the next run can add the row again.
                personal.Table.Select("Vorname = 'Alrike'")(0).Delete()
                personal.Update()
            End Using
        End Try
    End Sub

    ''' <summary>
    ''' Quitting closes the main window and Start, which store their places for the next start. The
    ''' test refuses both closes, so the run goes on with its windows.
    ''' </summary>
    <Fact>
    Public Sub QuitClosesBothWindowsAndStoresTheirPlaces()
        Dim main As WELRIVIA_MAIN = World.MainWindow()
        Dim start As Start = WELRIVIA.NET.My.MyProject.Forms.Start
        ' Both state files live next to the executable, in Application.StartupPath, and are named
        ' in the order main window, then Start.
        Dim dateien As String() = {"main_window_state.bin", "startfenster_window_state.bin"}.Select(Function(n) Path.Combine(Application.StartupPath, n)).ToArray()
        ' The old contents are kept as bytes, with Nothing where a file did not exist, so the
        ' Finally block can restore them exactly or delete the new file.
        Dim vorher As Byte()() = dateien.Select(Function(d) If(File.Exists(d), File.ReadAllBytes(d), Nothing)).ToArray()
        Dim geschlossen As New List(Of Form)
        ' The handler records each form that tries to close and cancels the close, so the windows
        ' stay usable for the other tests while the order of the closes is still checked.
        Dim ablehnen As FormClosingEventHandler = Sub(sender, e)
                                                      geschlossen.Add(CType(sender, Form))
                                                      e.Cancel = True
                                                  End Sub
        AddHandler main.FormClosing, ablehnen
        AddHandler start.FormClosing, ablehnen
        Try
            ' Both files are deleted before the quit, so the asserts below can only pass if the
            ' quit writes them again.
            Array.ForEach(dateien, AddressOf File.Delete)
            main.m_menuePZEENDE.PerformClick()
            ' The expected array fixes the order: the main window must close before Start.
            Assert.Equal(New Form() {main, start}, geschlossen.ToArray())
            ' The file has to hold the window's Bounds as four Int32 values in the order x, y,
            ' width, height, which is the order Gelesen reads them.
            Assert.Equal(main.Bounds, Gelesen(dateien(0)))
            Assert.Equal(start.Bounds, Gelesen(dateien(1)))
        Finally
            RemoveHandler main.FormClosing, ablehnen
            RemoveHandler start.FormClosing, ablehnen
            For i As Integer = 0 To 1
                ' A file that existed before is written back; otherwise the file the quit wrote is
                ' deleted, so the run leaves no new state file behind.
                If vorher(i) IsNot Nothing Then File.WriteAllBytes(dateien(i), vorher(i)) Else File.Delete(dateien(i))
            Next
        End Try
        ' This check comes after the handlers are removed, to show that the cancelled closes
        ' disposed neither form.
        Assert.False(main.IsDisposed OrElse start.IsDisposed)
    End Sub

    Private Shared Function Gelesen(ByVal datei As String) As Rectangle
        ' Four Int32 values are read in the order Rectangle's constructor takes them; a file
        ' shorter than 16 bytes makes ReadInt32 throw and so fails the test.
        Using reader As New BinaryReader(File.OpenRead(datei))
            Return New Rectangle(reader.ReadInt32(), reader.ReadInt32(), reader.ReadInt32(), reader.ReadInt32())
        End Using
    End Function

    <Fact>
    Public Sub ZoomFollowsTheTrackbarAndTheKeysWithinItsBounds()
        Dim main As WELRIVIA_MAIN = World.MainWindow()
        Dim karte As myGameField = main.m_map
        Try
            ' Setting Value alone raises no Scroll event, so OnScroll, a protected member, is
            ' invoked through reflection to run the zoom handler as a drag of the trackbar would.
            main.m_mapzoom.Value = 30
            GetType(TrackBar).GetMethod("OnScroll", Geschuetzt).Invoke(main.m_mapzoom, {EventArgs.Empty})
            ' The asserts fix trackbar value 30 to zoom 1.5 here and value 20 to zoom 1.0 below.
            Assert.Equal(1.5, karte.Zoomlevel)
            ' The map control is resized to the map image scaled by the zoom; for example a 400 by
            ' 300 map at 1.5 gives 600 by 450.
            Assert.Equal(New Size(CInt(karte.Map.Width * 1.5), CInt(karte.Map.Height * 1.5)), karte.Size)
            ' A right click on the trackbar goes back to 1.
            GetType(Control).GetMethod("OnMouseDown", Geschuetzt).Invoke(main.m_mapzoom, {New MouseEventArgs(MouseButtons.Right, 1, 5, 5, 0)})
            ' A right click resets both the trackbar value and the zoom, so both are checked.
            Assert.Equal(20, main.m_mapzoom.Value)
            Assert.Equal(1.0, karte.Zoomlevel)

            ' + up to 3 at most, - down to 0.1 at least, * back to 1.
            Taste(karte, Keys.Add, 9)
            ' Nine presses of + are more than enough to reach the upper bound, so the zoom is
            ' expected to stop at 3 rather than go past it.
            Assert.Equal(3.0, karte.Zoomlevel)
            ' One press of * returns straight to 1 from any zoom.
            Taste(karte, Keys.Multiply, 1)
            Assert.Equal(1.0, karte.Zoomlevel)
            Taste(karte, Keys.Subtract, 5)
            ' Five presses of - from 1 are expected to end at the lower bound of 0.1; the
            ' comparison uses five decimal places because the result is a Double built up step by
            ' step.
            Assert.Equal(0.1, karte.Zoomlevel, 5)
        Finally
            ' The zoom is put back to 1 in any case, because the click helpers later in this file
            ' scale their coordinates by the current zoom.
            karte.Zoomlevel = 1.0
        End Try
    End Sub

    Private Shared Sub Taste(ByVal karte As myGameField, ByVal taste As Keys, ByVal mal As Integer)
        For i As Integer = 1 To mal
            ' OnPreviewKeyDown is protected, so it is invoked through reflection, once for each
            ' press, on the map control itself rather than on the form.
            GetType(Control).GetMethod("OnPreviewKeyDown", Geschuetzt).Invoke(karte, {New PreviewKeyDownEventArgs(taste)})
        Next
    End Sub

    <Fact>
    Public Sub CountdownTurnsYellowThenRedWhenOverdue()
        Dim main As WELRIVIA_MAIN = World.MainWindow()
        ' The timer is read through a non-public property by reflection; the asserts expect it to
        ' be running and to tick once a minute (60000 ms).
        Dim timer As Timer = CType(GetType(WELRIVIA_MAIN).GetProperty("m_timer", Geschuetzt).GetValue(main), Timer)
        Dim datei As String = Path.Combine(myConstants.Instance.NewsPath, "Monatsinfos.log")
        ' The text of the news log is saved first, because each pass overwrites the file and the
        ' Finally block must put the real turn data back.
        Dim vorher As String = File.ReadAllText(datei)
        Try
            Assert.True(timer.Enabled)
            Assert.Equal(60000, timer.Interval)
            ' A turn of 30 minutes, started 5, 25 and 31 minutes ago.
            For Each erwartet In {Tuple.Create(5, "25 Minuten", Color.Transparent), Tuple.Create(25, "5 Minuten", Color.LightGoldenrodYellow), Tuple.Create(31, "-1 Minuten", Color.OrangeRed)}
                ' The six lines written here hold, among other fields, the turn length 30 and a
                ' start time; each pass moves the start time back by Item1 minutes from now.
                File.WriteAllLines(datei, {"1", "Theostelos", "30", "Zug laeuft", "Yaromo", DateTime.Now.AddMinutes(-erwartet.Item1).ToString("yyyy-MM-dd HH:mm:ss")})
                ' OnTick is invoked directly so the label is updated at once, instead of waiting
                ' up to a minute for the real tick.
                GetType(Timer).GetMethod("OnTick", Geschuetzt).Invoke(timer, {EventArgs.Empty})
                ' The remaining time is 30 minus the minutes elapsed: after 5 minutes it reads 25;
                ' after 31 minutes it reads -1 and the label turns OrangeRed.
                Assert.Equal(erwartet.Item2, main.lblCountDown.Text)
                Assert.Equal(erwartet.Item3, main.lblCountDown.BackColor)
            Next
            ' The fore colour and bold font are checked once after the loop, because they do not
            ' change from pass to pass.
            Assert.Equal(Color.White, main.lblCountDown.ForeColor)
            Assert.True(main.lblCountDown.Font.Bold)
        Finally
            File.WriteAllText(datei, vorher)
            ' UpdateZugInfo is called after the file is restored, so the label shows the real turn
            ' again and not the last overdue pass.
            main.UpdateZugInfo()
        End Try
    End Sub

    ''' <summary>
    ''' Clicks the map on the middle of a field, as the mouse does.
    ''' </summary>
    Private Shared Sub Klick(ByVal main As WELRIVIA_MAIN, ByVal feld As Mapitem, ByVal taste As MouseButtons)
        Dim zoom As Double = main.m_map.Zoomlevel
        ' The offset (27, 31) is added to the field's top-left corner in unzoomed map coordinates,
        ' and the sum is scaled by the zoom, because the map control is drawn scaled. For example,
        ' at zoom 2 a field at 100/50 is clicked at 254/162.
        GetType(Control).GetMethod("OnMouseUp", Geschuetzt).Invoke(main.m_map, {New MouseEventArgs(taste, 1, CInt((feld.fx + 27) * zoom), CInt((feld.fy + 31) * zoom), 0)})
    End Sub

    <Fact>
    Public Sub FieldInfoShowsTheClickedField()
        Dim main As WELRIVIA_MAIN = World.MainWindow()
        ' 27/8, the capital with army 102 and character 601, on the road to the east.
        Klick(main, main.m_mapHelper(6, 5), MouseButtons.Left)
        ' The field from index (6, 5) of the map helper is expected to show 27 / 8, so the game's
        ' own coordinates differ from the helper's indices.
        Assert.Equal("27 / 8", main.FI_pos.Text)
        Assert.Equal("Tiefland", main.FI_gelaendetext.Text)
        Assert.Equal("Theostelos", main.FI_Reich.Text)
        Assert.Equal("Hauptstadt", main.FI_ruestort.Text)
        Assert.Equal("Theopolis", main.FI_ruestortname.Text)
        ' Each kind of extra ends with a comma, a space and a line break, so the text matches
        ' exactly only when the order and every separator match too.
        Assert.Equal("Strassen: O, " & vbCrLf, main.FI_Weiteres.Text)
        ' Subset allows the list to hold more units than these two, but both have to be among
        ' them.
        Assert.Subset(New HashSet(Of String)(main.FI_einheiten.Items.Cast(Of String)()), New HashSet(Of String) From {"102, Theostelos, Krieger, ", "601, Theostelos, Chars, "})

        ' The bridge over the river: bridges and roads each show their own sides.
        Klick(main, main.m_mapHelper(17, 5), MouseButtons.Left)
        Assert.Equal("Brücken: O, " & vbCrLf & "Strassen: O, W, " & vbCrLf, main.FI_Weiteres.Text)
        ' The bridge field carries no units, so the list left from the first click must have been
        ' cleared.
        Assert.Empty(main.FI_einheiten.Items)
    End Sub

    <Fact>
    Public Sub PickingAUnitOnAFieldSelectsIt()
        Dim main As WELRIVIA_MAIN = World.MainWindow()
        ' The selected tab is saved so the Finally block can restore it; the asserts below move
        ' the view between tabs.
        Dim tab As Integer = main.UnitGrids.Tab.SelectedIndex
        Try
            ' The army tab is shown, with army 101 selected.
            main.UnitGrids.Tab.SelectedIndex = 0
            ' Army 101 is selected first, so picking 102 afterwards has to change the selection
            ' and cannot pass just by leaving it alone.
            main.UnitGrids.SelectAny(101)
            ' The right click on 27/8 lists its own units in a popup, a visible ContextMenuStrip among
            ' the tool strips Mono keeps; the entry selects the army.
            Klick(main, main.m_mapHelper(6, 5), MouseButtons.Right)
            ' The popup is not reachable from the form, so the private static list of tool strips
            ' in ToolStripManager is read by reflection; it holds weak references, some of which
            ' may be dead.
            Dim strips As List(Of WeakReference) = CType(GetType(ToolStripManager).GetField("toolstrips", BindingFlags.Static Or BindingFlags.NonPublic).GetValue(Nothing), List(Of WeakReference))
            ' The last visible ContextMenuStrip in the list is taken as the popup the right click
            ' just opened; Last throws if there is none, which fails the test.
            Dim popup As ContextMenuStrip = strips.Select(Function(w) TryCast(w.Target, ContextMenuStrip)).Last(Function(c) c IsNot Nothing AndAlso c.Visible)
            ' The popup is closed before its items are read, so it does not stay open over the
            ' later steps; its items stay readable after it closes.
            popup.Close()
            ' Only the first two entries are compared, because the menu may hold more entries
            ' after the units.
            Assert.Equal({"102", "601"}, popup.Items.Cast(Of ToolStripItem)().Select(Function(i) i.Text).Take(2).ToArray())
            popup.Items(0).PerformClick()
            ' Item 0 of UnitHelper is expected to be the selected army after the click, alongside
            ' actualFigur.
            Assert.Equal(102, main.UnitHelper.getitem(0).nummer)
            Assert.Equal(102, main.actualFigur)

            ' The Feldinfo list of the same field selects the character.
            Klick(main, main.m_mapHelper(6, 5), MouseButtons.Left)
            ' Setting the selected item of the Feldinfo list is enough to run the selection; it
            ' switches to tab 5 for a character, where armies use tab 0.
            main.FI_einheiten.SelectedItem = "601, Theostelos, Chars, "
            Assert.Equal(5, main.UnitGrids.Tab.SelectedIndex)
            Assert.Equal(601, main.CharHelper.getitem(0).nummer)
            Assert.Equal(601, main.actualFigur)
        Finally
            ' The tab is restored even when an assert fails, so later tests do not start on the
            ' army or character tab.
            main.UnitGrids.Tab.SelectedIndex = tab
        End Try
    End Sub

    <Fact>
    Public Sub SelectingAnArmyMarksItsRoute()
        Dim main As WELRIVIA_MAIN = World.MainWindow()
        Dim tab As Integer = main.UnitGrids.Tab.SelectedIndex
        main.UnitGrids.Tab.SelectedIndex = 0
        ' The grid is found by its table name; its parent is later cast to UnitGrid to reach the
        ' ShowZombies switch.
        Dim grid As DataGridView = main.UnitGrids.GetGridByTableName("Krieger")
        ' The row of army 101 is kept, so it can be selected again after the zombie rows.
        Dim zeile As DataGridViewRow = grid.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CInt(r.Cells("nummer").Value) = 101)
        ' Route columns are changed on the DataRow behind the grid row, so the change is seen
        ' wherever that row is bound.
        Dim heer As DataRow = CType(zeile.DataBoundItem, DataRowView).Row
        ' Army 101 on 27/7 goes by way of 27/6 to 27/5.
        Dim route As New Dictionary(Of String, Integer) From {{"x1", 27}, {"y1", 6}, {"GF_nach", 27}, {"KF_nach", 5}}
        ' The current ShowZombies setting is saved so the Finally block can put it back.
        Dim units As UnitGrid = CType(grid.Parent, UnitGrid), zombies As Boolean = units.ShowZombies
        Try
            ' Shown with "Show Zombies", empty rows stand on 0/0, no field of the map: one is
            ' selected after the other.
            units.ShowZombies = True
            For Each leer As Integer In {103, 104}
                grid.ClearSelection()
                ' ClearSelection before each pick leaves one selected row at a time, so
                ' actualFigur has to follow each single selection.
                grid.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CInt(r.Cells("nummer").Value) = leer).Selected = True
                Assert.Equal(leer, main.actualFigur)
            Next
            For Each feld In route
                ' x1/y1 is the waypoint and GF_nach/KF_nach the destination; the expected marks
                ' are start, waypoint, destination.
                heer(feld.Key) = feld.Value
            Next
            grid.ClearSelection()
            zeile.Selected = True
            Assert.Equal(101, main.actualFigur)
            ' The marked fields are read from the non-public field m_ZugMarkierungen by
            ' reflection, in the order the code stored them.
            Dim markiert As List(Of Mapitem) = CType(GetType(WELRIVIA_MAIN).GetField("m_ZugMarkierungen", Geschuetzt).GetValue(main), List(Of Mapitem))
            Assert.Equal({"27/7", "27/6", "27/5"}, markiert.Select(Function(m) m.gf & "/" & m.kf).ToArray())
        Finally
            For Each feld In route
                ' All four route columns go back to 0, which leaves the army with no waypoint and
                ' no destination for the later tests.
                heer(feld.Key) = 0
            Next
            units.ShowZombies = zombies
            main.UnitGrids.Tab.SelectedIndex = tab
        End Try
    End Sub
End Class
