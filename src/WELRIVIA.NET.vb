' Main-form logic that connects the unit database, the map and an Excel combat sheet.
' GetUnitUndoList turns query rows into UndoItem records. increaseUnitinMap adjusts one counter on
' a map field and redraws that field. SelectUnit fills the mini-selection panels and ms_ controls,
' either from the grids or, when SLFlag is set, from another realm's database. The Excel buttons
' read shared state: actualfield for the field data, and the ms_ controls that SelectUnit filled
' for the defender data. So the open-sheet button and a selection should come before adding a
' defender.
Imports System.Data.OleDb
Imports Ionic.Zip
Imports WELRIVIA.NET.Enumerables
Imports WELRIVIA.NET.PBEM

Partial Public Class WELRIVIA_MAIN
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Unit data set handed to the Berichte report generators; m_charDS is its counterpart for
    ''' characters.
    ''' </summary>
    Public m_unitDS As Databoss
    Public m_charDS As Databoss
    ''' <summary>
    ''' Map lookup indexed by (x, y) after conversion from gf/kf; m_drawingObject redraws any
    ''' Mapitem changed through it.
    ''' </summary>
    Public m_mapHelper As maphelper
    Public m_drawingObject As drawing

    ''' <summary>
    ''' The ms_ controls make up the mini selection: SelectUnit writes them and the defender button
    ''' copies their text into the combat sheet.
    ''' </summary>
    Friend WithEvents ms_reich As System.Windows.Forms.TextBox
    Friend WithEvents miniselect_unit As System.Windows.Forms.Panel
    Friend WithEvents miniselect_chars As System.Windows.Forms.Panel
    Friend WithEvents ms_info As System.Windows.Forms.TextBox
    Friend WithEvents ms_gp_ges As System.Windows.Forms.TextBox
    Friend WithEvents ms_gp_akt As System.Windows.Forms.TextBox
    Friend WithEvents ms_garde As System.Windows.Forms.CheckBox
    Friend WithEvents ms_kampfeinnahmen As System.Windows.Forms.TextBox
    Friend WithEvents ms_GS As System.Windows.Forms.TextBox
    Friend WithEvents ms_sk As System.Windows.Forms.TextBox
    Friend WithEvents ms_pferde As System.Windows.Forms.TextBox
    Friend WithEvents ms_lk As System.Windows.Forms.TextBox
    Friend WithEvents ms_hf As System.Windows.Forms.TextBox
    Friend WithEvents ms_staerke As System.Windows.Forms.TextBox


    ''' <summary>
    ''' Runs sql against the given table and returns one UndoItem per row, tagged with referenz and
    ''' the table name. Each item holds the pre-undo (_alt/_von) and current values plus a
    ''' "|"-joined command string. An empty result set yields an empty list, not Nothing.
    ''' </summary>
    Private Function GetUnitUndoList(ByVal table As String, ByVal sql As String, ByVal referenz As Integer) As List(Of UndoItem)
        Dim result As New List(Of UndoItem)
        Using tempDS = DBConnection.getdataSql(table, sql)
            ' Both checks are needed: a result may hold no table at all, or a table with no rows.
            If tempDS.AllTables().Count < 1 OrElse tempDS.Table.Rows.Count < 1 Then Return result
            For Each row As DataRow In tempDS.Table.Rows
                Dim nextunitUndo As New UndoItem()
                nextunitUndo.Referenz = referenz
                nextunitUndo.figurTyp = table
                ' CInt needs these columns to be numeric and non-null; a DBNull value raises
                ' InvalidCastException, which this method does not catch.
                nextunitUndo.Nummer = CInt(row("nummer"))
                nextunitUndo.GF_nach_Undo = CInt(row("GF_von"))
                nextunitUndo.KF_nach_Undo = CInt(row("KF_von"))


                ' The comparison is case-sensitive, so a table passed as "zauberer" falls into the
                ' army branch and reads the staerke/hf columns instead.
                If table.Equals("Zauberer") OrElse table.Equals("Chars") Then
                    ' getBefehl receives referenz as well as the column name; each result that is
                    ' Nothing or empty is dropped from the join below.
                    Dim m1 = getBefehl(row, "befehl_magie", referenz)
                    Dim m2 = getBefehl(row, "befehl_Teleport", referenz)
                    Dim m3 = getBefehl(row, "befehl_bannt", referenz)
                    Dim m4 = getBefehl(row, "sonstiges", referenz)
                    Dim m5 = getBefehl(row, "Einheit", referenz)
                    nextunitUndo.GP_nach_Undo = CInt(row("GP_akt_alt"))
                    nextunitUndo.GP_Aktuell = CInt(row("GP_akt"))
                    nextunitUndo.GP_gesamt_nach_Undo = CInt(row("gp_ges_alt"))
                    nextunitUndo.GP_gesamt = CInt(row("gp_ges"))
                    ' Empty commands are skipped so no doubled separators appear: if only m1 and
                    ' m3 are set, the result is "m1|m3".
                    nextunitUndo.Befehle = String.Join("|", {m1, m2, m3, m4, m5}.Where(Function(s)
                                                                                           Return Not String.IsNullOrEmpty(s)
                                                                                       End Function).ToArray())
                Else
                    ' These are army rows (the non-Zauberer/Chars tables), which carry strength
                    ' and leader columns instead of GP values.
                    Dim b1 = getBefehl(row, "spaltetab", referenz)
                    Dim b2 = getBefehl(row, "auf_Flotte", referenz)
                    Dim b3 = getBefehl(row, "chars", referenz)
                    Dim b4 = getBefehl(row, "fusmit", referenz)
                    Dim b5 = getBefehl(row, "befehl_erobert", referenz)
                    Dim b6 = getBefehl(row, "befehl_ang", referenz)
                    Dim b7 = getBefehl(row, "Befehl_bew", referenz)
                    nextunitUndo.Staerke_nach_Undo = CInt(row("staerke_alt"))
                    nextunitUndo.Heerfuehrer_nach_Undo = CInt(row("hf_alt"))
                    nextunitUndo.Staerke_aktuell = CInt(row("staerke"))
                    nextunitUndo.Heerfuehrer_aktuell = CInt(row("hf"))
                    ' The join order differs from the declaration order: auf_Flotte and chars come
                    ' before spaltetab, so with b1, b2 and b3 set the string reads "b2|b3|b1".
                    nextunitUndo.Befehle = String.Join("|", {b2, b3, b1, b4, b5, b6, b7}.Where(Function(s)
                                                                                                   Return Not String.IsNullOrEmpty(s)
                                                                                               End Function).ToArray())

                    ' When both pre-undo strength and leader count are 0, the restore position is
                    ' forced to 0/0 instead of the stored GF_von/KF_von.
                    If nextunitUndo.Staerke_nach_Undo = 0 AndAlso nextunitUndo.Heerfuehrer_nach_Undo = 0 Then
                        nextunitUndo.GF_nach_Undo = 0
                        nextunitUndo.KF_nach_Undo = 0
                    End If
                End If

                result.Add(nextunitUndo)
            Next

        End Using
        Return result
    End Function


    ''' <summary>
    ''' Converts gf/kf to map coordinates, finds the Mapitem there and adds value to the counter
    ''' named by unitart. A negative value decrements. A position with no Mapitem ends the call
    ''' without a redraw.
    ''' </summary>
    Public Sub increaseUnitinMap(ByVal unitart As String, ByVal gf As Integer, ByVal kf As Integer, ByVal value As Integer)
        Dim x As Integer, y As Integer
        GFKFHelper.GetXY(gf, kf, x, y)
        ' The new Mapitem is immediately replaced by the lookup result, so only the lookup
        ' matters.
        Dim mi As New Mapitem
        mi = m_mapHelper(x, y)
        If mi Is Nothing Then Exit Sub
        ' The name is lower-cased first, so "Schiffe" and "schiffe" hit the same counter. A name
        ' with no matching case changes nothing.
        Select Case unitart.ToLower
            Case "schiffe"
                mi.schiffe_eigen = mi.schiffe_eigen + value
            Case "schiffe_bewegt"
                mi.schiffe_eigen_bewegt = mi.schiffe_eigen_bewegt + value
            Case "schiffemk"
                mi.Schiffe_eigenmK = mi.Schiffe_eigenmK + value
            Case "schiffemr"
                mi.Schiffe_eigenmR = mi.Schiffe_eigenmR + value
            Case "schiffemkur"
                mi.Schiffe_eigenmKuR = mi.Schiffe_eigenmKuR + value
            Case "schiffe_ohar"
                mi.Schiffe_Ohar = mi.Schiffe_Ohar + value
            Case "schiffe_northeim"
                mi.Schiffe_Northeim = mi.Schiffe_Northeim + value
            Case "schiffe_avallon"
                mi.Schiffe_Avallon = mi.Schiffe_Avallon + value
            Case "schiffe_virvachhal"
                mi.Schiffe_VirVachhal = mi.Schiffe_VirVachhal + value
            Case "schiffe_variedat"
                mi.Schiffe_Variedat = mi.Schiffe_Variedat + value
            Case "schiffe_yaromo"
                mi.Schiffe_Yaromo = mi.Schiffe_Yaromo + value
            Case "schiffe_theostelos"
                mi.Schiffe_Theostelos = mi.Schiffe_Theostelos + value
            Case "schiffe_eoganachta"
                mi.Schiffe_Eoganachta = mi.Schiffe_Eoganachta + value
            Case "schiffe_helborn"
                mi.Schiffe_helborn = mi.Schiffe_helborn + value
            Case "schiffe_pirat"
                mi.Schiffe_pirat = mi.Schiffe_pirat + value
            Case "krieger"
                mi.Krieger_eigen = mi.Krieger_eigen + value
            Case "reiter"
                mi.reiter_eigen = mi.reiter_eigen + value
            Case "zauberer_bewegt"
                mi.zauberer_eigen_bewegt = mi.zauberer_eigen_bewegt + value
            Case "char_bewegt"
                mi.char_eigen_bewegt = mi.char_eigen_bewegt + value
            Case "zauberer"
                mi.zauberer_eigen = mi.zauberer_eigen + value
            Case "char"
                mi.char_eigen = mi.char_eigen + value
            Case "kreatur"
                mi.Kreatur_eigen = mi.Kreatur_eigen + value
            Case "char_feind"
                mi.char_feind = mi.char_feind + value
            Case "char_sl"
                mi.Char_SL = mi.Char_SL + value
            Case "char_freund"
                mi.char_freund = mi.char_freund + value
            Case "kreatur_feind"
                mi.Kreatur_feind = mi.Kreatur_feind + value
            Case "kreatur_sl"
                mi.Kreatur_sl = mi.Kreatur_sl + value
            Case "kreatur_freund"
                mi.Kreatur_freund = mi.Kreatur_freund + value
            Case "krieger_feind"
                mi.Krieger_feind = mi.Krieger_feind + value
            Case "krieger_sl"
                mi.Krieger_SL = mi.Krieger_SL + value
            Case "krieger_freund"
                mi.Krieger_freund = mi.Krieger_freund + value
            Case "reiter_feind"
                mi.reiter_feind = mi.reiter_feind + value
            Case "reiter_freund"
                mi.reiter_freund = mi.reiter_freund + value
            Case "reiter_sl"
                mi.Reiter_SL = mi.Reiter_SL + value
            Case "schiffe_feind"
                mi.schiffe_feind = mi.schiffe_feind + value
            Case "schiffe_freund"
                mi.schiffe_freund = mi.schiffe_freund + value
            Case "schiffe_sl"
                mi.Schiffe_SL = mi.Schiffe_SL + value
            Case "zauberer_feind"
                mi.zauberer_feind = mi.zauberer_feind + value
            Case "zauberer_freund"
                mi.zauberer_freund = mi.zauberer_freund + value
            Case "zauberer_sl"
                mi.Zauberer_Sl = mi.Zauberer_Sl + value
        End Select


        ' The redraw runs even when no case matched, as long as the field exists.
        m_drawingObject.UpdateMapItem(mi)
    End Sub

