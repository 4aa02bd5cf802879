''' <summary>
''' Lets the user merge a source unit with another unit of the same type at the same position. Load
''' shows the source's values and fills the target list from UnitHelper; picking a target shows its
''' values. The action button adds the target's counts into the source and saves it. It then
''' repoints any fleet units the target named to the source, empties the target and saves it, and
''' lowers the own-unit count on the map tile before redrawing. All edits are made on the unititem
''' objects themselves and saved through saveToDS.
''' </summary>
Public Class Unit_fusionieren

    ''' <summary>
    ''' Source unit; the constructor replaces this default instance with the caller's unit, and the
    ''' action handler changes and saves it in place.
    ''' </summary>
    Private m_src As New unititem
    Public Sub New(ByVal ui As unititem)
        m_src = ui
        InitializeComponent()

    End Sub


    Private Sub Unit_fusionieren_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' Numbers 300–399 skip this check, so only units outside that range are refused when their
        ' fleet text is non-empty.
        If (m_src.nummer < 300 Or m_src.nummer > 399) And Not String.IsNullOrEmpty(m_src.aufFlotte) Then
            MessageBox.Show("Diese Einheit ist auf einer Flotte, da ist eine Fusionierung nicht möglich", "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
        End If

        'maske füllen

        Dim src = m_src


        Me.src_bp.Text = src.BP
        Me.src_gs.Text = src.GS
        Me.src_hf.Text = src.hf
        Me.src_hs.Text = src.HS
        Me.src_kampfeinnahmen.Text = src.Kampfeinnahmen
        Me.src_lk.Text = src.LKP
        Me.src_nummer.Text = src.nummer
        Me.src_pferde.Text = src.Pferde
        Me.src_sk.Text = src.SKP
        Me.src_staerke.Text = src.staerke
        Me.src_aufFlotte.Text = src.aufFlotte
        Me.src_spaltetab.Text = src.Befehl_spaltetab
        Me.src_fusmit.Text = src.Fusmit
        Me.src_gfnach.Text = src.GF_nach
        Me.src_gfvon.Text = src.GF_von
        Me.srckfnach.Text = src.KF_nach
        Me.src_kfvon.Text = src.KF_von

        'Alle Einheiten am Knotenpunkt die vom selben Typ sind, zum Fusionieren anbieten
        Dim l = WELRIVIA_MAIN.GetInstance.UnitHelper.getAllUnitsOfSameTypeAndPosition(src.nummer)
        ' Each returned unit is added as a list item itself, so the selection handlers can cast
        ' SelectedItem back to unititem.
        If l.Count > 0 Then
            Dim u As New unititem

            For Each u In l
                Me.trg_nummer.Items.Add(u)

            Next
        End If

    End Sub

    Private Sub trg_nummer_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trg_nummer.SelectedIndexChanged


        ' TryCast gives Nothing when no item is selected, so the fields are left unchanged.
        Dim trg = TryCast(Me.trg_nummer.SelectedItem, unititem)
        If trg Is Nothing Then
            Exit Sub
        End If

        Me.trg_bp.Text = trg.BP
        Me.trg_gs.Text = trg.GS
        Me.trg_hf.Text = trg.hf
        Me.trg_hs.Text = trg.HS
        Me.trg_kampfeinnahmen.Text = trg.Kampfeinnahmen
        Me.trg_lk.Text = trg.LKP
        Me.trg_nummer.Text = trg.nummer
        Me.trg_pferde.Text = trg.Pferde
        Me.trg_sk.Text = trg.SKP
        Me.trg_staerke.Text = trg.staerke
        Me.trg_aufFlotte.Text = trg.aufFlotte
        Me.trg_gfnach.Text = trg.GF_nach
        Me.trg_gfvon.Text = trg.GF_von
        Me.trg_kfnach.Text = trg.KF_nach
        Me.trg_kfvon.Text = trg.KF_von
        Me.trg_spaltetab.Text = trg.Befehl_spaltetab
        Me.trg_fusmit.Text = trg.Fusmit


    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    Private Sub btn_action_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_action.Click
        Try
            Dim trg = TryCast(Me.trg_nummer.SelectedItem, unititem)
            If trg Is Nothing Then
                Exit Sub
            End If

            ' Merging is refused if either unit is flagged Garde, before anything is changed or
            ' saved.
            If m_src.Garde Or trg.Garde Then
                MsgBox("Eine von den gewählten Einheiten ist ein Gardeheer, das klappt so nicht", , "Die Luft zweifelt")
                Exit Sub
            End If


            'befehl berechnen
            m_src.aufFlotte &= trg.aufFlotte
            ' The split order is taken from the source text box, so a value edited there is what
            ' gets saved.
            m_src.Befehl_spaltetab = Me.src_spaltetab.Text

            m_src.staerke += trg.staerke
            m_src.hf += trg.hf
            m_src.LKP += trg.LKP
            m_src.SKP += trg.SKP
            m_src.Pferde += trg.Pferde
            ' Most counts are summed, but BP and HS keep the larger value; e.g. staerke 50 + 30
            ' gives 80, while BP 3 and 5 gives 5.
            m_src.BP = Math.Max(m_src.BP, trg.BP)
            m_src.HS = Math.Max(m_src.HS, trg.HS)
            m_src.GS += trg.GS
            m_src.Kampfeinnahmen += trg.Kampfeinnahmen
            ' Both units keep a merge trail: merging 112 into 105 appends "#FM:112" to the source
            ' here and "#FZ:105" to the target below.
            m_src.Fusmit &= "#FM:" & trg.nummer.ToString
            Dim ulogic = WELRIVIA_MAIN.GetInstance.UnitHelper

            ulogic.saveToDS(m_src)

            ' The text box holds the target's aufFlotte, filled when the target was selected.
            If Not (String.IsNullOrEmpty(Me.trg_aufFlotte.Text)) Then
                'Then fusions update need to be assigned to a group fleet


                Dim splitted() As String
                ' aufFlotte is read as a '#'-separated list of unit numbers; empty pieces are
                ' dropped and non-numeric ones are skipped below.
                splitted = trg.aufFlotte.Split(New Char() {"#"}, StringSplitOptions.RemoveEmptyEntries)

                For Each part As String In splitted
                    Dim nummer As Integer
                    If Integer.TryParse(part, nummer) = False Then
                        Continue For
                    End If
                    Dim tblname As String = DBConnection.getTablename(nummer)
                    Dim flotte = ulogic.getUnit(tblname, nummer)
                    If flotte IsNot Nothing Then
                        ' Each listed unit now points to the source, and any KF link to the target
                        ' is moved to the source as well.
                        flotte.aufFlotte = m_src.nummer

                        If flotte.KF_nach = trg.nummer Then
                            flotte.KF_nach = m_src.nummer
                        End If
                        If flotte.KF_von = trg.nummer Then
                            flotte.KF_von = m_src.nummer
                        End If

                        flotte.Sonstiges = String.Format("Schiffswechsel von: {0}", trg.nummer)

                        ulogic.saveToDS(flotte)
                    End If

                Next



            End If

            'bp ist eine altlast sie war immer hoch-spieler bezogen.
            trg.BP = CInt(Me.trg_bp.Text)

            ' Strength, warriors and other counts are zeroed because they now belong to the
            ' source.
            trg.chars = ""
            trg.GF_nach = 0
            trg.GF_von = 0
            trg.GS = 0
            trg.hf = 0
            trg.Kampfeinnahmen = 0
            trg.LKP = 0
            trg.Pferde = 0
            trg.SKP = 0
            trg.staerke = 0
            trg.Fusmit &= "#FZ:" & Me.src_nummer.Text

            ulogic.saveToDS(trg)


            ' The source's GF/KF position is turned into x/y indices for the map helper lookup.
            Dim gfkf = GFKFHelper.GetGK_vonOrGK_nach(m_src)
            Dim gf As Integer, kf As Integer
            GFKFHelper.GetXY(gfkf.GF, gfkf.KF, gf, kf)

            Dim mapEntry = WELRIVIA_MAIN.GetInstance.m_mapHelper(gf, kf)
            If mapEntry IsNot Nothing Then
                ' Only numbers strictly inside each hundred band match; e.g. 150 lowers
                ' Krieger_eigen, while 100 or 200 match no branch.
                If m_src.nummer > 100 And m_src.nummer < 200 Then
                    'Kriegertrupps ohne Flotte vrringern ihre Anzahl
                    If Not (Me.src_aufFlotte.Text.Length > 2) Then
                        mapEntry.Krieger_eigen -= 1
                    End If
                ElseIf m_src.nummer > 200 And m_src.nummer < 300 Then
                    'Reiter ohne Flotte vrringern ihre Anzahl
                    If Not (Me.src_aufFlotte.Text.Length > 2) Then
                        mapEntry.reiter_eigen -= 1
                    End If
                ElseIf m_src.nummer > 300 And m_src.nummer < 400 Then
                    ' Ships at full BP are counted as unmoved, otherwise as moved, so the matching
                    ' counter is lowered.
                    If m_src.BP = m_src.BP_Max Then
                        mapEntry.schiffe_eigen -= 1
                    Else
                        mapEntry.schiffe_eigen_bewegt -= 1
                    End If
                ElseIf m_src.nummer > 400 And m_src.nummer < 500 Then
                    mapEntry.Kreatur_eigen -= 1
                ElseIf m_src.nummer > 500 And m_src.nummer < 600 Then
                    mapEntry.zauberer_eigen -= 1
                ElseIf m_src.nummer > 600 And m_src.nummer < 700 Then
                    mapEntry.char_eigen -= 1
                End If

                'jetzt karte aktualisieren
                Call WELRIVIA_MAIN.GetInstance.m_drawingObject.UpdateMapItem(mapEntry)
                ' eol karte aktualisieren
                WELRIVIA_MAIN.GetInstance.m_map.Refresh()
            End If

            ' The form closes only after every step above has passed without an exception.
            Me.Close()
        Catch exp As Exception
            ' Any exception in the merge shows the input-conversion message together with the
            ' exception text.
            MessageBox.Show("Fehler bei der Umwandlung von Eingabefeldern in Zahlen." & vbCrLf & exp.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


End Class
