''' <summary>
''' A form that takes one unit's values through its constructor, shows them next to budget and
''' capacity figures read from the Ruestungsmain singleton, and saves an edited version of the unit.
''' While the user types, the TextChanged handlers check each amount against the capacity limits and
''' reset a field that goes over to "0". On the action button, the total cost is checked against the
''' treasury or the special income. The unit is then built as a ruestungsunititem and handed to
''' Unithelper.saveToDS. Load must finish first: isinit keeps every handler idle until then.
''' </summary>
Public Class Ruestung_upgrade_Reiter

#Region " Members "
	''' <summary>
	''' Stays False until the end of the Load handler, so the TextChanged handlers and the action
	''' button do nothing while the form is still being set up.
	''' </summary>
	Dim m_isinit As Boolean = False
	Private Property isinit() As Boolean
		Get
			Return m_isinit
		End Get
		Set(ByVal value As Boolean)
			m_isinit = value
		End Set
	End Property

	''' <summary>
	''' These hold the values passed to the constructor; Load only copies them into the src_ fields,
	''' Garde and nummer.
	''' </summary>
	Dim m_staerke As Integer
	Dim m_gf As Integer
	Dim m_kf As Integer
	Dim m_hf As Integer
	Dim m_lk As Integer
	Dim m_sk As Integer
	Dim m_pferde As Integer
	Dim m_garde As Boolean
	Dim m_nummer As Integer
#End Region

