Imports WELRIVIA.NET

''' <summary>
''' The unit actions, each through the main window's button in
''' the movement phase with the unit selected in its grid; the results are read back from the realm
''' file. The units are the test's own, set up in empty rows of the sample world (numbers x90 and up).
''' </summary>
Public Class UnitActionTests
    ''' <summary>
    ''' Runs before each test; World.Build only sets up the world on its first call.
    ''' </summary>
    Public Sub New()
        World.Build()
    End Sub

    <Fact>
    Public Sub SplitLeavesBothUnitsWithTheirShares()
        ' Bewegungsphase puts the main window into phase 1 and restores the phase, tab and
        ' selection afterwards.
        Bewegungsphase(Sub(main)
                           ' Warrior 190 on 28/12, with staerke 100, HF 2 and GS 30.
                           Aufstellen(main.m_unitDS, "Krieger", 190, "staerke", 100, "HF", 2, "GS", 30, "GF_von", 28, "KF_von", 12)
                           Waehle(main, GridModus.Krieger, 190)
                           Dim neu As Integer
                           ' The dialog proposes the new unit's number, which is read before the
                           ' click. Assert.Empty means no message box came up during the split.
                           Assert.Empty(Dialog(Of Unit_spalten)(main.btn_spalten, Sub(dlg)
                                                                                       neu = CInt(dlg.ziel_nummer.Text)
                                                                                       dlg.ziel_staerke.Text = "40"
                                                                                       dlg.ziel_hf.Text = "1"
                                                                                       dlg.ziel_gs.Text = "10"
                                                                                       dlg.btn_action.PerformClick()
                                                                                   End Sub))
                           Dim alt As DataRow = Moves.Stored("Krieger", 190), abgespalten As DataRow = Moves.Stored("Krieger", neu)
                           ' The old unit keeps 100−40=60 staerke, 2−1=1 HF and 30−10=20 GS. The
                           ' new one gets 40, 1 and 10.
                           Assert.Equal({60, 1, 20, 40, 1, 10}, {alt("staerke"), alt("HF"), alt("GS"), abgespalten("staerke"), abgespalten("HF"), abgespalten("GS")}.Select(Function(v) CInt(v)))
                           ' Each row points at the other through spaltetab ("#SA:" plus the new
                           ' number on the old unit, "#ASV:190" on the new one). The new unit
                           ' stands on the old one's field 28/12.
                           Assert.Equal({"#SA:" & neu, "#ASV:190", "28/12"}, {alt("spaltetab"), abgespalten("spaltetab"), abgespalten("GF_von") & "/" & abgespalten("KF_von")})
                       End Sub)
    End Sub

    <Fact>
    Public Sub GardeIsRefusedForMergingMountingAndDismounting()
        Bewegungsphase(Sub(main)
                           ' Rider 290 is a Garde unit; the refusal to dismount is tested with it.
                           Aufstellen(main.m_unitDS, "Reiter", 290, "staerke", 30, "HF", 1, "Garde", True, "GF_von", 28, "KF_von", 12)
                           Dim texte As New List(Of String)
                           ' Merging and mounting start from warrior 102 of the world.
                           Waehle(main, GridModus.Krieger, 102)
                           ' fill only runs if the dialog opens. A "merged", "mounted" or
                           ' "dismounted" entry would therefore make the final comparison fail, so
                           ' each click must end in its message box alone.
                           texte.AddRange(Dialog(Of Unit_fusionieren)(main.btn_fusionieren, Sub(dlg) texte.Add("merged")))
                           texte.AddRange(Dialog(Of Unit_sitztauf)(main.btn_kriegerzureiter, Sub(dlg) texte.Add("mounted")))
                           Waehle(main, GridModus.Reiter, 290)
                           texte.AddRange(Dialog(Of Unit_sitztab)(main.btn_reiterzukriegern, Sub(dlg) texte.Add("dismounted")))
                           ' Each text is the box caption, ": " and the message, as
                           ' World.Answering records them.
                           Assert.Equal({"Hinweis: Die Garde kann sich nicht fusionieren!", "Hinweis: Die Garde kann sich nicht aufsitzen!", "Hinweis: Die Garde kann sich nicht absitzen!"}, texte)
                       End Sub)
    End Sub

    <Fact>
    Public Sub LeaderHandoverMovesTheLeader()
        Bewegungsphase(Sub(main)
                           ' Both warriors stand on 28/13, so 192 can be picked as the target of
                           ' 191's handover.
                           Aufstellen(main.m_unitDS, "Krieger", 191, "staerke", 30, "HF", 2, "GF_von", 28, "KF_von", 13)
                           Aufstellen(main.m_unitDS, "Krieger", 192, "staerke", 20, "HF", 1, "GF_von", 28, "KF_von", 13)
                           Waehle(main, GridModus.Krieger, 191)
                           Assert.Empty(Dialog(Of Unit_transferHF)(main.btn_hf_tauschen, Sub(dlg)
                                                                                              dlg.trg_nummer.SelectedItem = "192"
                                                                                              dlg.HF_count.Text = "1"
                                                                                              dlg.btn_action.PerformClick()
                                                                                          End Sub))
                           ' Moving 1 HF gives 191 2−1=1 and 192 1+1=2.
                           Assert.Equal({1, 2}, {Moves.Stored("Krieger", 191)("HF"), Moves.Stored("Krieger", 192)("HF")}.Select(Function(v) CInt(v)))
                       End Sub)
    End Sub

    <Fact>
    Public Sub GoldMovesFromEachSourceToItsTarget()
        Bewegungsphase(Sub(main)
                           ' The source unit 193 has GS 40 and Kampfeinnahmen 30. The target 194
                           ' gets no Kampfeinnahmen value.
                           Aufstellen(main.m_unitDS, "Krieger", 193, "staerke", 30, "HF", 1, "GS", 40, "Kampfeinnahmen", 30, "GF_von", 28, "KF_von", 14)
                           Aufstellen(main.m_unitDS, "Krieger", 194, "staerke", 20, "HF", 1, "GF_von", 28, "KF_von", 14)
                           ' Other tests write the treasury behind the main window: it loads it anew, as at the login.
                           main.Schatzkammerlist.schatzkammerDS = DBConnection.getdata("Schatzkammer")
                           main.Schatzkammerlist.getlist()
                           ' The treasury before the transfers is the base for the final sum.
                           Dim schatz As Integer = Reichsschatz()
                           ' Unit GS -10 to the treasury, combat income -5 to the treasury, treasury -20 to the
                           ' unit's GS, combat income -7 to the combat income of the unit in the target box.
                           For Each modus As String In {"GS von Einheit in RS|10", "Kampfeinnahmen  von Einheit in RS|5", "GS von RS zur Einheit|20", "bes. GS von Einheit zu Einheit|7"}
                               ' 193 is selected again for every transfer, so each dialog starts
                               ' from the same source unit.
                               Waehle(main, GridModus.Krieger, 193)
                               Dialog(Of Unit_GStransfer)(main.btn_GStransfer, Sub(dlg)
                                                                                    ' Each entry splits at "|" into the dialog's choice
                                                                                    ' and the amount.
                                                                                    dlg.Auswahl.SelectedItem = modus.Split("|"c)(0)
                                                                                    dlg.Transfersumme.Text = modus.Split("|"c)(1)
                                                                                    ' The target box is visible only for some modes;
                                                                                    ' where it is shown it gets unit 194.
                                                                                    If dlg.m_zieleinheit.Visible Then dlg.m_zieleinheit.Text = "194"
                                                                                    dlg.Button1.PerformClick()
                                                                                End Sub)
                           Next
                           Dim quelle As DataRow = Moves.Stored("Krieger", 193), ziel As DataRow = Moves.Stored("Krieger", 194)
                           ' GS: 40−10+20=50. Kampfeinnahmen: 30−5−7=18 on the source and 0+7=7 on
                           ' the target. The target's staerke 20 is unchanged.
                           Assert.Equal({50, 18, 7, 20}, {quelle("GS"), quelle("Kampfeinnahmen"), ziel("Kampfeinnahmen"), ziel("staerke")}.Select(Function(v) CInt(v)))
                           ' The treasury gains 10 and 5 and loses 20, a net change of −5.
                           Assert.Equal(schatz + 10 + 5 - 20, Reichsschatz())
                       End Sub)
    End Sub

    <Fact>
    Public Sub BoardedArmyAndItsShipKeepTheirOrdersAndCargo()
        Bewegungsphase(Sub(main)
                           ' A ship on the water west of the harbour 52/2 with a catapult order, an army in the harbour.
                           Aufstellen(main.m_unitDS, "Schiffe", 390, "staerke", 2, "HF", 1, "GF_von", 51, "KF_von", 5, "Befehl_ang", "#1SK#51/4#1", "Sonstiges", "Kaperfahrt")
                           Aufstellen(main.m_unitDS, "Krieger", 195, "staerke", 50, "HF", 1, "GF_von", 52, "KF_von", 2)
                           Waehle(main, GridModus.Krieger, 195)
                           Assert.Empty(Dialog(Of Unit_einschiffen)(main.btn_einschiffen, Sub(dlg)
                                                                                               ' Single picks the entry for ship 390 and fails if
                                                                                               ' it is offered zero times or more than once.
                                                                                               dlg.cboFlotten.SelectedItem = dlg.cboFlotten.Items.Cast(Of Einschiffen.Item)().Single(Function(i) i.schiff.nummer = 390)
                                                                                               dlg.btn_action.PerformClick()
                                                                                           End Sub))
                           Dim schiff As DataRow = Moves.Stored("Schiffe", 390), armee As DataRow = Moves.Stored("Krieger", 195)
                           ' On boarding, the ship's auf_Flotte lists "#195" and its Befehl_bew
                           ' gets "#SCE:195". The army's auf_Flotte gets "390" and its Befehl_bew
                           ' gets "#SCEA:390". The ship's Befehl_ang and Sonstiges stay as they
                           ' were.
                           Assert.Equal({"#195", "#SCE:195", "#1SK#51/4#1", "Kaperfahrt", "390", "#SCEA:390"}, {schiff("auf_Flotte"), schiff("Befehl_bew"), schiff("Befehl_ang"), schiff("Sonstiges"), armee("auf_Flotte"), armee("Befehl_bew")})

                           ' The army is selected again, since the boarding may have left another
                           ' selection behind.
                           Waehle(main, GridModus.Krieger, 195)
                           Assert.Empty(Dialog(Of Unit_ausschiffen)(main.btn_schifftaus, Sub(dlg)
                                                                                              dlg.cboFelder.SelectedItem = "52/2"
                                                                                              dlg.btn_action.PerformClick()
                                                                                          End Sub))
                           schiff = Moves.Stored("Schiffe", 390)
                           armee = Moves.Stored("Krieger", 195)
                           ' Disembarking empties both auf_Flotte values. It appends "#SCA:195" to
                           ' the ship's Befehl_bew and "#SCAV:390" to the army's, and gives the
                           ' army the target field 52/2. The ship's Befehl_ang is still kept.
                           Assert.Equal({"", "#SCE:195#SCA:195", "#1SK#51/4#1", "", "#SCEA:390#SCAV:390", "52/2"}, {schiff("auf_Flotte"), schiff("Befehl_bew"), schiff("Befehl_ang"), armee("auf_Flotte"), armee("Befehl_bew"), armee("GF_nach") & "/" & armee("KF_nach")})
                       End Sub)
    End Sub

    <Fact>
    Public Sub AnArmyMovedToAnotherShipIsLoadedOnTheNewShip()
        ' Army 197 moves in the realm's fleet field 9001 from ship 389 to ship 388; the map is loaded again.
        Dim main As WELRIVIA_MAIN = World.MainWindow()
        ' This test runs outside Bewegungsphase. GF 9001 stands for the fleet field, and KF gives
        ' the ship number, here going from 389 to 388.
        Aufstellen(main.m_unitDS, "Krieger", 197, "staerke", 10, "HF", 1, "GF_von", 9001, "KF_von", 389, "GF_nach", 9001, "KF_nach", 388)
        Try
            main.ReloadMapToolStripMenuItem.PerformClick()
            ' Reloading the map moves the cargo. The army is on 388, ship 388 lists "#197" and
            ' ship 389 has nothing.
            Assert.Equal({"388", "#197", ""}, {Moves.Stored("Krieger", 197)("auf_Flotte"), Moves.Stored("Schiffe", 388)("auf_Flotte"), Moves.Stored("Schiffe", 389)("auf_Flotte")})
        Finally
            ' The rows are put back to zeros and empty cargo so that they stay empty for later
            ' tests. Aufstellen still sets bp and bp_max to 12.
            Aufstellen(main.m_unitDS, "Krieger", 197, "staerke", 0, "HF", 0, "GF_von", 0, "KF_von", 0, "GF_nach", 0, "KF_nach", 0, "auf_Flotte", "")
            Aufstellen(main.m_unitDS, "Schiffe", 388, "auf_Flotte", "")
            Aufstellen(main.m_unitDS, "Schiffe", 389, "auf_Flotte", "")
        End Try
    End Sub

    <Fact>
    Public Sub StandStillKeepsArmyWizardAndCharacterInPlace()
        Bewegungsphase(Sub(main)
                           Aufstellen(main.m_unitDS, "Krieger", 196, "staerke", 10, "HF", 1, "GF_von", 28, "KF_von", 15)
                           ' Zauberer and Chars use lower-case field columns (gf_von, kf_von).
                           Aufstellen(main.m_charDS, "Zauberer", 598, "GP_ges", 5, "gf_von", 28, "kf_von", 16)
                           Aufstellen(main.m_charDS, "Chars", 698, "GP_ges", 5, "gf_von", 28, "kf_von", 17)
                           ' Each tuple holds the grid mode, table, number and starting KF of one
                           ' unit.
                           For Each einheit In {(GridModus.Krieger, "Krieger", 196, 15), (GridModus.Zauberer, "Zauberer", 598, 16), (GridModus.Charaktere, "Chars", 698, 17)}
                               Waehle(main, einheit.Item1, einheit.Item3)
                               ' Any message box is answered OK, and Assert.Empty demands that
                               ' none appears.
                               Assert.Empty(World.Answering(Sub() main.btn_bleibtstehen.PerformClick(), DialogResult.OK))
                               Dim zeile As DataRow = Moves.Stored(einheit.Item2, einheit.Item3)
                               ' Standing still makes the target field the unit's own starting
                               ' field 28/KF.
                               Assert.Equal("28/" & einheit.Item4, zeile("GF_nach") & "/" & zeile("KF_nach"))
                           Next
                       End Sub)
    End Sub

    ''' <summary>
    ''' Runs act in the movement phase, then clears the selection and puts the grid tab and the phase back.
    ''' </summary>
    Private Shared Sub Bewegungsphase(ByVal act As Action(Of WELRIVIA_MAIN))
        Dim main As WELRIVIA_MAIN = World.MainWindow()
        ' The phase and grid tab are saved so that Finally can restore them for the other tests.
        Dim phase As Integer = main.Phase, tab As Integer = main.UnitGrids.Tab.SelectedIndex
        main.Phase = 1
        Try
            act(main)
        Finally
            ' The selection is cleared first, so the next Waehle does not meet a row still
            ' selected.
            main.SelectedGrid.ClearSelection()
            main.UnitGrids.Tab.SelectedIndex = tab
            main.Phase = phase
        End Try
    End Sub

    ''' <summary>
    ''' Gives an empty row of the program's tables the values (name, value, ...) and full movement
    ''' points, and writes it to the realm file as the program does.
    ''' </summary>
    Private Shared Sub Aufstellen(ByVal ds As Databoss, ByVal tabelle As String, ByVal nummer As Integer, ByVal ParamArray werte As Object())
        ' Single throws if the table has no row with the number, or more than one.
        Dim zeile As DataRow = ds.Tables(tabelle).Select("nummer = " & nummer).Single()
        ' werte must come in name/value pairs; an odd count makes werte(i + 1) throw.
        For i As Integer = 0 To werte.Length - 1 Step 2
            zeile(CStr(werte(i))) = werte(i + 1)
        Next
        ' Every unit set up gets 12 of 12 movement points, overwriting any bp given in werte.
        zeile("bp") = 12
        zeile("bp_max") = 12
        ' The change is written through the Databoss to the realm file.
        ds.Update(tabelle)
    End Sub

    ''' <summary>
    ''' Shows the grid tab of the mode and selects the unit's row, as a click on it does.
    ''' </summary>
    Private Shared Sub Waehle(ByVal main As WELRIVIA_MAIN, ByVal modus As GridModus, ByVal nummer As Integer)
        ' The enum value is used as the tab index, so GridModus must follow the order of the tabs.
        main.UnitGrids.Tab.SelectedIndex = modus
        ' Twice: a row still selected in another grid is cleared by the first selection, and
        ' clearing it clears this grid's selection again (UnselectAnyButMe).
        For i As Integer = 1 To 2
            main.SelectedGrid.ClearSelection()
            ' Exactly one row must have the number, otherwise Single throws.
            main.SelectedGrid.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CInt(r.Cells("nummer").Value) = nummer).Selected = True
        Next
    End Sub

    ''' <summary>
    ''' Clicks the button and, once its dialog T shows, fill fills it; gives the texts of the
    ''' message boxes shown meanwhile.
    ''' </summary>
    Private Shared Function Dialog(Of T As Form)(ByVal button As Button, ByVal fill As Action(Of T)) As List(Of String)
        ' WhileModal's timer runs fill on T and closes it. Answering's timer records every message
        ' box raised by the click or by fill and answers it with OK. Both timers tick inside the
        ' modal loops of the UI thread.
        Return World.Answering(Sub() World.WhileModal(Of T)(Sub() button.PerformClick(), fill), DialogResult.OK)
    End Function

    Private Shared Function Reichsschatz() As Integer
        ' Reads the treasury row of month 1; Rows(0) throws if there is none.
        Using boss As Databoss = DBConnection.getdataWithFilter("Schatzkammer", "WHERE monat = 1")
            Return CInt(boss.Table.Rows(0)("Reichschatz"))
        End Using
    End Function
End Class
