''' <summary>
''' Lets the user pick a field within two steps of the caster, choose a GP amount, and turns that
''' into a banishing order on the given charitem. The neighbour list banneAuf and the map picker
''' feldWahl stay in sync both ways. On confirm, a positive RP value writes the order, lowers the
''' caster's GP, saves the character and marks the field on the map.
''' </summary>
Public Class Zauber_Bannen
	''' <summary>
	''' Replaced in the constructor by the caster passed in, and all GP reads and writes and the
	''' order go through it.
	''' </summary>
	Private m_src As New charitem
	Public Sub New(ByVal ici As charitem)
		InitializeComponent()
		m_src = ici
	End Sub

	Private Sub btn_close_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_close.Click
		Me.Close()
	End Sub

    Private Sub Zauber_Bannen_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try

            Label3.Visible = False	'Zunächst auf Distanz muss ein Wert gewählt werden.
            GP_kosten.Visible = False

            Dim pos = GFKFHelper.GetGK_vonOrGK_nach(m_src)
			Dim xy = GFKFHelper.GetXY(pos)

			' The list and feldWahl get the same radius 2 and flag, so each map pick has a list
			' entry to match.
			Dim m = DirectionConverter.GetAllNeighboursUpToDistance(xy, 2, False)

			feldWahl.Init(pos, 2, False)
            gf.Text = pos.GF
            kf.Text = pos.KF
            GP_AKT.Text = m_src.gp_akt
			For Each f As Nachbar In m
				banneAuf.Items.Add(f)
			Next

        Catch ex As Exception
            MessageBox.Show("Fehler bei der Umwandlung von Eingabefeldern in Zahlen." & vbCrLf & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

	End Sub

    Private Sub banneAuf_SelectedIndexChanged(sender As Object, e As EventArgs) Handles banneAuf.SelectedIndexChanged
        Label3.Visible = True
        GP_kosten.Visible = True
        ' A new target clears the GP choice and resets RP to 0, so confirm cannot reuse an RP
        ' computed for the old distance.
        GP_kosten.Text = ""

		Dim origin = TryCast(banneAuf.SelectedItem, Nachbar)
		If (origin IsNot Nothing) Then
			Entfernung.Text = origin.distance.ToString()
			feldWahl.SelectNachbar(origin)
		End If
		RP.Text = "0"

    End Sub

    Private Sub GP_kosten_SelectedIndexChanged(sender As Object, e As EventArgs) Handles GP_kosten.SelectedIndexChanged

        Try
			If (banneAuf.SelectedItem Is Nothing) Then
				Exit Sub
			End If
			Dim origin = TryCast(banneAuf.SelectedItem, Nachbar)
            ' RP is GP times 500 at distance 1 and times 250 at distance 2, so 3 GP gives 1500 or
            ' 750. Any other distance gives 0, and non-numeric GP text makes CInt throw.
            If origin.distance = 1 Then
                RP.Text = CInt(GP_kosten.Text) * 500
            ElseIf origin.distance = 2 Then
                RP.Text = CInt(GP_kosten.Text) * 250
            Else
                RP.Text = "0"
            End If


        Catch ex As Exception
            MessageBox.Show("Fehler bei der Umwandlung von Eingabefeldern in Zahlen." & vbCrLf & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub btn_action_Click(sender As Object, e As EventArgs) Handles btn_action.Click
        Try
            'Ist genug GP vorhanden.
			If String.IsNullOrEmpty(GP_kosten.Text) Then
				MsgBox("Bitte GP auswählen", MsgBoxStyle.Information, "Die Erde weint:")
				Exit Sub
			End If
			If CInt(GP_kosten.Text) > m_src.gp_akt Then
				MsgBox("Soviel GP hat der Zauberer nicht", MsgBoxStyle.Information, "Die Erde weint:")
				Exit Sub
			End If

            'Entsprechender Befehl wird angefügt.
			If (banneAuf.SelectedItem Is Nothing) Then
				Exit Sub
			End If
			Dim origin = TryCast(banneAuf.SelectedItem, Nachbar)

            ' The order reads ZB:gf/kf,RP, for example ZB:12/5,1500. With RP 0 the method returns
            ' before GP is deducted or anything is saved.
            If CInt(RP.Text) > 0 Then m_src.Befehl_bannt = String.Format("ZB:{0}/{1},", origin.destination.gf, origin.destination.kf) & RP.Text _
            Else Exit Sub

            'GP runter.
            m_src.gp_akt = m_src.gp_akt - CInt(GP_kosten.Text)	'GP reduzieren

            'Character in DB speichern und anschließend updating all items.
            WELRIVIA_MAIN.GetInstance().CharHelper.saveToDS(m_src)

			origin.destination.Isgebannt = True	'In MapCoord schon festlegen, ansonsten wird es nächtes Runde nicht geprüft!
            WELRIVIA_MAIN.GetInstance().m_drawingObject.UpdateMapItem(origin.destination)
            WELRIVIA_MAIN.GetInstance().m_map.Refresh()

            Me.Close()
        Catch ex As Exception
            MessageBox.Show("Fehler bei der Umwandlung von Eingabefeldern in Zahlen." & vbCrLf & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

	Private Sub feldWahl_SelectedChange(sender As Object, e As Feldauswahl.FeldauswahlEventArgs) Handles feldWahl.SelectedChange
		If (e.SelectedNachbar IsNot Nothing) Then
			' Setting SelectedIndex fires banneAuf_SelectedIndexChanged, which then updates
			' distance and cost fields.
			For i = 0 To banneAuf.Items.Count - 1
				Dim origin_candidate = TryCast(banneAuf.Items.Item(i), Nachbar)
				If (origin_candidate.destination.X = e.SelectedNachbar.destination.X AndAlso origin_candidate.destination.Y = e.SelectedNachbar.destination.Y) Then
					banneAuf.SelectedIndex = i
					Exit For
				End If
			Next
		End If
	End Sub
End Class
