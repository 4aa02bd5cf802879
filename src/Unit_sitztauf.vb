''' <summary>
''' Splits a unit into a new rider unit and an emptied warrior unit. On load the form refuses, and
''' closes itself, when the unit sits on a fleet or when LKP or SKP is above zero; otherwise it
''' shows the source values and proposes the next free "Reiter" number. The action button clones the
''' source into the rider unit and clears strength, hf and horses on the source. It links both units
''' through appended movement commands, saves them, and shifts one count from warriors to riders in
''' the unit's map sector.
''' </summary>
Public Class Unit_sitztauf

    'Eigene Klassen
    Private m_src As New unititem
    Public Sub New(ByVal iui As unititem)
        ' Aufruf des Designers (nicht ändern/löschen)
        InitializeComponent()
        ' Init eigener Klassen
        m_src = iui

    End Sub

    Private Sub Unit_sitztauf_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Prüfen ob die Einheit schon auf einer Flotte sitzt
        If m_src.aufFlotte <> "" Then
            MessageBox.Show("Diese Einheit sitzt auf einem Schiff. Bitte erst von diesem Schiff herunter bewegen, bevor sie in Krieger umgewandelt werden kann.", "Hinweis", Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
            Exit Sub
        End If

        If m_src.LKP > 0 Or m_src.SKP > 0 Then
            MessageBox.Show("Diese Einheit bedient Katapulte. Die können nicht einfach wegreiten, sonst sind die Katapulte weg.", "Hinweis", Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
            Exit Sub
        End If

        'Reiter
        Me.nummer.Text = m_src.nummer
        Me.staerke.Text = m_src.staerke
        Me.HF.Text = m_src.hf
        Me.pferde.Text = m_src.Pferde

        ' Only a proposal; the user may edit it, and btn_action parses it with CInt, so
        ' non-numeric text ends in the error message in the Catch block.
        Me.x_nummer.Text = WELRIVIA_MAIN.GetInstance.UnitHelper.SearchNextFreeUnitnumber("Reiter")
        Me.x_staerke.Text = m_src.staerke
        Me.x_hf.Text = m_src.hf

    End Sub

    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_close.Click
        Me.Close()
    End Sub

    Private Sub btn_action_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_action.Click
        Try

            Dim zustand_kriegereinheit As unititem = m_src
            ' The rider unit starts as a clone, so it keeps staerke, hf and position, while the
            ' fields below are reset on it.
            Dim zustand_reitereinheit As unititem = Enten.Clone(m_src)

            Dim izgf As Integer
            Dim izkf As Integer

            'Reiterteil
            With zustand_reitereinheit
                .nummer = CInt(Me.x_nummer.Text)
                .staerke_alt = 0
                .Pferde = 0
                .hf_alt = 0
                .LKP = 0 'muss aufgeladen werden
                .SKP = 0
                .befehl_bew += String.Format("#AGV:{0}", zustand_kriegereinheit.nummer)
                'Speichern
                WELRIVIA_MAIN.GetInstance.UnitHelper.saveToDS(zustand_reitereinheit)
            End With

            With zustand_kriegereinheit
                .staerke = 0
                .hf = 0
                .Pferde = 0
                ' The clone's nummer was already replaced at the top of the block, so this tag
                ' points to the new rider number, not the old one.
                .befehl_bew += String.Format("#AGZ:{0}", zustand_reitereinheit.nummer)
                WELRIVIA_MAIN.GetInstance.UnitHelper.saveToDS(zustand_kriegereinheit)
            End With

            'Einheit im Sektor von Krieger zu Reiter umbuchen
            Dim izx As Integer
            Dim izy As Integer

            Dim a_mapitem As New Mapitem

            ' A GF_nach of zero selects the origin fields for the sector; any other value selects
            ' the destination fields.
            If m_src.GF_nach = 0 Then
                'es muss die liste kriegereinheit.gf_von/kf_von aufgerufen werden
                GFKFHelper.GetXY(m_src.GF_von, m_src.KF_von, izx, izy)
                izgf = m_src.GF_von
                izkf = m_src.KF_von
            Else
                'es muss die liste kriegereinheit.gf_nach/kf_nach aufgerufen werden
                GFKFHelper.GetXY(m_src.GF_nach, m_src.KF_nach, izx, izy)
                izgf = m_src.GF_nach
                izkf = m_src.KF_nach
            End If

            a_mapitem = WELRIVIA_MAIN.GetInstance.m_mapHelper(izx, izy)

            ' Exactly one unit moves between the two sector counters, whatever its strength.
            a_mapitem.Krieger_eigen -= 1 'Eigene Einheiten weil es ist ja ein Zug
            a_mapitem.reiter_eigen += 1 'Eigene Einheiten weil es ist ja ein Zug
            WELRIVIA_MAIN.GetInstance.m_drawingObject.UpdateMapItem(a_mapitem)
            WELRIVIA_MAIN.GetInstance.m_map.Refresh()

            Me.Close()

        Catch ex As Exception

            MessageBox.Show("Fehler bei der Umwandlung von Eingabefeldern in Zahlen." & vbCrLf & ex.Message, "Fehler", Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub
End Class
