' A form records a new troop purchase for the current armament location. On load it copies the
' budget, capacity and special-income figures from the Ruestungsmain singleton into read-only
' fields. While the user types, each quantity field is checked against capacity and reset to "0"
' if it goes too far. The action button prices the purchase and checks it against the treasury or
' the special income. If the checks pass, it fills a ruestungsunititem, hands it to
' Unithelper.saveToDS and closes the form.
Option Strict Off
Option Explicit On

Public Class Ruestung_Neuruestung_Krieger
    ''' <summary>
    ''' Stays False until the Load handler finishes. Every TextChanged handler and btn_action return
    ''' early while it is False, so text changes made before the figures are loaded run no checks.
    ''' </summary>
    Private m_isinit As Boolean = False
    Private Property isinit() As Boolean
        Get
            Return m_isinit
        End Get
        Set(ByVal value As Boolean)
            m_isinit = value
        End Set
    End Property

    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_close.Click
        Me.Close()
    End Sub

    Private Sub Ruestung_Neuruestung_Krieger_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ausgaben_ruestort.Text = Ruestungsmain.GetInstance().Ausgaben_ThisRuestort.ToString()
        ausgaben_gesamt.Text = Ruestungsmain.GetInstance().GesamteAusgaben.ToString()

        Reichsschatz_alt.Text = Ruestungsmain.GetInstance().ReichsschatzAlt.ToString()
        Reichsschatz_neu.Text = Ruestungsmain.GetInstance().reichschatzNeu.ToString()

        kapa_max_gs.Text = Ruestungsmain.GetInstance().Kapazitaet_GS_max.ToString()
        kapa_max_HF.Text = Ruestungsmain.GetInstance().Kapazitaet_HF_max.ToString()
        kapa_max_Z.Text = Ruestungsmain.GetInstance().Kapazitaet_Z_max.ToString()

        kapa_inuse_GS.Text = Ruestungsmain.GetInstance().KapazitaetTruppenInUse.ToString()
        kapa_inuse_HF.Text = Ruestungsmain.GetInstance().KapazitaetHFInUse.ToString()
        kapa_inuse_Z.Text = Ruestungsmain.GetInstance().KapazitaetZinUse.ToString()

        gf.Text = Ruestungsmain.GetInstance().actualGF.ToString()
        kf.Text = Ruestungsmain.GetInstance().actualKF.ToString()

        tb_this_besondereEinnahmen.Text = Ruestungsmain.GetInstance().This_kampfeinnahmen.ToString()
        tb_thisbeseinnahmen_verbraucht.Text = Ruestungsmain.GetInstance().This_kampfeinnahmen_verbraucht.ToString()

        ' Outside an armament month, the special-income option is forced on and locked. Every
        ' purchase then has to fit the combat income, and the treasury check in btn_action is
        ' skipped.
        If Ruestungsmain.GetInstance().IsRuestmonat = False Then
            cb_beseinnahmenruesten.Checked = True
            cb_beseinnahmenruesten.Enabled = False
        End If

        Dim funktion As New checkfunktionen_sonstige
        ' The Garde checkbox is hidden when a land guard already exists. Its Checked value is
        ' still read into item.Garde when saving.
        If True = funktion.checkIfLandGardeexist() Then
            Garde.Visible = False
        Else
            Garde.Visible = True
        End If

        isinit = True
    End Sub

    Private Sub btn_action_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_action.Click
        If isinit = False Then Return
        'wir brauchen zumindestens einen Heerführer 
        Try
            ' If the conversion fails, the Catch below shows a message but does not return. The
            ' next Try then fails on the same field and shows its own message.
            If CType(hf.Text, Integer) <= 0 Then
                MsgBox("Ohne einen Heerführer klappt das nicht !", , "Information")
                Return
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler bei der Umwandlung des Feldes 'hf' in eine Zahl." & vbCrLf & ex.Message, "Fehler", _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        Try
            Dim preis_neue_ruestung As Integer = 0
            ' Each quantity is multiplied by its unit price. For example, 100 K at 3 plus 1 HF at
            ' 50 gives 350. The treasury check that follows refuses a purchase when that price
            ' plus the total already spent exceeds the old treasury. With a treasury of 1000 and
            ' 800 spent, a price of 250 is refused, while 200 just fits.
            preis_neue_ruestung = CType(staerke.Text, Integer) * unitCRHelper.getpreis("K") + CType(hf.Text, Integer) * unitCRHelper.getpreis("HF") _
            + CType(pferde.Text, Integer) * unitCRHelper.getpreis("P") + CType(lk.Text, Integer) * unitCRHelper.getpreis("LKP") + CType(sk.Text, Integer) * unitCRHelper.getpreis("skp")

            ' ist es 100% sicher dass wir noch genug kohle haben ?
            If preis_neue_ruestung + Ruestungsmain.GetInstance().GesamteAusgaben > Ruestungsmain.GetInstance().ReichsschatzAlt _
                AndAlso Not cb_beseinnahmenruesten.Checked Then
                MsgBox("Euer Reichsschatz gibt das nicht her !", , "Staat pleite")
                Return
            End If
            If cb_beseinnahmenruesten.Checked Then

                ' The limit uses the values shown in the text boxes filled at load. With 500
                ' available and 300 used, a price of 250 gives 550 and is refused.
                If CInt(tb_thisbeseinnahmen_verbraucht.Text) + preis_neue_ruestung > CInt(tb_this_besondereEinnahmen.Text) Then
                    MsgBox("Soviele Kampfeinnahmen sind hier nicht verfügbar !", , "Feuer schreit: GELD ALLE !")
                    Return
                End If
            End If

            Dim item As New ruestungsunititem
            item.Garde = If(Garde.Checked, 1, 0)
            ' Text values are assigned straight to the item. Option Strict Off lets this compile,
            ' and any conversion to the field types happens at run time.
            item.gf = gf.Text
            item.kf = kf.Text
            item.hf = hf.Text
            item.k = staerke.Text
            item.lkp = lk.Text
            item.skp = sk.Text
            item.p = pferde.Text
            item.nummer = nummer.Text
            item.Neuruestung = 1
            ' das Feld bes einnahmen holen...
            If cb_beseinnahmenruesten.Checked Then
                ' besRuestung holds the full price only when it is paid from special income, and 0
                ' otherwise.
                item.besRuestung = preis_neue_ruestung
            Else
                item.besRuestung = 0
            End If

            'update db 
            Ruestungsmain.GetInstance().Unithelper.saveToDS(item)


            ' close item.
            Me.Close()
            Exit Sub
        Catch ex As Exception
            MessageBox.Show("Fehler bei der Umwandlung von Eingabefeldern in Zahlen." & vbCrLf & ex.Message, "Fehler", _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Weighs K, P, LKP and skp by their prices and tests that weight against the remaining troop
    ''' capacity. HF is left out here and checked by count in hf_TextChanged. With 900 in use and a
    ''' maximum of 1000, a weight of 101 fails. A failed conversion, such as an empty field, returns
    ''' False, so the caller resets its field.
    ''' </summary>
    Private Function checksum() As Boolean
        Dim preis_neue_ruestung As Integer = 0
        Try
            preis_neue_ruestung = CInt(staerke.Text) * unitCRHelper.getpreis("K") + CInt(pferde.Text) * unitCRHelper.getpreis("P") + _
            CInt(lk.Text) * unitCRHelper.getpreis("LKP") + CInt(sk.Text) * unitCRHelper.getpreis("skp")

            ' A total that exactly reaches Kapazitaet_GS_max is allowed, as in the HF check in
            ' hf_TextChanged.
            Return preis_neue_ruestung + Ruestungsmain.GetInstance().KapazitaetTruppenInUse <= Ruestungsmain.GetInstance().Kapazitaet_GS_max
        Catch ex As Exception
            MessageBox.Show("Fehler bei der Umwandlung von Eingabefeldern in Zahlen." & vbCrLf & ex.Message, "Fehler", _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    Private Sub staerke_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles staerke.TextChanged
        If isinit = False Then Return
        If checksum() = False Then
            MsgBox("Soviel könnt ihr hier nicht verrüsten", , "Kapazität erschöpft")
            ' Assigning "0" raises TextChanged again, so checksum runs a second time with this
            ' field at zero.
            staerke.Text = "0"
        End If
    End Sub

    Private Sub hf_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hf.TextChanged
        If isinit = False Then Return
        Dim anzahl_hf As Integer
        Try
            anzahl_hf = CInt(hf.Text)
        Catch ex As Exception
            ' Unparsable HF text is ignored here. The conversion error surfaces only when
            ' btn_action runs.
            Return
        End Try
        ' HF is counted, not priced. With 2 in use and a maximum of 3, entering 2 gives 4 and is
        ' reset.
        If Ruestungsmain.GetInstance().KapazitaetHFInUse + anzahl_hf > Ruestungsmain.GetInstance().Kapazitaet_HF_max Then
            MsgBox("Soviel HF könnt ihr hier nicht verrüsten", , "Kapazität HF erschöpft")
            hf.Text = "0"
        End If
    End Sub

    Private Sub lk_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lk.TextChanged
        If isinit = False Then Return
        If checksum() = False Then
            MsgBox("Soviel könnt ihr hier nicht verrüsten", , "Kapazität erschöpft")
            lk.Text = "0"
        End If
    End Sub

    Private Sub sk_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sk.TextChanged
        If isinit = False Then Return
        If checksum() = False Then
            MsgBox("Soviel könnt ihr hier nicht verrüsten", , "Kapazität erschöpft")
            sk.Text = "0"
        End If
    End Sub

    ''' <summary>
    ''' Because checksum sums all four fields, an edit to any one of them revalidates the whole
    ''' total, but only the field just edited is reset.
    ''' </summary>
    Private Sub pferde_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pferde.TextChanged
        If isinit = False Then Return
        If checksum() = False Then
            MsgBox("Soviel könnt ihr hier nicht verrüsten", , "Kapazität erschöpft")
            pferde.Text = "0"
        End If
    End Sub
End Class
