Imports WELRIVIA.NET

''' <summary>
''' The armament window (menu Rüstung), opened from the main window in phase 0.
''' Each test works inside the open window and removes the orders it gave.
''' </summary>
Public Class ArmamentTests
    ''' <summary>
    ''' xUnit makes a new instance per test, so World.Build runs before each one.
    ''' </summary>
    Public Sub New()
        World.Build()
    End Sub

    ''' <summary>
    ''' Sets Phase to 0 and runs work while the modal armament window is open. The old phase is put
    ''' back even when work throws.
    ''' </summary>
    Private Shared Sub InArmament(ByVal work As Action(Of Ruestungsmain))
        Dim main As WELRIVIA_MAIN = World.MainWindow()
        Dim phase As Integer = main.Phase
        main.Phase = 0
        Try
            World.WhileModal(Of Ruestungsmain)(Sub() main.m_menueRuestung.PerformClick(), work)
        Finally
            main.Phase = phase
        End Try
    End Sub

    ''' <summary>Selects the rows of grid whose cell column holds value, as a click does.</summary>
    Private Shared Sub Choose(ByVal grid As DataGridView, ByVal column As String, ByVal value As Object)
        ' Clears the selection first, so only matching rows end up selected, and several matches
        ' are all selected. Both sides go through CStr, so the Integer 27 matches a cell holding
        ' 27 or "27".
        grid.ClearSelection()
        For Each row As DataGridViewRow In grid.Rows
            If CStr(row.Cells(column).Value) = CStr(value) Then row.Selected = True
        Next
    End Sub

    ''' <summary>Shows the tab pages the button sits on, so it can be clicked, and clicks it.</summary>
    Private Shared Sub Press(ByVal button As Button)
        ' Walks from the button up through its parents and selects each TabPage in its TabControl.
        ' PerformClick does nothing for a button that cannot be selected, such as one on a hidden
        ' tab page.
        Dim c As Control = button
        While c IsNot Nothing
            If TypeOf c Is TabPage Then CType(c.Parent, TabControl).SelectedTab = CType(c, TabPage)
            c = c.Parent
        End While
        button.PerformClick()
    End Sub

    Private Shared Function Rows(ByVal table As String, ByVal filter As String) As DataRow()
        Using boss As Databoss = DBConnection.getdata(table)
            ' Select with an empty filter returns every row, which the tests use to count leftover
            ' orders.
            Return boss.Table.Select(filter)
        End Using
    End Function

    Private Shared Function Column(ByVal grid As DataGridView, ByVal name As String) As List(Of Integer)
        Return grid.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CInt(r.Cells(name).Value)).ToList()
    End Function

    <Fact>
    Public Sub OpeningShowsTheSelectedSiteAndPickingShowsAnother()
        Dim shown As String = Nothing, picked As String = Nothing, krieger As List(Of Integer) = Nothing
        InArmament(Sub(w)
                       Dim row As DataGridViewRow = w.m_ruestortgrid.SelectedRows(0)
                       ' Records the site selected on opening: its kind and GF/KF in the grid, the
                       ' window's current GF/KF, and the capacity label. Any of the three listed
                       ' sites is accepted.
                       shown = $"{row.Cells("GC_Bauwerkart").Value} {row.Cells("GC_GF").Value}/{row.Cells("GC_KF").Value}: {w.actualGF}/{w.actualKF} {w.lbl_Kapazitaet_GS_max.Text}"
                       ' Picking 27 must switch the window to 27/8 with capacities 5000/5/2 and
                       ' list army 102 among its units.
                       Choose(w.m_ruestortgrid, "GC_GF", 27)
                       picked = $"{w.actualGF}/{w.actualKF} {w.lbl_Kapazitaet_GS_max.Text}/{w.lbl_Kapazitaet_HF_max.Text}/{w.lbl_Kapazitaet_Z_max.Text}"
                       krieger = Column(w.m_grid_kriegerunits, "GCKU_Nummer")
                   End Sub)
        Assert.Contains(shown, {"Stadt 52/2: 52/2 2000", "Hauptstadt 27/8: 27/8 5000", "Burg 53/11: 53/11 1000"})
        Assert.Equal("27/8 5000/5/2", picked)
        Assert.Contains(102, krieger)
    End Sub

    <Fact>
    Public Sub RecruitingStoresTheOrderTheDialogsShowItsCostAndDeletingRemovesIt()
        Dim expected As String = Nothing, shown As String = Nothing, stored As Integer, left As Integer
        InArmament(Sub(w)
                       Dim dialog As Action = Sub() World.WhileModal(Of Ruestung_Neuruestung_Reiter)(Sub() Press(w.btn_Reiter_Neuruestung),
                                                                                                   Sub(d) shown &= $" {d.Reichsschatz_neu.Text}/{d.ausgaben_ruestort.Text}")
                       Choose(w.m_ruestortgrid, "GC_GF", 52)
                       Dim hafen As String = w.RO_ausgaben.Text
                       Choose(w.m_ruestortgrid, "GC_GF", 27)
                       ' Worked example: with 10000 in the treasury and 0 spent at 27/8, the
                       ' dialog at 27 must show 9850/150. The dialog at 52 must show 9850 with
                       ' 52's earlier expenses, since the order of 150 affects only 27.
                       Dim schatz As Integer = CInt(w.Reichsschatz_neu.Text) - 150
                       expected = $" {schatz}/{CInt(w.RO_ausgaben.Text) + 150} {schatz}/{hafen}"
                       World.WhileModal(Of Ruestung_Neuruestung_Krieger)(Sub() Press(w.btn_krieger_neuruesten),
                                                                        Sub(d)
                                                                            d.staerke.Text = "100"
                                                                            d.hf.Text = "1"
                                                                            d.btn_action.PerformClick()
                                                                        End Sub)
                       ' This is read while the window is still open, so the order must already be
                       ' in the table as unit 199 with k 100, hf 1 and neuruestung 1.
                       stored = Rows("ruestung", "nummer = 199 AND gf = 27 AND kf = 8 AND k = 100 AND hf = 1 AND neuruestung = 1").Length
                       ' Each call opens the recruiting dialog and appends " treasury/site
                       ' expenses", first at 27 and then at 52.
                       dialog()
                       Choose(w.m_ruestortgrid, "GC_GF", 52)
                       dialog()
                       Choose(w.m_ruestortgrid, "GC_GF", 27)
                       World.Answering(Sub() Press(w.btn_krieger_ruestungloeschen), DialogResult.Yes)
                       ' Counts orders left at 27/8 with numbers from 101 to 199. The delete must
                       ' have removed all of them.
                       left = Rows("ruestung", "gf = 27 AND kf = 8 AND nummer > 100 AND nummer < 200").Length
                   End Sub)
        Assert.Equal(1, stored)
        Assert.Equal(expected, shown)
        Assert.Equal(0, left)
    End Sub

    <Fact>
    Public Sub ReinforcingAnArmyStoresTheOrderAndShowsTheNewStrength()
        Dim stored As Integer, staerke As Object = Nothing
        InArmament(Sub(w)
                       Choose(w.m_ruestortgrid, "GC_GF", 27)
                       Choose(w.m_grid_kriegerunits, "GCKU_Nummer", 102)
                       World.WhileModal(Of Ruestung_upgrade_Krieger)(Sub() Press(w.btn_krieger_dazuruesten),
                                                                    Sub(d)
                                                                        d.staerke.Text = "50"
                                                                        d.btn_action.PerformClick()
                                                                    End Sub)
                       ' A reinforcement is stored for the existing army 102, with neuruestung 0
                       ' and k 50.
                       stored = Rows("ruestung", "nummer = 102 AND gf = 27 AND kf = 8 AND k = 50 AND neuruestung = 0").Length
                       ' The first grid row must show 250 afterwards, a strength that includes the
                       ' 50 added.
                       staerke = w.m_grid_kriegerunits.Rows(0).Cells("GCKU_Staerke").Value
                       World.Answering(Sub() Press(w.btn_krieger_ruestungloeschen), DialogResult.Yes)
                   End Sub)
        Assert.Equal(1, stored)
        Assert.Equal(250, staerke)
    End Sub

    <Fact>
    Public Sub UpgradeNeedsFiftyThousandLeftInTheTreasuryAndIsCancelled()
        Dim refused As List(Of String) = Nothing, stored As Integer, left As Integer, kosten As String = Nothing
        InArmament(Sub(w)
                       Choose(w.m_ruestortgrid, "GC_GF", 27)
                       ' Pressed first with the real treasury, the only message must be the
                       ' refusal asserted below.
                       refused = World.Answering(Sub() Press(w.btn_Bauwerk_upgrade), DialogResult.Yes)
                       Dim schatz As Integer = w.ReichsschatzAlt
                       ' With 100000 set, the upgrade of 50000 leaves 50000, which is enough to
                       ' pass. The old value is put back in Finally.
                       w.ReichsschatzAlt = 100000
                       Try
                           World.Answering(Sub() Press(w.btn_Bauwerk_upgrade), DialogResult.Yes)
                           stored = Rows("ruestung_ruestorte", "gf = 27 AND kf = 8 AND bp_up = 1000").Length
                           kosten = w.All_upgrade.Text
                           World.Answering(Sub() Press(w.btn_baurepup_loeschen), DialogResult.Yes)
                           ' An empty filter counts every row, so no upgrade order may remain
                           ' after the delete.
                           left = Rows("ruestung_ruestorte", "").Length
                       Finally
                           w.ReichsschatzAlt = schatz
                       End Try
                   End Sub)
        Assert.Equal({"Staat pleite: Soviel habt ihr nicht im Reichsschatz"}, refused)
        Assert.Equal(1, stored)
        Assert.Equal("50000", kosten)
        Assert.Equal(0, left)
    End Sub

    <Fact>
    Public Sub RepairIsStoredAndASecondBeyondTheTreasuryIsRefused()
        Dim stored As Integer, refused As List(Of String) = Nothing, second As String = Nothing, left As Integer
        InArmament(Sub(w)
                       ' Typing the points already runs the check, so the refusal box appears
                       ' while Text is being set. After a refusal the box holds "0" and the order
                       ' is not sent.
                       Dim repair As Action(Of String) =
                           Sub(bp)
                               Choose(w.m_grid_dmgBW, "GCDBW_GF", 53)
                               World.WhileModal(Of Ruesten_Reparieren_BP)(Sub() Press(w.btn_Bauwerk_reparieren),
                                                                         Sub(d)
                                                                             refused = World.Answering(Sub() d.tb_reperatur.Text = bp, DialogResult.OK)
                                                                             second = d.tb_reperatur.Text
                                                                             If second <> "0" Then d.btn_Bauwerk_reparieren.PerformClick()
                                                                         End Sub)
                           End Sub
                       ' 50 points are affordable and are stored at a cost of 2500, while the 60
                       ' requested next are refused.
                       repair("50")
                       stored = Rows("ruestung_bauwerke", "art = 'Burg' AND gf = 53 AND kf = 11 AND BP_rep = 50 AND kosten = 2500").Length
                       ' refused keeps only the messages of this second call, and those are what
                       ' the assertion checks.
                       repair("60")
                       ' btn_cancelall must remove the stored repair, so the table ends up empty.
                       World.Answering(Sub() Press(w.btn_cancelall), DialogResult.Yes)
                       left = Rows("ruestung_bauwerke", "").Length
                   End Sub)
        Assert.Equal(1, stored)
        Assert.Equal({"Staat pleite: Soviel Geld habt ihr nicht mehr im Reichsschatz"}, refused)
        Assert.Equal("0", second)
        Assert.Equal(0, left)
    End Sub

    <Fact>
    Public Sub BuildOrderIsStoredAndCancelledOnItsOwn()
        Dim orders As DataRow() = Nothing, kosten As String = Nothing, left As Integer
        InArmament(Sub(w)
                       World.WhileModal(Of Ruestung_neuesBauwerk)(Sub() Press(w.btn_build_Bauwerk),
                                                                 Sub(d)
                                                                     d.tbGf.Text = "27"
                                                                     d.tbKF.Text = "8"
                                                                     ' Orders a new building at 27/8. The table must then
                                                                     ' hold one row whose art starts with "Wall_", with
                                                                     ' BP_neu 100 and a cost of 50.
                                                                     d.Button1.PerformClick()
                                                                 End Sub)
                       ' In a DataTable filter only * and % are wildcards, so the underscore in
                       ' 'Wall_%' is matched literally.
                       orders = Rows("ruestung_bauwerke", "art LIKE 'Wall_%' AND gf = 27 AND kf = 8 AND BP_neu = 100 AND kosten = 50")
                       kosten = w.all_bauwerke.Text
                       ' Selects just the new order by its id before cancelling, so only that
                       ' order is removed.
                       Choose(w.m_grid_neuebauten, "GCNB_ID", orders(0)("id"))
                       World.Answering(Sub() Press(w.btn_cancelsingle), DialogResult.Yes)
                       left = Rows("ruestung_bauwerke", "").Length
                   End Sub)
        Assert.Single(orders)
        Assert.Equal("50", kosten)
        Assert.Equal(0, left)
    End Sub

    <Fact>
    Public Sub NamingABuildingWritesTheMap()
        Dim named As Integer
        InArmament(Sub(w)
                       Choose(w.m_ruestortgrid, "GC_GF", 52)
                       Dim name As Action(Of String) = Sub(text) World.WhileModal(Of ChangeBauwerksnamen)(Sub() Press(w.btn_setbauwerkname),
                                                                                                       Sub(d)
                                                                                                           d.namen.Text = text
                                                                                                           d.btn_Bauwerk_reparieren.PerformClick()
                                                                                                       End Sub)
                       name("Neumark")
                       named = Rows("Karte", "Bauwerknamen = 'Neumark'").Length
                       ' Names the site again, so no Karte row keeps Neumark after the test.
                       name("Westmark")
                   End Sub)
        Assert.Equal(1, named)
    End Sub

    ''' <summary>
    ''' Cancels every close of the form it handles. It is attached to main and Start while
    ''' finishing, so both stay open for later tests.
    ''' </summary>
    Private Shared Sub KeepOpen(ByVal sender As Object, ByVal e As FormClosingEventArgs)
        e.Cancel = True
    End Sub

    <Fact>
    Public Sub FinishingDeductsTheCombatIncomeKeepsOrdersAndTheWizardKeepsItsPoints()
        Dim main As WELRIVIA_MAIN = World.MainWindow()
        Dim start As Start = WELRIVIA.NET.My.MyProject.Forms.Start
        ' original and schiffVorher are saved back in Finally to restore army 102 and ship 399.
        Dim original As unititem = main.UnitHelper.getKrieger(102)
        Dim garrison As unititem = main.UnitHelper.getKrieger(102)
        ' Worked example: 300 of combat income becomes 150 in both fields after finishing, the 150
        ' matching the recruiting cost seen in the other test. The orders NO and A must stay.
        garrison.Kampfeinnahmen = 300
        garrison.Kampfeinnahmen_alt = 300
        garrison.befehl_bew = "NO"
        garrison.Befehl_ang = "A"
        main.UnitHelper.saveToDS(garrison)
        ' Ship 399, east of the site, has combat income too: the garrison is paid from 102 alone.
        Dim x, y, gf, kf As Integer
        ' Converts 27/8 to map x/y and converts the field one step further in x back to GF/KF,
        ' which places ship 399 next to the site.
        GFKFHelper.GetXY(27, 8, x, y)
        GFKFHelper.GetGFKF(x + 1, y, gf, kf)
        Dim schiffVorher As unititem = main.UnitHelper.getSchiffe(399), schiff As unititem = main.UnitHelper.getSchiffe(399)
        schiff.GF_von = gf : schiff.KF_von = kf : schiff.Kampfeinnahmen = 100 : schiff.Kampfeinnahmen_alt = 100
        main.UnitHelper.saveToDS(schiff)
        Dim texts As List(Of String) = Nothing, wizards As List(Of Integer) = Nothing
        AddHandler main.FormClosing, AddressOf KeepOpen
        AddHandler start.FormClosing, AddressOf KeepOpen
        Try
            InArmament(Sub(w)
                           Choose(w.m_ruestortgrid, "GC_GF", 27)
                           World.WhileModal(Of Ruestung_Neuruestung_Krieger)(Sub() Press(w.btn_krieger_neuruesten),
                                                                            Sub(d)
                                                                                ' With this box checked, finishing takes the cost
                                                                                ' from army 102's combat income, as the
                                                                                ' Kampfeinnahmen assertion shows.
                                                                                d.cb_beseinnahmenruesten.Checked = True
                                                                                d.staerke.Text = "100"
                                                                                d.hf.Text = "1"
                                                                                d.btn_action.PerformClick()
                                                                            End Sub)
                           World.WhileModal(Of Ruestung_Neuruestung_Zauberer)(Sub() Press(w.btn_zauberer_ruesten), Sub(d) d.btn_action.PerformClick())
                           ' Finishing shows two message boxes, answered Yes and then OK. It must
                           ' also store Phase 1 in Settings.
                           texts = World.Answering(Sub() Press(w.btn_ruestung_save), DialogResult.Yes, DialogResult.OK)
                       End Sub)
            Dim krieger As DataRow = Rows("Krieger", "nummer = 102")(0)
            Assert.Equal("150 150 NO A", $"{krieger("Kampfeinnahmen")} {krieger("Kampfeinnahmen_alt")} {krieger("Befehl_bew")} {krieger("Befehl_ang")}")
            Assert.Equal(100, CInt(Rows("Schiffe", "nummer = 399")(0)("Kampfeinnahmen")))
            Assert.Equal(1, CInt(Rows("Settings", "")(0)("Phase")))
            Assert.Equal(2, texts.Count)
            ' After the orders are gone, the site lists the new wizard read back from the realm.
            InArmament(Sub(w)
                           World.Answering(Sub() Press(w.btn_deleteRuestung), DialogResult.Yes)
                           Choose(w.m_ruestortgrid, "GC_GF", 27)
                           wizards = Column(w.m_grid_zauberer, "GCZU_gp_akt")
                       End Sub)
            Assert.Equal({4}, wizards)
        Finally
            RemoveHandler main.FormClosing, AddressOf KeepOpen
            RemoveHandler start.FormClosing, AddressOf KeepOpen
            ' Restores the unit rows and sets Phase back to 0 in the settings list, so later tests
            ' start in phase 0.
            main.UnitHelper.saveToDS(original)
            main.UnitHelper.saveToDS(schiffVorher)
            Dim settings As settingsitem = main.m_settinglist.getitem(0)
            settings.Phase = 0
            main.m_settinglist.saveToDS(settings)
        End Try
    End Sub
End Class
