''' <summary>
''' The form splits a new unit off an existing one. On load it shows the unit from
''' UnitHelper.getitem(0) in the org_ fields and pre-fills the ziel_ fields for a new unit under the
''' next free unit number. Each ziel_ TextChanged handler checks the entered amount against the
''' matching org_ value and resets it to "0" when it is too large, and m_isinit keeps these checks
''' off while loading. btn_action saves the new unit with the ziel_ values and saves the source unit
''' with those amounts subtracted. It then increments a counter on the map cell at the new unit's
''' position and redraws the map.
''' </summary>
Public Class Unit_spalten
    ''' <summary>
    ''' Stays True until Load has filled every field, so the TextChanged handlers fired by those
    ''' assignments skip validation; because it starts True, events raised before Load are ignored
    ''' too.
    ''' </summary>
    Dim m_isinit As Boolean = True
    ''' <summary>
    ''' Holds the unit read in Load; btn_action_Click modifies and saves this same object and reads
    ''' its BP and BP_Max to pick the ship counter.
    ''' </summary>
    Dim m_ui As New unititem
    Private Sub Unit_spalten_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Pressing Enter anywhere on the form runs btn_action_Click.
        Me.AcceptButton = btn_action
        m_isinit = True
        Dim ui = WELRIVIA_MAIN.GetInstance().UnitHelper.getitem(0)

        ' When no unit is returned, the fields stay empty and m_isinit stays True, so no
        ' TextChanged check runs afterwards.
        If ui Is Nothing Then Exit Sub
        ' Only numbers 300 to 399 may be split while aufFlotte is set; for example, 150 with a
        ' non-empty aufFlotte gets the error, while 350 does not.
        If (ui.nummer < 300 Or ui.nummer > 399) And ui.aufFlotte <> "" Then
            MessageBox.Show("Diese Einheit ist auf einer Flotte, da ist eine Fusionierung nicht möglich", "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
        End If

        m_ui = ui
        org_nummer.Text = CStr(ui.nummer)
        org_staerke.Text = CStr(ui.staerke)

        src_fusmit.Text = ui.Fusmit

        org_hf.Text = CStr(ui.hf)
        org_lk.Text = CStr(ui.LKP)
        org_sk.Text = CStr(ui.SKP)
        org_aufFlotte.Text = ui.aufFlotte

        org_chars.Text = ui.chars

        org_gfnach.Text = CStr(ui.GF_nach)
        org_gfvon.Text = CStr(ui.GF_von)
        org_gs.Text = CStr(ui.GS)
        org_kampeinnahmen.Text = CStr(ui.Kampfeinnahmen)
        org_kfnach.Text = CStr(ui.KF_nach)

        org_kfvon.Text = CStr(ui.KF_von)

        org_pferde.Text = CStr(ui.Pferde)

        ' The next free number is looked up for the current GridModus, passed as its string form.
        Dim neue_nummer = WELRIVIA_MAIN.GetInstance().UnitHelper.SearchNextFreeUnitnumber(WELRIVIA_MAIN.GetInstance().GridModus.ToString())
        ' Appends "#SA:" and the new number to the source's existing Befehl_spaltetab; this text
        ' is what the source unit stores on save, so a user edit here is saved as well.
        org_spaltetab.Text = ui.Befehl_spaltetab & "#SA:" & neue_nummer
        org_aufFlotte.Text = ui.aufFlotte

        ziel_aufflotte.Text = ui.aufFlotte
        org_bp.Text = CStr(ui.BP)
        org_hs.Text = CStr(ui.HS)

        ziel_nummer.Text = CStr(neue_nummer)
        ziel_bp.Text = CStr(ui.BP)
        ziel_chars.Text = ""
        ziel_hs.Text = CStr(ui.HS)
        ' Chooses the new unit's start cell: when GF_nach is above 0, the source's GF_nach/KF_nach
        ' are used, otherwise GF_von/KF_von. For example, GF_nach 0 with GF_von 12 gives 12. These
        ' values later pick the map cell to update.
        If ui.GF_nach > 0 Then
            Ziel_gfvon.Text = CStr(ui.GF_nach)
            ziel_kf_von.Text = CStr(ui.KF_nach)
        Else
            Ziel_gfvon.Text = CStr(ui.GF_von)
            ziel_kf_von.Text = CStr(ui.KF_von)
        End If

        ' The new unit's Befehl_spaltetab refers back to the source number.
        ziel_spaltetab.Text = "#ASV:" & ui.nummer

        ' From here on, edits in the ziel_ fields are validated.
        m_isinit = False
    End Sub

    ''' <summary>
    ''' Rejects only amounts greater than the source strength, so splitting off all of it is
    ''' allowed. Non-numeric input makes CInt throw; the error is shown and the text is left as
    ''' typed. Setting "0" raises TextChanged again and re-runs this check.
    ''' </summary>
    Private Sub ziel_staerke_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ziel_staerke.TextChanged
        If m_isinit Then Exit Sub
        If ziel_staerke.Text = "" Then Exit Sub
        If ziel_staerke.Text = "" Then Exit Sub

        Try

            If CInt(ziel_staerke.Text) > CInt(org_staerke.Text) Then
                MsgBox("So viel kann nicht abgespalten werden", MsgBoxStyle.OkOnly, "Hinweis")
                ziel_staerke.Text = "0"
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler bei der Umwandlung von Eingabefeldern in Zahlen." & vbCrLf & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try


    End Sub

    ''' <summary>
    ''' Rejects any amount equal to or above the source value, so at least one stays with the
    ''' source. For example, with org_hf 3, entering 3 resets to 0, while 2 is kept.
    ''' </summary>
    Private Sub ziel_hf_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ziel_hf.TextChanged
        If m_isinit Then Exit Sub
        If ziel_hf.Text = "" Then Exit Sub
        If org_hf.Text = "" Then Exit Sub

        Try

            If CInt(ziel_hf.Text) >= CInt(org_hf.Text) Then
                MsgBox("So viel kann nicht abgespalten werden", MsgBoxStyle.OkOnly, "Hinweis")
                ziel_hf.Text = "0"
            End If

            If CInt(ziel_hf.Text) = CInt(org_hf.Text) Then
                MsgBox("Mindestens ein HF muss über bleiben", MsgBoxStyle.OkOnly, "Hinweis")
                ziel_hf.Text = "0"
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler bei der Umwandlung von Eingabefeldern in Zahlen." & vbCrLf & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try


    End Sub

    ''' <summary>
    ''' Same rule as the strength check: the whole source amount may be moved, and only a larger
    ''' value is reset to "0".
    ''' </summary>
    Private Sub ziel_lk_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ziel_lk.TextChanged
        If m_isinit Then Exit Sub
        If ziel_lk.Text = "" Then Exit Sub
        If org_lk.Text = "" Then Exit Sub

        Try
            If m_isinit Then Exit Sub
            If CInt(ziel_lk.Text) > CInt(org_lk.Text) Then
                MsgBox("So viel kann nicht abgespalten werden", MsgBoxStyle.OkOnly, "Hinweis")
                ziel_lk.Text = "0"
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler bei der Umwandlung von Eingabefeldern in Zahlen." & vbCrLf & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try


    End Sub

    ''' <summary>
    ''' Same greater-than check for ziel_sk against org_sk.
    ''' </summary>
    Private Sub ziel_sk_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ziel_sk.TextChanged
        If m_isinit Then Exit Sub
        If ziel_sk.Text = "" Then Exit Sub
        If org_sk.Text = "" Then Exit Sub

        Try
            If m_isinit Then Exit Sub
            If CInt(ziel_sk.Text) > CInt(org_sk.Text) Then
                MsgBox("So viel kann nicht abgespalten werden", MsgBoxStyle.OkOnly, "Hinweis")
                ziel_sk.Text = "0"
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler bei der Umwandlung von Eingabefeldern in Zahlen." & vbCrLf & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try


    End Sub

    ''' <summary>
    ''' Same greater-than check for ziel_pferde against org_pferde.
    ''' </summary>
    Private Sub ziel_pferde_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ziel_pferde.TextChanged
        If m_isinit Then Exit Sub
        If ziel_pferde.Text = "" Then Exit Sub
        If org_pferde.Text = "" Then Exit Sub


        Try
            If m_isinit Then Exit Sub
            If CInt(ziel_pferde.Text) > CInt(org_pferde.Text) Then
                MsgBox("So viel kann nicht abgespalten werden", MsgBoxStyle.OkOnly, "Hinweis")
                ziel_pferde.Text = "0"
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler bei der Umwandlung von Eingabefeldern in Zahlen." & vbCrLf & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Same greater-than check for ziel_gs against org_gs.
    ''' </summary>
    Private Sub ziel_gs_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ziel_gs.TextChanged
        If m_isinit Then Exit Sub
        If ziel_gs.Text = "" Then Exit Sub
        If org_gs.Text = "" Then Exit Sub

        Try


            If CInt(ziel_gs.Text) > CInt(org_gs.Text) Then
                MsgBox("So viel kann nicht abgespalten werden", MsgBoxStyle.OkOnly, "Hinweis")
                ziel_gs.Text = "0"
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler bei der Umwandlung von Eingabefeldern in Zahlen." & vbCrLf & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Same greater-than check, compared with org_kampeinnahmen.
    ''' </summary>
    Private Sub ziel_kampfeinnahmen_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ziel_kampfeinnahmen.TextChanged
        If m_isinit Then Exit Sub
        If ziel_kampfeinnahmen.Text = "" Then Exit Sub
        If org_kampeinnahmen.Text = "" Then Exit Sub

        Try
            If CInt(ziel_kampfeinnahmen.Text) > CInt(org_kampeinnahmen.Text) Then
                MsgBox("So viel kann nicht abgespalten werden", MsgBoxStyle.OkOnly, "Hinweis")
                ziel_kampfeinnahmen.Text = "0"
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler bei der Umwandlung von Eingabefeldern in Zahlen." & vbCrLf & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Closes without saving anything.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Returns silently if any checked field is empty. ziel_bp, ziel_hs, ziel_nummer and the GF/KF
    ''' fields are not checked, so an empty one makes CInt throw into the catch. A failure before
    ''' the first saveToDS saves nothing; a failure while building the source unit leaves the new
    ''' unit already saved.
    ''' </summary>
    Private Sub btn_action_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_action.Click
        Dim org_ui As unititem


        If ziel_kampfeinnahmen.Text = "" Then Return
        If org_kampeinnahmen.Text = "" Then Return
        If ziel_gs.Text = "" Then Return
        If org_gs.Text = "" Then Return


        If ziel_staerke.Text = "" Then Return
        If ziel_staerke.Text = "" Then Return
        If ziel_pferde.Text = "" Then Return
        If org_pferde.Text = "" Then Return


        If ziel_sk.Text = "" Then Return
        If org_sk.Text = "" Then Return
        If ziel_lk.Text = "" Then Return
        If org_lk.Text = "" Then Return
        If ziel_hf.Text = "" Then Return
        If org_hf.Text = "" Then Return
        Try

            Dim trenneinh As New unititem
            ' The new unit needs at least one hf; together with the TextChanged rule, org_hf 3
            ' allows 1 or 2.
            If CInt(ziel_hf.Text) < 1 Then
                MsgBox("Ein Heerführer muss das Heer begleiten", MsgBoxStyle.Information, "Das Wasser blubbert:")
                Exit Sub
            End If


            trenneinh.aufFlotte = ziel_aufflotte.Text ' auf einer FLotte
            trenneinh.Befehl_spaltetab = "#ASV:" & org_nummer.Text
            trenneinh.BP = CInt(ziel_bp.Text)
            trenneinh.chars = ziel_chars.Text
            ' The new unit starts with GF_nach and KF_nach at 0, so its position is held only in
            ' GF_von/KF_von.
            trenneinh.GF_nach = 0
            trenneinh.GF_von = CInt(Ziel_gfvon.Text)
            trenneinh.GS = CInt(ziel_gs.Text)
            trenneinh.hf = CInt(ziel_hf.Text)
            trenneinh.HS = CInt(ziel_hs.Text)
            trenneinh.Kampfeinnahmen = CInt(ziel_kampfeinnahmen.Text)
            trenneinh.KF_nach = 0
            trenneinh.KF_von = CInt(ziel_kf_von.Text)

            trenneinh.LKP = CInt(ziel_lk.Text)
            trenneinh.nummer = CInt(ziel_nummer.Text)
            trenneinh.Pferde = CInt(ziel_pferde.Text)
            trenneinh.SKP = CInt(ziel_sk.Text)
            trenneinh.staerke = CInt(ziel_staerke.Text)

            trenneinh.Fusmit = ""
            trenneinh.befehl_erobert = ""
            ' Sonstiges records the current monat from monatsinfos.
            trenneinh.Sonstiges = String.Format("neu in Zug {0}", WELRIVIA_MAIN.GetInstance().monatsinfos.monat)

            WELRIVIA_MAIN.GetInstance().UnitHelper.saveToDS(trenneinh)

            org_ui = New unititem
            ' org_ui now refers to m_ui itself, so the assignments below change the loaded unit
            ' object before it is saved.
            org_ui = m_ui
            org_ui.Befehl_spaltetab = org_ui.Befehl_spaltetab & "#SA:" & ziel_nummer.Text
            org_ui.aufFlotte = org_aufFlotte.Text
            ' The final Befehl_spaltetab is whatever org_spaltetab shows, including any user edit.
            org_ui.Befehl_spaltetab = org_spaltetab.Text
            org_ui.BP = CInt(org_bp.Text)
            org_ui.chars = org_chars.Text
            org_ui.GF_nach = CInt(org_gfnach.Text)
            org_ui.GF_von = CInt(org_gfvon.Text)
            ' Split amounts are subtracted from the source; for example, org_gs 10 and ziel_gs 4
            ' leave 6. BP, HS and the GF/KF values are copied from the org_ fields without
            ' reduction.
            org_ui.GS = (CInt(org_gs.Text) - CInt(ziel_gs.Text))
            org_ui.hf = CInt(org_hf.Text) - CInt(ziel_hf.Text)

            org_ui.HS = CInt(org_hs.Text)
            org_ui.Kampfeinnahmen = CInt(org_kampeinnahmen.Text) - CInt(ziel_kampfeinnahmen.Text)

            org_ui.KF_nach = CInt(org_kfnach.Text)
            org_ui.KF_von = CInt(org_kfvon.Text)
            org_ui.LKP = CInt(org_lk.Text) - CInt(ziel_lk.Text)
            org_ui.nummer = CInt(org_nummer.Text)
            org_ui.Pferde = CInt(org_pferde.Text) - CInt(ziel_pferde.Text)
            org_ui.SKP = CInt(org_sk.Text) - CInt(ziel_sk.Text)
            org_ui.staerke = CInt(org_staerke.Text) - CInt(ziel_staerke.Text)

            org_ui.Fusmit = src_fusmit.Text

            WELRIVIA_MAIN.GetInstance().UnitHelper.saveToDS(org_ui)

            ' The counter is chosen by the source number range, with exclusive bounds. 150
            ' increments Krieger_eigen and 250 increments reiter_eigen. Exact multiples of 100,
            ' and numbers outside 101 to 699, change no counter.
            Dim srcui = CInt(org_nummer.Text)
            Dim grid_x As Integer
            Dim grid_y As Integer
            ' The map cell comes from the new unit's GF_von/KF_von, where it was placed.
            GFKFHelper.GetXY(trenneinh.GF_von, trenneinh.KF_von, grid_x, grid_y)
            Dim mi = New Mapitem
            ' Without a map item for the cell, no counter changes and nothing is redrawn, but the
            ' form still closes.
            mi = WELRIVIA_MAIN.GetInstance().m_mapHelper(grid_x, grid_y)
            If (mi IsNot Nothing) Then

                If srcui > 100 And srcui < 200 Then
                    mi.Krieger_eigen = mi.Krieger_eigen + 1
                ElseIf srcui > 200 And srcui < 300 Then
                    mi.reiter_eigen = mi.reiter_eigen + 1
                ElseIf srcui > 300 And srcui < 400 Then
                    ' A ship whose BP equals BP_Max counts as schiffe_eigen, otherwise as
                    ' schiffe_eigen_bewegt. m_ui.BP here is the value just taken from org_bp.
                    If (m_ui.BP = m_ui.BP_Max) Then
                        mi.schiffe_eigen = mi.schiffe_eigen + 1
                    Else
                        mi.schiffe_eigen_bewegt = mi.schiffe_eigen_bewegt + 1
                    End If

                ElseIf srcui > 400 And srcui < 500 Then
                    mi.Kreatur_eigen = mi.Kreatur_eigen + 1
                ElseIf srcui > 500 And srcui < 600 Then
                    mi.zauberer_eigen = mi.zauberer_eigen + 1
                ElseIf srcui > 600 And srcui < 700 Then
                    mi.char_eigen = mi.char_eigen + 1
                End If

                ' The updated item is redrawn and then the map control is refreshed.
                WELRIVIA_MAIN.GetInstance().m_drawingObject.UpdateMapItem(mi)
                WELRIVIA_MAIN.GetInstance().m_map.Refresh()
            End If
            ' Closing happens only on success; after an exception the form stays open for
            ' correction.
            Me.Close()

        Catch ex As Exception
            ' This catch also receives exceptions from saveToDS and the map calls, and reports
            ' them all with the same conversion message.
            MessageBox.Show("Fehler bei der Umwandlung von Eingabefeldern in Zahlen." & vbCrLf & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
End Class
