' Drives a map-field editor and a per-unit undo. loadKarteneditor copies the Mapitem at
' m_actual_x/m_actual_y into text boxes, and saveKarteneditorItem parses them back and writes the
' item through m_mapHelper.saveIteminDS into m_DS_Karte, so both act on the field selected by
' those shared coordinates. The undo button first collects the selected unit and every unit linked
' to it by number, using recursive database queries guarded by a visited set. After the user
' confirms in the Undo dialog, it resets each collected unit's order columns in its data set and
' clears the map flags those orders set. It then rebuilds the map's own-unit counters and the
' helper lists before redrawing. GetTablename maps unit number ranges to table names and is used
' by both the collection and the reset.
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel
Imports System.Drawing.Imaging
Imports Ionic.Zip
Imports System.Data.SqlClient
Imports System.Windows
Imports System.Security.Permissions
Imports System.Security.Principal

Partial Public Class WELRIVIA_MAIN
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Calls the two loaders first, then copies the field's attributes, one box per direction for
    ''' bridge, river, quay, road and wall; if no Mapitem exists at the current coordinates the
    ''' attribute boxes keep their previous text.
    ''' </summary>
    Private Sub loadKarteneditor()
        loadKarteneditorItems()
        LoadKartenEditorBase()
        Dim item As Mapitem = m_mapHelper(m_actual_x, m_actual_y)
        If item Is Nothing Then Exit Sub

        KI_BP.Text = item.Baupunkte
        KI_Bruecke_NO.Text = item.Bruecke(Direction.NO)
        KI_Bruecke_NW.Text = item.Bruecke(Direction.NW)
        KI_Bruecke_O.Text = item.Bruecke(Direction.O)
        KI_Bruecke_SO.Text = item.Bruecke(Direction.SO)
        KI_Bruecke_SW.Text = item.Bruecke(Direction.SW)
        KI_Bruecke_W.Text = item.Bruecke(Direction.W)

        KI_Fluss_NO.Text = item.Fluss(Direction.NO)
        KI_Fluss_NW.Text = item.Fluss(Direction.NW)
        KI_Fluss_O.Text = item.Fluss(Direction.O)
        KI_Fluss_SO.Text = item.Fluss(Direction.SO)
        KI_Fluss_SW.Text = item.Fluss(Direction.SW)
        KI_Fluss_W.Text = item.Fluss(Direction.W)
        KI_gelaendetyp.Text = item.GelaendeTyp

        KI_Kai_NO.Text = item.Kai(Direction.NO)
        KI_Kai_NW.Text = item.Kai(Direction.NW)
        KI_Kai_O.Text = item.Kai(Direction.O)
        KI_Kai_SO.Text = item.Kai(Direction.SO)
        KI_Kai_SW.Text = item.Kai(Direction.SW)
        KI_Kai_W.Text = item.Kai(Direction.W)

        KI_Namen.Text = item.Bauwerknamen
        KI_Reich.Text = item.Reich
        KI_Ruestort.Text = item.Ruestort

        KI_Strasse_NO.Text = item.Strasse(Direction.NO)
        KI_Strasse_NW.Text = item.Strasse(Direction.NW)
        KI_Strasse_O.Text = item.Strasse(Direction.O)
        KI_Strasse_SO.Text = item.Strasse(Direction.SO)
        KI_Strasse_SW.Text = item.Strasse(Direction.SW)
        KI_Strasse_W.Text = item.Strasse(Direction.W)

        KI_Wall_NO.Text = item.Wall(Direction.NO)
        KI_Wall_NW.Text = item.Wall(Direction.NW)
        KI_Wall_O.Text = item.Wall(Direction.O)
        KI_Wall_SO.Text = item.Wall(Direction.SO)
        KI_Wall_SW.Text = item.Wall(Direction.SW)
        KI_Wall_W.Text = item.Wall(Direction.W)
        KI_gepluendert.Text = item.gepluendert
    End Sub

    ''' <summary>
    ''' Fills only the coordinate, picture and kf/gf boxes; when no field exists at
    ''' m_actual_x/m_actual_y nothing changes.
    ''' </summary>
    Public Sub LoadKartenEditorBase()
        Dim item As Mapitem = m_mapHelper(m_actual_x, m_actual_y)
        If item Is Nothing Then Exit Sub
        KI_X.Text = item.X
        KI_Y.Text = item.Y
        KI_pic.Image = item.GetPicture
        KI_KF.Text = item.kf
        KI_GF.Text = item.gf
    End Sub

    ''' <summary>
    ''' Writes only the Reich box back; if it is not a number the error is shown but the item is
    ''' still saved with its previous Reich value.
    ''' </summary>
    Public Sub saveKarteneditorItemReichonly()
        Dim item As Mapitem = m_mapHelper(m_actual_x, m_actual_y)
        If item Is Nothing Then Exit Sub
        Try
            item.Reich = CInt(KI_Reich.Text)
        Catch ex As Exception
            MessageBox.Show("Fehler bei der Umwandlung des Feldes 'KI_Reich' in eine Zahl." & vbNewLine & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        m_mapHelper.saveIteminDS(item, m_DS_Karte)

    End Sub

    ''' <summary>
    ''' Parses every box back into the selected field and saves it. An empty BP box is turned into 0
    ''' first; any other empty or non-numeric box makes CInt throw, the inner handler reports it and
    ''' saveIteminDS is skipped, while assignments made before the failing box stay on the item.
    ''' </summary>
    Public Sub saveKarteneditorItem()
        Try
            Dim item As Mapitem = m_mapHelper(m_actual_x, m_actual_y)
            If item Is Nothing Then Exit Sub
            If KI_BP.Text = "" Then KI_BP.Text = "0"
            Try


                ' The order of these lines is the order of failure: a bad value in KI_Fluss_NO,
                ' for example, leaves Baupunkte and all six bridge values already assigned.
                item.Baupunkte = CInt(KI_BP.Text)
                item.Bruecke(Direction.NO) = CInt(KI_Bruecke_NO.Text)
                item.Bruecke(Direction.NW) = CInt(KI_Bruecke_NW.Text)
                item.Bruecke(Direction.O) = CInt(KI_Bruecke_O.Text)
                item.Bruecke(Direction.SO) = CInt(KI_Bruecke_SO.Text)
                item.Bruecke(Direction.SW) = CInt(KI_Bruecke_SW.Text)
                item.Bruecke(Direction.W) = CInt(KI_Bruecke_W.Text)

                item.Fluss(Direction.NO) = CInt(KI_Fluss_NO.Text)
                item.Fluss(Direction.NW) = CInt(KI_Fluss_NW.Text)
                item.Fluss(Direction.O) = CInt(KI_Fluss_O.Text)
                item.Fluss(Direction.SO) = CInt(KI_Fluss_SO.Text)
                item.Fluss(Direction.SW) = CInt(KI_Fluss_SW.Text)
                item.Fluss(Direction.W) = CInt(KI_Fluss_W.Text)
                item.GelaendeTyp = CInt(KI_gelaendetyp.Text)
                item.gf = CInt(KI_GF.Text)
                item.Kai(Direction.NO) = CInt(KI_Kai_NO.Text)
                item.Kai(Direction.NW) = CInt(KI_Kai_NW.Text)
                item.Kai(Direction.O) = CInt(KI_Kai_O.Text)
                item.Kai(Direction.SO) = CInt(KI_Kai_SO.Text)
                item.Kai(Direction.SW) = CInt(KI_Kai_SW.Text)
                item.Kai(Direction.W) = CInt(KI_Kai_W.Text)
                item.kf = CInt(KI_KF.Text)
                item.Bauwerknamen = KI_Namen.Text
                item.Reich = CInt(KI_Reich.Text)
                item.Ruestort = CInt(KI_Ruestort.Text)
                item.Strasse(Direction.NO) = CInt(KI_Strasse_NO.Text)
                item.Strasse(Direction.NW) = CInt(KI_Strasse_NW.Text)
                item.Strasse(Direction.O) = CInt(KI_Strasse_O.Text)
                item.Strasse(Direction.SO) = CInt(KI_Strasse_SO.Text)
                item.Strasse(Direction.SW) = CInt(KI_Strasse_SW.Text)
                item.Strasse(Direction.W) = CInt(KI_Strasse_W.Text)

                item.Wall(Direction.NO) = CInt(KI_Wall_NO.Text)
                item.Wall(Direction.NW) = CInt(KI_Wall_NW.Text)
                item.Wall(Direction.O) = CInt(KI_Wall_O.Text)
                item.Wall(Direction.SO) = CInt(KI_Wall_SO.Text)
                item.Wall(Direction.SW) = CInt(KI_Wall_SW.Text)
                item.Wall(Direction.W) = CInt(KI_Wall_W.Text)

                ' X and Y are overwritten from the boxes as well, so the saved item carries
                ' whatever coordinates were typed there.
                item.X = CInt(KI_X.Text)
                item.Y = CInt(KI_Y.Text)

                item.gepluendert = CInt(KI_gepluendert.Text)
                m_mapHelper.saveIteminDS(item, m_DS_Karte)
            Catch ex As Exception
                MessageBox.Show("Fehler bei der Umwandlung von Eingabefeldern in Zahlen im Karteneditor." & vbNewLine & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

        Catch ex As Exception
            ' The inner handler already covers parsing and saving, so this one only sees failures
            ' in the lookup or the BP default.
            MessageBox.Show("Fehler beim Speichern der Karte: " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the editor from the current field, discarding unsaved text in the boxes.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        loadKarteneditor()
    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_KI_save.Click
        saveKarteneditorItem()
    End Sub


    ''' <summary>
    ''' Maps a unit number by hundreds range with both bounds exclusive: 150 gives Krieger_eigen and
    ''' 650 gives Char_eigene, while 100, 200, any other hundred boundary and any number below 101
    ''' or above 699 give an empty string.
    ''' </summary>
    Public Function GetUnitArt(ByVal nummer As Integer) As String
        Dim result As String = ""
        If nummer > 100 And nummer < 200 Then
            result = "Krieger_eigen"
        ElseIf nummer > 200 And nummer < 300 Then
            result = "Reiter_eigene"
        ElseIf nummer > 300 And nummer < 400 Then
            result = "Schiffe_eigene"
        ElseIf nummer > 400 And nummer < 500 Then
            result = "Kreatur_eigen"
        ElseIf nummer > 500 And nummer < 600 Then
            result = "Zauberer_eigene"
        ElseIf nummer > 600 And nummer < 700 Then
            result = "Char_eigene"
        End If
        Return result
    End Function

    ''' <summary>
    ''' Uses the same ranges as GetUnitArt but returns the table name used in the data sets and SQL,
    ''' e.g. 350 gives Schiffe; boundaries and out-of-range numbers give an empty string.
    ''' </summary>
    Public Function GetTablename(ByVal nummer As Integer) As String
        Dim result As String = ""
        If nummer > 100 And nummer < 200 Then
            result = "Krieger"
        ElseIf nummer > 200 And nummer < 300 Then
            result = "Reiter"
        ElseIf nummer > 300 And nummer < 400 Then
            result = "Schiffe"
        ElseIf nummer > 400 And nummer < 500 Then
            result = "Kreaturen"
        ElseIf nummer > 500 And nummer < 600 Then
            result = "Zauberer"
        ElseIf nummer > 600 And nummer < 700 Then
            result = "Chars"
        End If
        Return result
    End Function
    Public Property MyZugInfo As Start.ZugInfo

    ''' <summary>
    ''' Runs only when a unit is selected (m_actualFigur above 0); otherwise just the final map
    ''' refresh happens.
    ''' </summary>
    Private Sub m_btn_singleundo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_btn_singleundo.Click
        If m_actualFigur > 0 Then
            ' The wait form is shown, and DoEvents lets it paint before the recursive queries keep
            ' the UI thread busy.
            Dim habeGeduld As New BitteWarten
            habeGeduld.TopMost = True
            habeGeduld.Show()
            habeGeduld.Refresh()
            Windows.Forms.Application.DoEvents()
            Dim unitUndoItems As List(Of UndoItem) = GetUnitUndoList(m_actualFigur)
            ' With nothing found the Undo dialog is never opened.
            If unitUndoItems Is Nothing OrElse unitUndoItems.Count = 0 Then
                habeGeduld.Close()
                Return
            End If
            habeGeduld.Close()
            Using und As New Undo(unitUndoItems)
                ' Rows are reset only on OK; the dialog gets the same list that is processed
                ' below, and the *_nach_Undo values are read from its items.
                If und.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    ' Holds the numbers of units whose fleet link was cleared in this loop; a
                    ' later unit whose Referenz is already in here is cleared too, so the order of
                    ' unitUndoItems matters.
                    Dim auf_flotte As New List(Of Integer)
                    For Each undoItem As UndoItem In unitUndoItems
                        Dim einheit As String = ""
                        Dim tablename As String = GetTablename(undoItem.Nummer)
                        ' Numbers below 500 (Krieger, Reiter, Schiffe, Kreaturen) are read from
                        ' m_unitDS, higher ones (Zauberer, Chars) from m_charDS.
                        Dim ds As Databoss = IIf(undoItem.Nummer < 500, m_unitDS, m_charDS)
                        ' Scans every row for the matching number and writes the reset straight
                        ' into that DataRow.
                        For Each Row As DataRow In ds.Tables(tablename).Rows
                            If CInt(Row("nummer")) = undoItem.Nummer Then
                                ' Movement reset: target field, height steps and step count go to
                                ' 0, and building points return to bp_max.
                                Row("GF_nach") = 0
                                Row("KF_nach") = 0
                                Row("bp") = Row("bp_max")
                                Row("hoehenstufen") = 0
                                Row("schritt") = 0
                                ' X1 to X9 and Y1 to Y9 are cleared for every unit. X10 to X19 and Y10
                                ' to Y19 are cleared only for numbers below 500.
                                For i = 1 To 9
                                    Row(String.Format("X{0}", i)) = 0
                                    Row(String.Format("Y{0}", i)) = 0
                                Next
                                If undoItem.Nummer < 500 Then
                                    ' Leader and strength come from the undo item; horses and the
                                    ' LKP/SKP counts are restored from their _alt columns.
                                    Row("hf") = undoItem.Heerfuehrer_nach_Undo
                                    Row("staerke") = undoItem.Staerke_nach_Undo
                                    Row("Pferde") = Row("pferde_alt")
                                    Row("LKP") = Row("LKP_alt")
                                    Row("SKP") = Row("SKP_alt")
                                    For i = 10 To 19
                                        Row(String.Format("X{0}", i)) = 0
                                        Row(String.Format("Y{0}", i)) = 0
                                    Next
                                    ' A unit left with no strength also loses its origin field.
                                    If undoItem.Staerke_nach_Undo = 0 Then
                                        Row("GF_von") = 0
                                        Row("KF_von") = 0
                                    End If
                                    ' This is checked after the origin may have been zeroed, so a
                                    ' unit whose strength becomes 0 always has its fleet link
                                    ' cleared, since a GF_von of 0 is below 6000.
                                    If auf_flotte.Contains(undoItem.Referenz) Or CInt(Row("GF_von")) < 6000 Then
                                        auf_flotte.Add(undoItem.Nummer)
                                        Row("auf_flotte") = ""
                                    End If
                                    Row("Befehl_bew") = ""
                                    Row("Befehl_ang") = ""
                                    Row("fusmit") = ""
                                    Row("spaltetab") = ""
                                    Row("Sonstiges") = ""

                                    ' Conquest and plunder attempts are stored as gf/kf pairs: E:
                                    ' 12/34; P: 5/6 becomes 12/34;5/6 and splits into 12/34 and
                                    ' 5/6. Each pair is then turned into map coordinates whose
                                    ' attempt flags are cleared and saved.
                                    Dim VersuchErb As String = Row("Befehl_erobert").ToString()
                                    VersuchErb = VersuchErb.Replace("E:", "")
                                    VersuchErb = VersuchErb.Replace("P:", "")
                                    VersuchErb = VersuchErb.Replace(" ", "")
                                    Dim Versuch As String() = VersuchErb.Split(";")
                                    For Each item As String In Versuch
                                        Dim werte As String() = item.Split("/")
                                        Dim gf As Integer
                                        Dim kf As Integer
                                        ' AndAlso stops at a non-numeric first part, so an empty
                                        ' entry, such as the one an empty column produces, is
                                        ' skipped before werte(1) is read.
                                        If Integer.TryParse(werte(0), gf) AndAlso Integer.TryParse(werte(1), kf) Then
                                            Dim giX As Integer
                                            Dim giY As Integer
                                            GFKFHelper.GetXY(gf, kf, giX, giY)
                                            Dim versucherbItem As Mapitem = m_mapHelper(giX, giY)
                                            If versucherbItem IsNot Nothing Then
                                                versucherbItem.VersuchtErobern = False
                                                versucherbItem.VeruschtPluendern = False
                                                m_mapHelper.saveIteminDS(versucherbItem, m_DS_Karte)
                                            End If
                                        End If
                                    Next
                                    Row("Befehl_erobert") = ""

                                Else
                                    ' Characters and wizards instead lose their teleport, magic
                                    ' and ban orders; their power points come from the undo item,
                                    ' and zero total points also clears the origin field.
                                    Row("Teleport_gf_von") = 0
                                    Row("Teleport_kf_von") = 0
                                    Row("Teleport_gf_nach") = 0
                                    Row("Teleport_kf_nach") = 0
                                    Row("Befehl_magie") = ""
                                    Row("Befehl_Teleport") = ""
                                    Row("Befehl_bannt") = ""
                                    Row("sonstiges") = ""
                                    Row("einheit") = ""
                                    Row("tp") = 0

                                    Row("GP_ges") = undoItem.GP_gesamt_nach_Undo
                                    Row("GP_akt") = undoItem.GP_nach_Undo

                                    If undoItem.GP_gesamt_nach_Undo = 0 Then
                                        Row("GF_von") = 0
                                        Row("KF_von") = 0
                                    End If
                                End If

                                ' Ends any open edit on the matching grid row at grid, binding
                                ' source and row-view level, so nothing stays pending on the row
                                ' before it is written.
                                Dim grid As DataGridView = getInstance().UnitGrids.GetGridByTableName(tablename)
                                For Each gridrow As DataGridViewRow In grid.Rows
                                    If gridrow.IsNewRow Then Continue For
                                    If CInt(gridrow.Cells("nummer").Value) = undoItem.Nummer Then
                                        Dim gridrowview As DataRowView = gridrow.DataBoundItem

                                        grid.EndEdit()
                                        Dim bindingsrc As BindingSource = TryCast(grid.DataSource, BindingSource)
                                        bindingsrc.EndEdit()
                                        gridrowview.EndEdit()
                                        Exit For
                                    End If
                                Next

                                ' Forces an otherwise unchanged row to be written; ds.Update runs
                                ' once per reset row, not once after the loop.
                                If Row.RowState = DataRowState.Unchanged Then Row.SetModified()
                                ds.Update()
                            End If
                        Next
                    Next

                    ' After all rows are written, the own-unit counters on every map field are
                    ' zeroed before initEigeneUnits and drawmap run, so counts from before the
                    ' undo are not kept.
                    RefreshAll()
                    For Each Mi As Mapitem In maphelper.Fields.Values
                        Mi.schiffe_eigen = 0
                        Mi.schiffe_eigen_bewegt = 0
                        Mi.Schiffe_eigenmK = 0                'eigene Schiffe mit Krieger
                        Mi.Schiffe_eigenmR = 0                'eigene Schiffe mit Reiter
                        Mi.Schiffe_eigenmKuR = 0                'eigene Schiffe mit Krieger/Reiter
                        Mi.Krieger_eigen = 0
                        Mi.reiter_eigen = 0
                        Mi.zauberer_eigen_bewegt = 0
                        Mi.char_eigen_bewegt = 0
                        Mi.zauberer_eigen = 0
                        Mi.char_eigen = 0
                        Mi.Kreatur_eigen = 0
                    Next
                    initEigeneUnits()
                    drawmap()
                    resetZugmaskierung()
                    Me.m_map.Refresh()
                    ' The first listed unit is reloaded from its table so its view shows the
                    ' undone values; the first character is only cleared and re-added as the same
                    ' object.
                    Dim unititem1 As unititem = getInstance.UnitHelper.list.FirstOrDefault()
                    If unititem1 IsNot Nothing Then
                        getInstance.UnitHelper.clearList()
                        Dim tn As String = DBConnection.getTablename(unititem1.nummer)
                        unititem1 = UnitHelper.getUnit(tn, unititem1.nummer)
                        UnitHelper.additem(unititem1)
                    End If

                    Dim charitem1 As charitem = getInstance.CharHelper.list.FirstOrDefault()
                    If charitem1 IsNot Nothing Then
                        getInstance.CharHelper.clearList()
                        getInstance.CharHelper.additem(charitem1)
                    End If
                End If
            End Using
        End If
        Me.m_map.Refresh()
    End Sub

    ''' <summary>
    ''' Collects the unit with this number plus every unit whose link columns mention it, directly
    ''' or through other collected units. The shared visited set stops cycles: two units naming each
    ''' other in fusmit are each queried once.
    ''' </summary>
    Private Function GetUnitUndoList(ByVal nummer As Integer) As List(Of UndoItem)
        Dim visitedNummers As New HashSet(Of Integer)()
        Dim result As New List(Of UndoItem)()
        AddUnitUndoItemsRecursive(nummer, visitedNummers, result)
        Return result
    End Function
    ''' <summary>
    ''' Marks the number visited before querying, so a reference back to it ends the recursion. It
    ''' then adds the unit's own rows that are not yet present by Nummer and searches for units
    ''' referring to each of them.
    ''' </summary>
    Private Sub AddUnitUndoItemsRecursive(ByVal nummer As Integer, ByVal visited As HashSet(Of Integer), ByVal result As List(Of UndoItem))
        If visited.Contains(nummer) Then Return
        visited.Add(nummer)

        Dim tablename As String = GetTablename(nummer)
        ' GetTablename picks the table from the number range, and the number is formatted directly
        ' into the SQL text.
        Dim sql As String = String.Format("Select * from {0} where Nummer = {1}", tablename, nummer)

        Dim directItems As List(Of UndoItem) = GetUnitUndoList(tablename, sql, nummer)
        For Each item As UndoItem In directItems
            If Not ContainsUndoItem(result, item.Nummer) Then
                result.Add(item)
            End If
        Next

        For Each item As UndoItem In directItems
            AddReferencingUnitsRecursive(item.Nummer, visited, result)
        Next
    End Sub
    ''' <summary>
    ''' Builds one LIKE pattern '%n%' that matches the number anywhere in the column text, so 101
    ''' also matches a value containing 1012. Krieger, Reiter and Schiffe are searched in their
    ''' merge, split, fleet and move columns, and Zauberer in their teleport order and Einheit.
    ''' </summary>
    Private Sub AddReferencingUnitsRecursive(ByVal nummer As Integer, ByVal visited As HashSet(Of Integer), ByVal result As List(Of UndoItem))
        Dim pattern As String = String.Format("'{0}{1}{2}'", "%", nummer, "%")

        '// Untereinheit-Beziehungen, da nach transfer neue Einheiten entstehen
        Dim sqlwhere As String = String.Format("(fusmit like {0} OR spaltetab like {1} OR auf_Flotte like {2} Or Befehl_bew like {3})", pattern, pattern, pattern, pattern)

        '// Krieger
        Dim kriegerSql As String = String.Format("Select * from Krieger where {0}", sqlwhere)
        AddMatchingUnits("Krieger", kriegerSql, visited, result, nummer)

        '// Reiter
        Dim reiterSql As String = String.Format("Select * from Reiter where {0}", sqlwhere)
        AddMatchingUnits("Reiter", reiterSql, visited, result, nummer)

        '// Schiffe
        Dim schiffeSql As String = String.Format("Select * from Schiffe where {0}", sqlwhere)
        AddMatchingUnits("Schiffe", schiffeSql, visited, result, nummer)

        '// Zauberer
        Dim zauberSql As String = String.Format("Select * from Zauberer where befehl_Teleport like {0} OR Einheit like {1}", pattern, pattern)
        AddMatchingUnits("Zauberer", zauberSql, visited, result, nummer)
    End Sub
    ''' <summary>
    ''' Adds each unit the query returns and recurses into any not yet visited, which loads its own
    ''' rows and its referrers. ContainsUndoItem keeps the result free of duplicate numbers across
    ''' both paths, and the referenced number is passed on as referenz.
    ''' </summary>
    Private Sub AddMatchingUnits(ByVal table As String, ByVal sql As String, ByVal visited As HashSet(Of Integer), ByVal result As List(Of UndoItem), ByVal referenz As Integer)
        For Each item As UndoItem In GetUnitUndoList(table, sql, referenz)
            If Not ContainsUndoItem(result, item.Nummer) Then
                result.Add(item)
            End If
            If Not visited.Contains(item.Nummer) Then
                AddUnitUndoItemsRecursive(item.Nummer, visited, result)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Linear search by Nummer, so each candidate check costs time proportional to the size of the
    ''' result list.
    ''' </summary>
    Private Shared Function ContainsUndoItem(ByVal list As List(Of UndoItem), ByVal nummer As Integer) As Boolean
        For Each item As UndoItem In list
            If item.Nummer = nummer Then Return True
        Next
        Return False
    End Function

    ''' <summary>
    ''' Returns the first #-separated order in the column that contains referenz as a substring,
    ''' with its # restored: for #a101#b202 and referenz 202 the parts are empty, a101 and b202,
    ''' giving #b202. An empty column or no match gives an empty string.
    ''' </summary>
    Private Function getBefehl(ByVal row As DataRow, ByVal index As String, ByVal referenz As Integer) As String
        Dim allbefehle As String = row(index).ToString()
        If String.IsNullOrEmpty(allbefehle) Then Return ""
        Dim split As String() = allbefehle.Split(New String() {"#"}, StringSplitOptions.None)
        For Each str As String In split
            If str.Contains(referenz.ToString()) Then Return "#" & str
        Next
        Return ""
    End Function

End Class
