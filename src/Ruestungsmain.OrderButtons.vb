' Builds the armament view of the form for one location by merging each unit or character already
' stored there with the pending armament entries in Unithelper.list, and handles the buttons that
' change those entries. Each grid filler gets the stored list from a main-instance helper for
' gf/kf, folds in the matching entries by number range (Krieger 101–199, Reiter 201–299, Schiffe
' 301–399, Zauberer 501–599, Chars 601–699), then appends one grid row per resulting item. Each
' button handler either opens a modal dialog or changes stored data, and then calls refreshvalues
' so the grids are rebuilt. The handlers read the form state actualGF, actualKF, NeedRepair,
' ReichsschatzAlt and GesamteAusgaben.
Partial Public Class Ruestungsmain
    Inherits System.Windows.Forms.Form

#Region "form helper"
    ''' <summary>
    ''' Fills m_grid_kriegerunits with the Krieger stored at gf/kf plus their pending armament. The
    ''' grid is not cleared here, so the new rows go after any rows it already holds.
    ''' </summary>
    Private Sub getKrieger(ByVal gf As Integer, ByVal kf As Integer)
        Dim _unittemp As New unititem
        Dim _einheitenliste As New List(Of unititem)
        Dim _gridrow As New DataGridViewRow

        ' The stored list comes from the parameters gf/kf, but the merge loop below filters
        ' armament entries by actualGF/actualKF instead.
        _einheitenliste = WELRIVIA_MAIN.GetInstance.UnitHelper.getRuestungKrieger(gf, kf)


        ' The bounds are exclusive, so only numbers 101 to 199 take part; 100 and 200 are skipped.
        For Each _rustitem As ruestungsunititem In Unithelper.list
            If _rustitem.gf = actualGF And _rustitem.kf = actualKF And _
                _rustitem.nummer > 100 And _rustitem.nummer < 200 Then

                ' A fresh object on each pass keeps every appended unit separate; reusing one
                ' instance would make all added rows share the same values.
                _unittemp = New unititem
                ' Neuruestung = 0 adds the entry to an existing unit with the same number.
                ' Example: unit 150 with staerke 40 and an entry 150 with k = 20 gives staerke 60.
                ' If no unit 150 is in the list, the entry adds nothing at all.
                If _rustitem.Neuruestung = 0 Then
                    'Es wird aufgestockt
                    For Each _unit As unititem In _einheitenliste
                        If _unit.nummer = _rustitem.nummer Then
                            ' Only the first unit with a matching number is raised, because Exit
                            ' For stops the search after it.
                            _unit.staerke += _rustitem.k
                            _unit.hf += _rustitem.hf
                            _unit.Pferde += _rustitem.p
                            _unit.LKP += _rustitem.lkp
                            _unit.SKP += _rustitem.skp
                            Exit For
                        End If
                    Next
                Else
                    'füge neu hinzu
                    _unittemp.nummer = _rustitem.nummer
                    ' An entry with Neuruestung other than 0 always becomes its own row. It takes
                    ' its values straight from the entry, and Kampfeinnahmen and GS start at 0.
                    _unittemp.staerke = _rustitem.k
                    _unittemp.hf = _rustitem.hf
                    _unittemp.LKP = _rustitem.lkp
                    _unittemp.SKP = _rustitem.skp
                    _unittemp.Pferde = _rustitem.p
                    _unittemp.Garde = _rustitem.Garde
                    _unittemp.Kampfeinnahmen = 0
                    _unittemp.GS = 0
                    _einheitenliste.Add(_unittemp)
                End If

            End If

        Next

        ' Each unit adds one empty row, and Rows.Count - 1 then addresses that new last row while
        ' its cells are filled.
        For Each _unit As unititem In _einheitenliste
            _gridrow = New DataGridViewRow
            m_grid_kriegerunits.Rows.Add(_gridrow)

            m_grid_kriegerunits.Rows(m_grid_kriegerunits.Rows.Count - 1).Cells("GCKU_Nummer").Value = _unit.nummer
            m_grid_kriegerunits.Rows(m_grid_kriegerunits.Rows.Count - 1).Cells("GCKU_Staerke").Value = _unit.staerke
            m_grid_kriegerunits.Rows(m_grid_kriegerunits.Rows.Count - 1).Cells("GCKU_HF").Value = _unit.hf
            m_grid_kriegerunits.Rows(m_grid_kriegerunits.Rows.Count - 1).Cells("GCKU_LK").Value = _unit.LKP
            m_grid_kriegerunits.Rows(m_grid_kriegerunits.Rows.Count - 1).Cells("GCKU_SK").Value = _unit.SKP
            ' The RP column is always shown as 0 and is not taken from the unit.
            m_grid_kriegerunits.Rows(m_grid_kriegerunits.Rows.Count - 1).Cells("GCKU_RP").Value = 0
            m_grid_kriegerunits.Rows(m_grid_kriegerunits.Rows.Count - 1).Cells("GCKU_Pferde").Value = _unit.Pferde
            m_grid_kriegerunits.Rows(m_grid_kriegerunits.Rows.Count - 1).Cells("GCKU_Garde").Value = _unit.Garde
            m_grid_kriegerunits.Rows(m_grid_kriegerunits.Rows.Count - 1).Cells("GCKU_Kampfeinnahmen").Value = _unit.Kampfeinnahmen
            m_grid_kriegerunits.Rows(m_grid_kriegerunits.Rows.Count - 1).Cells("GCKU_GS").Value = _unit.GS
        Next
        ' Only this Krieger grid gets an explicit Refresh; the other fillers rely on the grid
        ' updating itself.
        m_grid_kriegerunits.Refresh()
    End Sub

    ''' <summary>
    ''' Works the same way as getKrieger for Reiter in the range 201–299. The difference is that the
    ''' added strength comes from the entry's r field instead of k.
    ''' </summary>
    Private Sub getReiter(ByVal gf As Integer, ByVal kf As Integer)
        Dim _unittemp As New unititem
        Dim _einheitenliste As New List(Of unititem)
        Dim _gridrow As New DataGridViewRow

        _einheitenliste = WELRIVIA_MAIN.GetInstance.UnitHelper.getRuestungReiter(gf, kf)

        For Each _rustitem As ruestungsunititem In Unithelper.list

            ' As in getKrieger, the filter uses actualGF/actualKF rather than the gf/kf
            ' parameters.
            If _rustitem.gf = actualGF And _rustitem.kf = actualKF And _
                _rustitem.nummer > 200 And _rustitem.nummer < 300 Then

                _unittemp = New unititem
                If _rustitem.Neuruestung = 0 Then
                    'Es wird aufgestockt
                    For Each _unit As unititem In _einheitenliste
                        If _unit.nummer = _rustitem.nummer Then
                            _unit.staerke += _rustitem.r
                            _unit.hf += _rustitem.hf
                            _unit.Pferde += _rustitem.p
                            _unit.LKP += _rustitem.lkp
                            _unit.SKP += _rustitem.skp
                            Exit For
                        End If
                    Next
                Else
                    'füge neu hinzu
                    _unittemp.nummer = _rustitem.nummer
                    _unittemp.staerke = _rustitem.r
                    _unittemp.hf = _rustitem.hf
                    _unittemp.LKP = _rustitem.lkp
                    _unittemp.SKP = _rustitem.skp
                    _unittemp.Pferde = _rustitem.p
                    _unittemp.Garde = _rustitem.Garde
                    _unittemp.Kampfeinnahmen = 0
                    _unittemp.GS = 0
                    _einheitenliste.Add(_unittemp)
                End If

            End If

        Next

        For Each _unit As unititem In _einheitenliste
            _gridrow = New DataGridViewRow
            m_reitergrid.Rows.Add(_gridrow)

            m_reitergrid.Rows(m_reitergrid.Rows.Count - 1).Cells("GCRU_Nummer").Value = _unit.nummer
            m_reitergrid.Rows(m_reitergrid.Rows.Count - 1).Cells("GCRU_Staerke").Value = _unit.staerke
            m_reitergrid.Rows(m_reitergrid.Rows.Count - 1).Cells("GCRU_HF").Value = _unit.hf
            m_reitergrid.Rows(m_reitergrid.Rows.Count - 1).Cells("GCRU_LK").Value = _unit.LKP
            m_reitergrid.Rows(m_reitergrid.Rows.Count - 1).Cells("GCRU_SK").Value = _unit.SKP
            m_reitergrid.Rows(m_reitergrid.Rows.Count - 1).Cells("GCRU_RP").Value = 0
            m_reitergrid.Rows(m_reitergrid.Rows.Count - 1).Cells("GCRU_Pferde").Value = _unit.Pferde
            m_reitergrid.Rows(m_reitergrid.Rows.Count - 1).Cells("GCRU_Garde").Value = _unit.Garde
            m_reitergrid.Rows(m_reitergrid.Rows.Count - 1).Cells("GCRU_Kampfeinnahmen").Value = _unit.Kampfeinnahmen
            m_reitergrid.Rows(m_reitergrid.Rows.Count - 1).Cells("GCRU_GS").Value = _unit.GS
        Next
    End Sub

    ''' <summary>
    ''' Works the same way as getKrieger for ships in the range 301–399. Strength comes from s, and
    ''' the LK/SK values come from lks/sks instead of lkp/skp.
    ''' </summary>
    Private Sub getSchiffe(ByVal gf As Integer, ByVal kf As Integer)
        Dim _unittemp As New unititem
        Dim _einheitenliste As New List(Of unititem)
        Dim _gridrow As New DataGridViewRow

        _einheitenliste = WELRIVIA_MAIN.GetInstance.UnitHelper.getRuestungSchiffe(gf, kf)

        For Each _rustitem As ruestungsunititem In Unithelper.list

            If _rustitem.gf = actualGF And _rustitem.kf = actualKF And _
                _rustitem.nummer > 300 And _rustitem.nummer < 400 Then

                _unittemp = New unititem
                If _rustitem.Neuruestung = 0 Then
                    'Es wird aufgestockt
                    For Each _unit As unititem In _einheitenliste
                        If _unit.nummer = _rustitem.nummer Then
                            _unit.staerke += _rustitem.s
                            _unit.hf += _rustitem.hf
                            _unit.Pferde += _rustitem.p
                            ' For ships LKP and SKP are fed from the entry's lks and sks fields,
                            ' both when adding to a unit and when creating a new one.
                            _unit.LKP += _rustitem.lks
                            _unit.SKP += _rustitem.sks
                            Exit For
                        End If
                    Next
                Else
                    'füge neu hinzu
                    _unittemp.nummer = _rustitem.nummer
                    _unittemp.staerke = _rustitem.s
                    _unittemp.hf = _rustitem.hf
                    _unittemp.LKP = _rustitem.lks
                    _unittemp.SKP = _rustitem.sks
                    _unittemp.Pferde = _rustitem.p
                    _unittemp.Garde = _rustitem.Garde
                    _unittemp.Kampfeinnahmen = 0
                    _unittemp.GS = 0
                    _einheitenliste.Add(_unittemp)
                End If

            End If
        Next

        For Each _unit As unititem In _einheitenliste
            _gridrow = New DataGridViewRow
            m_schiffegrid.Rows.Add(_gridrow)

            m_schiffegrid.Rows(m_schiffegrid.Rows.Count - 1).Cells("GCSU_Nummer").Value = _unit.nummer
            m_schiffegrid.Rows(m_schiffegrid.Rows.Count - 1).Cells("GCSU_Staerke").Value = _unit.staerke
            m_schiffegrid.Rows(m_schiffegrid.Rows.Count - 1).Cells("GCSU_HF").Value = _unit.hf
            m_schiffegrid.Rows(m_schiffegrid.Rows.Count - 1).Cells("GCSU_LK").Value = _unit.LKP
            m_schiffegrid.Rows(m_schiffegrid.Rows.Count - 1).Cells("GCSU_SK").Value = _unit.SKP
            m_schiffegrid.Rows(m_schiffegrid.Rows.Count - 1).Cells("GCSU_RP").Value = 0
            m_schiffegrid.Rows(m_schiffegrid.Rows.Count - 1).Cells("GCSU_Pferde").Value = _unit.Pferde
            m_schiffegrid.Rows(m_schiffegrid.Rows.Count - 1).Cells("GCSU_Garde").Value = _unit.Garde
            m_schiffegrid.Rows(m_schiffegrid.Rows.Count - 1).Cells("GCSU_Kampfeinnahmen").Value = _unit.Kampfeinnahmen
            m_schiffegrid.Rows(m_schiffegrid.Rows.Count - 1).Cells("GCSU_GS").Value = _unit.GS

        Next

    End Sub

    ''' <summary>
    ''' Fills m_grid_zauberer with the stored Zauberer for gf/kf plus pending entries numbered
    ''' 501–599.
    ''' </summary>
    Private Sub getZauberer(ByVal gf As Integer, ByVal kf As Integer)
        Dim _chartemp As New charitem
        Dim _charliste As New List(Of charitem)
        Dim _gridrow As New DataGridViewRow

        _charliste = WELRIVIA_MAIN.GetInstance.CharHelper.getRuestungZauberer(gf, kf)

        ' Characters are never merged. Every matching entry is appended as a new item, even if one
        ' with the same number already exists.
        For Each _ruestlisteitem As ruestungsunititem In Unithelper.list
            If _ruestlisteitem.gf = actualGF And _ruestlisteitem.kf = actualKF And _
            _ruestlisteitem.nummer > 500 And _ruestlisteitem.nummer < 600 Then

                ' Only number, GP values, name and label are copied, because only these five
                ' columns are written to the grid below.
                _chartemp = New charitem
                _chartemp.nummer = _ruestlisteitem.nummer
                _chartemp.gp_akt = _ruestlisteitem.GP_akt
                _chartemp.gp_ges = _ruestlisteitem.GP_ges
                _chartemp.spielername = _ruestlisteitem.name_x
                _chartemp.Beschriftung = _ruestlisteitem.beschriftung
                _charliste.Add(_chartemp)

            End If

        Next


        For Each _char As charitem In _charliste
            _gridrow = New DataGridViewRow
            m_grid_zauberer.Rows.Add(_gridrow)

            m_grid_zauberer.Rows(m_grid_zauberer.Rows.Count - 1).Cells("GCZU_Nummer").Value = _char.nummer
            m_grid_zauberer.Rows(m_grid_zauberer.Rows.Count - 1).Cells("GCZU_gp_akt").Value = _char.gp_akt
            m_grid_zauberer.Rows(m_grid_zauberer.Rows.Count - 1).Cells("GCZU_gp_ges").Value = _char.gp_ges
            m_grid_zauberer.Rows(m_grid_zauberer.Rows.Count - 1).Cells("GCZU_name").Value = _char.spielername
            m_grid_zauberer.Rows(m_grid_zauberer.Rows.Count - 1).Cells("GCZU_Beschriftung").Value = _char.Beschriftung

        Next
    End Sub

    ''' <summary>
    ''' Works the same way as getZauberer for characters numbered 601–699, writing into m_grid_chars
    ''' with the GCCU_ columns.
    ''' </summary>
    Private Sub getChars(ByVal gf As Integer, ByVal kf As Integer)
        Dim _chartemp As New charitem
        Dim _charliste As New List(Of charitem)
        Dim _gridrow As New DataGridViewRow

        _charliste = WELRIVIA_MAIN.GetInstance.CharHelper.getRuestungChars(gf, kf)

        For Each _ruestlisteitem As ruestungsunititem In Unithelper.list
            If _ruestlisteitem.gf = actualGF And _ruestlisteitem.kf = actualKF And _
            _ruestlisteitem.nummer > 600 And _ruestlisteitem.nummer < 700 Then

                _chartemp = New charitem
                _chartemp.nummer = _ruestlisteitem.nummer
                _chartemp.gp_akt = _ruestlisteitem.GP_akt
                _chartemp.gp_ges = _ruestlisteitem.GP_ges
                _chartemp.spielername = _ruestlisteitem.name_x
                _chartemp.Beschriftung = _ruestlisteitem.beschriftung
                _charliste.Add(_chartemp)

            End If

        Next


        For Each _char As charitem In _charliste
            _gridrow = New DataGridViewRow
            m_grid_chars.Rows.Add(_gridrow)

            m_grid_chars.Rows(m_grid_chars.Rows.Count - 1).Cells("GCCU_Nummer").Value = _char.nummer
            m_grid_chars.Rows(m_grid_chars.Rows.Count - 1).Cells("GCCU_gp_akt").Value = _char.gp_akt
            m_grid_chars.Rows(m_grid_chars.Rows.Count - 1).Cells("GCCU_gp_ges").Value = _char.gp_ges
            m_grid_chars.Rows(m_grid_chars.Rows.Count - 1).Cells("GCCU_name").Value = _char.spielername
            m_grid_chars.Rows(m_grid_chars.Rows.Count - 1).Cells("GCCU_Beschriftung").Value = _char.Beschriftung

        Next
    End Sub

