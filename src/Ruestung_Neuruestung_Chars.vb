''' <summary>
''' A form that shows the current armament figures from the Ruestungsmain singleton and records one
''' newly armed HF unit. Load copies spending, old and new treasury, maximum and used capacities,
''' GF/KF points and battle income into text boxes, then sets the init flag. The action button does
''' nothing until that flag is set. It then checks HF capacity, then either the treasury or the
''' battle income against the HF price. Next it builds a ruestungsunititem from the input fields,
''' passes it to Unithelper.saveToDS and closes the form.
''' </summary>
Public Class Ruestung_Neuruestung_Chars

    ''' <summary>
    ''' Only Load sets this to True, so btn_action cannot act on text boxes that are still empty.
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

    Private Sub Ruestung_Neuruestung_Chars_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The action handler parses the capacity, income and point boxes back with CInt, but it
        ' reads the treasury values from the singleton again.
        ausgaben_ruestort.Text = Ruestungsmain.GetInstance.Ausgaben_ThisRuestort
        ausgaben_gesamt.Text = Ruestungsmain.GetInstance.GesamteAusgaben
        Reichsschatz_alt.Text = Ruestungsmain.GetInstance.ReichsschatzAlt
        Reichsschatz_neu.Text = Ruestungsmain.GetInstance.reichschatzNeu
        'Kapazitaeten maximal
        kapa_max_gs.Text = Ruestungsmain.GetInstance.Kapazitaet_GS_max
        kapa_max_HF.Text = Ruestungsmain.GetInstance.Kapazitaet_HF_max
        kapa_max_Z.Text = Ruestungsmain.GetInstance.Kapazitaet_Z_max
        'Kapazitaeten belegt
        kapa_inuse_GS.Text = Ruestungsmain.GetInstance.KapazitaetTruppenInUse
        kapa_inuse_HF.Text = Ruestungsmain.GetInstance.KapazitaetHFInUse
        kapa_inuse_Z.Text = Ruestungsmain.GetInstance.KapazitaetZinUse
        'Punkte
        gf.Text = Ruestungsmain.GetInstance.actualGF
        kf.Text = Ruestungsmain.GetInstance.actualKF

        'kampfeinnahmen
        tb_this_besondereEinnahmen.Text = Ruestungsmain.GetInstance.This_kampfeinnahmen
        tb_thisbeseinnahmen_verbraucht.Text = Ruestungsmain.GetInstance.This_kampfeinnahmen_verbraucht
        'allgemein
        If Not Ruestungsmain.GetInstance.IsRuestmonat Then
            cb_beseinnahmenruesten.Checked = True
            cb_beseinnahmenruesten.Enabled = False
        End If
        isinit = True
    End Sub

    Private Sub btn_action_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_action.Click
        If Not isinit Then
            Return
        End If

        Dim preis As Integer = 0
        ' The price decides both the treasury and the battle-income checks, and it is stored as
        ' besRuestung when battle income pays.
        preis = unitCRHelper.getpreis("HF")
    
        'Check ob Kapazitaet noch ein HF aufnehmen kann
        Try
            ' Example: with 3 used and a maximum of 4, 4 > 4 is false and arming goes on. With 4
            ' used, 5 > 4 refuses. If parsing fails, only a message is shown and the method goes
            ' on to the next checks.
            If CInt(kapa_inuse_HF.Text) + 1 > CInt(kapa_max_HF.Text) Then
                '| Kapazitaet erschöpft
                'Abruch Aktion
                MsgBox("Ein HF lässt sich hier nicht mehr rüsten !", MsgBoxStyle.OkOnly, "Kapazitaet erschöpft")
                Exit Sub
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler bei der Umwandlung der Kapazitätsfelder in Zahlen." + vbCrLf + ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        'Check ob Reichsschatz noch deckt....
        If preis + Ruestungsmain.GetInstance.GesamteAusgaben > Ruestungsmain.GetInstance.ReichsschatzAlt And Not cb_beseinnahmenruesten.Checked Then
            '| Ausgaben sind zu hoch  / Staat pleite
            'Abruch Aktion
            MsgBox("Euer Reichsschatz gibt das nicht her !", MsgBoxStyle.OkOnly, "Staat pleite")
            Exit Sub
        End If

        'check ob genug Kampfeinnahmen vorhanden.
        Try
            ' Battle income is tested only when the checkbox is on, and the treasury test above is
            ' skipped in that case. Example: 200 already used, price 100 and income 250 gives 300
            ' > 250, so it is refused.
            If cb_beseinnahmenruesten.Checked Then
                If CInt(tb_thisbeseinnahmen_verbraucht.Text) + preis > CInt(tb_this_besondereEinnahmen.Text) Then
                    MsgBox("Soviele Kampfeinnahmen sind hier nicht verfügbar !", MsgBoxStyle.OkOnly, "Feuer schreit: GELD ALLE !")
                    Exit Sub
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler bei der Umwandlung der Einnahmenfelder in Zahlen." + vbCrLf + ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        Try
            'übernahme der Daten in besondere  Arrays...
            Dim temp As New ruestungsunititem

            temp.beschriftung = Beschriftung.Text
            temp.GP_akt = CInt(GP_akt.Text)
            temp.GP_ges = CInt(GP_ges.Text)
            temp.name_x = ZName.Text
            ' Neuruestung and hf set to 1 mark the record as a single newly armed HF.
            temp.Neuruestung = 1
            temp.nummer = CInt(nummer.Text)
            temp.gf = CInt(gf.Text)
            temp.kf = CInt(kf.Text)
            temp.hf = 1
            If cb_beseinnahmenruesten.Checked Then
                temp.besRuestung = preis
            Else
                temp.besRuestung = 0
            End If
            ' A failed conversion of any field exits before saving and leaves the form open. Only
            ' a successful save reaches Close.
            Ruestungsmain.GetInstance.Unithelper.saveToDS(temp)
        Catch ex As Exception
            MessageBox.Show("Fehler bei der Umwandlung von Eingabefeldern in Zahlen." + vbCrLf + ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
        Me.Close()
    End Sub


End Class
