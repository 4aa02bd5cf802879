Imports System.IO
Imports WELRIVIA.NET

''' <summary>
''' The map editor of the game master (Verwaltung > Karteneditor, SLFlag set as the SL login does):
''' changing the map on every click, and the world reset.
''' </summary>
Public Class MapEditorTests
    Public Sub New()
        World.Build()
    End Sub

    Private Shared Sub Klick(ByVal main As WELRIVIA_MAIN, ByVal feld As Mapitem)
        ' MyMapMouseClick gets the point separately from the mouse arguments, so that point is the
        ' field's top-left corner plus (27, 31), unscaled by any zoom, while the arguments only
        ' carry the left button.
        main.MyMapMouseClick(New System.Drawing.Point(CInt(feld.fx) + 27, CInt(feld.fy) + 31), New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
    End Sub

    Private Shared Function Werte(ByVal x As Integer, ByVal y As Integer, ByVal ParamArray spalten As String()) As String()
        ' The filter takes integer coordinates, so the SQL text always comes out in the form WHERE
        ' x = 10 AND y = 3.
        Using boss As Databoss = DBConnection.getdataWithFilter("Karte", $"WHERE x = {x} AND y = {y}")
            ' Rows(0) throws if no field matches, and every requested column is converted to a
            ' string, so numbers are compared as text such as "60".
            Return spalten.Select(Function(s) CStr(boss.Table.Rows(0)(s))).ToArray()
        End Using
    End Function

    ''' <summary>
    ''' Runs work with SLFlag set and the editor shown, then puts both back.
    ''' </summary>
    Private Shared Sub AlsSpielleitung(ByVal main As WELRIVIA_MAIN, ByVal work As Action)
        ' Both the game master flag and the editor's visibility are saved, so the helper can tell
        ' whether it has to open the editor and close it again.
        Dim sl As Boolean = main.SLFlag
        Dim offen As Boolean = main.Karteneditor.Visible
        Try
            main.SLFlag = True
            ' The menu item toggles the editor, so it is clicked only when the editor was closed,
            ' and the same condition in Finally clicks it again to close it.
            If Not offen Then main.KarteneditorToolStripMenuItem.PerformClick()
            work()
        Finally
            If Not offen Then main.KarteneditorToolStripMenuItem.PerformClick()
            main.SLFlag = sl
            ' The grids' flag is set back to the saved main flag, not to any value of its own.
            main.UnitGrids.SL_FLag = sl
        End Try
    End Sub

    <Fact>
    Public Sub EachClickWritesTheEditorIntoTheField()
        Dim main As WELRIVIA_MAIN = World.MainWindow()
        ' The template 27/9 (7/5): Tiefland of Theostelos with roads O and W; the field 3/16 (10/3): no realm, no roads.
        Dim vorlage As Mapitem = main.m_mapHelper(7, 5), ziel As Mapitem = main.m_mapHelper(10, 3)
        ' Every TextBox on every editor tab is gathered in tab order, and the same order is used
        ' to put the texts back.
        Dim editor As TextBox() = main.Karteneditor.TabPages.Cast(Of TabPage)().SelectMany(Function(t) t.Controls.OfType(Of TextBox)()).ToArray()
        AlsSpielleitung(main, Sub()
                                  Klick(main, ziel)
                                  ' Clicking the target and then Button2 first loads the target
                                  ' into the editor, so the texts saved next are the target's own
                                  ' values.
                                  main.Button2.PerformClick()
                                  Dim vorher As String() = editor.Select(Function(t) t.Text).ToArray()
                                  Try
                                      Klick(main, vorlage)
                                      main.Button2.PerformClick()
                                      ' From this point, with on-the-fly change switched on, every
                                      ' click writes the editor into the clicked field; the click
                                      ' on the template only loads it again.
                                      main.cb_changemaponfly.Checked = True
                                      Klick(main, vorlage)
                                      ' The realm is set to 2, so the asserts can tell the
                                      ' editor's value from the template's realm 1.
                                      main.KI_Reich.Text = "2"

                                      main.cb_changeonflyonlyreichsgebiet.Checked = True
                                      Klick(main, ziel)
                                      ' With only-realm-territory checked, the realm is written
                                      ' but the road stays 0, and the field keeps its own
                                      ' coordinates 3/16 rather than the template's 27/9.
                                      Assert.Equal({"2", "0", "3", "16"}, Werte(10, 3, "Reich", "Strasse_O", "gf", "kf"))

                                      main.cb_changeonflyonlyreichsgebiet.Checked = False
                                      Klick(main, ziel)
                                      ' With the restriction off, the template's roads on both
                                      ' sides (60) are copied too, but the coordinates are still
                                      ' not copied.
                                      Assert.Equal({"2", "60", "60", "3", "16"}, Werte(10, 3, "Reich", "Strasse_O", "Strasse_W", "gf", "kf"))
                                      ' The template itself is expected to keep realm 1, so
                                      ' editing the editor's realm does not write back into the
                                      ' field it was loaded from.
                                      Assert.Equal({"1", "60"}, Werte(7, 5, "Reich", "Strasse_O"))
                                  Finally
                                      main.cb_changemaponfly.Checked = False
                                      main.cb_changeonflyonlyreichsgebiet.Checked = False
                                      ' With both switches off, this click only loads the target,
                                      ' and the saved texts then replace the editor's contents
                                      ' before saveKarteneditorItem writes them back.
                                      Klick(main, ziel)
                                      For i As Integer = 0 To editor.Length - 1
                                          editor(i).Text = vorher(i)
                                      Next
                                      main.saveKarteneditorItem()
                                  End Try
                              End Sub)
    End Sub

    <Fact>
    Public Sub WorldResetClearsEveryField()
        Dim main As WELRIVIA_MAIN = World.MainWindow()
        ' The reset runs on a copy of the map file; the job's closing of both windows is held back.
        Dim karte As String = myConstants.Instance.Kartenpath
        ' The copy lets the reset clear a throwaway file; the real map is only referred to again
        ' once Kartenpath is set back.
        Dim kopie As String = karte & ".reset"
        File.Copy(karte, kopie, True)
        Dim start As Start = WELRIVIA.NET.My.MyProject.Forms.Start
        Dim geschlossen As New List(Of Form)
        ' As in the quit test, the handler records the closing forms and cancels the closes,
        ' because the reset job closes both windows.
        Dim bleibt As New FormClosingEventHandler(Sub(s, e)
                                                      geschlossen.Add(CType(s, Form))
                                                      e.Cancel = True
                                                  End Sub)
        AddHandler main.FormClosing, bleibt
        AddHandler start.FormClosing, bleibt
        Dim spalten As String() = {"Reich", "Ruestort", "Baupunkte", "Strasse_O", "Krieger_eigen"}
        Dim summe As Func(Of Integer) = Function()
                                            Using boss As Databoss = DBConnection.getdata("Karte")
                                                ' The sum adds the numeric columns and the length of
                                                ' the building names over all rows, so it is 0 only
                                                ' when every one of those values is cleared.
                                                Return boss.Table.Rows.Cast(Of DataRow)().Sum(Function(r) spalten.Sum(Function(s) CInt(r(s))) + CStr(r("Bauwerknamen")).Length)
                                            End Using
                                        End Function
        ' The path is changed after the copy is made and before anything reads the map, so summe
        ' and the reset both work on the copy.
        myConstants.Instance.Kartenpath = kopie
        Try
            ' A non-zero sum before the reset shows that the copy held data, so the zero
            ' afterwards is the reset's doing.
            Assert.NotEqual(0, summe())
            AlsSpielleitung(main, Sub() main.btn_worldresett.PerformClick())
            Assert.Equal(0, summe())
            ' The closes have to come from the main window first and then from Start.
            Assert.Equal(New Form() {main, start}, geschlossen)
        Finally
            ' The path is restored before the copy is deleted, so nothing is left pointing at a
            ' missing file.
            myConstants.Instance.Kartenpath = karte
            RemoveHandler main.FormClosing, bleibt
            RemoveHandler start.FormClosing, bleibt
            File.Delete(kopie)
        End Try
    End Sub
End Class
