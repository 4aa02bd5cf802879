' Builds temporary database tables and map overlay flags from the order text stored with
' characters and units, and manages the movement-path highlight and the current-field marker on
' the main form's map. The table routines share one pattern. They empty a table through m_dbcon
' and bind a helper to it via DBConnection.getdata. They parse order strings into items saved
' through that helper. They then re-read the helper's list and set flags on the Mapitem found at
' each item's x/y before passing it to a drawing object. The path highlight keeps its fields in
' m_ZugMarkierungen so the next call can restore them first. The field marker relies on
' m_actual_x, m_actual_y and m_Isset_activefield so jumpTo can clear the old mark before scrolling
' and drawing the new one.
Imports Ionic


Partial Public Class WELRIVIA_MAIN
    Inherits System.Windows.Forms.Form

#Region "Datenbank"
    ''' <summary>
    ''' Rebuilds the magischeWaende, zmagischeWaende and tmp_ZD tables from the befehl_magie column
    ''' of every table in m_charDS, then flags the matching map fields and refreshes the map once at
    ''' the end. Each table is emptied before getdata and getlist, so its helper starts from an
    ''' empty list and only the entries parsed here are present.
    ''' </summary>
    Private Sub initTempWaende()


        bitteWarten.ProgressText.Text = "setze mag. Waende..."
        ' Lets the wait dialog repaint its new progress text before the long parsing loop blocks
        ' the UI thread.
        Application.DoEvents()
        m_dbcon.deleteTableinDB("magischeWaende")
        Dim dsMagWand As New temp_magischeWandHelper
        dsMagWand.DS = DBConnection.getdata("magischeWaende")
        dsMagWand.getlist()

        m_dbcon.deleteTableinDB("zmagischeWaende")
        Dim dsZMagWand As New temp_zmagischeWandHelper
        dsZMagWand.DS = DBConnection.getdata("zmagischeWaende")
        dsZMagWand.getlist()

        m_dbcon.deleteTableinDB("tmp_ZD")
        Dim dsZD As New temp_ZDHelper
        dsZD.DS = DBConnection.getdata("tmp_ZD")
        dsZD.getlist()

        For Each dt As DataTable In m_charDS.AllTables
            For Each datar As DataRow In dt.Rows
                ' Values of two characters or fewer are skipped; longer values may hold several
                ' entries separated by "#".
                If datar.Item("befehl_magie").ToString.Length > 2 Then

                    Dim tempstring() As String = datar.Item("befehl_magie").ToString.Split("#")
                    For Each untertempstring As String In tempstring


                        Dim magwand As New tempitem_magWand
                        Dim zmagwand As New tempitem_magWand
                        Dim ZD As New tempitem_ZAction
                        ' Entries shorter than three characters fall into this empty branch and
                        ' are ignored; each other entry is dispatched on its first two characters.
                        If untertempstring.Length < 3 Then
                        ElseIf Mid(untertempstring, 1, 2) = "EW" Then
                            ' The GF/KF pair is taken from character 4 and stops six characters
                            ' before the end, so the entry must end in exactly six characters
                            ' after the KF value. For example "EW 12/34,10,NO" (14 chars) gives
                            ' Mid(s, 4, 5) = "12/34", which yields GF 12 and KF 34.
                            Dim tempstring1 As String = Mid(untertempstring, 4, untertempstring.Length - 9)
                            Dim temparray1() As String = tempstring1.Split("/")
                            ' Everything after the three-character prefix, split on commas; the
                            ' third part is the direction, e.g. "12/34,10,NO" gives "NO".
                            Dim tempstring3 As String = Mid(untertempstring, 4, untertempstring.Length - 3)
                            Dim temparray2() As String = tempstring3.Split(",")
                            magwand.GF = CType(temparray1(0), Integer)
                            magwand.kf = CType(temparray1(1), Integer)
                            magwand.nummer = CType(datar.Item("nummer"), Integer)
                            magwand.Richtung = temparray2(2)
                            ' The first record is keyed by GF/KF/direction at the field named in
                            ' the order.
                            magwand.gfkf = Mid(untertempstring, 4, untertempstring.Length - 9) & "/" & magwand.Richtung
                            GFKFHelper.GetXY(magwand.GF, magwand.kf, magwand.x, magwand.y)
                            dsMagWand.saveToDS(magwand)
                            ' The same item is then moved to the field GetField returns for that
                            ' direction and saved again with Himmelsrichtung_Reverse applied to
                            ' Richtung, so the later marking loop flags both fields.
                            Bewegung.GetField(temparray2(2), magwand.x, magwand.y)
                            GFKFHelper.GetGFKF(magwand.x, magwand.y, magwand.GF, magwand.kf)
                            Bewegung.Himmelsrichtung_Reverse(magwand.Richtung)
                            magwand.gfkf = magwand.GF & "/" & magwand.kf & "/" & magwand.Richtung
                            dsMagWand.saveToDS(magwand)
                        ElseIf Mid(untertempstring, 1, 2) = "ZW" Then
                            ' Parsed with the same offsets as the EW branch, so the same
                            ' six-character tail is required.
                            Dim tempstring1 As String = Mid(untertempstring, 4, untertempstring.Length - 9)
                            Dim temparray1() As String = tempstring1.Split("/")
                            Dim tempstring3 As String = Mid(untertempstring, 4, untertempstring.Length - 3)
                            Dim temparray2() As String = tempstring3.Split(",")
                            zmagwand.GF = CType(temparray1(0), Integer)
                            zmagwand.kf = CType(temparray1(1), Integer)
                            zmagwand.nummer = CType(datar.Item("nummer"), Integer)
                            zmagwand.Richtung = temparray2(2)
                            zmagwand.gfkf = Mid(untertempstring, 3, untertempstring.Length - 9) & "/" & zmagwand.Richtung
                            GFKFHelper.GetXY(zmagwand.GF, zmagwand.kf, zmagwand.x, zmagwand.y)
                            dsZMagWand.saveToDS(zmagwand)


                            Bewegung.GetField(temparray2(2), zmagwand.x, zmagwand.y)
                            GFKFHelper.GetGFKF(zmagwand.x, zmagwand.y, zmagwand.GF, zmagwand.kf)
                            ' Unlike the EW branch, this second key holds only GF/KF and is built
                            ' before Richtung is reversed.
                            zmagwand.gfkf = zmagwand.GF & "/" & zmagwand.kf
                            Bewegung.Himmelsrichtung_Reverse(zmagwand.Richtung)
                            dsZMagWand.saveToDS(zmagwand)
                        ElseIf Mid(untertempstring, 1, 2) = "ZD" Then
                            ' After the three-character prefix the text is split on "/"; the first
                            ' two parts become GF and KF. The key appends the row's nummer, so "ZD
                            ' 12/34" on row 7 gives "12/34/7".
                            Dim tempstring1 As String = Mid(untertempstring, 4, untertempstring.Length - 3)
                            Dim temparray1() As String = tempstring1.Split("/")
                            ZD.GFKFNummer = Mid(untertempstring, 4, untertempstring.Length - 3) & "/" & CType(datar.Item("nummer"), Integer)
                            ZD.GF = temparray1(0)
                            ZD.KF = temparray1(1)
                            ZD.RP = 0
                            ZD.nummer = datar.Item("nummer")
                            GFKFHelper.GetXY(ZD.GF, ZD.KF, ZD.X, ZD.Y)
                            dsZD.saveToDS(ZD)
                        End If
                    Next
                End If
            Next
        Next
        Dim magwand2 As New tempitem_magWand
        Dim zmagwand2 As New tempitem_magWand
        Dim ZD2 As New tempitem_ZAction
        ' Lists are re-read so the marking loops below see every row saved during parsing.
        dsZMagWand.getlist()
        dsMagWand.getlist()
        dsZD.getlist()
        For Each magwand2 In dsMagWand.list
            Dim mapfeld As Mapitem = m_mapHelper(magwand2.x, magwand2.y)
            ' Only these six direction codes set a wall flag; any other Richtung leaves the
            ' field's flags unchanged, but it is still passed to UpdateMapItem.
            Select Case magwand2.Richtung
                Case "NO"
                    mapfeld.MagWand_NO = 1
                Case "NW"
                    mapfeld.MagWand_NW = 1
                Case "W"
                    mapfeld.MagWand_W = 1
                Case "SW"
                    mapfeld.MagWand_SW = 1
                Case "SO"
                    mapfeld.MagWand_SO = 1
                Case "O"
                    mapfeld.MagWand_O = 1
            End Select
            m_drawingObject.UpdateMapItem(mapfeld)
        Next
        For Each zmagwand2 In dsZMagWand.list
            Dim mapfeld As Mapitem = m_mapHelper(zmagwand2.x, zmagwand2.y)
            Select Case zmagwand2.Richtung
                Case "NO"
                    mapfeld.zMagWand_NO = 1
                Case "NW"
                    mapfeld.zMagWand_NW = 1
                Case "W"
                    mapfeld.zMagWand_W = 1
                Case "SW"
                    mapfeld.zMagWand_SW = 1
                Case "SO"
                    mapfeld.zMagWand_SO = 1
                Case "O"
                    mapfeld.zMagWand_O = 1
            End Select
            m_drawingObject.UpdateMapItem(mapfeld)
        Next
        For Each ZD2 In dsZD.list
            Dim mapfeld As Mapitem = m_mapHelper(ZD2.X, ZD2.Y)
            ' Items whose x/y has no Mapitem in m_mapHelper are skipped.
            If mapfeld IsNot Nothing Then
                mapfeld.IsZD = True
                m_drawingObject.UpdateMapItem(mapfeld)
            End If
        Next
        ' A single refresh after all fields are updated avoids a repaint for each item.
        m_map.Refresh()
    End Sub

    ''' <summary>
    ''' Rebuilds tmp_FK from the Befehl_ang column of every table in m_unitDS and sets IsFernkampf
    ''' on each referenced field. Unlike the wall routine, it does not refresh m_map itself.
    ''' </summary>
    Private Sub initTempFernkampf()

        bitteWarten.ProgressText.Text = "set Fernkampf..."
        Application.DoEvents()
        m_dbcon.deleteTableinDB("tmp_FK")
        Dim dsfernkampf As New temp_FKHelper
        dsfernkampf.DS = DBConnection.getdata("tmp_FK")
        dsfernkampf.getlist()

        For Each dt As DataTable In m_unitDS.AllTables
            ' The Try wraps each table. A parse error shows a message and abandons that table's
            ' remaining rows, and the loop then continues with the next table.
            Try
                For Each datar As DataRow In dt.Rows
                    If datar.Item("Befehl_ang").ToString.Length > 2 Then

                        Dim tempstring As String = datar.Item("Befehl_ang").ToString()
                        ' These replacements turn "K#" and the "#1KF"/"#2KF" markers into ";" so
                        ' that "#" separates entries and ";" separates parts within one. For
                        ' example "AK#12/34#1KF" becomes "A;12/34;1KF", which gives a single entry
                        ' whose second part is "12/34".
                        tempstring = tempstring.Replace("K#", ";")
                        tempstring = tempstring.Replace("#1KF", ";1KF")
                        tempstring = tempstring.Replace("#2KF", ";2KF")
                        Dim tempstringarray() As String = tempstring.ToString.Split("#")
                        For Each untertempstring As String In tempstringarray
                            Dim FK As New tempitem_FK
                            If untertempstring.Length < 3 Then
                            Else
                                Dim tempstringarray2() As String = untertempstring.Split(";")
                                ' An entry without ";" or without "/" in its second part raises an
                                ' index error here, which reaches the message box below.
                                Dim tempstringarray3() As String = tempstringarray2(1).Split("/")
                                FK.GF = tempstringarray3(0)
                                FK.kf = tempstringarray3(1)
                                ' The key is GF/KF/nummer, e.g. "12/34/7".
                                FK.gfkf = tempstringarray3(0) & "/" & tempstringarray3(1) & "/" & CStr(datar.Item("nummer"))
                                FK.nummer = datar.Item("nummer")
                                If IsDBNull(datar.Item("befehl_ang")) Then
                                    FK.Action = ""
                                Else
                                    ' Action receives the whole Befehl_ang text of the row, not
                                    ' just the current entry.
                                    FK.Action = datar.Item("befehl_ang")
                                End If
                                GFKFHelper.GetXY(FK.GF, FK.kf, FK.x, FK.y)
                                dsfernkampf.saveToDS(FK)
                            End If
                        Next

                    End If


                Next
            Catch ex As Exception
                MessageBox.Show("Fehler bei der Verarbeitung der Angriffsbefehle." & vbNewLine & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        Next
        ' The list is re-read so the loop below covers every saved row before fields are flagged.
        dsfernkampf.getlist()
        For Each item As tempitem_FK In dsfernkampf.list
            Dim mapfeld As New Mapitem
            mapfeld = m_mapHelper(item.x, item.y)
            mapfeld.IsFernkampf = True
            m_drawingObject.UpdateMapItem(mapfeld)
        Next

    End Sub

    ''' <summary>
    ''' Fills tmp_uZD with one row for each pair of a Zauberer row with gf_nach &gt; 0 and a
    ''' Feindaufklaerung entry of another realm, numbered 501 to 599, that stands on the wizard's
    ''' destination field or on one of the six fields around it. Rows are written only if at least
    ''' one was added.
    ''' </summary>
    Private Sub initTempUZD()

        m_dbcon.deleteTableinDB("tmp_uZD")
        ' Using disposes the Databoss after the rows are written.
        Using DS As Databoss = DBConnection.getdata("tmp_uZD")

            Dim item As New feindaufklaerungitem
            Dim i As Integer = 0
            Dim x0 As Integer
            Dim y0 As Integer
            Dim x As Integer
            Dim y As Integer
            Dim xnw As Integer
            Dim XNO As Integer
            Dim xno_r As Integer

            Dim yno_r As Integer

            Dim xo As Integer
            Dim yo_r As Integer
            Dim xsw As Integer
            Dim ysw_r As Integer
            Dim xso As Integer
            Dim yso_r As Integer
            Dim xw As Integer
            Dim yw_r As Integer

            Dim temprow As DataRow

            For Each charrow As DataRow In m_charDS.Tables("Zauberer").Rows
                If CType(charrow.Item("gf_nach"), Integer) > 0 Then
                    'create area of lookup
                    GFKFHelper.GetXY(CType(charrow.Item("GF_nach"), Integer), CType(charrow.Item("KF_nach"), Integer), x0, y0)
                    ' The centre is kept in x/y and restored before each direction, so every
                    ' neighbour is computed from the centre rather than from the previous
                    ' neighbour.
                    x = x0
                    y = y0
                    Bewegung.GetField("NW", x0, y0)
                    ' The NW neighbour's GF/KF is held in xnw and yno_r; the match test below
                    ' pairs them the same way.
                    GFKFHelper.GetGFKF(x0, y0, xnw, yno_r)
                    x0 = x
                    y0 = y
                    Bewegung.GetField("NO", x0, y0)
                    GFKFHelper.GetGFKF(x0, y0, XNO, xno_r)
                    x0 = x
                    y0 = y
                    Bewegung.GetField("O", x0, y0)
                    GFKFHelper.GetGFKF(x0, y0, xo, yo_r)
                    x0 = x
                    y0 = y
                    Bewegung.GetField("SO", x0, y0)
                    GFKFHelper.GetGFKF(x0, y0, xso, yso_r)
                    x0 = x
                    y0 = y
                    Bewegung.GetField("SW", x0, y0)
                    GFKFHelper.GetGFKF(x0, y0, xsw, ysw_r)
                    x0 = x
                    y0 = y
                    Bewegung.GetField("W", x0, y0)
                    GFKFHelper.GetGFKF(x0, y0, xw, yw_r)
                    For Each item In Feindaufklaerung.list()
                        'uZD
                        If item.nummer > 500 And item.nummer < 600 And item.reich <> ReichsName Then
                            ' Uses Or, so all seven field comparisons are evaluated. A match on
                            ' the centre or any neighbour adds one row per enemy entry.
                            If (CInt(charrow.Item("GF_nach")) = item.gf AndAlso CInt(charrow.Item("KF_nach")) = item.kf) Or (XNO = item.gf And xno_r = item.kf) Or (xnw = item.gf And yno_r = item.kf) Or (xw = item.gf And yw_r = item.kf) Or (xsw = item.gf And ysw_r = item.kf) Or (xso = item.gf And yso_r = item.kf) Or (xo = item.gf And yo_r = item.kf) Then
                                temprow = DS.Table.Rows.Add()
                                i += 1
                                ' The wizard's nummer follows KF with no separator. For example GF
                                ' 12, KF 34, wizard 7 and enemy 512 give "12/347/512".
                                temprow.Item("GFKFNummer") = CType(charrow.Item("GF_nach"), String) & "/" & CType(charrow.Item("KF_nach"), String) & CType(charrow.Item("nummer"), String) & "/" & CType(item.nummer, String)
                                temprow.Item("GF") = CType(charrow.Item("GF_nach"), Integer)
                                temprow.Item("KF") = CType(charrow.Item("KF_nach"), Integer)
                                ' x0/y0 still hold the last neighbour's coordinates, so the centre
                                ' is converted again for the row's x and y.
                                GFKFHelper.GetXY(CType(charrow.Item("GF_nach"), Integer), CType(charrow.Item("KF_nach"), Integer), x0, y0)
                                temprow.Item("x") = x0
                                temprow.Item("y") = y0
                                temprow.Item("Nummer") = charrow.Item("Nummer")
                                temprow.Item("f_nummer") = item.nummer
                                temprow.Item("f_reich") = item.reich

                            End If
                        End If

                    Next
                End If

            Next
            ' i counts added rows; Update is skipped when nothing matched.
            If i > 0 Then
                DS.Update()
            End If

        End Using

    End Sub
    Private Sub repairUnitDS()

    End Sub
#End Region

#Region "Zugmarkierungen"
    ''' <summary>
    ''' Collects the Mapitems of a unit's start field, its waypoint pairs x1/y1 to x19/y19 and its
    ''' destination, in that order, and passes them to setZugmaskierung. The waypoint values go to
    ''' GetXY in the GF/KF positions, the same as GF_von and GF_nach.
    ''' </summary>
    Public Sub Zugmarkierung(ByVal iui As unititem)
        Dim x As Integer
        Dim y As Integer
        ' Kopf
        Dim mapfeld As New Mapitem

        Dim mapitemlist As New List(Of Mapitem)
        mapitemlist.Clear()

        ' The start field is added only when GF_von is positive; a lookup that finds no Mapitem
        ' adds Nothing, which setZugmaskierung skips.
        If iui.GF_von > 0 Then
            GFKFHelper.GetXY(iui.GF_von, iui.KF_von, x, y)
            mapfeld = m_mapHelper(x, y)
            mapitemlist.Add(mapfeld)
        End If

        ' A waypoint is used only when its first value lies between 1 and 8999; zero or 9000 and
        ' above skip it.
        If iui.x1 > 0 And iui.x1 < 9000 Then
            GFKFHelper.GetXY(iui.x1, iui.y1, x, y)
            mapfeld = m_mapHelper(x, y)
            mapitemlist.Add(mapfeld)
        End If

        If iui.x2 > 0 And iui.x2 < 9000 Then
            GFKFHelper.GetXY(iui.x2, iui.y2, x, y)
            mapfeld = m_mapHelper(x, y)
            mapitemlist.Add(mapfeld)
        End If

        If iui.x3 > 0 And iui.x3 < 9000 Then
            GFKFHelper.GetXY(iui.x3, iui.y3, x, y)
            mapfeld = m_mapHelper(x, y)
            mapitemlist.Add(mapfeld)
        End If


        If iui.x4 > 0 And iui.x4 < 9000 Then
            GFKFHelper.GetXY(iui.x4, iui.y4, x, y)
            mapfeld = m_mapHelper(x, y)
            mapitemlist.Add(mapfeld)
        End If

        If iui.x5 > 0 And iui.x5 < 9000 Then
            GFKFHelper.GetXY(iui.x5, iui.y5, x, y)
            mapfeld = m_mapHelper(x, y)
            mapitemlist.Add(mapfeld)
        End If


        If iui.x6 > 0 And iui.x6 < 9000 Then
            GFKFHelper.GetXY(iui.x6, iui.y6, x, y)
            mapfeld = m_mapHelper(x, y)
            mapitemlist.Add(mapfeld)
        End If


        If iui.x7 > 0 And iui.x7 < 9000 Then
            GFKFHelper.GetXY(iui.x7, iui.y7, x, y)
            mapfeld = m_mapHelper(x, y)
            mapitemlist.Add(mapfeld)
        End If

        If iui.x8 > 0 And iui.x8 < 9000 Then
            GFKFHelper.GetXY(iui.x8, iui.y8, x, y)
            mapfeld = m_mapHelper(x, y)
            mapitemlist.Add(mapfeld)
        End If


        If iui.x9 > 0 And iui.x9 < 9000 Then
            GFKFHelper.GetXY(iui.x9, iui.y9, x, y)
            mapfeld = m_mapHelper(x, y)
            mapitemlist.Add(mapfeld)
        End If


        If iui.x10 > 0 And iui.x10 < 9000 Then
            GFKFHelper.GetXY(iui.x10, iui.y10, x, y)
            mapfeld = m_mapHelper(x, y)
            mapitemlist.Add(mapfeld)
        End If


        If iui.x11 > 0 And iui.x11 < 9000 Then
            GFKFHelper.GetXY(iui.x11, iui.y11, x, y)
            mapfeld = m_mapHelper(x, y)
            mapitemlist.Add(mapfeld)
        End If


        If iui.x12 > 0 And iui.x12 < 9000 Then
            GFKFHelper.GetXY(iui.x12, iui.y12, x, y)
            mapfeld = m_mapHelper(x, y)
            mapitemlist.Add(mapfeld)
        End If
        If iui.x13 > 0 And iui.x13 < 9000 Then
            GFKFHelper.GetXY(iui.x13, iui.y13, x, y)
            mapfeld = m_mapHelper(x, y)
            mapitemlist.Add(mapfeld)
        End If


        If iui.x14 > 0 And iui.x14 < 9000 Then
            GFKFHelper.GetXY(iui.x14, iui.y14, x, y)
            mapfeld = m_mapHelper(x, y)
            mapitemlist.Add(mapfeld)
        End If


        If iui.x15 > 0 And iui.x15 < 9000 Then
            GFKFHelper.GetXY(iui.x15, iui.y15, x, y)
            mapfeld = m_mapHelper(x, y)
            mapitemlist.Add(mapfeld)
        End If


        If iui.x16 > 0 And iui.x16 < 9000 Then
            GFKFHelper.GetXY(iui.x16, iui.y16, x, y)
            mapfeld = m_mapHelper(x, y)
            mapitemlist.Add(mapfeld)
        End If


        If iui.x17 > 0 And iui.x17 < 9000 Then
            GFKFHelper.GetXY(iui.x17, iui.y17, x, y)
            mapfeld = m_mapHelper(x, y)
            mapitemlist.Add(mapfeld)
        End If


        If iui.x18 > 0 And iui.x18 < 9000 Then
            GFKFHelper.GetXY(iui.x18, iui.y18, x, y)
            mapfeld = m_mapHelper(x, y)
            mapitemlist.Add(mapfeld)
        End If


        If iui.x19 > 0 And iui.x19 < 9000 Then
            GFKFHelper.GetXY(iui.x19, iui.y19, x, y)
            mapfeld = m_mapHelper(x, y)
            mapitemlist.Add(mapfeld)
        End If


        ' The destination is added last, after all waypoints.
        If iui.GF_nach > 0 Then
            GFKFHelper.GetXY(iui.GF_nach, iui.KF_nach, x, y)
            mapfeld = m_mapHelper(x, y)
            mapitemlist.Add(mapfeld)
        End If

        setZugmaskierung(mapitemlist)
    End Sub

    ''' <summary>
    ''' Same collection as Zugmarkierung for a charitem, with nine waypoint pairs and an upper bound
    ''' of 950 instead of 9000.
    ''' </summary>
    Public Sub ZugmarkierungChar(ByVal iui As charitem)
        Dim x As Integer
        Dim y As Integer
        ' Kopf
        Dim mapfeld As New Mapitem

        Dim mapitemlist As New List(Of Mapitem)
        mapitemlist.Clear()

        If iui.gf_von > 0 Then
            GFKFHelper.GetXY(iui.gf_von, iui.kf_von, x, y)
            mapfeld = m_mapHelper(x, y)
            mapitemlist.Add(mapfeld)
        End If

        ' Waypoints count only when their first value is 1 to 949.
        If iui.x1 > 0 And iui.x1 < 950 Then
            GFKFHelper.GetXY(iui.x1, iui.y1, x, y)
            mapfeld = m_mapHelper(x, y)
            mapitemlist.Add(mapfeld)
        End If

        If iui.x2 > 0 And iui.x2 < 950 Then
            GFKFHelper.GetXY(iui.x2, iui.y2, x, y)
            mapfeld = m_mapHelper(x, y)
            mapitemlist.Add(mapfeld)
        End If

        If iui.x3 > 0 And iui.x3 < 950 Then
            GFKFHelper.GetXY(iui.x3, iui.y3, x, y)
            mapfeld = m_mapHelper(x, y)
            mapitemlist.Add(mapfeld)
        End If


        If iui.x4 > 0 And iui.x4 < 950 Then
            GFKFHelper.GetXY(iui.x4, iui.y4, x, y)
            mapfeld = m_mapHelper(x, y)
            mapitemlist.Add(mapfeld)
        End If

        If iui.x5 > 0 And iui.x5 < 950 Then
            GFKFHelper.GetXY(iui.x5, iui.y5, x, y)
            mapfeld = m_mapHelper(x, y)
            mapitemlist.Add(mapfeld)
        End If


        If iui.x6 > 0 And iui.x6 < 950 Then
            GFKFHelper.GetXY(iui.x6, iui.y6, x, y)
            mapfeld = m_mapHelper(x, y)
            mapitemlist.Add(mapfeld)
        End If


        If iui.x7 > 0 And iui.x7 < 950 Then
            GFKFHelper.GetXY(iui.x7, iui.y7, x, y)
            mapfeld = m_mapHelper(x, y)
            mapitemlist.Add(mapfeld)
        End If

        If iui.x8 > 0 And iui.x8 < 950 Then
            GFKFHelper.GetXY(iui.x8, iui.y8, x, y)
            mapfeld = m_mapHelper(x, y)
            mapitemlist.Add(mapfeld)
        End If


        If iui.x9 > 0 And iui.x9 < 950 Then
            GFKFHelper.GetXY(iui.x9, iui.y9, x, y)
            mapfeld = m_mapHelper(x, y)
            mapitemlist.Add(mapfeld)
        End If
        If iui.gf_nach > 0 Then
            GFKFHelper.GetXY(iui.gf_nach, iui.kf_nach, x, y)
            mapfeld = m_mapHelper(x, y)
            mapitemlist.Add(mapfeld)
        End If
        setZugmaskierung(mapitemlist)
    End Sub

    ''' <summary>
    ''' Restores the previously highlighted fields, stores the new list in m_ZugMarkierungen, draws
    ''' the movement picture on each non-Nothing field and refreshes the map. The reset must come
    ''' before AddRange because it clears m_ZugMarkierungen; in the reverse order the new fields
    ''' would be discarded.
    ''' </summary>
    Private Sub setZugmaskierung(ByVal mis As List(Of Mapitem))
        resetZugmaskierung()
        m_ZugMarkierungen.AddRange(mis)
        Dim amount As Integer = mis.Count
        Dim i As Integer = 1
        Dim mapfeld As Mapitem
        If mis.Count <> 0 Then
            For Each mapfeld In mis
                If mapfeld IsNot Nothing Then
                    mapfeld.GetStatusMovementPicture()
                    m_drawingField.UpdateMapItem(mapfeld)
                    i = i + 1
                End If
            Next
        End If
        m_map.Refresh()
    End Sub
    ''' <summary>
    ''' Reverts every stored field to its plain status picture and empties m_ZugMarkierungen, so
    ''' calling it again does nothing.
    ''' </summary>
    Private Sub resetZugmaskierung()
        If m_ZugMarkierungen.Count <> 0 Then
            Dim mapfeld As Mapitem
            For Each mapfeld In m_ZugMarkierungen
                If mapfeld IsNot Nothing Then
                    mapfeld.ResetStatusMovementPicture()
                    m_drawingField.UpdateMapItem(mapfeld)
                End If
            Next

            m_ZugMarkierungen.Clear()
        End If

    End Sub
#End Region

#Region "jumpto"

    ''' <summary>
    ''' Draws the Feldmarke image at the top-left of the status picture of the field at
    ''' m_actual_x/m_actual_y and sets m_Isset_activefield so resetActualField knows a mark exists.
    ''' The field must exist in m_mapHelper, because the lookup is not checked here.
    ''' </summary>
    Private Sub setActualField()

        Dim g As Graphics
        Dim newmapitem As Mapitem
        newmapitem = m_mapHelper(m_actual_x, m_actual_y)
        g = Graphics.FromImage(newmapitem.GetStatusPicture)

        g.DrawImage(My.Resources.img_gebiete.Feldmarke, 0, 0)
        g.Dispose()
        m_drawingField.UpdateMapItem(newmapitem)
        m_Isset_activefield = True
    End Sub


    Private Sub resetActualField()

        ' Acts only while a mark is set. If the field is no longer found it exits with the flag
        ' still True.
        If m_Isset_activefield = True Then
            Dim g As Graphics
            Dim mapfeld As Mapitem
            mapfeld = m_mapHelper(m_actual_x, m_actual_y)
            If mapfeld Is Nothing Then
                Exit Sub
            Else
                mapfeld.ResetStatusPicture()
                g = Graphics.FromImage(mapfeld.GetStatusPicture)
                g.Dispose()
                m_drawingField.UpdateMapItem(mapfeld)
                m_Isset_activefield = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Moves the current-field marker to x/y and, when the map is visible, scrolls so the field is
    ''' centred. resetActualField runs before m_actual_x/m_actual_y are overwritten, since it reads
    ''' them to find the old field.
    ''' </summary>
    Public Sub jumpTo(ByVal x As Integer, ByVal y As Integer)
        Dim mapfeld As New Mapitem
        resetActualField()

        m_actual_x = x
        m_actual_y = y

        mapfeld = m_mapHelper(x, y)
        If GetInstance.m_map.Visible = True Then
            ' Position (0, 0) skips scrolling, but the marker is still drawn there.
            If x <> 0 OrElse y <> 0 Then
                ' Centres vertically. For example fy 400 at zoom 2 with a 600-pixel panel gives
                ' 800 - 300 = 500. A value outside the scroll bar range resets the scroll position
                ' to 0 instead of clamping.
                Dim newValue As Integer = mapfeld.fy * m_map.Zoomlevel - m_map.ParentPanel.Height / 2
                If newValue < m_map.ParentPanel.VerticalScroll.Minimum Then
                    m_map.ParentPanel.VerticalScroll.Value = 0
                ElseIf newValue > m_map.ParentPanel.VerticalScroll.Maximum Then
                    m_map.ParentPanel.VerticalScroll.Value = 0
                Else
                    m_map.ParentPanel.VerticalScroll.Value = newValue
                End If

                ' Same centring on the horizontal axis using fx and the panel width.
                newValue = CType(mapfeld.fx * m_map.Zoomlevel - m_map.ParentPanel.Width / 2, Integer)
                If newValue < m_map.ParentPanel.HorizontalScroll.Minimum Then
                    m_map.ParentPanel.HorizontalScroll.Value = 0
                ElseIf newValue > m_map.ParentPanel.HorizontalScroll.Maximum Then
                    m_map.ParentPanel.HorizontalScroll.Value = 0
                Else
                    m_map.ParentPanel.HorizontalScroll.Value = newValue
                End If
            End If
        End If
        setActualField()
        m_map.Refresh()
    End Sub
#End Region

#Region "textlayer"
    ''' <summary>
    ''' Restores the text-layer picture of every field in textlayerlist and redraws it. The list
    ''' itself is left unchanged.
    ''' </summary>
    Private Sub ResetLayer()
        For Each mapfeld As Mapitem In textlayerlist
            mapfeld.ResetTextLayerPicture()
            m_drawingTextLayer.UpdateMapItem(mapfeld)
        Next
    End Sub
#End Region


  End Class
