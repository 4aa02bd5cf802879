Imports WELRIVIA.NET

''' <summary>
''' Selecting a unit in its grid tab in the movement phase, as a player does, and putting back
''' what a unit action changed.
''' </summary>
Friend Module Moves
    ''' <summary>
    ''' Shows the movement phase, selects unit nummer in its grid tab and runs act. Afterwards the
    ''' phase, the tab and every row of the given tables are as they were.
    ''' </summary>
    Public Sub WithUnit(ByVal nummer As Integer, ByVal act As Action(Of WELRIVIA_MAIN), ByVal ParamArray tables As String())
        Dim main As WELRIVIA_MAIN = World.MainWindow()
        Dim phase As Integer = main.Phase, tab As Integer = main.UnitGrids.Tab.SelectedIndex
        Dim saved = tables.Select(Function(t) Data(main, t).Tables(t).Rows.Cast(Of DataRow)().Select(Function(r) r.ItemArray).ToList()).ToList()
        main.Phase = 1
        Try
            Pick(main, nummer)
            act(main)
        Finally
            For i As Integer = 0 To tables.Length - 1
                Dim rows As DataRowCollection = Data(main, tables(i)).Tables(tables(i)).Rows
                Dim changed As Boolean = False
                For r As Integer = 0 To saved(i).Count - 1
                    If Not rows(r).ItemArray.SequenceEqual(saved(i)(r)) Then rows(r).ItemArray = saved(i)(r) : changed = True
                Next
                ' Update shows a message box when there is nothing to write.
                If changed Then Data(main, tables(i)).Update()
                Rebind(main.UnitGrids.GetGridByTableName(tables(i)))
            Next
            main.Phase = phase
            main.UnitGrids.Tab.SelectedIndex = tab
        End Try
    End Sub

    ''' <summary>
    ''' Like WithUnit for moves: the program's Undo resets the unit afterwards, map counters and
    ''' conquer flags included.
    ''' </summary>
    Public Sub Moving(ByVal nummer As Integer, ByVal act As Action(Of WELRIVIA_MAIN))
        WithUnit(nummer, Sub(main)
                             Try
                                 act(main)
                             Finally
                                 Pick(main, nummer)
                                 PressUndo(main)
                             End Try
                         End Sub)
    End Sub

    ''' <summary>
    ''' Undo of the selected unit, confirmed. Gives the texts of the message boxes it showed.
    ''' </summary>
    Public Function PressUndo(ByVal main As WELRIVIA_MAIN) As List(Of String)
        Return World.Answering(Sub() World.WhileModal(Of Undo)(Sub() main.m_btn_singleundo.PerformClick(), Sub(dlg) dlg.btn_ok.PerformClick()), DialogResult.OK)
    End Function

    ''' <summary>Selects the unit's row in its tab (101-199 Krieger, ..., 601-699 Chars).</summary>
    Public Sub Pick(ByVal main As WELRIVIA_MAIN, ByVal nummer As Integer)
        main.UnitGrids.Tab.SelectedIndex = nummer \ 100 - 1
        Dim grid As DataGridView = main.SelectedGrid
        Rebind(grid)
        grid.ClearSelection()
        grid.Rows.Cast(Of DataGridViewRow)().First(Function(r) CInt(r.Cells("nummer").Value) = nummer).Selected = True
    End Sub

    ''' <summary>
    ''' Mono's grid keeps stale rows when a unit's strength, its sort key, changes while its tab is
    ''' hidden; turning the grid's "Show Zombies" off and on again binds its rows anew.
    ''' </summary>
    Private Sub Rebind(ByVal grid As DataGridView)
        Dim units As UnitGrid = TryCast(grid.Parent, UnitGrid)
        If units Is Nothing Then Return
        units.ShowZombies = False
        units.ShowZombies = True
    End Sub

    ''' <summary>The unit's row as the realm file holds it now.</summary>
    Public Function Stored(ByVal table As String, ByVal nummer As Integer) As DataRow
        Return DBConnection.getdata(table).Table.Select("nummer = " & nummer).Single()
    End Function

    Private Function Data(ByVal main As WELRIVIA_MAIN, ByVal table As String) As Databoss
        Return If(table = "Zauberer" OrElse table = "Chars", main.m_charDS, main.m_unitDS)
    End Function
End Module

''' <summary>
''' The unit actions of the movement phase, each through the main window's own buttons
''' with the unit selected in its grid tab.
''' </summary>
Public Class MovementTests
    Public Sub New()
        World.Build()
    End Sub

    <Fact>
    Public Sub ArmyMoveSpendsBPStoresTheRouteAndIsRefusedOnWater()
        ' Army 101 at 27/7 (x 5, y 5) walks W into own lowland (3 BP with right of way), then W
        ' again onto the sea at x 3.
        Moving(101, Sub(main)
                        main.btn_BEW_UNIT_W.PerformClick()
                        Dim unit As DataRow = Stored("Krieger", 101)
                        Assert.Equal({27, 6, 27, 6, 9}, {unit("GF_nach"), unit("KF_nach"), unit("x1"), unit("y1"), unit("BP")}.Select(Function(v) CInt(v)))

                        main.btn_BEW_UNIT_W.PerformClick()
                        Assert.Equal("Einheit hat nicht genug Bewegungspunkte", main.zug_info.Text)
                        unit = Stored("Krieger", 101)
                        Assert.Equal({27, 6, 0, 9}, {unit("GF_nach"), unit("KF_nach"), unit("x2"), unit("BP")}.Select(Function(v) CInt(v)))
                    End Sub)
    End Sub

    <Fact>
    Public Sub WizardWalksThenTeleports()
        ' Wizard 501 at 27/10 (x 4, y 6) walks O to 27/11, then teleports O to 27/12.
        Dim teleport As Boolean = WELRIVIA_MAIN.GetInstance().Teleportmodus
        Moving(501, Sub(main)
                        Try
                            main.btn_BEW_Char_O.PerformClick()
                            Dim wizard As DataRow = Stored("Zauberer", 501)
                            Assert.Equal({27, 11, 27, 11, 9}, {wizard("GF_nach"), wizard("KF_nach"), wizard("x1"), wizard("y1"), wizard("bp")}.Select(Function(v) CInt(v)))

                            main.btn_teleportmodus.PerformClick()
                            Assert.Equal("Teleportieren", main.lblTeleportmodus.Text)
                            main.btn_BEW_Char_O.PerformClick()
                            wizard = Stored("Zauberer", 501)
                            Assert.Equal({27, 12, 1, 27, 11, 27, 12, 9},
                                         {wizard("GF_nach"), wizard("KF_nach"), wizard("tp"), wizard("Teleport_gf_von"), wizard("Teleport_kf_von"),
                                          wizard("Teleport_gf_nach"), wizard("Teleport_kf_nach"), wizard("bp")}.Select(Function(v) CInt(v)))
                        Finally
                            main.Teleportmodus = teleport
                        End Try
                    End Sub)
    End Sub

    <Fact>
    Public Sub WizardOnCoastalWaterPaysTheCostWithRightOfWay()
        ' Wizard 501 at 27/10 (x 4, y 6) steps W onto the water 26/13 by its own realm's coast.
        Moving(501, Sub(main)
                        Dim kosten As Databoss = DBConnection.getdata("BEW_Chars")
                        Dim wasser As DataRow = kosten.Table.Select("Gelaende = 1").Single()
                        wasser("Wegerecht") = 3
                        kosten.Update()
                        main.Bewegung.init()
                        Try
                            main.btn_BEW_Char_W.PerformClick()
                            Dim wizard As DataRow = Stored("Zauberer", 501)
                            Assert.Equal({26, 13}, {wizard("GF_nach"), wizard("KF_nach")}.Select(Function(v) CInt(v)))
                        Finally
                            wasser("Wegerecht") = 100
                            kosten.Update()
                            main.Bewegung.init()
                        End Try
                    End Sub)
    End Sub

    <Fact>
    Public Sub MovesIntoUnownedLandOrderConquestOrPlunder()
        ' Riders 201 at 27/9 (x 7, y 5): NW stays in the own realm, NO reaches unowned 2/17 in
        ' conquer mode; after "Plündern" NW reaches 2/12.
        Dim conquer As Boolean = WELRIVIA_MAIN.GetInstance().Auferobermodus
        Moving(201, Sub(main)
                        Try
                            main.btn_BEW_UNIT_NW.PerformClick()
                            main.btn_BEW_UNIT_NO.PerformClick()
                            Assert.Equal("E:2/17;", Stored("Reiter", 201)("befehl_erobert"))
                            main.btn_pluendern.PerformClick()
                            Assert.Equal("pluendert", main.auferoberflag.Text)
                            main.btn_BEW_UNIT_NW.PerformClick()
                            Assert.Equal("E:2/17;P:2/12;", Stored("Reiter", 201)("befehl_erobert"))
                        Finally
                            main.Auferobermodus = conquer
                        End Try
                    End Sub)
    End Sub

    <Fact>
    Public Sub RidersDismountAndMountAgainButUnmatchedHorsesAreRefused()
        WithUnit(201, Sub(main)
                          ' Riders 201 (100 men) become the next free Krieger, 103, with a horse each.
                          World.WhileModal(Of Unit_sitztab)(Sub() main.btn_reiterzukriegern.PerformClick(), Sub(dlg) dlg.btn_action1.PerformClick())
                          Dim foot As DataRow = Stored("Krieger", 103)
                          Assert.Equal({100, 1, 100}, {foot("staerke"), foot("HF"), foot("Pferde")}.Select(Function(v) CInt(v)))
                          Assert.Equal("#AGV:201", foot("Befehl_bew"))
                          Assert.Equal("#AGZ:103", Stored("Reiter", 201)("Befehl_bew"))
                          Assert.Equal(0, CInt(Stored("Reiter", 201)("staerke")))

                          ' 103 mounts again, as the next free Reiter, 202.
                          Pick(main, 103)
                          World.WhileModal(Of Unit_sitztauf)(Sub() main.btn_kriegerzureiter.PerformClick(), Sub(dlg) dlg.btn_action.PerformClick())
                          Dim riders As DataRow = Stored("Reiter", 202)
                          Assert.Equal({100, 1}, {riders("staerke"), riders("HF")}.Select(Function(v) CInt(v)))
                          Assert.Equal("#AGV:201#AGV:103", riders("Befehl_bew"))
                          Assert.Equal(0, CInt(Stored("Krieger", 103)("staerke")))

                          ' 101 has 500 men and no horses.
                          Pick(main, 101)
                          Assert.Equal({"Hinweis: Diese Einheit hat nicht die passenden Pferde dabei, erst spalten!"},
                                       World.Answering(Sub() main.btn_kriegerzureiter.PerformClick(), DialogResult.OK))
                      End Sub, "Krieger", "Reiter")
    End Sub

    <Fact>
    Public Sub CatapultsFireAtAFieldButNotMoreThanTheUnitHas()
        ' Krieger 102 has 2 light catapults.
        WithUnit(102, Sub(main)
                          Dim texts As List(Of String) = Nothing, ziel As String = Nothing
                          World.WhileModal(Of Unit_katapultieren)(Sub() main.btn_katapultieren.PerformClick(),
                              Sub(dlg)
                                  dlg.Kataart1.SelectedItem = "LK"
                                  dlg.ziel1.SelectedIndex = 0
                                  ziel = dlg.ziel1.Text
                                  dlg.kata_anz1.Text = "3"
                                  texts = World.Answering(Sub() dlg.btn_action.PerformClick(), DialogResult.OK)
                                  Assert.Equal("", Stored("Krieger", 102)("Befehl_ang"))
                                  dlg.kata_anz1.Text = "2"
                                  dlg.btn_action.PerformClick()
                              End Sub)
                          Assert.Equal({"Information: Soviele leichte Katapulte habt ihr nicht !"}, texts)
                          Assert.EndsWith("#1KF", ziel)
                          Assert.Equal("#2LK#" & ziel, Stored("Krieger", 102)("Befehl_ang"))
                          ' Two rows that together ask for 3 of the 2: the second is refused, the
                          ' first is stored once, also when the button is pressed again.
                          World.WhileModal(Of Unit_katapultieren)(Sub() main.btn_katapultieren.PerformClick(),
                              Sub(dlg)
                                  dlg.Kataart1.SelectedItem = "LK"
                                  dlg.ziel1.SelectedIndex = 0
                                  dlg.kata_anz1.Text = "1"
                                  dlg.Kataart2.SelectedItem = "LK"
                                  dlg.ziel2.SelectedIndex = 0
                                  dlg.kata_anz2.Text = "2"
                                  texts = World.Answering(Sub() dlg.btn_action.PerformClick(), DialogResult.OK)
                                  dlg.kata_anz2.Text = "1"
                                  dlg.btn_action.PerformClick()
                              End Sub)
                          Assert.Equal({"Information: Soviele leichte Katapulte habt ihr nicht !"}, texts)
                          Assert.Equal($"#2LK#{ziel}#1LK#{ziel}#1LK#{ziel}", Stored("Krieger", 102)("Befehl_ang"))
                      End Sub, "Krieger")
    End Sub

    <Fact>
    Public Sub WizardChallengesTheFieldBeside()
        WithUnit(501, Sub(main)
                          Dim feld As Mapitem = main.m_mapHelper(5, 6)
                          Try
                              World.WhileModal(Of Zauber_zauberduell)(Sub() main.btn_zauberduell.PerformClick(),
                                  Sub(dlg)
                                      dlg.cbZielfeld.SelectedItem = dlg.cbZielfeld.Items.Cast(Of Nachbar)().First(Function(n) n.destination.gf = 27 AndAlso n.destination.kf = 11)
                                      dlg.btn_action.PerformClick()
                                  End Sub)
                              Assert.Equal("#ZD:27/11", Stored("Zauberer", 501)("Befehl_magie"))
                              Assert.True(feld.IsZD)
                          Finally
                              feld.IsZD = False
                          End Try
                      End Sub, "Zauberer")
    End Sub

    <Fact>
    Public Sub BanningStoresItsRPAndNeedsTheGP()
        WithUnit(501, Sub(main)
                          Dim feld As Mapitem = main.m_mapHelper(5, 6)
                          Dim texts As List(Of String) = Nothing
                          Try
                              World.WhileModal(Of Zauber_Bannen)(Sub() main.btn_bannen.PerformClick(),
                                  Sub(dlg)
                                      dlg.banneAuf.SelectedItem = dlg.banneAuf.Items.Cast(Of Nachbar)().First(Function(n) n.destination.gf = 27 AndAlso n.destination.kf = 11)
                                      ' 40 GP, the wizard has 20.
                                      dlg.GP_kosten.SelectedItem = "40"
                                      texts = World.Answering(Sub() dlg.btn_action.PerformClick(), DialogResult.OK)
                                      dlg.GP_kosten.SelectedItem = "4"
                                      dlg.btn_action.PerformClick()
                                  End Sub)
                              Assert.Equal({"Die Erde weint:: Soviel GP hat der Zauberer nicht"}, texts)
                              ' Distance 1: 500 RP per GP.
                              Dim wizard As DataRow = Stored("Zauberer", 501)
                              Assert.Equal("ZB:27/11,2000", wizard("Befehl_bannt"))
                              Assert.Equal(16, CInt(wizard("GP_akt")))
                              Assert.True(feld.Isgebannt)
                          Finally
                              feld.Isgebannt = False
                          End Try
                      End Sub, "Zauberer")
    End Sub

    <Fact>
    Public Sub NextUnitSkipsTheMovedArmy()
        Moving(101, Sub(main)
                        main.btn_BEW_UNIT_W.PerformClick()
                        main.UnitGrids.Tab.SelectedIndex = 4
                        main.btn_nextunit.PerformClick()
                        Assert.Equal(0, main.UnitGrids.Tab.SelectedIndex)
                        Assert.Equal(102, main.UnitHelper.getitem(0).nummer)
                    End Sub)
    End Sub
End Class
