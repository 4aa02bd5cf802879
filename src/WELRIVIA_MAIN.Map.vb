' Handles the map side of the main form: loading and drawing the map, matching units to the ships
' they ride on, turning a mouse click into a hex field for the info panel, and moving the unit or
' character at index 0 of its helper one step in a compass direction. A click goes through
' MapItemFromPoint, which also stores m_actual_x/m_actual_y, then fills the panel and, on a right
' click, a popup built from FI_getOwnUnits and enemy reconnaissance entries. Both move routines
' read fields from the m_mapHelper grid, price the step through Bewegung, apply the height, river
' and wall rules, save the item, adjust the per-field counters and redraw the two fields involved
' through m_drawingObject. Ship cargo is kept as '#'-separated unit numbers in the auf_flotte
' column of the Schiffe table, which the fleet fix routine writes and the unit listing and cargo
' counting read.
Imports Excel = Microsoft.Office.Interop.Excel
Imports ImageHelper
Imports GameficationAPI

Partial Public Class WELRIVIA_MAIN
    Inherits System.Windows.Forms.Form
#Region "Declaration"

#End Region

#Region "Laden"

    ''' <summary>
    ''' Brings each ship's auf_flotte list into line with the units that stand at this realm's fleet
    ''' reference position. In a first pass it corrects each unit's own aufFlotte value and collects
    ''' pairs. In a second pass it appends the missing "#number" tags to the matching ship rows. The
    ''' ship table is written back only when at least one tag was added.
    ''' </summary>
    Private Sub fixTruppenAnzeigeaufFlotten()

        Dim datliste As New List(Of Fleetfixitem)
        ' The realm's fleet reference number acts as the GF of units that are on board. A unit
        ' whose GF_von or GF_nach equals it counts as embarked.
        Dim fixFlotten As Integer() = {ReichHelper.getFlottenreferenznummer(ReichsName)}

        For Each unitArt As String In {"Krieger", "Reiter", "Kreaturen"}

            ' The values in the query are integers from the helper, formatted straight into the
            ' SQL. The same query runs once for each of the three unit tables named in the loop.
            Dim cmdStr As String = String.Format("Select nummer, KF_von,Kf_nach, GF_von, GF_nach, auf_Flotte from {0} where GF_nach = {1} OR GF_von = {2}", unitArt, fixFlotten(0), fixFlotten(0))

            Using unitDS As New Databoss(DBConnection.ReichConStr, unitArt, cmdStr)
                For Each untDaten As DataRow In unitDS.Table.Rows

                    Dim unitid As Integer = untDaten("nummer")
                    ' The KF value of these units is used as the ship number: KF_nach when the unit
                    ' moves onto a ship, else KF_von, so an unmoved unit with KF_nach 0 still yields
                    ' its ship. Example: KF_von 312, KF_nach 305 gives 305.
                    Dim unitPosition As Integer = If(CInt(untDaten("GF_nach")) = fixFlotten(0), CInt(untDaten("KF_nach")), CInt(untDaten("KF_von")))
                    Dim unitpositionString As String = untDaten("auf_Flotte").ToString

                    ' Units whose stored auf_Flotte text already equals the computed ship number
                    ' are not touched. Otherwise the unit item is loaded, corrected and saved at
                    ' once. A unit that UnitHelper cannot find is skipped but is still added to
                    ' the list below.
                    If unitpositionString <> unitPosition.ToString Then
                        Dim uint As WELRIVIA.NET.unititem = UnitHelper.getUnit(unitArt, unitid)
                        If Not uint Is Nothing Then
                            uint.aufFlotte = unitPosition.ToString
                            UnitHelper.saveToDS(uint)
                        End If
                    End If
                    ' Every queried unit is collected here, whether or not it needed a correction,
                    ' so that the second pass can add it to its ship if the tag is missing.
                    datliste.Add(New Fleetfixitem(unitPosition, unitid))

                Next
            End Using

        Next

        Dim unitCounter As Integer = 0
        For Each flttR As Fleetfixitem In datliste
            ' Builds the tag as '#' followed by the item's Fracht value. SetfixedFleet returns
            ' True only when it actually changed a row, so the counter counts new tags and not
            ' units.
            If SetfixedFleet(flttR.Fleetid, $"#{flttR.Fracht}") = True Then
                unitCounter += 1
            End If

        Next

        ' Ship rows that already listed all their cargo produce no database update.
        If unitCounter > 0 Then
            Me.UnitHelper.UnitDS.Update()

        End If
    End Sub

    ''' <summary>
    ''' Looks up the Schiffe row whose nummer equals FleetID and appends Beladung to its auf_flotte
    ''' text unless that text already contains it. Example: auf_flotte "#105" and Beladung "#107"
    ''' give "#105#107" and True. Calling again with "#107" returns False and changes nothing.
    ''' </summary>
    Private Function SetfixedFleet(ByVal FleetID As Integer, ByVal Beladung As String) As Boolean
        For Each flottenDR As DataRow In UnitHelper.UnitDS.Tables("Schiffe").Rows
            If FleetID = CInt(flottenDR("nummer")) Then
                Dim flottenString As String = flottenDR("auf_flotte").ToString
                ' The test is a plain substring search on the whole auf_flotte text, with no split
                ' into separate tags.
                If flottenString.Contains(Beladung) Then
                    Return False
                Else
                    flottenDR("auf_flotte") = flottenString & Beladung
                    Return True
                End If

            End If
        Next

        ' False is also returned when no ship row has this number, so the caller does not count
        ' the item.
        Return False
    End Function

    ''' <summary>
    ''' DoEvents lets the wait dialog repaint the new progress text before the blocking draw begins.
    ''' The progress step is advanced only after drawing has finished.
    ''' </summary>
    Private Sub loadmap()


        bitteWarten.ProgressText.Text = "lade Karte..."
        System.Windows.Forms.Application.DoEvents()

        drawmap()

        bitteWarten.SetzFortschritt()
    End Sub

    Private Sub drawmap()
        ' Reloads the Karte table on every call and stores it in m_DS_Karte. A new drawing object
        ' then paints the terrain and the GF lines from it, in that order.
        m_DS_Karte = DBConnection.getdata("Karte")
        Dim drawingObject As New drawing(m_map, m_DS_Karte, m_dbcon)
        drawingObject.draw_map()
        drawingObject.draw_GFLines()
    End Sub

#End Region
    ''' <summary>
    ''' Collects the names of every direction whose entry in ar is positive and adds them to
    ''' weiteres as one line that starts with typ. The array index is cast to Direction to get the
    ''' name. Example: ar = {0, 2, 0, 1, ...} adds the names for index 1 and 3, each followed by ",
    ''' ". When no entry is positive, weiteres is left unchanged.
    ''' </summary>
    Private Sub getBauwerkString(ar As Integer(), typ As String, ByRef weiteres As String)
        Dim tempweiteres As String = ""
        For i = 0 To ar.Length - 1
            If ar(i) > 0 Then
                tempweiteres = tempweiteres & DirectionConverter.GetName(CType(i, Direction)) & ", "
            End If
        Next

        If Not String.IsNullOrEmpty(tempweiteres) Then
            ' weiteres is passed ByRef, so successive calls for walls, bridges and roads pile up
            ' their lines in one string.
            weiteres = weiteres & typ & tempweiteres & vbCrLf
        End If

    End Sub
#Region "Map Helper"
    ''' <summary>
    ''' Handles a click on the map. It clears the previous selection, hit-tests the click and fills
    ''' the field info controls. Then it runs the on-the-fly map editor if that is enabled and, on a
    ''' right click, shows the unit popup. The popup steps are skipped when no field was hit or when
    ''' no mouse event arguments were passed.
    ''' </summary>
    Public Sub MyMapMouseClick(mapPoint As Point, e As System.Windows.Forms.MouseEventArgs) Handles m_map.MapMouseClick

        ' Runs before the hit test, so a click that hits no field still leaves no field marked as
        ' current.
        resetActualField()


        Dim Actual_Field As Mapitem = MapItemFromPoint(mapPoint.X, mapPoint.Y)

        Dim unitliste As List(Of String) = Nothing
        Dim Feindliste As List(Of String) = Nothing
        If Actual_Field IsNot Nothing Then

            actualfield = Actual_Field

            With Actual_Field
                ' Terrain codes outside 0 to 11 match no case and leave the previous terrain text
                ' in the label.
                Select Case Actual_Field.GelaendeTyp
                    Case 0
                        FI_gelaendetext.Text = "Das Nichts"
                    Case 1
                        FI_gelaendetext.Text = "Wasser"
                    Case 2
                        FI_gelaendetext.Text = "Hochland"
                    Case 3
                        FI_gelaendetext.Text = "Wald"
                    Case 4
                        FI_gelaendetext.Text = "Wüste"
                    Case 5
                        FI_gelaendetext.Text = "Sumpf"
                    Case 6
                        FI_gelaendetext.Text = "Bergland"
                    Case 7
                        FI_gelaendetext.Text = "Gebirge"
                    Case 8
                        FI_gelaendetext.Text = "Tiefsee"
                    Case 9
                        FI_gelaendetext.Text = "Tiefland"
                    Case 10
                        FI_gelaendetext.Text = "Auftauchpunkt"
                    Case 11
                        FI_gelaendetext.Text = "Tiefseeeinbahnpunkt"
                End Select

                Dim weiteres As String = ""

                getBauwerkString(Actual_Field.Wall, "Wälle: ", weiteres)

                getBauwerkString(Actual_Field.Bruecke, "Brücken: ", weiteres)

                getBauwerkString(Actual_Field.Strasse, "Strassen: ", weiteres)


                If Actual_Field.IsZD Then
                    weiteres = weiteres & "Ziel Zauberduell" & vbCrLf


                End If

                ' The six magic wall flags are checked in the fixed order NO, O, SO, NW, W, SW. A
                ' flag counts when its value is above 0. Example: only MagWand_O and MagWand_W set
                ' give the line "Mag. Wände: O, W, ".
                Dim tempstr As String = ""
                If Actual_Field.MagWand_NO > 0 Then
                    tempstr = tempstr & "NO, "
                End If
                If Actual_Field.MagWand_O > 0 Then
                    tempstr = tempstr & "O, "
                End If
                If Actual_Field.MagWand_SO > 0 Then
                    tempstr = tempstr & "SO, "
                End If
                If Actual_Field.MagWand_NW > 0 Then
                    tempstr = tempstr & "NW, "
                End If
                If Actual_Field.MagWand_W > 0 Then
                    tempstr = tempstr & "W, "
                End If
                If Actual_Field.MagWand_SW > 0 Then
                    tempstr = tempstr & "SW, "
                End If

                If Not String.IsNullOrEmpty(tempstr) Then
                    weiteres = weiteres & "Mag. Wände: " & tempstr & vbCrLf
                End If

                ' tempstr is reset so that the destroyed-wall line is built from the z-prefixed
                ' flags alone, in the same direction order.
                tempstr = ""
                If Actual_Field.zMagWand_NO > 0 Then
                    tempstr = tempstr & "NO, "
                End If
                If Actual_Field.zMagWand_O > 0 Then
                    tempstr = tempstr & "O, "
                End If
                If Actual_Field.zMagWand_SO > 0 Then
                    tempstr = tempstr & "SO, "
                End If
                If Actual_Field.zMagWand_NW > 0 Then
                    tempstr = tempstr & "NW, "
                End If
                If Actual_Field.zMagWand_W > 0 Then
                    tempstr = tempstr & "W, "
                End If
                If Actual_Field.zMagWand_SW > 0 Then
                    tempstr = tempstr & "SW, "
                End If

                If Not String.IsNullOrEmpty(tempstr) Then
                    weiteres = weiteres & "Zerst. Mag. Wände: " & tempstr & vbCrLf
                End If


                FI_Weiteres.Text = weiteres


                FI_einheiten.Items.Clear()

                FI_Reich.Text = ReichHelper.getReichsname(.Reich)
                FI_ruestort.Text = RuestortHelper.getRuestortname(.Ruestort)
                FI_ruestortname.Text = .Bauwerknamen

                ' The own-unit list is always built, because the right-click popup needs it. It is
                ' shown in the list box, together with the enemy entries, only when
                ' m_showminiselect is True. Otherwise Feindliste stays Nothing.
                unitliste = FI_getOwnUnits(.gf, .kf)
                If m_showminiselect = True Then
                    For Each unit As String In unitliste
                        ' Entries use ';' as the field separator, for example
                        ' "105;Reich;Krieger;". It is replaced by ", " for display only, and the
                        ' list itself keeps the raw format for the popup.
                        Me.FI_einheiten.Items.Add(unit.Replace(";", ", "))

                    Next
                    Feindliste = Feindaufklaerung.getFeldInfos(.gf, .kf)

                    For Each unit As String In Feindliste


                        Me.FI_einheiten.Items.Add(unit.Replace(";", ", "))

                    Next

                End If

                Me.FI_pos.Text = .gf & " / " & .kf
                Me.FI_pic.Image = Actual_Field.GetPicture()

                ' Marks the new field as current and opens the mini view at the clicked map point.
                ' Both run only after the panel has been filled.
                setActualField()
                showmini(mapPoint)

            End With

        End If
        m_map.Refresh()
        ' The editor step runs even when the click hit no field. It loads the editor once, tracked
        ' by KartenEditorIsInitialize, reloads its base data on every click and saves either only
        ' the realm value or the full item, as ChangeMapOnFlyonlyReich selects.
        If ChangeMapOnFly = True Then


            If KartenEditorIsInitialize = False Then
                loadKarteneditor()
                KartenEditorIsInitialize = True
            End If

            LoadKartenEditorBase()

            If ChangeMapOnFlyonlyReich = True Then

                saveKarteneditorItemReichonly()

            Else

                saveKarteneditorItem()

            End If
        End If

        ' Or evaluates both sides, but neither side dereferences anything, so this is a plain null
        ' check. A call without mouse arguments ends here, after the panel and the editor were
        ' handled.
        If Actual_Field Is Nothing Or e Is Nothing Then
            Exit Sub
        End If

        If e.Button = System.Windows.Forms.MouseButtons.Right Then

            ' With SLFlag set, the enemy entries are merged into the popup list, and the popup
            ' later shows full entry texts instead of bare unit numbers.
            If SLFlag = True Then
                unitliste.AddRange(Feindliste)
            End If

            If unitliste.Count > 0 Then
                ShowPopupFromList(unitliste, e.Location)


            End If

        End If
    End Sub

    Private Sub OnListItemSelected(text As String)
        SelectUnit(text)


    End Sub

    ''' <summary>
    ''' Builds a context menu with one item for each list entry. Clicking an item passes that item's
    ''' text on to SelectUnit.
    ''' </summary>
    Private Sub ShowPopupFromList(lst As List(Of String), location As Point)
        ' Den ContextMenuStrip erstellen
        Dim cm As New ContextMenuStrip()

        For Each item In lst

            ' Without SLFlag only the part before the first ';' is kept. For "105;Reich;Krieger;"
            ' that is "105". itemtext is declared inside the loop, so each click handler's lambda
            ' captures its own value and not the last one.
            Dim itemtext As String = If(Me.SLFlag = True, item, item.ToString.Split(";")(0))
            ' ToolstripMenuItem erstellen
            Dim menuitem As New ToolStripMenuItem(itemtext.ToString)

            ' Click Event setzen
            AddHandler menuitem.Click, Sub(sender, args) OnListItemSelected(itemtext)

            ' Item dem Context Menü hinzufügen
            cm.Items.Add(menuitem)
        Next


        ' Popup Anzeigen
        cm.Show(location)

    End Sub

    ''' <summary>
    ''' liefert alle einheiten aus einem Feld, mit der Spielernummer und Einheittyp
    ''' </summary>
    ''' <param name="gf">GF</param>
    ''' <param name="kf">KF</param>
    ''' <returns>Einheitenliste im Format "einheiten Nummer ; Ownernummer ; Einheittyp"</returns>
    ''' <remarks></remarks>
    Private Function FI_getOwnUnits(ByVal gf As Integer, ByVal kf As Integer) As List(Of String)
        ' The first addString value is overwritten in each pass of the table loop. Every entry
        ' ends in ';' after the table name, so splitting on ';' yields the number, the realm name
        ' and the table name.
        Dim unitListe As New List(Of String)
        Dim addString As String = String.Format(";{0};", ReichsName)
        For Each tab As DataTable In m_unitDS.AllTables()
            Dim isSchiff As Boolean = tab.TableName = "Schiffe"
            ' Cargo entries found on a ship are tagged with "Schiffe" as their table name too,
            ' because they share the ship table's addString.
            addString = String.Format(";{0};{1};", ReichsName, tab.TableName)
            For Each dr As DataRow In tab.Rows
                Dim gf_von As Integer = CInt(dr("gf_von"))
                Dim kf_von As Integer = CInt(dr("kf_von"))
                Dim gf_nach As Integer = CInt(dr("gf_nach"))
                Dim kf_nach As Integer = CInt(dr("kf_nach"))
                Dim found As Boolean = False
                ' A gf_nach of 0 means the unit has not been given a move yet, so its position is
                ' read from the von columns. Otherwise the nach columns apply. Example: von 12/5
                ' with nach 0/0 matches field 12/5 only.
                If gf_nach = 0 Then
                    found = (gf_von = gf AndAlso kf_von = kf)
                Else
                    found = (gf_nach = gf AndAlso kf_nach = kf)
                End If
                If found Then
                    Dim nummer As String = dr("nummer").ToString
                    unitListe.Add(nummer & addString)
                    If isSchiff Then
                        Dim aufFlotte As String = dr("auf_flotte").ToString
                        If aufFlotte.Length > 0 Then
                            ' auf_flotte holds '#'-prefixed numbers. "#105#107" splits into "",
                            ' "105" and "107". The length test drops the empty first segment, and
                            ' also any segment shorter than three characters.
                            Dim flottenunits As String() = aufFlotte.Split("#"c)
                            For Each unitflotte As String In flottenunits
                                If unitflotte.Length > 2 Then

                                    unitListe.Add(unitflotte & addString)
                                End If
                            Next

                        End If
                    End If
                End If
            Next
        Next
        ' Characters use two separate tests. An unmoved character, with gf_nach 0, is matched on
        ' its von position. Any character is also matched when its nach position equals the field.
        ' A single row can therefore be added twice only when gf and gf_nach are both 0.
        For Each tab As DataTable In m_charDS.AllTables()
            addString = ";" & ReichsName & ";" & tab.TableName & ";"
            For Each dr As DataRow In tab.Rows
                If CInt(dr("gf_nach")) = 0 Then
                    'noch nicht bewegt. alle kommandanten etc. stehen in gf_von kf_von
                    If CInt(dr("gf_von")) = gf AndAlso CInt(dr("kf_von")) = kf Then
                        unitListe.Add(CStr(dr("nummer")) & addString)
                    End If
                End If
                If CInt(dr("gf_nach")) = gf AndAlso CInt(dr("kf_nach")) = kf Then
                    'hierbleiber oder char der bewegt wurde muss auch angezeigt werden
                    unitListe.Add(CStr(dr("nummer")) & addString)
                End If
            Next
        Next


        Return unitListe
    End Function
