' Part of the armament form: it keeps running totals of ordered units, building orders, repairs
' and upgrades, and shows them on labels, grids, a minimap and the main map. Each total is a
' property whose setter stores the value and also writes it into a label or text box. The summing
' methods reset these totals and add to them item by item. The overall cost methods then read
' several of those text boxes back with CInt, so the summing methods must run before the cost
' methods. Selecting a row in the site grid records the field pair in actualGF/actualKF, reloads
' the unit grids and rebuilds every total for that field, and refreshvalues repeats the same work
' for the stored pair.
Imports System.Resources
Partial Class Ruestungsmain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every setter in this group stores the value and writes it to its label at once, so the form
    ''' never shows a value the field does not hold. Totals built with repeated "+=" through a
    ''' property update the label on every step.
    ''' </summary>
    Public Property This_ZA() As Integer
        Get
            Return m_this_ZA
        End Get
        Set(ByVal value As Integer)
            m_this_ZA = value
            RO_ZA.Text = value.ToString
        End Set
    End Property
    Public Property This_ZB() As Integer
        Get
            Return m_this_ZB
        End Get
        Set(ByVal value As Integer)
            m_this_ZB = value
            RO_ZB.Text = value.ToString
        End Set
    End Property
    ''' <summary>
    ''' Read back as text by calculate_this_gesamtsumme through RO_Reperatur, so this label has to
    ''' hold the current value before that method runs.
    ''' </summary>
    Public Property This_Reperaturkosten() As Integer
        Get
            Return m_This_Reperaturkosten
        End Get
        Set(ByVal value As Integer)
            m_This_Reperaturkosten = value
            RO_Reperatur.Text = value.ToString
        End Set
    End Property
    Public Property This_Upgradekosten() As Integer
        Get
            Return m_This_UpgradeKosten
        End Get
        Set(ByVal value As Integer)
            m_This_UpgradeKosten = value
            RO_Upgrade.Text = value.ToString
        End Set
    End Property
    ''' <summary>
    ''' The sum_ properties hold totals over every entry in a list, whatever its field. The This_
    ''' properties hold only the entries for the selected field pair.
    ''' </summary>
    Public Property sum_K() As Integer
        Get
            Return m_ALL_K
        End Get
        Set(ByVal value As Integer)
            m_ALL_K = value
            ALL_K.Text = value.ToString
        End Set
    End Property

    Public Property sum_R() As Integer
        Get
            Return m_ALL_R
        End Get
        Set(ByVal value As Integer)
            m_ALL_R = value
            ALL_R.Text = value.ToString
        End Set
    End Property

    Public Property sum_P() As Integer
        Get
            Return m_ALL_P
        End Get
        Set(ByVal value As Integer)
            m_ALL_P = value
            ALL_P.Text = value.ToString
        End Set
    End Property

    Public Property sum_S() As Integer
        Get
            Return m_ALL_S
        End Get
        Set(ByVal value As Integer)
            m_ALL_S = value
            ALL_S.Text = value.ToString
        End Set
    End Property

    Public Property sum_HF() As Integer
        Get
            Return m_ALL_HF
        End Get
        Set(ByVal value As Integer)
            m_ALL_HF = value
            ALL_HF.Text = value.ToString
        End Set
    End Property

    Public Property sum_LKP() As Integer
        Get
            Return m_ALL_LKP
        End Get
        Set(ByVal value As Integer)
            m_ALL_LKP = value
            ALL_LKP.Text = value.ToString
        End Set
    End Property

    Public Property sum_SKP() As Integer
        Get
            Return m_ALL_SKP
        End Get
        Set(ByVal value As Integer)
            m_ALL_SKP = value
            ALL_SKP.Text = value.ToString
        End Set
    End Property

    Public Property sum_LKS() As Integer
        Get
            Return m_ALL_LKS
        End Get
        Set(ByVal value As Integer)
            m_ALL_LKS = value
            ALL_LKS.Text = value.ToString
        End Set
    End Property

    Public Property sum_SKS() As Integer
        Get
            Return m_ALL_SKS
        End Get
        Set(ByVal value As Integer)
            m_ALL_SKS = value
            ALL_SKS.Text = value.ToString
        End Set
    End Property

    Public Property sum_ZA() As Integer
        Get
            Return m_ALL_ZA
        End Get
        Set(ByVal value As Integer)
            m_ALL_ZA = value
            ALL_ZA.Text = value.ToString
        End Set
    End Property

    Public Property sum_ZB() As Integer
        Get
            Return m_ALL_ZB
        End Get
        Set(ByVal value As Integer)
            m_ALL_ZB = value
            ALL_ZB.Text = value.ToString
        End Set
    End Property

    ''' <summary>
    ''' calculate_gesamtsumme reads all_bauwerke, All_reperatur and All_upgrade back with CInt, so
    ''' these three setters must have run first.
    ''' </summary>
    Public Property sum_Bauwerkkosten() As Integer
        Get
            Return m_ALL_BauwerkKosten
        End Get
        Set(ByVal value As Integer)
            m_ALL_BauwerkKosten = value
            all_bauwerke.Text = value.ToString
        End Set
    End Property
    Public Property sum_Reperaturkosten() As Integer
        Get
            Return m_All_ReperaturKosten
        End Get
        Set(ByVal value As Integer)
            m_All_ReperaturKosten = value
            All_reperatur.Text = value.ToString
        End Set
    End Property
    Public Property sum_Upgradekosten() As Integer
        Get
            Return m_ALL_UpgradeKosten
        End Get
        Set(ByVal value As Integer)
            m_ALL_UpgradeKosten = value
            All_upgrade.Text = value.ToString
        End Set
    End Property
    ''' <summary>
    ''' Shows a resource image while true and clears the picture while false. The selection handler
    ''' sets it by comparing the current and maximum BP of the selected site.
    ''' </summary>
    Public Property NeedRepair() As Boolean
        Get
            Return m_needRepair
        End Get
        Set(ByVal value As Boolean)
            m_needRepair = value
            If m_needRepair = True Then
                bwrep_pic.Image = My.Resources.img_ruestung.hauptstadt_beschaedigt
            Else
                bwrep_pic.Image = Nothing
            End If
        End Set
    End Property
    ''' <summary>
    ''' The setter expects the gross spending and takes AusgabenBes off it. The getter returns that
    ''' net amount. For example, setting 1000 with AusgabenBes 200 stores 800 and shows 800 in
    ''' Ausgaben. The new treasury becomes Reichsschatz_alt - 1000 + 200. Assigning the getter's
    ''' result back would subtract AusgabenBes a second time.
    ''' </summary>
    Public Property GesamteAusgaben() As Integer
        Get
            Return m_gesamteAusgaben
        End Get
        Set(ByVal value As Integer)
            ' The net value is stored before the Try, so the field and the mirror label still
            ' update when the treasury text cannot be converted.
            m_gesamteAusgaben = value - AusgabenBes
            Ausgaben.Text = value - AusgabenBes
            Try
                ' CInt throws if Reichsschatz_alt is empty or not numeric. The message box then
                ' reports it, and Reichsschatz_neu and reichschatzNeu keep their old values.
                Reichsschatz_neu.Text = CInt(Reichsschatz_alt.Text) - value + AusgabenBes
                reichschatzNeu = Reichsschatz_neu.Text
            Catch ex As Exception
                MessageBox.Show(ex.Message, "GesamteAusgaben", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
            mirror_ausgabengesamt.Text = m_gesamteAusgaben
        End Set
    End Property
    ''' <summary>
    ''' refreshBauwerksliste fills this from the unit helper. GesamteAusgaben subtracts it from
    ''' every gross amount, so it has to be set before the first GesamteAusgaben assignment.
    ''' </summary>
    Public Property AusgabenBes() As Integer
        Get
            Return m_ausgaben_bes
        End Get
        Set(ByVal value As Integer)
            m_ausgaben_bes = value
            Ausgaben_bes.Text = value
        End Set
    End Property
    ''' <summary>
    ''' Holds the price-weighted troop total for the selected field only. get_geruestete_einheiten
    ''' computes it, and HF and Z units do not count toward it.
    ''' </summary>
    Public Property KapazitaetTruppenInUse() As Integer
        Get
            Return m_kapazitaet_truppen_inuse
        End Get
        Set(ByVal value As Integer)
            m_kapazitaet_truppen_inuse = value
            lbl_Kapazitaet_GS.Text = value
        End Set
    End Property

    Public Property KapazitaetHFInUse() As Integer
        Get
            Return m_kapazitaet_hf_inuse
        End Get
        Set(ByVal value As Integer)
            m_kapazitaet_hf_inuse = value
            lbl_Kapazitaet_HF.Text = value.ToString
        End Set
    End Property

    ''' <summary>
    ''' The Z capacity counts ZA once and ZB twice. For example, 3 ZA and 2 ZB give 3 + 4 = 7.
    ''' </summary>
    Public Property KapazitaetZinUse() As Integer
        Get
            Return m_kapazitaet_z_inuse
        End Get
        Set(ByVal value As Integer)
            m_kapazitaet_z_inuse = value
            lbl_Kapazitaet_Z.Text = value.ToString
        End Set
    End Property

    ''' <summary>
    ''' The field pair of the last selected site. It has no label, and refreshvalues uses it to
    ''' rebuild the same site after the data is reloaded.
    ''' </summary>
    Public Property actualGF() As Integer
        Get
            Return m_act_GF
        End Get
        Set(ByVal value As Integer)
            m_act_GF = value
        End Set
    End Property

    Public Property actualKF() As Integer
        Get
            Return m_act_KF
        End Get
        Set(ByVal value As Integer)
            m_act_KF = value
        End Set
    End Property
    ''' <summary>
    ''' Both properties mirror into text boxes. The selection handler writes "0" straight into those
    ''' boxes, which leaves these backing fields as they are until the properties are assigned
    ''' again.
    ''' </summary>
    Public Property This_kampfeinnahmen() As Integer
        Get
            Return m_this_kampfeinnahmen
        End Get
        Set(ByVal value As Integer)
            m_this_kampfeinnahmen = value
            tb_this_besondereEinnahmen.Text = value.ToString
        End Set
    End Property

    Public Property This_kampfeinnahmen_verbraucht() As Integer
        Get
            Return m_this_kampfeinnahmen_verbraucht
        End Get
        Set(ByVal value As Integer)
            m_this_kampfeinnahmen_verbraucht = value
            tb_thisbeseinnahmen_verbraucht.Text = value.ToString
        End Set
    End Property

    ''' <summary>
    ''' The order of these steps matters. The helpers must hold their data before
    ''' refreshBauwerksliste reads the unit helper for AusgabenBes. The 0, 0 pair selects no site,
    ''' so only the sum_ totals fill in. calculate_gesamtsumme comes after the two summing calls
    ''' because it reads their labels back as text.
    ''' </summary>
    Private Sub init()
        inithelpers()
        refreshBauwerksliste()
        Dim schatzkammeritem As New schatzkammeritem
        ' Takes the treasury row of the current month from the shared instance and uses it as the
        ' starting treasury.
        schatzkammeritem = WELRIVIA_MAIN.GetInstance().Schatzkammerlist.getMonatsrow(Start.Monat)
        ReichsschatzAlt = schatzkammeritem.Reichschatz
        m_isRuestmonat = WELRIVIA_MAIN.GetInstance().monatsinfos.isruestmonat
        get_geruestete_einheiten(0, 0)
        get_geruestete_bauwerke()
        get_geruestete_ruestorte(0, 0)
        calculate_gesamtsumme()
        getDMGBW()
    End Sub

    ''' <summary>
    ''' Rebuilds the site grid from the map helper's list for the player's realm. Each new row is
    ''' added and then filled by index Count - 1, so a row always receives the item it was added
    ''' for.
    ''' </summary>
    Private Sub refreshBauwerksliste()
        m_ruestortgrid.Rows.Clear()
        'nur Bauwerke ausgeben, die Rüstungsbauwerke sind
        Bauwerksliste = WELRIVIA_MAIN.GetInstance().m_mapHelper.GetRuestortList(WELRIVIA_MAIN.GetInstance().ReichID, WELRIVIA_MAIN.GetInstance().m_DS_Karte)
        Dim item As New Bauwerksitem
        Dim row As New DataGridViewRow

        For Each item In Bauwerksliste
            row = New DataGridViewRow
            m_ruestortgrid.Rows.Add(row)
            m_ruestortgrid.Rows(m_ruestortgrid.Rows.Count - 1).Cells("GC_Bauwerkart").Value = item.Bauwerksart
            m_ruestortgrid.Rows(m_ruestortgrid.Rows.Count - 1).Cells("GC_Bauwerkname").Value = item.Bauwerksname
            m_ruestortgrid.Rows(m_ruestortgrid.Rows.Count - 1).Cells("GC_BP").Value = item.BP
            m_ruestortgrid.Rows(m_ruestortgrid.Rows.Count - 1).Cells("GC_BP_max").Value = item.BP_max
            m_ruestortgrid.Rows(m_ruestortgrid.Rows.Count - 1).Cells("GC_GF").Value = item.GF
            m_ruestortgrid.Rows(m_ruestortgrid.Rows.Count - 1).Cells("GC_KF").Value = item.KF
        Next
        ' Runs after the grid is filled and needs the unit helper loaded by inithelpers.
        AusgabenBes = Unithelper.GetVerbrauchteBesGSAll()
    End Sub

    ''' <summary>
    ''' Reloads all three lists from the database tables. Each list's getlist reads the data source
    ''' assigned on the line before it, so the pairs must stay in this order.
    ''' </summary>
    Private Sub inithelpers()
        'Datenquellen zuweisen
        unithelper.ruestung_unitDS = DBConnection.getdata("Ruestung")
        unithelper.getlist()

        RuestungsBauwerkListe.ruestung_bauwerkDS = DBConnection.getdata("ruestung_bauwerke")
        RuestungsBauwerkListe.getlist()

        RuestungsRuestortliste.ruestung_ruestortDS = DBConnection.getdata("ruestung_ruestorte")
        RuestungsRuestortliste.getlist()
    End Sub

    ''' <summary>
    ''' Lists every building order with no field filter and adds up all their costs. Each += goes
    ''' through sum_Bauwerkkosten, so all_bauwerke shows the running total. Starting at 0 keeps a
    ''' repeated call from adding onto the previous result.
    ''' </summary>
    Private Sub get_geruestete_bauwerke()
        Dim tempitem As New ruestungsbauwerkitem
        sum_Bauwerkkosten = 0
        m_grid_neuebauten.Rows.Clear()

        Dim row As New DataGridViewRow
        For Each tempitem In RuestungsBauwerkListe.list
            sum_Bauwerkkosten = sum_Bauwerkkosten + tempitem.kosten
            row = New DataGridViewRow
            m_grid_neuebauten.Rows.Add(row)
            m_grid_neuebauten.Rows(m_grid_neuebauten.Rows.Count - 1).Cells("GCNB_Art").Value = tempitem.art
            m_grid_neuebauten.Rows(m_grid_neuebauten.Rows.Count - 1).Cells("GCNB_Kosten").Value = tempitem.kosten
            m_grid_neuebauten.Rows(m_grid_neuebauten.Rows.Count - 1).Cells("GCNB_GF").Value = tempitem.gf
            m_grid_neuebauten.Rows(m_grid_neuebauten.Rows.Count - 1).Cells("GCNB_KF").Value = tempitem.kf
            m_grid_neuebauten.Rows(m_grid_neuebauten.Rows.Count - 1).Cells("GCNB_id").Value = tempitem.id

        Next
    End Sub

    ''' <summary>
    ''' BP counts are converted to cost at 50 each. For example, an entry with bp_rep 3 and bp_up 2
    ''' adds 150 to repair and 100 to upgrade. Entries matching gf/kf add to both the This_ and sum_
    ''' totals, and all others add only to the sum_ totals. The 0, 0 pair from init leaves the This_
    ''' totals at zero unless an entry carries that pair.
    ''' </summary>
    Private Sub get_geruestete_ruestorte(ByVal gf As Integer, ByVal kf As Integer)
        Dim tempitem As New ruestungsitemruestort
        sum_Reperaturkosten = 0
        sum_Upgradekosten = 0
        This_Reperaturkosten = 0
        This_Upgradekosten = 0
        For Each tempitem In RuestungsRuestortliste.list
            If tempitem.gf = gf And tempitem.kf = kf Then
                This_Reperaturkosten = This_Reperaturkosten + (tempitem.bp_rep * 50)
                This_Upgradekosten = This_Upgradekosten + (tempitem.bp_up * 50)
            End If
            sum_Reperaturkosten = sum_Reperaturkosten + (tempitem.bp_rep * 50)
            sum_Upgradekosten = sum_Upgradekosten + (tempitem.bp_up * 50)
        Next
    End Sub

    ''' <summary>
    ''' Resets all This_, sum_ and capacity values and then adds up the unit orders. Only entries on
    ''' the given field raise the This_ counts, while every entry raises the sum_ counts.
    ''' </summary>
    Private Sub get_geruestete_einheiten(ByVal gf As Integer, ByVal kf As Integer)

        Dim tempitem As New ruestungsunititem
        This_HF = 0 : This_K = 0 : This_LKP = 0 : This_LKS = 0 : This_P = 0 : This_R = 0 : This_S = 0 : This_SKP = 0 : This_SKS = 0 : This_ZA = 0 : This_ZB = 0
        sum_HF = 0 : sum_K = 0 : sum_LKP = 0 : sum_LKS = 0 : sum_P = 0 : sum_R = 0 : sum_S = 0 : sum_SKP = 0 : sum_SKS = 0 : sum_ZA = 0 : sum_ZB = 0
        KapazitaetHFInUse = 0
        KapazitaetZinUse = 0
        KapazitaetTruppenInUse = 0
        For Each tempitem In Unithelper.list
            If tempitem.gf = gf And tempitem.kf = kf Then
                This_HF = This_HF + tempitem.hf
                This_K = This_K + tempitem.k
                This_LKP = This_LKP + tempitem.lkp
                This_LKS = This_LKS + tempitem.lks
                This_P = This_P + tempitem.p
                This_R = This_R + tempitem.r
                This_S = This_S + tempitem.s
                This_SKP = This_SKP + tempitem.skp
                This_SKS = This_SKS + tempitem.sks
                This_ZA = This_ZA + tempitem.z
                This_ZB = This_ZB + tempitem.zb
                ' These capacities are recomputed from the running This_ totals after each
                ' matching entry, so after the loop they reflect all matching entries. If nothing
                ' matches, they stay at 0.
                KapazitaetHFInUse = This_HF
                KapazitaetZinUse = This_ZA + (This_ZB * 2)
                ' The troop capacity weights each unit type by its price from unitCRHelper. For
                ' example, 2 K at price 10 and 1 R at price 30 give 50. HF, ZA and ZB are not part
                ' of this sum.
                KapazitaetTruppenInUse = This_K * unitCRHelper.getpreis("K") + This_R * unitCRHelper.getpreis("R") + This_P * unitCRHelper.getpreis("P") + This_LKP * unitCRHelper.getpreis("LKP") + This_LKS * unitCRHelper.getpreis("LKS") + This_S * unitCRHelper.getpreis("S") + This_SKP * unitCRHelper.getpreis("SKP") + This_SKS * unitCRHelper.getpreis("SKS")
            End If
            sum_HF = sum_HF + tempitem.hf
            sum_K = sum_K + tempitem.k
            sum_LKP = sum_LKP + tempitem.lkp
            sum_LKS = sum_LKS + tempitem.lks
            sum_P = sum_P + tempitem.p
            sum_R = sum_R + tempitem.r
            sum_S = sum_S + tempitem.s
            sum_SKP = sum_SKP + tempitem.skp
            sum_SKS = sum_SKS + tempitem.sks
            sum_ZA = sum_ZA + tempitem.z
            sum_ZB = sum_ZB + tempitem.zb
        Next

    End Sub

    ''' <summary>
    ''' Prices the This_ unit counts and adds the repair and upgrade costs for the selected field,
    ''' read back from RO_Reperatur and RO_Upgrade. For that reason it must follow
    ''' get_geruestete_ruestorte.
    ''' </summary>
    Private Sub calculate_this_gesamtsumme()
        Dim ausgaben As Integer
        ausgaben = 0
        ausgaben = ausgaben + This_HF * unitCRHelper.getpreis("HF")
        ausgaben = ausgaben + This_K * unitCRHelper.getpreis("K")
        ausgaben = ausgaben + This_LKP * unitCRHelper.getpreis("LKP")
        ausgaben = ausgaben + This_LKS * unitCRHelper.getpreis("LKS")
        ausgaben = ausgaben + This_P * unitCRHelper.getpreis("P")
        ausgaben = ausgaben + This_R * unitCRHelper.getpreis("R")
        ausgaben = ausgaben + This_S * unitCRHelper.getpreis("S")
        ausgaben = ausgaben + This_SKP * unitCRHelper.getpreis("SKP")
        ausgaben = ausgaben + This_SKS * unitCRHelper.getpreis("SKS")
        ausgaben = ausgaben + This_ZA * unitCRHelper.getpreis("ZA")
        ausgaben = ausgaben + This_ZB * unitCRHelper.getpreis("ZB")
        Try
            RO_ausgaben.Text = (ausgaben + CInt(RO_Reperatur.Text) + CInt(RO_Upgrade.Text)).ToString
            ' Ausgaben_ThisRuestort takes the text just written, so it always matches the
            ' displayed figure.
            Ausgaben_ThisRuestort = RO_ausgaben.Text
        Catch ex As Exception
            MessageBox.Show("Fehler bei der Berechnung der Ausgaben." & vbCrLf & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Prices the sum_ unit counts over all fields and adds the building, repair and upgrade totals
    ''' read back from their labels. The gross result goes to GesamteAusgaben, which takes off
    ''' AusgabenBes and updates the treasury.
    ''' </summary>
    Private Sub calculate_gesamtsumme()
        Dim ausgaben As Integer
        ausgaben = 0
        ausgaben = ausgaben + sum_HF * unitCRHelper.getpreis("HF")
        ausgaben = ausgaben + sum_K * unitCRHelper.getpreis("K")
        ausgaben = ausgaben + sum_LKP * unitCRHelper.getpreis("LKP")
        ausgaben = ausgaben + sum_LKS * unitCRHelper.getpreis("LKS")
        ausgaben = ausgaben + sum_P * unitCRHelper.getpreis("P")
        ausgaben = ausgaben + sum_R * unitCRHelper.getpreis("R")
        ausgaben = ausgaben + sum_S * unitCRHelper.getpreis("S")
        ausgaben = ausgaben + sum_SKP * unitCRHelper.getpreis("SKP")
        ausgaben = ausgaben + sum_SKS * unitCRHelper.getpreis("SKS")
        ausgaben = ausgaben + sum_ZA * unitCRHelper.getpreis("ZA")
        ausgaben = ausgaben + sum_ZB * unitCRHelper.getpreis("ZB")
        Try
            GesamteAusgaben = ausgaben + CInt(all_bauwerke.Text) + CInt(All_reperatur.Text) + CInt(All_upgrade.Text)
        Catch ex As Exception
            MessageBox.Show("Fehler bei der Umwandlung von Eingabefeldern in Zahlen." & vbCrLf & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Fetches the unit list for the given field from the shared unit helper.
    ''' </summary>
    Private Sub ShowKriegerUnits(ByVal gf As Integer, ByVal kf As Integer)
        Dim krieger As New List(Of unititem)
        Dim k As New unititem
        krieger = WELRIVIA_MAIN.GetInstance().UnitHelper.getRuestungKrieger(gf, kf)

    End Sub


    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_close.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' Maps the scroll value to form opacity, for example 75 becomes 0.75.
    ''' </summary>
    Private Sub HScrollBar1_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HScrollBar1.Scroll
        Me.Opacity = HScrollBar1.Value / 100
    End Sub

    ''' <summary>
    ''' Reloads all lists from the database and rebuilds the unit grids and every total for the pair
    ''' stored by the last selection. isHarbor also keeps its value from that selection, so the ship
    ''' grid follows the last site that was picked.
    ''' </summary>
    Private Sub refreshvalues()
        inithelpers()
        m_reitergrid.Rows.Clear()
        m_grid_kriegerunits.Rows.Clear()
        m_schiffegrid.Rows.Clear()
        m_grid_chars.Rows.Clear()
        m_grid_zauberer.Rows.Clear()
        ' ClearSelection leaves the new-building rows in place, because get_geruestete_bauwerke
        ' below clears and refills them anyway.
        m_grid_neuebauten.ClearSelection()
        Dim gf As Integer = actualGF
        Dim kf As Integer = actualKF
        getKrieger(gf, kf)
        getReiter(gf, kf)
        If isHarbor = True Then : getSchiffe(gf, kf) : End If
        getZauberer(gf, kf)
        getChars(gf, kf)
        get_geruestete_einheiten(actualGF, actualKF)
        get_geruestete_bauwerke()
        get_geruestete_ruestorte(actualGF, actualKF)
        calculate_gesamtsumme()
        calculate_this_gesamtsumme()
        CollectKampfeinnahmen()
        CollectVerbrauchteKampfeinnahmen()
    End Sub


    ''' <summary>
    ''' Handles both selection change and cell clicks. It exits when no row is selected, which
    ''' happens while the grid is being cleared and refilled.
    ''' </summary>
    Private Sub m_ruestortgrid_CellContentClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles m_ruestortgrid.SelectionChanged, m_ruestortgrid.CellContentClick
        If m_ruestortgrid.SelectedRows.Count < 1 Then Exit Sub
        ' Only the displayed text is reset here. CollectKampfeinnahmen and
        ' CollectVerbrauchteKampfeinnahmen at the end run again for the new site.
        tb_thisbeseinnahmen_verbraucht.Text = 0
        tb_this_besondereEinnahmen.Text = 0
        Dim gf As Integer = m_ruestortgrid.SelectedRows(0).Cells("GC_GF").Value
        Dim kf As Integer = m_ruestortgrid.SelectedRows(0).Cells("GC_kF").Value

        actualGF = gf
        actualKF = kf

        ' A site counts as needing repair whenever its current BP differs from BP_max.
        NeedRepair = False
        If m_ruestortgrid.SelectedRows(0).Cells("GC_BP").Value <> m_ruestortgrid.SelectedRows(0).Cells("GC_BP_max").Value Then
            NeedRepair = True
        End If

        Dim x, y As Integer
        Dim item As New Mapitem
        GFKFHelper.GetXY(gf, kf, x, y)
        item = WELRIVIA_MAIN.GetInstance().m_mapHelper(x, y)

        'Minimap aktualisieren
        Dim bmp As New Bitmap(minimap.Width, minimap.Height)
        Dim factor As Double = 0.8
        Dim x_pos As Integer
        Dim y_pos As Integer
        x_pos = 0 - item.fx + (minimap.Width / factor / 2) - item.GetPicture.Width / factor / 2
        y_pos = 0 - item.fy + (minimap.Height / factor / 2) - item.GetPicture.Height / factor / 2
        Using g As Graphics = Graphics.FromImage(bmp)
            g.DrawImage(WELRIVIA_MAIN.GetInstance().m_map.Map, CInt(x_pos * factor), CInt(y_pos * factor), CInt(WELRIVIA_MAIN.GetInstance().m_map.Map.Width * factor), CInt(WELRIVIA_MAIN.GetInstance().m_map.Map.Height * factor))
        End Using
        ' The old bitmap is disposed before the new one is assigned, so reselecting does not pile
        ' up bitmaps.
        If minimap.Image IsNot Nothing Then minimap.Image.Dispose()
        minimap.Image = bmp
        minimap.Refresh()

        'Auf KF scrollen
        If WELRIVIA_MAIN.GetInstance().m_map.Visible = True Then
            ' Scrolls only when the field's position is not 0,0, and only when the map window is
            ' visible.
            If x <> 0 Or y <> 0 Then
                Dim x_value, y_value As Integer
                ' Aims to put the field in the middle of the panel, zoomed position minus half the
                ' panel height. A value outside the scroll range resets the bar to 0 instead.
                y_value = item.fy * WELRIVIA_MAIN.GetInstance().m_map.Zoomlevel - (WELRIVIA_MAIN.GetInstance().m_map.ParentPanel.Height / 2)
                If y_value >= WELRIVIA_MAIN.GetInstance().m_map.ParentPanel.VerticalScroll.Minimum And y_value <= WELRIVIA_MAIN.GetInstance().m_map.ParentPanel.VerticalScroll.Maximum Then
                    WELRIVIA_MAIN.GetInstance().m_map.ParentPanel.VerticalScroll.Value = y_value
                Else
                    WELRIVIA_MAIN.GetInstance().m_map.ParentPanel.VerticalScroll.Value = 0
                End If
                x_value = item.fx * WELRIVIA_MAIN.GetInstance().m_map.Zoomlevel - (WELRIVIA_MAIN.GetInstance().m_map.ParentPanel.Width / 2)
                If x_value >= WELRIVIA_MAIN.GetInstance().m_map.ParentPanel.HorizontalScroll.Minimum And x_value <= WELRIVIA_MAIN.GetInstance().m_map.ParentPanel.HorizontalScroll.Maximum Then
                    WELRIVIA_MAIN.GetInstance().m_map.ParentPanel.HorizontalScroll.Value = x_value
                Else
                    WELRIVIA_MAIN.GetInstance().m_map.ParentPanel.HorizontalScroll.Value = 0

                End If

            End If
        End If

        ' Terrain types 6, 7 and 2 never allow ships. For any other type, the six neighbours are
        ' checked, and ships are shown only when one of them has terrain type 1.
        isHarbor = False
        If item.GelaendeTyp = 6 Or item.GelaendeTyp = 7 Then
            isHarbor = False
        Else
            If item.GelaendeTyp = 2 Then
                isHarbor = False
            Else
                isHarbor = checkwasserfeld(gf, kf)
            End If
        End If

        m_reitergrid.Rows.Clear()
        m_grid_kriegerunits.Rows.Clear()
        m_schiffegrid.Rows.Clear()
        m_grid_chars.Rows.Clear()
        m_grid_zauberer.Rows.Clear()
        getKrieger(gf, kf)
        getReiter(gf, kf)
        If isHarbor = True Then : getSchiffe(gf, kf) : End If
        getZauberer(gf, kf)
        getChars(gf, kf)
        'Kapazitäten aktualisieren
        Dim item_ruestort As New ruestortitem
        ' Looks up the site type named in the grid to get the three capacity limits for this site.
        item_ruestort = RuestortHelper.getitembyname(m_ruestortgrid.SelectedRows(0).Cells("GC_Bauwerkart").Value)
        Kapazitaet_GS_max = item_ruestort.Kapazitaet_truppen
        Kapazitaet_HF_max = item_ruestort.Kapazitaet_HF
        Kapazitaet_Z_max = item_ruestort.Kapazitaet_Z
        ' Same order as in init and refreshvalues: first the counts, then the building orders,
        ' then the repair and upgrade costs. The two cost methods come last because they read the
        ' labels those steps just set.
        get_geruestete_einheiten(gf, kf)
        get_geruestete_bauwerke()
        get_geruestete_ruestorte(gf, kf)
        calculate_gesamtsumme()
        calculate_this_gesamtsumme()
        CollectKampfeinnahmen()
        CollectVerbrauchteKampfeinnahmen()
    End Sub


    ''' <summary>
    ''' Checks the six neighbours of a hex field, with odd and even rows shifted against each other.
    ''' Even rows check left, right, and the cells above and below at x and x+1. Odd rows use x and
    ''' x-1 instead. For example, (4,3) is an odd row, so the upper and lower neighbours are (4,2),
    ''' (3,2), (4,4) and (3,4). The result is true if any neighbour has terrain type 1, and all six
    ''' are looked up either way.
    ''' </summary>
    Private Function checkwasserfeld(ByVal gf As Integer, ByVal kf As Integer) As Boolean
        Dim x As Integer
        Dim y As Integer
        Dim current As Boolean
        Dim lastx As Integer
        Dim lasty As Integer
        Dim item As New Mapitem
        Dim found As Boolean = False
        GFKFHelper.GetXY(gf, kf, x, y)
        ' Rows with odd y are the shifted rows, and that parity picks the neighbour set below.
        current = y Mod 2 = 1

        If Not current Then

            lastx = x - 1   'links vom aktuellen Feld
            lasty = y 'links vom aktuellen Feld
            item = WELRIVIA_MAIN.GetInstance().m_mapHelper(lastx, lasty)
            If item.GelaendeTyp = 1 Then
                found = True
            End If

            lastx = x + 1   'rechts vom aktuellen Feld
            lasty = y 'rechts vom aktuellen Feld
            item = WELRIVIA_MAIN.GetInstance().m_mapHelper(lastx, lasty)
            If item.GelaendeTyp = 1 Then
                found = True
            End If

            lastx = x   'über dem aktuellen Feld
            lasty = y - 1
            item = WELRIVIA_MAIN.GetInstance().m_mapHelper(lastx, lasty)
            If item.GelaendeTyp = 1 Then
                found = True
            End If

            lastx = x + 1   'rechts über dem aktuellen Feld
            lasty = y - 1
            item = WELRIVIA_MAIN.GetInstance().m_mapHelper(lastx, lasty)
            If item.GelaendeTyp = 1 Then
                found = True
            End If

            lastx = x   'unter dem aktuellen Feld
            lasty = y + 1
            item = WELRIVIA_MAIN.GetInstance().m_mapHelper(lastx, lasty)
            If item.GelaendeTyp = 1 Then
                found = True
            End If

            lastx = x + 1   'rechts unter dem aktuellen Feld
            lasty = y + 1
            item = WELRIVIA_MAIN.GetInstance().m_mapHelper(lastx, lasty)
            If item.GelaendeTyp = 1 Then
                found = True
            End If
        Else

            lastx = x - 1   'links vom aktuellen Feld
            lasty = y 'links vom aktuellen Feld
            item = WELRIVIA_MAIN.GetInstance().m_mapHelper(lastx, lasty)
            If item.GelaendeTyp = 1 Then
                found = True
            End If

            lastx = x + 1   'rechts vom aktuellen Feld
            lasty = y 'rechts vom aktuellen Feld
            item = WELRIVIA_MAIN.GetInstance().m_mapHelper(lastx, lasty)
            If item.GelaendeTyp = 1 Then
                found = True
            End If

            lastx = x   'über dem aktuellen Feld
            lasty = y - 1
            item = WELRIVIA_MAIN.GetInstance().m_mapHelper(lastx, lasty)
            If item.GelaendeTyp = 1 Then
                found = True
            End If

            lastx = x - 1   'links über dem aktuellen Feld
            lasty = y - 1
            item = WELRIVIA_MAIN.GetInstance().m_mapHelper(lastx, lasty)
            If item.GelaendeTyp = 1 Then
                found = True
            End If

            lastx = x   'unter dem aktuellen Feld
            lasty = y + 1
            item = WELRIVIA_MAIN.GetInstance().m_mapHelper(lastx, lasty)
            If item.GelaendeTyp = 1 Then
                found = True
            End If

            lastx = x - 1   'links unter dem aktuellen Feld
            lasty = y + 1
            item = WELRIVIA_MAIN.GetInstance().m_mapHelper(lastx, lasty)
            If item.GelaendeTyp = 1 Then
                found = True
            End If
        End If
        checkwasserfeld = found
    End Function


    ''' <summary>
    ''' Fills the damaged-buildings grid from the map helper's list for the realm. The
    ''' building-order list is reloaded first so the repair column uses current data.
    ''' </summary>
    Private Sub getDMGBW()
        Dim bwList As New List(Of Bauwerksitem)
        bwList = WELRIVIA_MAIN.GetInstance().m_mapHelper.GetDMGBWList(WELRIVIA_MAIN.GetInstance().ReichID, WELRIVIA_MAIN.GetInstance().m_DS_Karte)
        RuestungsBauwerkListe.ruestung_bauwerkDS = DBConnection.getdata("ruestung_bauwerke")
        RuestungsBauwerkListe.getlist()
        m_grid_dmgBW.Rows.Clear()
        Dim item As New Bauwerksitem
        Dim row As New DataGridViewRow
        Dim itemrI As New ruestungsbauwerkitem
        For Each item In bwList
            row = New DataGridViewRow
            m_grid_dmgBW.Rows.Add(row)
            m_grid_dmgBW.Rows(m_grid_dmgBW.Rows.Count - 1).Cells("GCDBW_Bauwerkart").Value = item.Bauwerksart
            m_grid_dmgBW.Rows(m_grid_dmgBW.Rows.Count - 1).Cells("GCDBW_BP_akt").Value = item.BP
            m_grid_dmgBW.Rows(m_grid_dmgBW.Rows.Count - 1).Cells("GCDBW_BP_max").Value = item.BP_max
            m_grid_dmgBW.Rows(m_grid_dmgBW.Rows.Count - 1).Cells("GCDBW_GF").Value = item.GF
            m_grid_dmgBW.Rows(m_grid_dmgBW.Rows.Count - 1).Cells("GCDBW_KF").Value = item.KF
            itemrI = New ruestungsbauwerkitem
            ' Uses the first order with the same field pair and building type and a BP_neu of 0 as
            ' this building's repair order. A building without such an order keeps an empty repair
            ' cell.
            For Each itemrI In RuestungsBauwerkListe.list
                If itemrI.gf = item.GF And itemrI.kf = item.KF And item.Bauwerksart = itemrI.art And itemrI.BP_neu = 0 Then
                    m_grid_dmgBW.Rows(m_grid_dmgBW.Rows.Count - 1).Cells("BGCDBW_BP_Reparatur").Value = itemrI.BP_rep
                    Exit For
                End If
            Next
        Next
        m_grid_dmgBW.Refresh()
    End Sub
    ''' <summary>
    ''' Lists only the orders with a nonzero BP_neu. Unlike get_geruestete_bauwerke, it adds up no
    ''' costs and writes no id column.
    ''' </summary>
    Private Sub getBauauftraege()

        m_grid_neuebauten.Rows.Clear()
        Dim row As New DataGridViewRow
        For Each item In RuestungsBauwerkListe.list
            If item.BP_neu <> 0 Then
                row = New DataGridViewRow
                m_grid_neuebauten.Rows.Add(row)
                m_grid_neuebauten.Rows(m_grid_neuebauten.Rows.Count - 1).Cells("GCNB_Art").Value = item.art
                m_grid_neuebauten.Rows(m_grid_neuebauten.Rows.Count - 1).Cells("GCNB_gf").Value = item.gf
                m_grid_neuebauten.Rows(m_grid_neuebauten.Rows.Count - 1).Cells("GCNB_kf").Value = item.kf
                m_grid_neuebauten.Rows(m_grid_neuebauten.Rows.Count - 1).Cells("GCNB_kosten").Value = item.kosten
            End If
        Next
    End Sub
End Class