#End Region

    ''' <summary>
    ''' Opens the dialog for a new Krieger armament. The grids are rebuilt afterwards however the
    ''' dialog was closed.
    ''' </summary>
    Private Sub btn_krieger_neuruesten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_krieger_neuruesten.Click
        Dim neu As New Ruestung_Neuruestung_Krieger
        neu.ShowDialog()
        ' A form shown with ShowDialog is not disposed when it closes, so it is released here
        ' explicitly.
        neu.Dispose()
        refreshvalues()
    End Sub

    Private Sub btn_Reiter_Neuruestung_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Reiter_Neuruestung.Click
        Dim neu As New Ruestung_Neuruestung_Reiter
        neu.ShowDialog()
        neu.Dispose()
        refreshvalues()
    End Sub

    Private Sub btn_schiffe_neuruestung_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_schiffe_neuruestung.Click
        Dim neu As New Ruestung_Neuruestung_Schiffe_Felder
        neu.ShowDialog()
        neu.Dispose()
        refreshvalues()
    End Sub

    ''' <summary>
    ''' Opens the upgrade dialog for the one selected Krieger unit, pre-filled with that unit's
    ''' stored values.
    ''' </summary>
    Private Sub btn_krieger_dazuruesten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_krieger_dazuruesten.Click
        ' Exactly one selected row is required. Zero rows or several rows both lead to the "no row
        ' selected" message in the Else branch.
        If m_grid_kriegerunits.SelectedRows.Count = 1 Then

            ' A row numbered 199 is refused with the message that nothing can be added to a new
            ' armament.
            If CInt(m_grid_kriegerunits.SelectedRows(0).Cells("GCKU_Nummer").Value) = 199 Then
                MsgBox("In Neurüstungen kann nichts dazu gerüstet werden", MsgBoxStyle.OkOnly, "Hinweis")
                Exit Sub
            End If

            Dim _unit As New unititem
            ' The unit is looked up again through the helper by its grid number, so the dialog
            ' gets the stored values rather than the merged grid values.
            _unit = WELRIVIA_MAIN.GetInstance.UnitHelper.getKrieger(CInt(m_grid_kriegerunits.SelectedRows(0).Cells("GCKU_Nummer").Value))
            ' GF_von and KF_von come from the looked-up unit, not from actualGF/actualKF.
            Dim neu As New Ruestung_upgrade_Krieger(_unit.staerke, _unit.GF_von, _unit.KF_von, _unit.hf, _unit.LKP, _unit.SKP, _unit.Pferde, _unit.Garde, _unit.nummer)
            neu.ShowDialog()
            neu.Dispose()
            refreshvalues()
        Else
            MsgBox("Es ist keine Zeile selektiert", MsgBoxStyle.OkOnly, "Hurga Hurga")
        End If
    End Sub

    ''' <summary>
    ''' Follows the same rules as the Krieger upgrade: exactly one selected row, number 299 refused,
    ''' and values taken from UnitHelper.getReiter.
    ''' </summary>
    Private Sub btn_Reiter_dazuruesten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Reiter_dazuruesten.Click
        If m_reitergrid.SelectedRows.Count = 1 Then
            If CInt(m_reitergrid.SelectedRows(0).Cells("GCRU_Nummer").Value) = 299 Then
                MsgBox("In Neurüstungen kann nichts dazu gerüstet werden", MsgBoxStyle.OkOnly, "Hinweis")
                Exit Sub
            End If

            Dim _unit As New unititem
            _unit = WELRIVIA_MAIN.GetInstance.UnitHelper.getReiter(CInt(m_reitergrid.SelectedRows(0).Cells("GCRU_Nummer").Value))
            Dim neu As New Ruestung_upgrade_Reiter(_unit.staerke, _unit.GF_von, _unit.KF_von, _unit.hf, _unit.LKP, _unit.SKP, _unit.Pferde, _unit.Garde, _unit.nummer)
            neu.ShowDialog()
            neu.Dispose()
            refreshvalues()
        Else
            MsgBox("Es ist keine Zeile selektiert", MsgBoxStyle.OkOnly, "Hurga Hurga")
        End If

    End Sub

    ''' <summary>
    ''' Follows the same rules for ships: exactly one selected row, number 399 refused, and values
    ''' taken from UnitHelper.getSchiffe.
    ''' </summary>
    Private Sub btn_schiffe_dazuruestung_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_schiffe_dazuruestung.Click
        If m_schiffegrid.SelectedRows.Count = 1 Then
            If CInt(m_schiffegrid.SelectedRows(0).Cells("GCSU_Nummer").Value) = 399 Then
                MsgBox("In Neurüstungen kann nichts dazu gerüstet werden", MsgBoxStyle.OkOnly, "Hinweis")
                Exit Sub
            End If

            Dim _unit As New unititem
            _unit = WELRIVIA_MAIN.GetInstance.UnitHelper.getSchiffe(CInt(m_schiffegrid.SelectedRows(0).Cells("GCSU_Nummer").Value))
            Dim neu As New Ruestung_upgrade_schiffe(_unit.staerke, _unit.GF_von, _unit.KF_von, _unit.hf, _unit.LKP, _unit.SKP, _unit.Pferde, _unit.Garde, _unit.nummer)
            neu.ShowDialog()
            neu.Dispose()
            refreshvalues()


        Else
            MsgBox("Es ist keine Zeile selektiert", MsgBoxStyle.OkOnly, "Hurga Hurga")
        End If
    End Sub

    ''' <summary>
    ''' Zauberer have no upgrade path here; this only opens the dialog for a new armament.
    ''' </summary>
    Private Sub btn_zauberer_ruesten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_zauberer_ruesten.Click
        Dim neu As New Ruestung_Neuruestung_Zauberer
        neu.ShowDialog()
        neu.Dispose()
        refreshvalues()
    End Sub

    Private Sub btn_char_ruesten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_char_ruesten.Click
        Dim neu As New Ruestung_Neuruestung_Chars
        neu.ShowDialog()
        neu.Dispose()
        refreshvalues()
    End Sub

    ''' <summary>
    ''' After a Yes answer, passes the current location and the base number 100 to loesche_ruestung,
    ''' which matches the 101–199 range read by getKrieger.
    ''' </summary>
    Private Sub btn_krieger_ruestungloeschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_krieger_ruestungloeschen.Click
        Dim _antwort As MsgBoxResult
        _antwort = MsgBox("Kriegerrüstung in diesem Rüstort löschen ?", MsgBoxStyle.YesNo, "Rüstung löschen")
        If _antwort = MsgBoxResult.Yes Then
            Unithelper.loesche_ruestung(actualGF, actualKF, 100)
            refreshvalues()
        End If
    End Sub

    Private Sub btn_Reiter_ruestungloeschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Reiter_ruestungloeschen.Click
        Dim _antwort As MsgBoxResult
        _antwort = MsgBox("Reiterrüstung in diesem Rüstort löschen ?", MsgBoxStyle.YesNo, "Rüstung löschen")
        If _antwort = MsgBoxResult.Yes Then
            ' The base number 200 matches the Reiter range 201–299.
            Unithelper.loesche_ruestung(actualGF, actualKF, 200)
            refreshvalues()
        End If
    End Sub

    Private Sub btn_schiffe_loeschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_schiffe_loeschen.Click
        Dim _antwort As MsgBoxResult
        _antwort = MsgBox("Flottenrüstung in diesem Rüstort löschen ?", MsgBoxStyle.YesNo, "Rüstung löschen")
        If _antwort = MsgBoxResult.Yes Then
            ' The base number 300 matches the ship range 301–399.
            Unithelper.loesche_ruestung(actualGF, actualKF, 300)
            refreshvalues()
        End If
    End Sub

    Private Sub btn_zauberer_loeschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_zauberer_loeschen.Click
        Dim _antwort As MsgBoxResult
        _antwort = MsgBox("Zaubererrüstung in diesem Rüstort löschen ?", MsgBoxStyle.YesNo, "Rüstung löschen")
        If _antwort = MsgBoxResult.Yes Then
            ' The base numbers 500 and 600 used for Zauberer and Chars match the ranges of
            ' getZauberer and getChars.
            Unithelper.loesche_ruestung(actualGF, actualKF, 500)
            refreshvalues()
        End If
    End Sub

    Private Sub btn_char_loeschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_char_loeschen.Click
        Dim _antwort As MsgBoxResult
        _antwort = MsgBox("Charrüstung in diesem Rüstort löschen ?", MsgBoxStyle.YesNo, "Rüstung löschen")
        If _antwort = MsgBoxResult.Yes Then
            Unithelper.loesche_ruestung(actualGF, actualKF, 600)
            refreshvalues()
        End If
    End Sub

    ''' <summary>
    ''' Raises the selected armament location by one level. It does this only after four checks pass
    ''' and the user confirms.
    ''' </summary>
    Private Sub btn_Bauwerk_upgrade_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Bauwerk_upgrade.Click


        If m_ruestortgrid.SelectedRows.Count = 0 Then
            MsgBox("Es ist kein Rüstort selektiert", MsgBoxStyle.OkOnly, "Hinweis")
            Exit Sub
        End If

        ' The building type is read from the GC_Bauwerkart cell of the first selected row and
        ' compared exactly, including case, against the three allowed words.
        If CStr(m_ruestortgrid("GC_Bauwerkart", m_ruestortgrid.SelectedRows(0).Index).Value) <> "Burg" AndAlso _
            CStr(m_ruestortgrid("GC_Bauwerkart", m_ruestortgrid.SelectedRows(0).Index).Value) <> "Stadt" AndAlso _
            CStr(m_ruestortgrid("GC_Bauwerkart", m_ruestortgrid.SelectedRows(0).Index).Value) <> "Hauptstadt" Then

            MsgBox("Nur eine Burg, Stadt oder Hauptstadt kann weiter ausgebaut werden", MsgBoxStyle.OkOnly, "Hinweis")
            Exit Sub

        End If

        ' NeedRepair is form state and is not tied to the selected row here.
        If NeedRepair Then
            MsgBox("Diese Gebäude sollte zuerst einmal repariert werden.", MsgBoxStyle.OkOnly, "Hinweis")
            Exit Sub
        End If

        ' The cost of 50000 is checked against the old treasury minus this turn's spending.
        ' Example: 120000 - 80000 - 50000 = -10000 is refused, while 150000 - 80000 - 50000 =
        ' 20000 passes.
        If Me.ReichsschatzAlt - Me.GesamteAusgaben - 50000 < 0 Then
            MsgBox("Soviel habt ihr nicht im Reichsschatz", MsgBoxStyle.OkOnly, "Staat pleite")
            Exit Sub
        End If

        Dim antwort As MsgBoxResult
        antwort = MsgBox("Soll dieser Rüstort um eine Stufe ausgebaut werden ?", MsgBoxStyle.YesNo, "Die Erde freut sich:")
        If antwort = MsgBoxResult.Yes Then
            ' Only gf, kf and bp_up are set on the new record before saveToDS is called. The
            ' location comes from the selected row's GC_GF and GC_KF cells.
            Dim temp As New ruestungsitemruestort
            temp.gf = CInt(m_ruestortgrid("GC_GF", m_ruestortgrid.SelectedRows(0).Index).Value)
            temp.kf = CInt(m_ruestortgrid("GC_KF", m_ruestortgrid.SelectedRows(0).Index).Value)
            temp.bp_up = 1000
            RuestungsRuestortliste.saveToDS(temp)
            refreshvalues()
        End If


    End Sub

    ''' <summary>
    ''' Opens the repair dialog for the selected damaged building. It passes the building's type,
    ''' location and current and maximum BP from the m_grid_dmgBW row.
    ''' </summary>
    Private Sub btn_Bauwerk_reparieren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Bauwerk_reparieren.Click
        If m_grid_dmgBW.SelectedRows.Count = 0 Then
            MsgBox("Es ist kein Bauwerk selektiert", MsgBoxStyle.OkOnly, "Hinweis")
            Exit Sub
        End If

        Dim neu As New Ruesten_Reparieren_BP(CStr(m_grid_dmgBW.SelectedRows(0).Cells("GCDBW_Bauwerkart").Value), _
            CInt(m_grid_dmgBW.SelectedRows(0).Cells("GCDBW_GF").Value), _
            CInt(m_grid_dmgBW.SelectedRows(0).Cells("GCDBW_KF").Value), _
            CInt(m_grid_dmgBW.SelectedRows(0).Cells("GCDBW_BP_akt").Value), _
            CInt(m_grid_dmgBW.SelectedRows(0).Cells("GCDBW_BP_max").Value))
        neu.ShowDialog()
        neu.Dispose()
        refreshvalues()
        ' getDMGBW runs after refreshvalues so that the damaged-building grid is reloaded as well.
        getDMGBW()
    End Sub

    ''' <summary>
    ''' After a Yes answer, removes the ruestung_bauwerke table by name. This is not limited to the
    ''' current location, since only the table name is passed.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim _antworT As MsgBoxResult
        _antworT = MsgBox("Alle Reperatur/Bauaufträge löschen ?", MsgBoxStyle.YesNo, "Die Luft rätselt")
        If _antworT = MsgBoxResult.Yes Then
            WELRIVIA_MAIN.GetInstance.m_dbcon.deleteTableinDB("ruestung_bauwerke")
            refreshvalues()
        End If
    End Sub

    ''' <summary>
    ''' Opens the dialog for building something new. The grids are rebuilt once the dialog has
    ''' closed.
    ''' </summary>
    Private Sub btn_build_Bauwerk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_build_Bauwerk.Click
        Dim neu As New Ruestung_neuesBauwerk
        neu.ShowDialog()
        neu.Dispose()
        refreshvalues()
    End Sub

End Class
