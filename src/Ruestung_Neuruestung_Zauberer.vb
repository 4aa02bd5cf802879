' A dialog that records one newly raised unit, either a ZA or a ZB, at the current site. On load
' it copies budget, capacity, special-income and GF/KF figures from the shared Ruestungsmain
' instance into text boxes. The action button checks capacity and funds against those box values,
' builds a ruestungsunititem, passes it to Unithelper.saveToDS and closes. The two checkbox
' handlers keep the GP boxes matching the chosen unit type.
Option Strict Off
Option Explicit On

Public Class Ruestung_Neuruestung_Zauberer
	Inherits System.Windows.Forms.Form

	Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_close.Click

		Me.Close()
		
	End Sub

    ''' <summary>
    ''' isinit is set only after every field is filled, so btn_action_Click ignores clicks until the
    ''' figures it checks against are in place.
    ''' </summary>
    Private Sub Ruestung_Neuruestung_Zauberer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ausgaben_ruestort.Text = CStr(Ruestungsmain.GetInstance.Ausgaben_ThisRuestort)
        ausgaben_gesamt.Text = CStr(Ruestungsmain.GetInstance.GesamteAusgaben)
        Reichsschatz_alt.Text = CStr(Ruestungsmain.GetInstance.ReichsschatzAlt)
        Reichsschatz_neu.Text = CStr(Ruestungsmain.GetInstance.reichschatzNeu)
		
        kapa_max_gs.Text = CStr(Ruestungsmain.GetInstance.Kapazitaet_GS_max)
        kapa_max_HF.Text = CStr(Ruestungsmain.GetInstance.Kapazitaet_HF_max)
        kapa_max_Z.Text = CStr(Ruestungsmain.GetInstance.Kapazitaet_Z_max)


        kapa_inuse_GS.Text = CStr(Ruestungsmain.GetInstance.KapazitaetTruppenInUse)
        kapa_inuse_HF.Text = CStr(Ruestungsmain.GetInstance.KapazitaetHFInUse)
        kapa_inuse_Z.Text = CStr(Ruestungsmain.GetInstance.KapazitaetZinUse)

        tb_this_besondereEinnahmen.Text = CStr(Ruestungsmain.GetInstance.This_kampfeinnahmen)
        tb_thisbeseinnahmen_verbraucht.Text = CStr(Ruestungsmain.GetInstance.This_kampfeinnahmen_verbraucht)
        ' Outside a Ruestmonat the special-income checkbox is forced on and locked, so that is the
        ' only funding path left.
        If Not Ruestungsmain.GetInstance.IsRuestmonat Then
            cb_beseinnahmenruesten.Checked = True
            cb_beseinnahmenruesten.Enabled = False
        End If
        gf.Text = CStr(Ruestungsmain.GetInstance.actualGF)
        kf.Text = CStr(Ruestungsmain.GetInstance.actualKF)

        ' 4 is the GP value for the starting state, where Charakter is unchecked.
        GP_akt.Text = CStr(4)
        GP_ges.Text = CStr(4)
        isinit = True
	End Sub
    Private m_isinit As Boolean = False
    Private Property isinit() As Boolean
        Get
            Return m_isinit
        End Get
        Set(ByVal value As Boolean)
            m_isinit = value
        End Set
    End Property

    Private Sub btn_action_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_action.Click
        If Not isinit Then Return
        Try
            Dim preis As Integer = 0
            ' A ZB uses 2 Z capacity units and a ZA uses 1. With 3 in use and a maximum of 4, a ZA
            ' passes (4 is not above 4) and a ZB is refused (5 is above 4).
            If Me.ZB.Checked Then
                'check kapa
                If (CInt(kapa_inuse_Z.Text) + 2) > CInt(kapa_max_Z.Text) Then
                    MsgBox("Ein ZB lässt sich hier nicht mehr rüsten !", MsgBoxStyle.OkOnly, "Kapazitaet erschöpft")
                    Return
                End If
                preis = unitCRHelper.getpreis("ZB")
            Else
                If (CInt(kapa_inuse_Z.Text) + 1) > CInt(kapa_max_Z.Text) Then
                    MsgBox("Ein ZA lässt sich hier nicht mehr rüsten !", MsgBoxStyle.OkOnly, "Kapazitaet erschöpft")
                    Return
                End If
                preis = unitCRHelper.getpreis("ZA")
            End If
            ' The treasury check applies only when the checkbox is off. With a price of 50, total
            ' spending of 200 and an old treasury of 240, the sum of 250 is refused. Because of
            ' And, both sides are always evaluated.
            If preis + Ruestungsmain.GetInstance.GesamteAusgaben > Ruestungsmain.GetInstance.ReichsschatzAlt And (Not cb_beseinnahmenruesten.Checked) Then
                MsgBox("Euer Reichsschatz gibt das nicht her !", MsgBoxStyle.OkOnly, "Staat pleite")
                Return
            End If
            If cb_beseinnahmenruesten.Checked Then
                ' When paying from special income, the budget checked is the unspent combat
                ' income, not the treasury.
                If CInt(tb_thisbeseinnahmen_verbraucht.Text) + preis > CInt(tb_this_besondereEinnahmen.Text) Then
                    MsgBox("Soviele Kampfeinnahmen sind hier nicht verfügbar !", MsgBoxStyle.OkOnly, "Feuer schreit: GELD ALLE !")
                    Return
                End If

            End If
            ' Each CInt on a text box can throw on bad input. The Catch below reports that, and
            ' nothing is saved.
            Dim rf As New ruestungsunititem
            rf.beschriftung = Me.Beschriftung.Text
            rf.GP_akt = CInt(Me.GP_akt.Text)
            rf.GP_ges = CInt(Me.GP_ges.Text)
            rf.name_x = Me.ZName.Text
            rf.Neuruestung = 1
            rf.nummer = CInt(Me.nummer.Text)
            rf.gf = CInt(Me.gf.Text)
            rf.kf = CInt(Me.kf.Text)
            ' besRuestung holds the price only when it was paid from special income, and 0
            ' otherwise.
            If cb_beseinnahmenruesten.Checked Then
                rf.besRuestung = preis
            Else
                rf.besRuestung = 0
            End If
            ' Exactly one of zb or z is set to 1, which marks the unit type.
            If Me.ZB.Checked Then
                rf.zb = 1

            Else
                rf.z = 1

            End If
            Ruestungsmain.GetInstance.Unithelper.saveToDS(rf)
            ' The form closes only after saveToDS returns without an exception.
            Me.Close()
        Catch ex As Exception
            MessageBox.Show("Fehler bei der Umwandlung von Eingabefeldern in Zahlen." & vbNewLine & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub


    ''' <summary>
    ''' GP is 4 without Charakter, 6 with Charakter, and 10 with Charakter plus ZB. Clearing
    ''' Charakter also hides and unchecks ZB, so a ZB is only possible for a Charakter.
    ''' </summary>
    Private Sub Charakter_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Charakter.CheckedChanged
        If Charakter.Checked Then
            ZB.Visible = True
            If ZB.Checked Then
                GP_akt.Text = CStr(10)
                GP_ges.Text = CStr(10)
            Else
                GP_akt.Text = CStr(6)
                GP_ges.Text = CStr(6)
            End If
        Else
            ZB.Visible = False
            ZB.Checked = False
            GP_akt.Text = CStr(4)
            GP_ges.Text = CStr(4)
        End If

    End Sub

    ''' <summary>
    ''' This repeats the Charakter logic, so toggling either checkbox leaves the same GP values.
    ''' </summary>
    Private Sub ZB_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZB.CheckedChanged
        If Charakter.Checked Then
            ZB.Visible = True
            If ZB.Checked Then
                GP_akt.Text = CStr(10)
                GP_ges.Text = CStr(10)
            Else
                GP_akt.Text = CStr(6)
                GP_ges.Text = CStr(6)
            End If
        Else
            ZB.Visible = False
            GP_akt.Text = CStr(4)
            GP_ges.Text = CStr(4)
        End If
    End Sub
End Class
