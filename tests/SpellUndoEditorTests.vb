Imports WELRIVIA.NET

''' <summary>
''' Tearing down a magic wall, Undo and the map editor's combos.
''' </summary>
Public Class SpellUndoEditorTests
    Public Sub New()
        World.Build()
    End Sub

    <Fact>
    Public Sub TearingDownAWallMarksTheFieldTornDown()
        ' Wizard 501 at 27/10 tears down the SO wall of 27/11 (x 5, y 6), one field away: 3 GP.
        WithUnit(501, Sub(main)
                          ' The field is held before the dialog opens so that the Finally can
                          ' reset its wall flag whatever happens inside.
                          Dim feld As Mapitem = main.m_mapHelper(5, 6)
                          Try
                              World.WhileModal(Of Zauber_Wandeinreissen)(Sub() main.btn_wandzerstoeren.PerformClick(),
                                  Sub(dlg)
                                      ' The wall's start field is picked from the neighbour
                                      ' entries by GF/KF, not by its position in the list.
                                      dlg.Wand_start.SelectedItem = dlg.Wand_start.Items.Cast(Of Nachbar)().First(Function(n) n.destination.gf = 27 AndAlso n.destination.kf = 11)
                                      dlg.Richtung.SelectedItem = "SO"
                                      dlg.btn_action.PerformClick()
                                  End Sub)
                              Dim wizard As DataRow = Stored("Zauberer", 501)
                              Assert.Equal("#ZW:27/11,1KF,SO", wizard("Befehl_magie"))
                              ' 20 GP less the 3 the spell costs at one field's distance leaves
                              ' 17.
                              Assert.Equal(17, CInt(wizard("GP_akt")))
                              ' zMagWand_SO at 1 marks the wall as torn down, while MagWand_SO
                              ' stays 0.
                              Assert.Equal({1, 0}, {feld.zMagWand_SO, feld.MagWand_SO})
                          Finally
                              ' WithUnit puts back only the Zauberer rows, so the map item's flag
                              ' has to be reset here.
                              feld.zMagWand_SO = 0
                          End Try
                      End Sub, "Zauberer")
    End Sub

    <Fact>
    Public Sub UndoClearsBothCoordinatesOfEveryWaypoint()
        ' Wizard 501 walks NO to 27/7, then O to 27/8.
        WithUnit(501, Sub(main)
                        main.btn_BEW_Char_NO.PerformClick()
                        main.btn_BEW_Char_O.PerformClick()
                        Dim wizard As DataRow = Stored("Zauberer", 501)
                        ' x1/y1 and x2/y2 hold the two waypoints as GF/KF: 27/7 and then 27/8.
                        Assert.Equal({27, 7, 27, 8}, {wizard("x1"), wizard("y1"), wizard("x2"), wizard("y2")}.Select(Function(v) CInt(v)))
                        ' No army selected in this session yet, as right after the login: Undo asks for none.
                        main.UnitHelper.clearList()
                        Assert.Empty(PressUndo(main))
                        wizard = Stored("Zauberer", 501)
                        ' After Undo, every waypoint coordinate and GF_nach are 0, and bp is back
                        ' at 12, its value before both steps.
                        Assert.Equal({0, 0, 0, 0, 0, 12}, {wizard("x1"), wizard("y1"), wizard("x2"), wizard("y2"), wizard("GF_nach"), wizard("bp")}.Select(Function(v) CInt(v)))
                    End Sub, "Zauberer")
    End Sub

    <Fact>
    Public Sub EditorCombosPutNumbersIntoTheField()
        ' Field 53/12 (x 10, y 10): lowland of realm 1 without a site, clicked on the map.
        Dim main As WELRIVIA_MAIN = World.MainWindow()
        Dim feld As Mapitem = main.m_mapHelper(10, 10)
        ' Clicking at an offset inside the field's drawn position selects 53/12 for the editor.
        main.MyMapMouseClick(New System.Drawing.Point(feld.fx + 25, feld.fy + 30), Nothing)
        main.KarteneditorToolStripMenuItem.PerformClick()
        ' Save is the game master's button.
        main.btn_KI_save.Visible = True
        Try
            main.Button2.PerformClick()
            ' The combo items take the form number#name. The stored columns must then hold only
            ' the numbers 2, 3 and 8.
            main.KICBO_Reich.SelectedItem = "2#Yaromo"
            main.KICBO_gelaendetyp.SelectedItem = "3#Wald"
            main.KICBO_Ruestort.SelectedItem = "8#Dorf"
            Assert.Empty(World.Answering(Sub() main.btn_KI_save.PerformClick(), DialogResult.OK))
            Dim karte As DataRow = DBConnection.getdata("Karte").Table.Select("x = 10 AND y = 10").Single()
            Assert.Equal({2, 3, 8}, {karte("Reich"), karte("Gelaendetyp"), karte("Ruestort")}.Select(Function(v) CInt(v)))
        Finally
            ' The values written back are the field's original realm, terrain and site, set
            ' through the text fields and saved.
            main.KI_Reich.Text = "1"
            main.KI_gelaendetyp.Text = "9"
            main.KI_Ruestort.Text = "0"
            main.btn_KI_save.PerformClick()
            main.btn_KI_save.Visible = main.SLFlag
            ' The second click on the menu item leaves the map editor.
            main.KarteneditorToolStripMenuItem.PerformClick()
        End Try
    End Sub
End Class