#Region "HElper"

    ''' <summary>
    ''' Selects a unit by its number string and shows the panel that fits the number range. Strings
    ''' shorter than three characters are ignored. Every error, including a non-numeric string, ends
    ''' up in the message box below.
    ''' </summary>
    Private Sub SelectUnit(ByVal unit As String)
        Try
            If unit.Length < 3 Then Exit Sub


#Region "Unit selektieren"
            Dim nummer = unit
            ' Without SLFlag the whole string is treated as an own unit number and selected in
            ' UnitGrids.
            If SLFlag = False Then

                UnitGrids.SelectAny(CInt(unit))
                ' Numbers 101–499 show the unit panel and all others the character panel: 150 and
                ' 499 give the unit panel, while 100 and 500 give the character panel.
                If CInt(nummer) > 100 AndAlso CInt(nummer) < 500 Then
                    miniselect_unit.Visible = True
                    miniselect_chars.Visible = False
                Else
                    miniselect_unit.Visible = False
                    miniselect_chars.Visible = True
                End If
            Else
                ' With SLFlag, a plain three-character number takes the same path as own units;
                ' anything longer is expected to be "number;realm".
                If unit.Length = 3 Then
                    UnitGrids.SelectAny(CInt(unit))
                    If CInt(nummer) > 100 AndAlso CInt(nummer) < 500 Then
                        miniselect_unit.Visible = True
                        miniselect_chars.Visible = False
                    Else
                        miniselect_unit.Visible = False
                        miniselect_chars.Visible = True
                    End If
                Else
                    ' temp(0) holds the number and temp(1) the realm name. A longer string without
                    ' ";" makes temp(1) raise IndexOutOfRangeException, which the Catch reports.
                    Dim temp() As String = unit.Split(CChar(";"))

                    If CInt(temp(0)) > 100 AndAlso CInt(temp(0)) < 500 Then
                        ' For another realm the data is read from that realm's database and copied
                        ' straight into the ms_ controls, because UnitGrids only holds own units.
                        Dim fakeSelection = m_dbcon.GetUnitinformationFromOtherReichsDB(temp(1), CInt(temp(0)))
                        miniselect_unit.Visible = True
                        miniselect_chars.Visible = False
                        ms_reich.Text = temp(1)

                        ms_GS.Text = CStr(fakeSelection.GS)
                        ms_hf.Text = CStr(fakeSelection.hf)
                        ms_kampfeinnahmen.Text = CStr(fakeSelection.Kampfeinnahmen)
                        ms_lk.Text = CStr(fakeSelection.LKP)
                        ms_nummer.Text = CStr(fakeSelection.nummer)
                        ms_pferde.Text = CStr(fakeSelection.Pferde)
                        ms_sk.Text = CStr(fakeSelection.SKP)
                        ms_staerke.Text = CStr(fakeSelection.staerke)
                        ms_garde.Checked = fakeSelection.Garde
                    Else 'Char
                        ' This branch writes only realm, number, name text and the GP fields. The
                        ' unit fields and ms_garde keep whatever an earlier unit selection left in
                        ' them.
                        Dim fakeSelection = m_dbcon.GetCharinformationFromOtherReichsDB(temp(1), CInt(temp(0)))
                        ms_reich.Text = temp(1)
                        ms_nummer.Text = CStr(fakeSelection.nummer)
                        ms_info.Text = fakeSelection.charname & " " & fakeSelection.spielername

                        ms_gp_ges.Text = CStr(fakeSelection.gp_ges)
                        ms_gp_akt.Text = CStr(fakeSelection.gp_akt)

                        miniselect_unit.Visible = False
                        miniselect_chars.Visible = True
                    End If

                End If

            End If

#End Region

        Catch ex As Exception
            ' Errors surface only as a message box titled after this method; the selection stays
            ' as it was when the exception hit.
            MessageBox.Show(ex.Message, "SelectUnit", MessageBoxButtons.OK, MessageBoxIcon.Hand)

        End Try
    End Sub

#Region ""



    ''' <summary>
    ''' Show opens the window modelessly, so the map stays usable while it is open.
    ''' </summary>
    Private Sub PrüfeRaumpunkteToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrüfeRaumpunkteToolStripMenuItem.Click
        Dim k As New RPKonflikte
        k.Show()
    End Sub
