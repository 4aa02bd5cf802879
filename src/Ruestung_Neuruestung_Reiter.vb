' This form enters one newly raised unit and checks what it costs. On load it copies the spending,
' treasury, capacity and current-unit figures from the Ruestungsmain singleton into read-only
' fields. Each TextChanged handler checks its count against the matching capacity and resets the
' field to "0" when the limit is passed. The action button prices the whole unit and checks it
' against either the treasury or the special income. It then builds a ruestungsunititem and hands
' it to Unithelper.saveToDS. The isinit flag makes every handler idle until loading has finished.
Imports WELRIVIA.NET.unitCRHelper
Imports System.Math
Public Class Ruestung_Neuruestung_Reiter

    ''' <summary>
    ''' Stays False until the Load handler has filled all display fields, so any TextChanged or
    ''' click event raised before that returns without checking or saving.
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

    Private Sub Ruestung_Neuruestung_Reiter_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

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

        gf.Text = Ruestungsmain.GetInstance.actualGF
        kf.Text = Ruestungsmain.GetInstance.actualKF

        tb_this_besondereEinnahmen.Text = Ruestungsmain.GetInstance.This_kampfeinnahmen
        tb_thisbeseinnahmen_verbraucht.Text = Ruestungsmain.GetInstance.This_kampfeinnahmen_verbraucht

        ' Outside a Ruestmonat the special-income box is forced on and locked, so every purchase
        ' must come from special income and the treasury comparison on the action button is
        ' bypassed.
        If Not Ruestungsmain.GetInstance.IsRuestmonat Then
            cb_beseinnahmenruesten.Checked = True
            cb_beseinnahmenruesten.Enabled = False
        End If

        Dim chf As New checkfunktionen_sonstige()

        ' The Garde option is offered only when checkIfLandGardeexist returns False.
        If chf.checkIfLandGardeexist Then
            Garde.Visible = False
        Else
            Garde.Visible = True
        End If

        ' Set as the last step so the handlers start validating only once every figure they
        ' compare against is on screen.
        isinit = True

    End Sub

    Private Sub btn_action_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_action.Click
        If Not isinit Then Exit Sub

        Try

            ' A non-numeric entry makes CInt throw here or below, and the catch block reports it
            ' as a conversion error without saving.
            If CInt(hf.Text) <= 0 Then
                MsgBox("Ohne einen Heerführer klappt das nicht !", MsgBoxStyle.OkOnly, "Information") : Exit Sub
            End If

            Dim preisgesamt As Integer = 0

            ' Unlike checksum, this total includes the HF price, because the money check covers
            ' the whole unit and not only the GS capacity.
            preisgesamt = CInt(staerke.Text) * getpreis("R") + CInt(hf.Text) * getpreis("HF") + _
                CInt(pferde.Text) * getpreis("P") + CInt(lk.Text) * getpreis("LKP") + _
                CInt(sk.Text) * getpreis("skp")

            ' The new total may equal the old treasury but not exceed it. Example: 800 already
            ' spent of 1000 accepts a price of 200 and rejects 201.
            If preisgesamt + Ruestungsmain.GetInstance.GesamteAusgaben > Ruestungsmain.GetInstance.ReichsschatzAlt AndAlso Not cb_beseinnahmenruesten.Checked Then
                MsgBox("Euer Reichsschatz gibt das nicht her !", MsgBoxStyle.OkOnly, "Staat pleite") : Exit Sub
            Else

                ' prüfe To_kampfeinnahmen _verbraucht <> To_kamp>
                If cb_beseinnahmenruesten.Checked Then
                    ' Special income already used plus this price may reach the available amount
                    ' exactly. Example: with 300 used of 500, a price of 200 passes and 201 is
                    ' refused.
                    If CInt(tb_thisbeseinnahmen_verbraucht.Text) + preisgesamt > CInt(tb_this_besondereEinnahmen.Text) Then
                        MsgBox("Soviele Kampfeinnahmen sind hier nicht verfügbar !", MsgBoxStyle.OkOnly, "Feuer schreit: GELD ALLE !")
                        Exit Sub
                    End If
                End If


                Dim unititem As New ruestungsunititem()
                ' unit vorbereiten
                unititem.Garde = IIf(Garde.Checked, 1, 0)
                unititem.gf = CInt(gf.Text)
                unititem.kf = CInt(kf.Text)
                unititem.hf = CInt(hf.Text)
                unititem.r = CInt(staerke.Text)
                unititem.lkp = CInt(lk.Text)
                unititem.skp = CInt(sk.Text)
                unititem.p = CInt(pferde.Text)
                unititem.nummer = CInt(nummer.Text)
                unititem.Neuruestung = 1


                ' besRuestung keeps the price drawn from special income, so it is 0 whenever the
                ' treasury pays.
                If cb_beseinnahmenruesten.Checked Then
                    unititem.besRuestung = preisgesamt
                Else
                    unititem.besRuestung = 0
                End If


                ' ausführen
                Ruestungsmain.GetInstance.Unithelper.saveToDS(unititem)

                ' Every rejected path exits before this point, so the form stays open for the user
                ' to correct the entry.
                Me.Close()

            End If

        Catch ex As Exception
            MessageBox.Show("Fehler bei der Umwandlung von Eingabefeldern in Zahlen." + vbNewLine + ex.Message, _
                    "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Compares the cost of riders, horses, LK and SK, without HF, against the GS capacity. The sum
    ''' may reach the maximum. Example: 900 in use with a maximum of 1000 accepts 100 and rejects
    ''' 101.
    ''' </summary>
    Private Function checksum() As Boolean
        Dim preisgesamt As Integer = 0

        Try

            preisgesamt = CInt(staerke.Text) * getpreis("R") + _
                         +CInt(pferde.Text) * getpreis("P") + CInt(lk.Text) * getpreis("LKP") + _
                         CInt(sk.Text) * getpreis("skp")

            Return (preisgesamt + Ruestungsmain.GetInstance.KapazitaetTruppenInUse <= Ruestungsmain.GetInstance.Kapazitaet_GS_max)


        Catch ex As Exception
            MessageBox.Show("Fehler bei der Umwandlung von Eingabefeldern in Zahlen." + vbNewLine + ex.Message, _
                    "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Returning False makes the calling handler reset its own field to "0" right after
            ' this error box.
            Return False
        End Try

    End Function

    Private Sub staerke_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles staerke.TextChanged
        If Not isinit Then Exit Sub

        ' Writing "0" raises TextChanged once more, and that second check runs with zero riders.
        ' Other non-zero fields can still make it fail.
        If Not checksum() Then
            MsgBox("Soviel könnt ihr hier nicht verrüsten", , "Kapazität erschöpft")
            staerke.Text = "0"
        End If

    End Sub

    Private Sub hf_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles hf.TextChanged
        If Not isinit Then Exit Sub
        Try
            ' HF are limited by their own capacity, separate from the GS sum. Example: 2 in use
            ' with a maximum of 3 accepts 1 and rejects 2.
            If Ruestungsmain.GetInstance.KapazitaetHFInUse + CInt(hf.Text) > Ruestungsmain.GetInstance.Kapazitaet_HF_max Then
                MsgBox("Soviel HF könnt ihr hier nicht verrüsten", , "Kapazität HF erschöpft")
                hf.Text = "0"

            End If
        Catch ex As Exception
            ' Any non-numeric HF text lands here, and the field is left as typed.
            MessageBox.Show("Fehler bei der Umwandlung von Eingabefeldern in Zahlen." + vbNewLine + ex.Message, _
                    "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub lk_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lk.TextChanged
        If Not isinit Then Exit Sub

        ' Light catapults share the GS limit in checksum, so a valid count here can still fail
        ' when other fields already fill the capacity.
        If Not checksum() Then
            MsgBox("Soviel könnt ihr hier nicht verrüsten", , "Kapazität erschöpft")
            lk.Text = "0"
        End If
    End Sub

    Private Sub sk_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles sk.TextChanged
        If Not isinit Then Exit Sub

        ' Same shared GS check as for light catapults, applied to heavy catapults.
        If Not checksum() Then
            MsgBox("Soviel könnt ihr hier nicht verrüsten", , "Kapazität erschöpft")
            sk.Text = "0"
        End If
    End Sub

    Private Sub pferde_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles pferde.TextChanged
        If Not isinit Then Exit Sub

        ' Horses count toward the same GS sum as riders and catapults, so raising any one of them
        ' can use up room that the others need.
        If Not checksum() Then
            MsgBox("Soviel könnt ihr hier nicht verrüsten", , "Kapazität erschöpft")
            pferde.Text = "0"
        End If
    End Sub

End Class