#End Region

    ''' <summary>
    ''' Finds the hex field that contains a pixel position by scanning rows 0 to 93 and columns 1 to
    ''' 99 of m_mapHelper. It returns the first field in scan order whose circle of radius 32.5,
    ''' centred at fx+27.5/fy+31.5, contains the point. Nothing is returned when no circle contains
    ''' it.
    ''' </summary>
    Public Function MapItemFromPoint(px As Long, py As Long) As Mapitem
        Dim y As Integer
        For y = 0 To 93

            Dim x As Integer
            For x = 1 To 99

                ' In even rows the scan stops before column 99, so those rows test columns 1 to 98
                ' only.
                If ((y And 1) = 0) And ((x = 99)) Then Exit For

                With m_mapHelper(x, y)

                    ' This is the Euclidean distance to the field centre. Example: px 100 and py
                    ' 80 against fx 70 and fy 50 give the centre 97.5/81.5. The distance is √(2.5²
                    ' + 1.5²) ≈ 2.92, which is below 32.5, so the field is a hit.
                    If ((Math.Pow((Math.Pow(CDbl(px) - (CDbl(.fx) + 27.5), 2.0) + Math.Pow(CDbl(py) - (.fy + 31.5), 2.0)), 0.5) < 32.5)) Then

                        ' The grid indices of the hit are stored in form fields as a side effect,
                        ' before the field is returned.
                        m_actual_x = x

                        m_actual_y = y
                        Return m_mapHelper(x, y)
                    End If

                End With

            Next x

        Next y
        Return Nothing
    End Function

    ''' <summary>
    ''' Moves the unit at index 0 of UnitHelper one field in himmelsrichtung. himmelsrichtung_rev is
    ''' the side of the target field that faces back toward the source. The step is priced and the
    ''' height, river and wall rules are checked, with the result shown in zug_info. On success the
    ''' method records conquest or plunder orders, stores the new BP, height counter and position,
    ''' and moves the unit between the field counters. unit_kf starts from unit.HS and sums the
    ''' height and river penalties of this step.
    ''' </summary>
    Public Sub bewegeUnit(ByVal himmelsrichtung As String, ByVal himmelsrichtung_rev As String)
        Dim unit As New unititem
        Dim bp_start As Integer = 0
        Dim unit_kf As Integer = 0

        Dim istTeleportbewegung As Boolean = False
        unit = UnitHelper.getitem(0)
        bp_start = unit.BP
        Dim bp_vorher As Integer = unit.BP
        unit_kf = unit.HS

        ' A GF above 9000, in the nach columns or in von while nach is still 0, means the unit is
        ' embarked. It is refused before any map lookup.
        If unit.GF_nach > 9000 Or (unit.GF_nach = 0 And unit.GF_von > 9000) Then
            MsgBox("Diese Einheit ist eingeschifft, bitte ausschiffen !", MsgBoxStyle.OkOnly, "Das Wasser weint:")
            Exit Sub
        End If
        Dim gf_ziel As Integer
        Dim kf_ziel As Integer
        Dim ziel_gf As Integer
        Dim ziel_kf As Integer

        ' The current position is the nach pair if a move is already planned, else the von pair.
        ' GetXY turns it into grid indices for m_mapHelper.
        If unit.GF_nach = 0 Then
            GFKFHelper.GetXY(unit.GF_von, unit.KF_von, gf_ziel, kf_ziel)
        Else
            GFKFHelper.GetXY(unit.GF_nach, unit.KF_nach, gf_ziel, kf_ziel)
        End If

        Dim ziel_feld As New Mapitem
        Dim quell_feld As New Mapitem

        ' From here on gf_ziel/kf_ziel keep the source grid indices, and ziel_gf/ziel_kf are moved
        ' by GetField to the neighbouring target field.
        ziel_gf = gf_ziel
        ziel_kf = kf_ziel

        Dim Kostenzug As Boolean = False
        Dim Zugok As Boolean = False

        Bewegung.GetField(himmelsrichtung, ziel_gf, ziel_kf)

        ziel_feld = m_mapHelper(ziel_gf, ziel_kf)
        quell_feld = m_mapHelper(gf_ziel, kf_ziel)

        Dim wegerechtItem As New Reichitem
        Dim bp_gelaende As Integer = 0
        Dim hs_gelaende As Integer = 0
        Dim kosten_hoehenstufen As Integer = 0
        Dim wegerechtokay As Boolean = False

        ' Stepping onto an Auftauchpunkt field opens the Teleportpunkte dialog. The chosen point
        ' replaces the target, and all later checks run against that field.
        If ziel_feld.GelaendeTyp = 10 Then

            Dim x As Integer = ziel_feld.X
            Dim y As Integer = ziel_feld.Y

            Dim TeleportMenu As Teleportpunkte = New Teleportpunkte(x, y)

            TeleportMenu.ShowDialog()

            ' The dialog reports its choice through TeleportpunktX/TeleportpunktY. 0/0 is treated
            ' as a cancel and ends the move without changes.
            If TeleportpunktX = 0 And TeleportpunktY = 0 Then
                Exit Sub
            End If
            istTeleportbewegung = True
            ziel_feld = m_mapHelper(TeleportpunktX, TeleportpunktY)

            ziel_gf = ziel_feld.X
            ziel_kf = ziel_feld.Y



        End If

        ' On Wasser, the right-of-way flag is reused to say whether the water counts as coastal
        ' for this unit. Only numbers in 301–399 and 501–699 are checked, so every other unit is
        ' priced as if the water were not coastal.
        If ziel_feld.GelaendeTyp = 1 Then

            Dim istKüstengewässer As Boolean = False

            If unit.nummer > 300 And unit.nummer < 400 Then
                istKüstengewässer = bew_check_kuestengewaesser(gf_ziel, kf_ziel)

            End If

            If unit.nummer > 500 And unit.nummer < 700 Then
                istKüstengewässer = bew_check_kuestengewaesser(gf_ziel, kf_ziel)

            End If

            wegerechtokay = istKüstengewässer
            Bewegung.GetBPHS(ziel_feld.GelaendeTyp, wegerechtokay, ziel_feld(himmelsrichtung_rev) > 1, bp_gelaende, hs_gelaende)
        Else

            ' On land, the right of way comes from the relation record between the field owner's
            ' realm and this realm. If there is no such record, GetBPHS is not called and the
            ' terrain cost stays 0.
            Dim wegerrechtReichName As String = GetInstance().ReichHelper.getReichsname(ziel_feld.Reich)
            wegerechtItem = GetInstance().ReichHelper.getitemByReferenz(wegerrechtReichName, GetInstance().ReichsName)
            If Not wegerechtItem Is Nothing Then
                If wegerechtItem.Wegerecht > 0 Then
                    wegerechtokay = True

                End If
                Bewegung.GetBPHS(ziel_feld.GelaendeTyp, wegerechtokay, ziel_feld(himmelsrichtung_rev) > 1, bp_gelaende, hs_gelaende)

                ' A teleport step onto land costs a flat 20 BP, whatever GetBPHS returned. On a
                ' water target this override does not apply.
                If istTeleportbewegung = True Then
                    bp_gelaende = 20
                End If


            End If
        End If
        ' This comes before the height check, so a step the unit cannot pay for is refused even
        ' when it would also fail other rules.
        If bp_gelaende > unit.BP Then
            zug_info.Text = "Einheit hat nicht genug Bewegungspunkte"
            Exit Sub
        End If

        ' The difference in height levels between source and target terrain. A difference of -1, 0
        ' or +1 is allowed. Anything wider sets the counter to 99 and refuses the move.
        kosten_hoehenstufen = Bewegung.GetHS(quell_feld.GelaendeTyp) - Bewegung.GetHS(ziel_feld.GelaendeTyp)

        ' A height change adds 1 when the target side has a road value above 1, else 2. Example:
        ' HS 0 and one unroaded change give 2, which still passes. A second such step gives 4, and
        ' the later "Not unit_kf > 2" test then blocks the move.
        If kosten_hoehenstufen = 0 Then
        Else
            If kosten_hoehenstufen >= -1 And kosten_hoehenstufen <= 1 Then
                If ziel_feld(himmelsrichtung_rev) > 1 Then
                    unit_kf = unit_kf + 1
                Else
                    unit_kf = unit_kf + 2
                End If
            Else
                unit_kf = 99
                zug_info.Text = "> 1 Höhenstufe"
                Exit Sub
            End If
        End If
        ' A river on the facing side of the target with no bridge at the source blocks the step
        ' unless the unit still has its full BP. In that case the river is crossed and the height
        ' counter is raised below instead.
        If ziel_feld.Fluss(himmelsrichtung_rev) = 1 And quell_feld.Bruecke(himmelsrichtung) = 0 _
            And Not unit.BP = unit.BP_Max Then
            unit_kf = unit_kf + 3
            zug_info.Text = "Fluss im Weg"
            Exit Sub
        End If


        ' A river on the source's own side without a bridge adds 2 to the counter only when the
        ' move starts with full BP.
        If quell_feld.Fluss(himmelsrichtung) = 1 And quell_feld.Bruecke(himmelsrichtung) = 0 Then
            If bp_vorher = unit.BP_Max Then unit_kf = unit_kf + 2
        End If

        ' A wall above level 1 on the facing side blocks the step unless the unit has full BP or
        ' holds the right of way.
        If ziel_feld.Wall(himmelsrichtung_rev) > 1 And Not unit.BP = unit.BP_Max And Not wegerechtokay = True Then
            unit_kf = unit_kf + 3
            zug_info.Text = "Wall im Weg"
            Exit Sub
        End If

        ' The four branches are mutually exclusive and together cover both right-of-way states and
        ' road values of 0 and above. Since cost was already checked, the step passes whenever the
        ' counter is at most 2. Only the no-right-of-way, no-road branch marks it as Kostenzug.
        If Not unit_kf > 2 Then

            If unit.BP >= bp_gelaende And wegerechtokay = False And ziel_feld(himmelsrichtung_rev) = 0 Then
                zug_info.Text = "Zug OK"
                bp_vorher = bp_vorher - bp_gelaende
                Zugok = True
                Kostenzug = True
            End If

            If unit.BP >= bp_gelaende And wegerechtokay = True And ziel_feld(himmelsrichtung_rev) = 0 Then
                bp_vorher = bp_vorher - bp_gelaende
                Zugok = True
                zug_info.Text = "Zug OK"

            End If

            If unit.BP >= bp_gelaende And wegerechtokay = False And ziel_feld(himmelsrichtung_rev) > 0 Then
                bp_vorher = bp_vorher - bp_gelaende
                Zugok = True
                zug_info.Text = "Zug OK"


            End If

            If unit.BP >= bp_gelaende And wegerechtokay = True And ziel_feld(himmelsrichtung_rev) > 0 Then
                bp_vorher = bp_vorher - bp_gelaende
                Zugok = True
                zug_info.Text = "Zug OK"

            End If

            ' This is reached for a wall above level 1 only with full BP, because of the earlier
            ' block. Crossing it without the right of way uses up all BP and counts as Kostenzug.
            If Not ziel_feld.Wall(himmelsrichtung_rev) <= 1 And wegerechtokay = False Then

                bp_vorher = 0
                Kostenzug = True
            End If
        End If

        If Zugok = True Then
            ' Steps onto Wasser, Tiefsee, Auftauchpunkt or Tiefseeeinbahnpunkt fields never record
            ' a conquest or plunder order.
            If ziel_feld.GelaendeTyp = 1 _
            Or ziel_feld.GelaendeTyp = 8 _
            Or ziel_feld.GelaendeTyp = 10 _
            Or ziel_feld.GelaendeTyp = 11 _
            Then

            Else


                ' Auferobermodus chooses between the prefixes "E:" and "P:". Example: target 12/5
                ' appends "E:12/5;" to befehl_erobert and sets the field's conquest flag.
                If Kostenzug = True Then
                    If Auferobermodus = True Then
                        unit.befehl_erobert = unit.befehl_erobert & "E:" & ziel_feld.gf & "/" & ziel_feld.kf & ";"
                        ziel_feld.VersuchtErobern = True
                    Else
                        unit.befehl_erobert = unit.befehl_erobert & "P:" & ziel_feld.gf & "/" & ziel_feld.kf & ";"
                        ziel_feld.VeruschtPluendern = True
                    End If
                End If
            End If

            ' The new height counter, the remaining BP and the position are written to the item
            ' before it is saved. The counter changes below depend on this save having been done.
            unit.HS = unit_kf

            unit.BP = bp_vorher

            Bewegung.SetGFKFinUNIT(unit, ziel_feld.gf, ziel_feld.kf)

            UnitHelper.saveToDS(unit)

            Dim nummer As Integer = unit.nummer
            Dim quellfeld As New Mapitem
            Dim zielfeld As New Mapitem
            ' These look up the same source and target grid entries as quell_feld and ziel_feld.
            ' For a teleport, the target is the chosen teleport field.
            quellfeld = m_mapHelper(gf_ziel, kf_ziel)
            zielfeld = m_mapHelper(ziel_gf, ziel_kf)
            If nummer > 100 And nummer < 200 Then
                'Krieger
                quellfeld.Krieger_eigen = quellfeld.Krieger_eigen - 1
                zielfeld.Krieger_eigen = zielfeld.Krieger_eigen + 1
            ElseIf nummer > 200 And nummer < 300 Then
                quellfeld.reiter_eigen = quellfeld.reiter_eigen - 1
                zielfeld.reiter_eigen = zielfeld.reiter_eigen + 1
            ElseIf nummer > 300 And nummer < 400 Then
                ' A ship that started this move with full BP is taken off the unmoved counter,
                ' otherwise off the moved one. On the target it always counts as moved.
                If bp_start = unit.BP_Max Then 'schiff steht noch
                    quellfeld.schiffe_eigen = quellfeld.schiffe_eigen - 1
                Else 'schiff bewegte sich schon
                    quellfeld.schiffe_eigen_bewegt = quellfeld.schiffe_eigen_bewegt - 1
                End If
                zielfeld.schiffe_eigen_bewegt = zielfeld.schiffe_eigen_bewegt + 1

                Dim hast_krieger As Boolean = False
                Dim hat_reiter As Boolean = False

                ' Only aufFlotte text longer than three characters is inspected for cargo. The
                ' matching loaded-ship counter is then moved from source to target, and an empty
                ' ship changes none of them.
                If unit.aufFlotte.ToString.Length > 3 Then

                    checkBeladung(unit.aufFlotte, hast_krieger, hat_reiter)
                End If

                If hast_krieger = True And hat_reiter = True Then
                    quellfeld.Schiffe_eigenmKuR -= 1
                    zielfeld.Schiffe_eigenmKuR += 1

                ElseIf hast_krieger = True And hat_reiter = False Then
                    quellfeld.Schiffe_eigenmK -= 1
                    zielfeld.Schiffe_eigenmK += 1

                ElseIf hast_krieger = False And hat_reiter = True Then
                    quellfeld.Schiffe_eigenmR -= 1
                    zielfeld.Schiffe_eigenmR += 1

                End If
            ElseIf nummer > 400 And nummer < 500 Then
                quellfeld.Kreatur_eigen = quellfeld.Kreatur_eigen - 1
                zielfeld.Kreatur_eigen = zielfeld.Kreatur_eigen + 1
            ElseIf nummer > 500 And nummer < 600 Then
                quellfeld.zauberer_eigen = quellfeld.zauberer_eigen - 1
                zielfeld.zauberer_eigen = zielfeld.zauberer_eigen + 1
            ElseIf nummer > 600 And nummer < 700 Then
                quellfeld.char_eigen = quellfeld.char_eigen - 1
                zielfeld.char_eigen = zielfeld.char_eigen + 1
            End If
            ' Both affected fields are redrawn, the move marker is set and the whole view is
            ' refreshed, in that order.
            m_drawingObject.UpdateMapItem(quellfeld)
            m_drawingObject.UpdateMapItem(zielfeld)

            Zugmarkierung(unit)

            RefreshAll()
        End If

    End Sub

    ''' <summary>
    ''' Moves the character at index 0 of CharHelper one field in himmelsrichtung. The step follows
    ''' the same height, river and wall rules as bewegeUnit, with GetBPHSChars pricing it and road
    ''' values from Anzahl_Wege_Himmelsrichtungen. With Teleportmodus set, it instead spends one TP
    ''' and jumps to the neighbouring field, skipping every terrain check.
    ''' </summary>
    Public Sub bewegeChar(ByVal himmelsrichtung As String, ByVal himmelsrichtung_rev As String)

        Dim [char] As New charitem
        Dim bp_vorher As Integer = 0
        Dim istTeleportbewegung As Boolean = False
        Dim hoehenstufen As Integer = 0
        [char] = CharHelper.getitem(0)
        bp_vorher = [char].bp
        Dim bp_start As Integer = [char].bp
        Dim tp As Integer = [char].tp
        hoehenstufen = [char].hoehenstufen

        Dim gf_ziel As Integer
        Dim kf_ziel As Integer
        Dim ziel_gf As Integer
        Dim ziel_kf As Integer

        If [char].gf_nach = 0 Then
            GFKFHelper.GetXY([char].gf_von, [char].kf_von, gf_ziel, kf_ziel)
        Else
            GFKFHelper.GetXY([char].gf_nach, [char].kf_nach, gf_ziel, kf_ziel)
        End If

        Dim ziel_feld As New Mapitem
        Dim quell_feld As New Mapitem

        ziel_gf = gf_ziel
        ziel_kf = kf_ziel

        Dim Kostenzug As Boolean = False
        Dim Zugok As Boolean = False


        Bewegung.GetField(himmelsrichtung, ziel_gf, ziel_kf)

        ziel_feld = m_mapHelper(ziel_gf, ziel_kf)
        quell_feld = m_mapHelper(gf_ziel, kf_ziel)

        Dim wegerechtItem As New Reichitem
        Dim bp_gelaende As Integer = 0
        Dim hs_gelaende As Integer = 0
        Dim kosten_hoehenstufen As Integer = 0


        Dim wegerechtokay As Boolean = False


        ' Characters numbered 601–699 always leave teleport mode here, and the form-level flag
        ' stays cleared after the move.
        If [char].nummer > 600 And [char].nummer < 700 Then
            Teleportmodus = False

        End If

        ' Every check in this block is skipped in teleport mode, so Zugok stays False there and
        ' only the TP branch below can move the character.
        If Teleportmodus = False Then

            If ziel_feld.GelaendeTyp = 10 Then

                Dim x As Integer = ziel_feld.X
                Dim y As Integer = ziel_feld.Y

                Dim TeleportMenu As Teleportpunkte = New Teleportpunkte(x, y)

                TeleportMenu.ShowDialog()

                If TeleportpunktX = 0 And TeleportpunktY = 0 Then
                    Exit Sub
                End If
                istTeleportbewegung = True
                ziel_feld = m_mapHelper(TeleportpunktX, TeleportpunktY)

                ziel_gf = ziel_feld.X
                ziel_kf = ziel_feld.Y



            End If

            If ziel_feld.GelaendeTyp = 1 Then
                Dim istKüstengewässer As Boolean = False
                If [char].nummer > 300 And [char].nummer < 400 Then
                    istKüstengewässer = bew_check_kuestengewaesser(gf_ziel, kf_ziel)

                End If

                If [char].nummer > 500 And [char].nummer < 700 Then
                    istKüstengewässer = bew_check_kuestengewaesser(gf_ziel, kf_ziel)

                End If

                wegerechtokay = istKüstengewässer
                Bewegung.GetBPHSChars(ziel_feld.GelaendeTyp, wegerechtokay, ziel_feld(himmelsrichtung_rev) > 1, bp_gelaende, hs_gelaende)

            Else

                Dim wegerrechtReichName As String = GetInstance().ReichHelper.getReichsname(ziel_feld.Reich)

                ' The first relation record that matches both realm names decides the right of way
                ' and the price. If no record matches, bp_gelaende stays 0.
                For Each wegerechtItem In GetInstance().ReichHelper.List

                    If wegerechtItem.Reichsname = wegerrechtReichName And wegerechtItem.Referenzreich = GetInstance().ReichsName Then

                        If wegerechtItem.Wegerecht > 0 Then
                            wegerechtokay = True

                        End If

                        Bewegung.GetBPHSChars(ziel_feld.GelaendeTyp, wegerechtokay, ziel_feld(himmelsrichtung_rev) > 1, bp_gelaende, hs_gelaende)

                        If istTeleportbewegung = True Then
                            bp_gelaende = 20
                        End If


                        Exit For
                    End If
                Next

            End If
            ' As in bewegeUnit, the cost check comes before the height, river and wall rules.
            If bp_gelaende > [char].bp Then
                zug_info.Text = "Einheit hat nicht genug Bewegungspunkte übrig"
                Exit Sub
            End If

            kosten_hoehenstufen = Bewegung.GetHS(quell_feld.GelaendeTyp) - Bewegung.GetHS(ziel_feld.GelaendeTyp)

            If kosten_hoehenstufen = 0 Then
            Else
                If kosten_hoehenstufen >= -1 And kosten_hoehenstufen <= 1 Then
                    If ziel_feld(himmelsrichtung_rev) > 1 Then
                        hoehenstufen = hoehenstufen + 1
                    Else
                        hoehenstufen = hoehenstufen + 2
                    End If
                Else
                    hoehenstufen = 99
                    zug_info.Text = "> 1 Höhenstufe"
                    Exit Sub
                End If
            End If
            If ziel_feld.Fluss(himmelsrichtung_rev) = 1 And quell_feld.Bruecke(himmelsrichtung) = 0 _
                    And Not [char].bp = [char].bp_max Then
                hoehenstufen = hoehenstufen + 3
                zug_info.Text = "Fluss im Weg"
                Exit Sub
            End If

            If quell_feld.Fluss(himmelsrichtung) = 1 And quell_feld.Bruecke(himmelsrichtung) = 0 Then
                If bp_vorher = [char].bp_max Then hoehenstufen = hoehenstufen + 2
            End If

            If ziel_feld.Wall(himmelsrichtung_rev) > 1 And Not [char].bp = [char].bp_max And Not wegerechtokay = True Then
                hoehenstufen = hoehenstufen + 3
                zug_info.Text = "Wall im Weg"
                Exit Sub
            End If

            If Not hoehenstufen > 2 Then
                ' Road presence on the facing side is read through Anzahl_Wege_Himmelsrichtungen
                ' here, while bewegeUnit uses the field's default indexer.
                If [char].bp >= bp_gelaende _
                        And wegerechtokay = False _
                        And ziel_feld.Anzahl_Wege_Himmelsrichtungen(himmelsrichtung_rev) = 0 Then

                    zug_info.Text = "Zug OK"
                    bp_vorher = bp_vorher - bp_gelaende
                    Zugok = True
                End If
                If [char].bp >= bp_gelaende _
                  And wegerechtokay = True _
                  And ziel_feld.Anzahl_Wege_Himmelsrichtungen(himmelsrichtung_rev) = 0 Then

                    bp_vorher = bp_vorher - bp_gelaende
                    Zugok = True

                    zug_info.Text = "Zug OK"
                End If

                If [char].bp >= bp_gelaende _
                        And wegerechtokay = False _
                        And ziel_feld.Anzahl_Wege_Himmelsrichtungen(himmelsrichtung_rev) > 0 Then

                    bp_vorher = bp_vorher - bp_gelaende
                    Zugok = True
                    zug_info.Text = "Zug OK"

                End If

                If [char].bp >= bp_gelaende _
                        And wegerechtokay = True _
                        And ziel_feld.Anzahl_Wege_Himmelsrichtungen(himmelsrichtung_rev) > 0 Then

                    bp_vorher = bp_vorher - bp_gelaende
                    Zugok = True
                    zug_info.Text = "Zug OK"

                End If

                If Not ziel_feld.Wall(himmelsrichtung_rev) <= 1 And wegerechtokay = False Then

                    bp_vorher = 0
                    Kostenzug = True
                End If

            End If
        End If
        ' A teleport is allowed only while tp is below the limit that ZaubererHelper derives from
        ' gp_ges. Each teleport step adds 1 to tp.
        If Zugok = True Or Teleportmodus = True Then
            If Teleportmodus = True Then
                If Not [char].tp < ZaubererHelper.getTP([char].gp_ges) Then
                    zug_info.Text = "Einheit hat nicht genug TP"
                    Exit Sub
                End If

                [char].tp = [char].tp + 1
                ' teleport_gf_von 0 means no teleport origin has been recorded yet, so a chain of
                ' teleports keeps its first origin and updates only the destination.
                If [char].teleport_gf_von = 0 Then
                    [char].teleport_gf_von = quell_feld.gf
                    [char].teleport_kf_von = quell_feld.kf
                End If
                [char].teleport_kf_nach = ziel_feld.kf
                [char].teleport_gf_nach = ziel_feld.gf
                [char].gf_nach = ziel_feld.gf
                [char].kf_nach = ziel_feld.kf

            End If

            ' BP, the height counter and the position go through SetGFKFinChar only for a normal
            ' step. A teleport sets gf_nach/kf_nach directly and leaves BP unchanged.
            If Zugok = True Then
                [char].hoehenstufen = hoehenstufen
                [char].bp = bp_vorher
                Bewegung.SetGFKFinChar([char], ziel_feld.gf, ziel_feld.kf)

            End If
            ' Saved for both a normal step and a teleport, before the field counters are moved.
            CharHelper.saveToDS([char])

            Dim nummer As Integer = [char].nummer
            Dim quellfeld As New Mapitem
            Dim zielfeld As New Mapitem
            quellfeld = m_mapHelper(gf_ziel, kf_ziel)
            zielfeld = m_mapHelper(ziel_gf, ziel_kf)
            If nummer > 100 And nummer < 200 Then
                'Krieger
                quellfeld.Krieger_eigen = quellfeld.Krieger_eigen - 1
                zielfeld.Krieger_eigen = zielfeld.Krieger_eigen + 1
            ElseIf nummer > 200 And nummer < 300 Then
                quellfeld.reiter_eigen = quellfeld.reiter_eigen - 1
                zielfeld.reiter_eigen = zielfeld.reiter_eigen + 1
            ElseIf nummer > 300 And nummer < 400 Then
                quellfeld.schiffe_eigen = quellfeld.schiffe_eigen - 1
                zielfeld.schiffe_eigen = zielfeld.schiffe_eigen + 1
            ElseIf nummer > 400 And nummer < 500 Then
                quellfeld.Kreatur_eigen = quellfeld.Kreatur_eigen - 1
                zielfeld.Kreatur_eigen = zielfeld.Kreatur_eigen + 1
            ElseIf nummer > 500 And nummer < 600 Then
                ' A wizard counts as unmoved on the source only while it has full BP and no
                ' teleport used yet. Otherwise the moved counter is lowered. On the target it
                ' always counts as moved.
                If bp_start = [char].bp_max And tp = 0 Then
                    quellfeld.zauberer_eigen = quellfeld.zauberer_eigen - 1
                Else
                    quellfeld.zauberer_eigen_bewegt = quellfeld.zauberer_eigen_bewegt - 1
                End If
                zielfeld.zauberer_eigen_bewegt = zielfeld.zauberer_eigen_bewegt + 1
            ElseIf nummer > 600 And nummer < 700 Then
                If bp_start = [char].bp_max Then
                    quellfeld.char_eigen = quellfeld.char_eigen - 1
                Else
                    quellfeld.char_eigen_bewegt = quellfeld.char_eigen_bewegt - 1
                End If
                zielfeld.char_eigen_bewegt = zielfeld.char_eigen_bewegt + 1
            End If
            m_drawingObject.UpdateMapItem(quellfeld)
            m_drawingObject.UpdateMapItem(zielfeld)

            ZugmarkierungChar([char])
            RefreshAll()
        End If
    End Sub
End Class
