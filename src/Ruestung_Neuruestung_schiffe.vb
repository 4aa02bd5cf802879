Public Class Ruestung_Neuruestung_schiffe
    ''' <summary>
    ''' Stays False until the Load handler has filled every field. While it is False, the
    ''' TextChanged handlers and the action button return at once, so the assignments made during
    ''' Load trigger no capacity checks or message boxes.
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

    Private Sub btn_action_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_action.Click
        ' Any text that CType cannot turn into an Integer, such as an empty field or letters,
        ' raises an exception and lands in the Catch below, so nothing is saved.
        Try
            ' do neurüstung
            If Not isinit Then Return


            ' A leader count of zero or less stops the action before any cost is computed.
            If Not CType(Me.hf.Text, Integer) > 0 Then
                MsgBox("Ohne einen Heerführer klappt das nicht !", MsgBoxStyle.OkOnly, "Information")
                Return
            End If

            Dim ausgaben As Integer = 0
            ' Cost is each count times its unit price from unitCRHelper.getpreis; for example, 10
            ' of "S" at 2 plus 1 of "HF" at 5, with zero elsewhere, gives 25.
            ausgaben = CType(Me.staerke.Text, Integer) * unitCRHelper.getpreis("S") _
            + CType(Me.hf.Text, Integer) * unitCRHelper.getpreis("HF") + _
            CType(Me.pferde.Text, Integer) * unitCRHelper.getpreis("P") + _
            CType(Me.lk.Text, Integer) * unitCRHelper.getpreis("LKS") + _
            CType(Me.sk.Text, Integer) * unitCRHelper.getpreis("skS")

            ' When special income is not used, this cost plus all spending already booked may not
            ' exceed the old treasury; reaching it exactly still passes.
            If ausgaben + Ruestungsmain.GetInstance.GesamteAusgaben > Ruestungsmain.GetInstance.ReichsschatzAlt _
                AndAlso Not cb_beseinnahmenruesten.Checked Then
                MsgBox("Euer Reichsschatz gibt das nicht her !", MsgBoxStyle.OkOnly, "Staat pleite")
                Return
            End If

            ' With special income selected, the treasury check above is skipped. Instead, the
            ' special income already consumed plus this cost must stay within the special income
            ' shown for this place; for example, 30 used plus 25 against 50 fails.
            If cb_beseinnahmenruesten.Checked Then
                If CType(Me.tb_thisbeseinnahmen_verbraucht.Text, Integer) + ausgaben > _
                    CType(Me.tb_this_besondereEinnahmen.Text, Integer) Then
                    MsgBox("Soviele Kampfeinnahmen sind hier nicht verfügbar !", MsgBoxStyle.OkOnly, "Feuer schreit: GELD ALLE !")
                    Return
                End If
            End If

            Dim rustunit As New ruestungsunititem()
            ' The check box is stored as 1 or 0 in the item.
            rustunit.Garde = If(Me.Garde.Checked, 1, 0)

            ' The fleet values come from the shared Ruestungsmain instance, the same ones Load
            ' shows in gf and kf.
            rustunit.gf = Ruestungsmain.GetInstance.actualGF
            rustunit.kf = Ruestungsmain.GetInstance.actualKF

            rustunit.GF_Flotte = Ruestungsmain.GetInstance.actGF_Flotte
            rustunit.KF_Flotte = Ruestungsmain.GetInstance.actKF_Flotte

            ' besRuestung records how much of this order is paid from special income, so it is
            ' either the full cost or zero.
            If cb_beseinnahmenruesten.Checked Then
                rustunit.besRuestung = ausgaben
            Else
                rustunit.besRuestung = 0
            End If

            rustunit.hf = CType(hf.Text, Integer)
            rustunit.s = CType(staerke.Text, Integer)
            rustunit.lks = CType(lk.Text, Integer)
            rustunit.sks = CType(sk.Text, Integer)
            rustunit.p = CType(pferde.Text, Integer)
            ' nummer is parsed here as well, so a non-numeric number field also ends in the Catch
            ' without saving.
            rustunit.nummer = CType(nummer.Text, Integer)

            ' Marks the item as a new build before it is handed to the unit helper for storage.
            rustunit.Neuruestung = 1

            Ruestungsmain.GetInstance.Unithelper.saveToDS(rustunit)

            ' The form closes only after a successful save; every failed check returns early and
            ' leaves it open with the entered values.
            Me.Close()

        Catch ex As Exception
            MessageBox.Show("Fehler bei der Umwandlung von Eingabefeldern in Zahlen." + ControlChars.NewLine + _
                ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Sums cost without HF, which hf_TextChanged checks against its own limit. The test allows the
    ''' cap itself: 900 in use plus 100 against a maximum of 1000 passes.
    ''' </summary>
    Private Function checksum() As Boolean

        Try
            Dim ausgaben As Integer = 0
            ausgaben = CType(Me.staerke.Text, Integer) * unitCRHelper.getpreis("S") _
            + CType(Me.pferde.Text, Integer) * unitCRHelper.getpreis("P") + _
            CType(Me.lk.Text, Integer) * unitCRHelper.getpreis("LKS") + _
            CType(Me.sk.Text, Integer) * unitCRHelper.getpreis("skS")

            ' The sum of count times unit price is compared with the troop capacity values held by
            ' Ruestungsmain.
            Return ausgaben + Ruestungsmain.GetInstance.KapazitaetTruppenInUse <= _
                Ruestungsmain.GetInstance.Kapazitaet_GS_max

        Catch ex As Exception
            MessageBox.Show("Fehler bei der Umwandlung von Eingabefeldern in Zahlen." + ControlChars.NewLine + _
                ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' A parse failure counts as exceeding the limit, so the calling handler also shows its
            ' capacity message and resets its field.
            Return False
        End Try

    End Function

    Private Sub staerke_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles staerke.TextChanged
        If Not isinit Then Return
        If Not Me.checksum() Then
            MsgBox("Soviel könnt ihr hier nicht verrüsten", MsgBoxStyle.OkOnly, "Kapazität erschöpft")
            ' Writing "0" fires this handler again, and the recheck then runs with this field at
            ' zero.
            staerke.Text = "0"
        End If
    End Sub

    Private Sub hf_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hf.TextChanged
        If Not isinit Then Return
        ' Like checksum, this allows reaching the limit exactly: 9 in use plus 1 against a
        ' maximum of 10 passes.
        Try
            If (Ruestungsmain.GetInstance.KapazitaetHFInUse + CType(hf.Text, Integer)) > Ruestungsmain.GetInstance.Kapazitaet_HF_max Then
                MsgBox("Soviel HF könnt ihr hier nicht verrüsten", MsgBoxStyle.OkOnly, "Kapazität HF erschöpft")
                hf.Text = "0"
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler bei der Umwandlung von Eingabefeldern in Zahlen." + ControlChars.NewLine + _
                ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' After a parse error the field is reset to "0", which fires this handler again with a
            ' value that parses cleanly.
            hf.Text = "0"
        End Try
    End Sub

    Private Sub lk_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lk.TextChanged
        If Not isinit Then Return
        If Not Me.checksum() Then
            MsgBox("Soviel könnt ihr hier nicht verrüsten", MsgBoxStyle.OkOnly, "Kapazität erschöpft")
            lk.Text = "0"
        End If
    End Sub

    Private Sub sk_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sk.TextChanged
        If Not isinit Then Return
        If Not Me.checksum() Then
            MsgBox("Soviel könnt ihr hier nicht verrüsten", MsgBoxStyle.OkOnly, "Kapazität erschöpft")
            sk.Text = "0"
        End If
    End Sub

    Private Sub pferde_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pferde.TextChanged
        If Not isinit Then Return
        If Not Me.checksum() Then
            MsgBox("Soviel könnt ihr hier nicht verrüsten", MsgBoxStyle.OkOnly, "Kapazität erschöpft")
            pferde.Text = "0"
        End If
    End Sub

    Private Sub Ruestung_Neuruestung_schiffe_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Load copies the shared Ruestungsmain values into the display fields before isinit is
        ' set, so none of these assignments runs a check.
        Me.ausgaben_ruestort.Text = Ruestungsmain.GetInstance.Ausgaben_ThisRuestort
        Me.ausgaben_gesamt.Text = Ruestungsmain.GetInstance.GesamteAusgaben
        Me.Reichsschatz_alt.Text = Ruestungsmain.GetInstance.ReichsschatzAlt
        Me.Reichsschatz_neu.Text = Ruestungsmain.GetInstance.reichschatzNeu
        Me.kapa_max_gs.Text = Ruestungsmain.GetInstance.Kapazitaet_GS_max
        Me.kapa_max_HF.Text = Ruestungsmain.GetInstance.Kapazitaet_HF_max
        Me.kapa_max_Z.Text = Ruestungsmain.GetInstance.Kapazitaet_Z_max

        Me.kapa_inuse_GS.Text = Ruestungsmain.GetInstance.KapazitaetTruppenInUse
        Me.kapa_inuse_HF.Text = Ruestungsmain.GetInstance.KapazitaetHFInUse
        Me.kapa_inuse_Z.Text = Ruestungsmain.GetInstance.KapazitaetZinUse

        ' The action button later reads these two fields back for the special income check, so
        ' their text has to be numeric.
        Me.tb_this_besondereEinnahmen.Text = Ruestungsmain.GetInstance.This_kampfeinnahmen
        Me.tb_thisbeseinnahmen_verbraucht.Text = Ruestungsmain.GetInstance.This_kampfeinnahmen_verbraucht

        ' Outside an arming month only special income can be used, so the box is forced on and
        ' locked.
        If Not Ruestungsmain.GetInstance.IsRuestmonat Then
            cb_beseinnahmenruesten.Checked = True
            cb_beseinnahmenruesten.Enabled = False
        End If

        Me.gf.Text = Ruestungsmain.GetInstance.actGF_Flotte
        Me.kf.Text = Ruestungsmain.GetInstance.actKF_Flotte

        Dim myhelper As New checkfunktionen_sonstige()
        ' The guard option is hidden when checkfunktionen_sonstige reports that a sea guard
        ' already exists.
        If (myhelper.checkIfSeeGardeexist) Then
            Me.Garde.Visible = False

        Else
            Me.Garde.Visible = True
        End If

        ' From this point on, edits run the capacity checks.
        isinit = True
    End Sub
End Class