#End Region



    ''' <summary>
    ''' Writes both reports in one click: the first is generated from the unit data, the second from
    ''' the character data.
    ''' </summary>
    Private Sub HeeresstärkenGenerirenToolStripMenuItem_genHS_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles HeeresstärkenGenerirenToolStripMenuItem_genHS.Click
        Dim ree As New Berichte
        ree.generate_KRSK_HS(m_unitDS)
        ree.generate_CZ_HS(m_charDS)
    End Sub

    Private Sub HandoutAlsTextfileToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles HandoutAlsTextfileToolStripMenuItem.Click
        Dim ree As New Berichte
        ree.generate_Kartenhandout(m_unitDS, m_charDS)

    End Sub


    ''' <summary>
    ''' ShowDialog blocks the main form until the dialog closes.
    ''' </summary>
    Private Sub FestStationierteHeereToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FestStationierteHeereToolStripMenuItem.Click

        Dim ree As New AI_BS
        ree.ShowDialog()
    End Sub


    Private Sub SettingsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SettingsToolStripMenuItem.Click
        Dim msettings As New MySettings
        msettings.ShowDialog()
    End Sub

    Private Sub ReloadMapToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReloadMapToolStripMenuItem.Click
        ' The Start form stays visible only while loadform runs.
        Start.Show()
        loadform()
        Start.Hide()

    End Sub

    Private Sub HSFormReaktivierenToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToggleWindowSplitter.Click
        ToggleUnitGrids()
    End Sub

    ''' <summary>
    ''' Only on Yes, the phase is set to 1 in the first settings item and saved. The in-memory Phase
    ''' is also set, so the running session follows without a reload.
    ''' </summary>
    Private Sub PhaseÜberspringenToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PhaseÜberspringenToolStripMenuItem.Click
        Dim result As MsgBoxResult = MsgBox("Rüstphase wirklich überspringen ? " & vbCrLf & "Es wird dann keine Rüstung gemacht.", MsgBoxStyle.YesNo, "Das Feuer schaut traurig:")
        If result = MsgBoxResult.Yes Then
            Dim s As New settingsitem
            s = m_settinglist.getitem(0)
            s.Phase = 1
            m_settinglist.saveToDS(s)
            Phase = 1
        End If
    End Sub

    ''' <summary>
    ''' Each temporary list is rebuilt before Konflikte opens, so the window reflects the current
    ''' data and not the last run.
    ''' </summary>
    Private Sub ZeigeEreignisseToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZeigeEreignisseToolStripMenuItem.Click

        initTempgebieteStatus()
        initTempWaende()
        initTempBannen()
        initTempFernkampf()
        initTempKollisionen()
        initTempUZD()

        Dim k As New Konflikte
        k.Show()
    End Sub


    Private Sub CopyDataToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CopyDataToolStripMenuItem.Click
        ' The handler does nothing but show a notice; no data is copied.
        MsgBox("XXXXXXXX hier solltest du gar nicht sein ! Bitte melden. ", vbOKOnly, "Hinweis")
    End Sub

    ''' <summary>
    ''' The flag simply mirrors the checkbox; code elsewhere reads ChangeMapOnFly.
    ''' </summary>
    Private Sub cb_ChangeMapOnFly_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_changemaponfly.CheckedChanged
        ChangeMapOnFly = cb_changemaponfly.Checked
    End Sub

    Private Sub cb_changeonflyonlyreichsgebiet_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_changeonflyonlyreichsgebiet.CheckedChanged
        ChangeMapOnFlyonlyReich = cb_changeonflyonlyreichsgebiet.Checked
    End Sub

    ''' <summary>
    ''' Needs a selected field (actualfield). It opens the combat sheet, then writes the terrain
    ''' name, "gf/kf" and the Ruestort name to positions (4,3), (5,3) and (6,3). For example, gf 12
    ''' and kf 7 are written as "12/7".
    ''' </summary>
    Private Sub ms_btn_openExcelsheet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ms_btn_openExcelsheet.Click

        If actualfield Is Nothing Then
            MsgBox("Es muss ein Feld angewählt werden.", vbOKOnly, "Das Feuer schreit ... MEHR BENZIN !")
            Exit Sub
        End If

        ' The sheet must be open before SetValue is called, so OpenCombatSheet comes first.
        m_excelhelper.OpenCombatSheet()
        m_excelhelper.SetValue(4, 3, GelaendeHelper.getGelaendename(actualfield.GelaendeTyp))
        m_excelhelper.SetValue(5, 3, actualfield.gf & "/" & actualfield.kf)
        m_excelhelper.SetValue(6, 3, RuestortHelper.getRuestortname(actualfield.Ruestort))

    End Sub

    ''' <summary>
    ''' Copies the mini-selection controls into the sheet's defender positions in column 2.
    ''' ms_nummer must hold numeric text, and actualfield is read further down.
    ''' </summary>
    Private Sub ms_btn_Exceladddefender1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ms_btn_Exceladddefender1.Click
        m_excelhelper.SetValue(8, 2, ms_reich.Text)
        m_excelhelper.SetValue(11, 2, ms_nummer.Text)
        m_excelhelper.SetValue(12, 2, ms_garde.Text)

        ' Strength goes to position 13 for 101–199, 14 for 201–299 and 15 for 301–399. Numbers
        ' such as 100, 200 or 400 and above write no strength.
        If CInt(ms_nummer.Text) > 100 And CInt(ms_nummer.Text) < 200 Then
            m_excelhelper.SetValue(13, 2, ms_staerke.Text)
        ElseIf CInt(ms_nummer.Text) > 200 And CInt(ms_nummer.Text) < 300 Then
            m_excelhelper.SetValue(14, 2, ms_staerke.Text)
        ElseIf CInt(ms_nummer.Text) > 300 And CInt(ms_nummer.Text) < 400 Then
            m_excelhelper.SetValue(15, 2, ms_staerke.Text)
        End If

        m_excelhelper.SetValue(16, 2, ms_hf.Text)

        ' Light and heavy values go to 17/18 for 101–299 (200 included) and to 19/20 for
        ' everything else, such as 300 or a character number.
        If CInt(ms_nummer.Text) > 100 And CInt(ms_nummer.Text) < 300 Then
            m_excelhelper.SetValue(17, 2, ms_lk.Text)
            m_excelhelper.SetValue(18, 2, ms_sk.Text)
        Else
            m_excelhelper.SetValue(19, 2, ms_lk.Text)
            m_excelhelper.SetValue(20, 2, ms_sk.Text)
        End If

        m_excelhelper.SetValue(21, 2, ms_pferde.Text)
        m_excelhelper.SetValue(22, 2, ms_GS.Text)
        m_excelhelper.SetValue(23, 2, ms_kampfeinnahmen.Text)

        ' Position (26,9) is marked only for numbers 201–299 on terrain type 2, 3 or 9.
        If CInt(ms_nummer.Text) > 200 And CInt(ms_nummer.Text) < 300 And (actualfield.GelaendeTyp = 2 Or actualfield.GelaendeTyp = 9 Or actualfield.GelaendeTyp = 3) Then
            m_excelhelper.SetValue(26, 9, "x")
        End If
        ' Position (27,9) is marked only for numbers 101–199 on terrain type 3 or 5.
        If CInt(ms_nummer.Text) > 100 And CInt(ms_nummer.Text) < 200 And (actualfield.GelaendeTyp = 3 Or actualfield.GelaendeTyp = 5) Then
            m_excelhelper.SetValue(27, 9, "x")
        End If

        ' The garde mark uses the checkbox state, while position (12,2) above received the
        ' checkbox's Text.
        If ms_garde.Checked Then
            m_excelhelper.SetValue(28, 9, "x")
        End If


    End Sub


#End Region


End Class