#Region " Constructor "
	''' <summary>
	''' The fields are stored before InitializeComponent, so they are ready when Load reads them.
	''' </summary>
	Public Sub New(ByVal staerke As Integer, ByVal gf As Integer, ByVal kf As Integer, ByVal hf As Integer, _
	ByVal lk As Integer, ByVal sk As Integer, ByVal pferde As Integer, ByVal garde As Boolean, ByVal nummer As Integer)
		m_staerke = staerke
		m_gf = gf
		m_hf = hf
		m_kf = kf
		m_lk = lk
		m_pferde = pferde
		m_sk = sk
		m_garde = garde
		m_nummer = nummer

		InitializeComponent()
	End Sub
#End Region

#Region " Events "
	Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_close.Click
		Me.Close()
	End Sub

	Private Sub Ruestung_upgrade_Reiter_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		src_garde.Checked = m_garde
		Garde.Checked = m_garde

		src_gf.Text = m_gf.ToString
		src_kf.Text = m_kf.ToString

		src_HF.Text = m_hf.ToString
		src_lk.Text = m_lk.ToString
		src_pferde.Text = m_pferde.ToString
		src_sk.Text = m_sk.ToString
		src_staerke.Text = m_staerke.ToString
		src_nummer.Text = m_nummer.ToString
		nummer.Text = m_nummer.ToString

		' Every figure here is read once at load time; later changes in Ruestungsmain are not
		' shown until the form is opened again.
		ausgaben_ruestort.Text = Ruestungsmain.GetInstance.Ausgaben_ThisRuestort.ToString
		ausgaben_gesamt.Text = Ruestungsmain.GetInstance.GesamteAusgaben.ToString
		Reichsschatz_alt.Text = Ruestungsmain.GetInstance.ReichsschatzAlt.ToString
		Reichsschatz_neu.Text = Ruestungsmain.GetInstance.reichschatzNeu.ToString

		kapa_max_gs.Text = Ruestungsmain.GetInstance.Kapazitaet_GS_max.ToString
		kapa_max_HF.Text = Ruestungsmain.GetInstance.Kapazitaet_HF_max.ToString
		kapa_max_Z.Text = Ruestungsmain.GetInstance.Kapazitaet_Z_max.ToString
		kapa_inuse_GS.Text = Ruestungsmain.GetInstance.KapazitaetTruppenInUse.ToString
		kapa_inuse_HF.Text = Ruestungsmain.GetInstance.KapazitaetHFInUse.ToString
		kapa_inuse_Z.Text = Ruestungsmain.GetInstance.KapazitaetZinUse.ToString
		tb_this_besondereEinnahmen.Text = Ruestungsmain.GetInstance.This_kampfeinnahmen.ToString
		tb_thisbeseinnahmen_verbraucht.Text = Ruestungsmain.GetInstance.This_kampfeinnahmen_verbraucht.ToString
		' Outside a Ruestmonat the box is forced on and locked, so every purchase must then fit
		' into the special income.
		If Not Ruestungsmain.GetInstance.IsRuestmonat Then
			cb_beseinnahmenruesten.Checked = True
			cb_beseinnahmenruesten.Enabled = False
		End If
		gf.Text = Ruestungsmain.GetInstance.actualGF.ToString
		kf.Text = Ruestungsmain.GetInstance.actualKF.ToString

		Dim chkf As New checkfunktionen_sonstige()
		' Garde can only be chosen while checkIfLandGardeexist returns False.
		If chkf.checkIfLandGardeexist() Then
			Garde.Visible = False
		Else
			Garde.Visible = True
		End If
		isinit = True
	End Sub

	Private Sub btn_action_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_action.Click
		Try
			If Not isinit Then
				Return
			End If

			Dim gsused As Integer = 0
			' The cost is each amount times its price from getpreis, hf included; checksum leaves
			' hf out because hf has its own limit.
			gsused = (CInt(staerke.Text) * unitCRHelper.getpreis("R")) + (CInt(hf.Text) * unitCRHelper.getpreis("HF")) + _
			(CInt(pferde.Text) * unitCRHelper.getpreis("P")) + (CInt(lk.Text) * unitCRHelper.getpreis("LKP")) + (CInt(sk.Text) * unitCRHelper.getpreis("skp"))

			' With an old treasury of 1000, 800 already spent and a cost of 300, the total is
			' 1100, which is over 1000, so the purchase is refused unless the special income box
			' is checked.
			If (gsused + Ruestungsmain.GetInstance.GesamteAusgaben) > Ruestungsmain.GetInstance.ReichsschatzAlt Then
				If Not Me.cb_beseinnahmenruesten.Checked Then
					MsgBox("Euer Reichsschatz gibt das nicht her !", MsgBoxStyle.OkOnly, "Staat pleite")
					Return
				End If
			End If

			If Me.cb_beseinnahmenruesten.Checked Then
				' With 500 available and 300 already used, a cost of 250 gives 550, which is over
				' 500, so it is refused.
				If (CInt(Me.tb_thisbeseinnahmen_verbraucht.Text) + gsused) > CInt(Me.tb_this_besondereEinnahmen.Text) Then
					MsgBox("Soviele Kampfeinnahmen sind hier nicht verfügbar !", MsgBoxStyle.OkOnly, "Feuer schreit: GELD ALLE !")
					Return
				End If
			End If

			' adding unit
			Dim rituem As New ruestungsunititem
			If Garde.Checked Then
				rituem.Garde = 1
			Else
				rituem.Garde = 0
			End If
			' gf and kf come from the fields that Load filled from actualGF and actualKF, not from
			' the constructor values.
			rituem.gf = CInt(gf.Text)
            rituem.kf = CInt(kf.Text)
            rituem.hf = CInt(hf.Text)
			rituem.r = CInt(staerke.Text)
			rituem.lkp = CInt(lk.Text)
			rituem.skp = CInt(sk.Text)
            rituem.p = CInt(pferde.Text)
			rituem.nummer = CInt(nummer.Text)
            rituem.Neuruestung = 0
            If Me.cb_beseinnahmenruesten.Checked Then
                ' The whole cost is recorded as special-income spending only when the box is
                ' checked.
                rituem.besRuestung = gsused
            Else
                rituem.besRuestung = 0
            End If


			Ruestungsmain.GetInstance.Unithelper.saveToDS(rituem)
			Me.Close()
		Catch ex As Exception
			' Any CInt failure above ends up here, whether the text is not a number or the number
			' is too large.
			MessageBox.Show("Fehler bei der Umwandlung von Eingabefeldern in Zahlen." _
			  & vbNewLine & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
		End Try
	End Sub
	''' <summary>
	''' The Try makes a non-numeric field count as a failed check, after the error has been shown.
	''' </summary>
	Private Function checksum() As Boolean
		Try
			Dim gsused As Integer = (CInt(staerke.Text) * unitCRHelper.getpreis("R")) + (CInt(pferde.Text) * unitCRHelper.getpreis("P")) + _
			((CInt(lk.Text) * unitCRHelper.getpreis("LKP")) + (CInt(sk.Text) * unitCRHelper.getpreis("skp")))

			' An upgrade may reach the maximum exactly. With 900 in use and a maximum of 1000, a
			' cost of 100 passes.
			Return (gsused + Ruestungsmain.GetInstance.KapazitaetTruppenInUse) <= Ruestungsmain.GetInstance.Kapazitaet_GS_max
		Catch ex As Exception
			MessageBox.Show("Fehler bei der Umwandlung von Eingabefeldern in Zahlen." _
			  & vbNewLine & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
			Return False
		End Try
	End Function

	Private Sub staerke_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles staerke.TextChanged
		If Not isinit Then
			Return
		End If
		If Not checksum() Then
			MsgBox("Soviel könnt ihr hier nicht verrüsten", MsgBoxStyle.OkOnly, "Kapazität erschöpft")
			' Setting "0" raises TextChanged again, and the check then runs with this amount at
			' zero.
			staerke.Text = "0"
		End If
	End Sub
	Private Sub hf_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles hf.TextChanged
		If Not isinit Then
			Return
		End If
		Dim hfWert As Integer
		Try
			hfWert = CInt(hf.Text)
		Catch ex As Exception
			' Text that is not a whole number is ignored here with no message, unlike the fields
			' that go through checksum.
			Return
		End Try
		' Like the GS check, this limit is inclusive: reaching the maximum exactly is allowed.
		If (Ruestungsmain.GetInstance.KapazitaetHFInUse + hfWert) > Ruestungsmain.GetInstance.Kapazitaet_HF_max Then
			MsgBox("Soviel HF könnt ihr hier nicht verrüsten", MsgBoxStyle.OkOnly, "Kapazität HF erschöpft")
			hf.Text = "0"
		End If

	End Sub

	Private Sub lk_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lk.TextChanged
		If Not isinit Then
			Return
		End If
		If Not checksum() Then
			MsgBox("Soviel könnt ihr hier nicht verrüsten", MsgBoxStyle.OkOnly, "Kapazität erschöpft")
			lk.Text = "0"
		End If
	End Sub
	Private Sub sk_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles sk.TextChanged
		If Not isinit Then
			Return
		End If

		If Not checksum() Then
			MsgBox("Soviel könnt ihr hier nicht verrüsten", MsgBoxStyle.OkOnly, "Kapazität erschöpft")
			sk.Text = "0"
		End If
	End Sub
	''' <summary>
	''' Horses go through the same shared GS check as lk and sk.
	''' </summary>
	Private Sub pferde_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles pferde.TextChanged
		If Not isinit Then
			Return
		End If

		If Not checksum() Then
			MsgBox("Soviel könnt ihr hier nicht verrüsten", MsgBoxStyle.OkOnly, "Kapazität erschöpft")
			pferde.Text = "0"
		End If
	End Sub
#End Region

End Class
