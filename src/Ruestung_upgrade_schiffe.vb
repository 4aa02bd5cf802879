''' <summary>
''' A dialog for upgrading an existing unit: the constructor stores the unit's current values, and
''' Load shows them beside budget and capacity figures read from the Ruestungsmain singleton. As
''' counts are typed, the entry boxes are checked against capacity, and any entry that does not fit
''' is reset to zero. The action button checks the cost against either the treasury or the
''' Kampfeinnahmen and hands a filled ruestungsunititem to Unithelper.saveToDS. The isinit flag
''' orders this: handlers do nothing until Load has finished filling the form.
''' </summary>
Public Class Ruestung_upgrade_schiffe
    ''' <summary>
    ''' Stays False until the end of Load, so TextChanged events raised while controls are created
    ''' or filled run no checks and show no message boxes.
    ''' </summary>
    Private m_isinit As Boolean = False
    Private m_staerke As Integer
    Private m_gf, m_kf As Integer
    Private m_hf, m_lk, m_sk As Integer
    Private m_pferde As Integer
    Private m_garde As Boolean
    Private m_nummer As Integer
    Private Property isinit() As Boolean
        Get
            Return m_isinit
        End Get
        Set(ByVal value As Boolean)
            m_isinit = value
        End Set
    End Property
    ''' <summary>
    ''' Only fields are set here; the controls are filled from these fields in Load, after
    ''' InitializeComponent has built them.
    ''' </summary>
    Public Sub New(ByVal staerke As Integer, ByVal gf As Integer, ByVal kf As Integer, ByVal hf As Integer, ByVal lk As Integer, ByVal sk As Integer, ByVal pferde As Integer, ByVal garde As Boolean, ByVal nummer As Integer)
        m_isinit = False
        m_staerke = staerke
        m_gf = gf
        m_hf = hf
        m_kf = kf
        m_lk = lk
        m_pferde = pferde
        m_sk = sk
        m_garde = garde
        m_nummer = nummer
        Me.InitializeComponent()
    End Sub
    Private Sub btn_close_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_close.Click
        Me.Close()
    End Sub

    Private Sub Ruestung_upgrade_Schiffe_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' m_garde fills both the read-only source box and the editable Garde box, so Garde starts
        ' with the unit's current value.
        src_garde.Checked = m_garde
        Garde.Checked = m_garde
        src_gf.Text = m_gf
        src_kf.Text = m_kf
        src_HF.Text = m_hf
        src_lk.Text = m_lk
        src_pferde.Text = m_pferde
        src_sk.Text = m_sk
        src_staerke.Text = m_staerke
        src_nummer.Text = m_nummer
        ' The editable nummer box is what btn_action saves, so the saved item keeps this number
        ' unless it is changed in the dialog.
        nummer.Text = m_nummer
        ausgaben_ruestort.Text = Ruestungsmain.GetInstance.Ausgaben_ThisRuestort
        ausgaben_gesamt.Text = Ruestungsmain.GetInstance.GesamteAusgaben
        Reichsschatz_alt.Text = Ruestungsmain.GetInstance.ReichsschatzAlt
        Reichsschatz_neu.Text = Ruestungsmain.GetInstance.reichschatzNeu
        kapa_max_gs.Text = Ruestungsmain.GetInstance.Kapazitaet_GS_max
        kapa_max_HF.Text = Ruestungsmain.GetInstance.Kapazitaet_HF_max
        kapa_max_Z.Text = Ruestungsmain.GetInstance.Kapazitaet_Z_max
        kapa_inuse_GS.Text = Ruestungsmain.GetInstance.KapazitaetTruppenInUse
        kapa_inuse_HF.Text = Ruestungsmain.GetInstance.KapazitaetHFInUse
        kapa_inuse_Z.Text = Ruestungsmain.GetInstance.KapazitaetZinUse
        tb_this_besondereEinnahmen.Text = Ruestungsmain.GetInstance.This_kampfeinnahmen
        tb_thisbeseinnahmen_verbraucht.Text = Ruestungsmain.GetInstance.This_kampfeinnahmen_verbraucht
        ' Outside a Ruestmonat the box is forced on and locked, so btn_action skips the treasury
        ' check and always pays from the Kampfeinnahmen.
        If Ruestungsmain.GetInstance.IsRuestmonat = False Then
            Me.cb_beseinnahmenruesten.Checked = True
            Me.cb_beseinnahmenruesten.Enabled = False
        End If
        ' The fleet boxes start with the current values and are saved as GF_Flotte and KF_Flotte.
        gf.Text = m_gf
        kf.Text = m_kf
        Dim shelper As New WELRIVIA.NET.checkfunktionen_sonstige
        ' Hiding Garde leaves its Checked value (m_garde) in place, and btn_action still saves
        ' that value.
        If shelper.checkIfLandGardeexist = True Then
            Garde.Visible = False
        Else
            Garde.Visible = True
        End If
        ' Set last, after every box has its starting text.
        Me.isinit = True
    End Sub
    ''' <summary>
    ''' Capacity check for troops, horses, LK and SK; HF has its own limit in hf_TextChanged. As in
    ''' the HF check, reaching the max exactly is allowed: with 90 in use, a max of 100 and entries
    ''' costing 10, 100 &lt;= 100 passes.
    ''' </summary>
    Private Function checksum() As Boolean
        ' An entry box with empty or non-numeric text counts as zero here.
        Dim TruppenCR As Integer = ToInt(staerke.Text) * unitCRHelper.getpreis("S") + ToInt(pferde.Text) * unitCRHelper.getpreis("P") + ToInt(lk.Text) * unitCRHelper.getpreis("LKP") + ToInt(sk.Text) * unitCRHelper.getpreis("skp")
        Return (TruppenCR + Ruestungsmain.GetInstance.KapazitaetTruppenInUse) <= Ruestungsmain.GetInstance.Kapazitaet_GS_max
    End Function

    ''' <summary>
    ''' Turns text that is empty or non-numeric into 0; for example, "abc" or "" gives 0 and "12"
    ''' gives 12.
    ''' </summary>
    Private Function ToInt(ByVal text As String) As Integer
        Dim result As Integer
        If Integer.TryParse(text, result) Then
            Return result
        End If
        Return 0
    End Function

    Private Sub staerke_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles staerke.TextChanged
        If isinit = False Then
            Exit Sub
        End If

        If checksum() = False Then
            MsgBox("Soviel könnt ihr hier nicht verrüsten", , "Kapazität erschöpft")
            ' Resetting to "0" drops this entry's share, so the next check uses only the other
            ' entries.
            staerke.Text = "0"
        End If
    End Sub

    Private Sub hf_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles hf.TextChanged
        If isinit = False Then
            Exit Sub
        End If

        ' HF is compared by count against its own limit, without prices: with 40 in use and a max
        ' of 50, entering 10 passes and entering 11 fails.
        If Ruestungsmain.GetInstance.KapazitaetHFInUse + ToInt(hf.Text) > Ruestungsmain.GetInstance.Kapazitaet_HF_max Then
            MsgBox("Soviel HF könnt ihr hier nicht verrüsten", , "Kapazität HF erschöpft")
            hf.Text = "0"
        End If
    End Sub

    Private Sub lk_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lk.TextChanged
        If isinit = False Then
            Exit Sub
        End If

        If checksum() = False Then
            MsgBox("Soviel könnt ihr hier nicht verrüsten", , "Kapazität erschöpft")
            lk.Text = "0"
        End If

    End Sub

    Private Sub sk_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles sk.TextChanged
        If isinit = False Then
            Exit Sub
        End If

        If checksum() = False Then
            MsgBox("Soviel könnt ihr hier nicht verrüsten", , "Kapazität erschöpft")
            sk.Text = "0"
        End If
    End Sub

    Private Sub pferde_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles pferde.TextChanged
        If isinit = False Then
            Exit Sub
        End If

        If checksum() = False Then
            MsgBox("Soviel könnt ihr hier nicht verrüsten", , "Kapazität erschöpft")
            pferde.Text = "0"
        End If

    End Sub

    Private Sub btn_action_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_action.Click
        If isinit = False Then
            Exit Sub
        End If
        Dim ruestungskosten As Integer = 0
        ' The cost sums each count multiplied by its unit price from unitCRHelper.
        ruestungskosten = CInt(staerke.Text) * unitCRHelper.getpreis("s") + CInt(hf.Text) * unitCRHelper.getpreis("HF") + CInt(pferde.Text) * unitCRHelper.getpreis("P") + CInt(lk.Text) * unitCRHelper.getpreis("LKs") + CInt(sk.Text) * unitCRHelper.getpreis("sks")
        ' The treasury check applies only when the cost is not paid from Kampfeinnahmen: with a
        ' cost of 30, GesamteAusgaben of 80 and ReichsschatzAlt of 100, 110 > 100 is rejected.
        If ruestungskosten + Ruestungsmain.GetInstance.GesamteAusgaben > Ruestungsmain.GetInstance.ReichsschatzAlt AndAlso cb_beseinnahmenruesten.Checked = False Then
            MsgBox("Euer Reichsschatz gibt das nicht her !", , "Staat pleite")
        Else
            If cb_beseinnahmenruesten.Checked Then
                ' The used and available Kampfeinnahmen are read from the boxes filled in Load:
                ' with 20 used, a cost of 30 and an income of 40, 50 > 40 is rejected and nothing
                ' is saved.
                If CInt(tb_thisbeseinnahmen_verbraucht.Text) + ruestungskosten > CInt(tb_this_besondereEinnahmen.Text) Then
                    MsgBox("Soviele Kampfeinnahmen sind hier nicht verfügbar !", , "Feuer schreit: GELD ALLE !")
                    Exit Sub
                End If
            End If

            Dim rui As New ruestungsunititem
            ' gf and kf take the current values from Ruestungsmain, while GF_Flotte and KF_Flotte
            ' take the entries; Garde is stored as 1 or 0, and Neuruestung 0 marks the item as an
            ' upgrade.
            rui.Garde = If(Garde.Checked, 1, 0)
            rui.gf = Ruestungsmain.GetInstance.actualGF
            rui.kf = Ruestungsmain.GetInstance.actualKF
            rui.GF_Flotte = CInt(gf.Text)
            rui.KF_Flotte = CInt(kf.Text)
            rui.hf = CInt(hf.Text)
            rui.s = CInt(staerke.Text)
            rui.lks = CInt(lk.Text)
            rui.sks = CInt(sk.Text)
            rui.p = CInt(pferde.Text)
            rui.nummer = CInt(nummer.Text)
            rui.Neuruestung = 0
            ' besRuestung records the cost only when it is paid from Kampfeinnahmen; otherwise it
            ' is 0.
            If cb_beseinnahmenruesten.Checked Then
                rui.besRuestung = ruestungskosten
            Else
                rui.besRuestung = 0
            End If
            ' The item is handed to saveToDS and the dialog closes; this form changes no other
            ' budget figures.
            Ruestungsmain.GetInstance.Unithelper.saveToDS(rui)
            Me.Close()
        End If
    End Sub
End Class
