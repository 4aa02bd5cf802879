' Builds the main form's temporary game-state data before the map is shown. Foreign troop
' sightings are counted onto map fields, grouped by side. Scratch tables for conquest, plunder,
' banishment and collision checks are emptied and then refilled from the unit and character
' datasets. Each builder clears its DB table, binds a helper to the freshly read table, parses
' order columns into items, turns each GF/KF field into map X/Y with GetXY and saves the item
' through the helper. Map-marking steps then read the saved items back, flag the matching Mapitem
' and redraw it through m_drawingObject, while progress text and DoEvents keep the wait dialog
' responsive.
Imports WELRIVIA.NET.GFKFHelper
Imports System.Drawing.Drawing2D
Imports Ionic.Zip
Imports System.Data.OleDb
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Runtime.InteropServices

Partial Public Class WELRIVIA_MAIN
    Inherits System.Windows.Forms.Form

#Region "fields"

#End Region

    ''' <summary>
    ''' Counts every sighted foreign unit onto its field (gf/kf) under a counter name built from
    ''' unit type and side: _sl for Spielleitung, _feind or _freund by alliance state, and a
    ''' per-realm name for ships.
    ''' </summary>
    Private Sub initFreundFeind()

        ' Always True and only read in the ElseIf below, so that branch is simply the "allied"
        ' case.
        Dim fortfahren As Boolean = True

        bitteWarten.SetzFortschritt()
        bitteWarten.ProgressText.Text = "Importiere Freund/Feinddaten..."
        System.Windows.Forms.Application.DoEvents()
        Feindaufklaerung.feindaufklaerungsDS = DBConnection.getdata("Feindaufklaerung")

        ' When the import file is newer, the map troop counters, the table rows and its increment
        ' are all reset before readDat, and the dataset is fetched again so getlist below sees the
        ' reimported rows rather than the stale ones.
        If Feindaufklaerung.IsFileNewerFromDB Then
            m_dbcon.resetTrupeninMap()
            m_dbcon.deleteTableinDB("Feindaufklaerung")
            m_dbcon.resetTableinkrement("Feindaufklaerung")
            Feindaufklaerung.readDat()
            Feindaufklaerung.feindaufklaerungsDS = DBConnection.getdata("Feindaufklaerung")
        End If

        System.Threading.Thread.Sleep(2)
        System.Windows.Forms.Application.DoEvents()
        bitteWarten.SetzFortschritt()
        bitteWarten.ProgressText.Text = "lade Freund/Feinddaten..."
        Feindaufklaerung.getlist()

        Dim alliestate As Boolean
        ' Items of the player's own realm (ReichsName) are skipped entirely and never counted.
        For Each item In Feindaufklaerung.list
            If item.reich <> ReichsName Then
                ' Spielleitung units are counted regardless of alliance, and here Schiffsheer also
                ' gets its own _sl counter.
                If item.reich = "Spielleitung" Then
                    Select Case item.art
                        Case "Kriegerheer"
                            increaseUnitinMap("Krieger_sl", item.gf, item.kf, 1)
                        Case "Reiterheer"
                            increaseUnitinMap("Reiter_sl", item.gf, item.kf, 1)
                        Case "Schiffsheer"
                            increaseUnitinMap("Schiffe_sl", item.gf, item.kf, 1)
                        Case "Zauberer"
                            increaseUnitinMap("Zauberer_sl", item.gf, item.kf, 1)
                        Case "Character"
                            increaseUnitinMap("Char_sl", item.gf, item.kf, 1)
                        Case "Kreatur"
                            increaseUnitinMap("Kreatur_sl", item.gf, item.kf, 1)
                    End Select
                Else
                    alliestate = ReichHelper.checkAlliestate(item.reich)

                    ' Schiffsheer has no case in either alliance branch; foreign ships are counted
                    ' only by realm in the block after this one.
                    If alliestate = False Then
                        Select Case item.art
                            Case "Kriegerheer"
                                increaseUnitinMap("Krieger_feind", item.gf, item.kf, 1)
                            Case "Reiterheer"
                                increaseUnitinMap("Reiter_feind", item.gf, item.kf, 1)
                            Case "Zauberer"
                                increaseUnitinMap("Zauberer_feind", item.gf, item.kf, 1)
                            Case "Character"
                                increaseUnitinMap("Char_feind", item.gf, item.kf, 1)
                            Case "Kreatur"
                                increaseUnitinMap("Kreatur_feind", item.gf, item.kf, 1)
                        End Select
                    ElseIf alliestate = fortfahren Then
                        Select Case item.art
                            Case "Kriegerheer"
                                increaseUnitinMap("Krieger_freund", item.gf, item.kf, 1)
                            Case "Reiterheer"
                                increaseUnitinMap("Reiter_freund", item.gf, item.kf, 1)
                            Case "Zauberer"
                                increaseUnitinMap("Zauberer_freund", item.gf, item.kf, 1)
                            Case "Character"
                                increaseUnitinMap("Char_freund", item.gf, item.kf, 1)
                            Case "Kreatur"
                                increaseUnitinMap("Kreatur_freund", item.gf, item.kf, 1)
                        End Select
                    End If

                    ' Ship counters ignore friend/foe and use the owning realm instead; a realm
                    ' not matched by any case falls to Case Else.
                    If item.art = "Schiffsheer" Then
                        Select Case item.reich
                            Case m_reiche.Ohar
                                increaseUnitinMap("schiffe_ohar", item.gf, item.kf, 1)
                            Case m_reiche.Northeim
                                increaseUnitinMap("schiffe_northeim", item.gf, item.kf, 1)
                            Case m_reiche.Avallon
                                increaseUnitinMap("schiffe_avallon", item.gf, item.kf, 1)
                            Case m_reiche.VirVachhal
                                increaseUnitinMap("schiffe_virvachhal", item.gf, item.kf, 1)
                            Case m_reiche.Variedat
                                increaseUnitinMap("schiffe_variedat", item.gf, item.kf, 1)
                            Case m_reiche.Yaromo
                                increaseUnitinMap("schiffe_yaromo", item.gf, item.kf, 1)
                            Case m_reiche.Theostelos
                                increaseUnitinMap("schiffe_theostelos", item.gf, item.kf, 1)
                            Case m_reiche.Eoganachta
                                increaseUnitinMap("schiffe_eoganachta", item.gf, item.kf, 1)
                            Case m_reiche.Helborn
                                increaseUnitinMap("schiffe_helborn", item.gf, item.kf, 1)
                            Case m_reiche.Pirat
                                increaseUnitinMap("schiffe_pirat", item.gf, item.kf, 1)
                            Case Else
                                increaseUnitinMap("Schiffe_pirat", item.gf, item.kf, 1)
                        End Select
                    End If
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' Runs the temporary builders in a fixed order: territory status, walls, banishments, ranged
    ''' combat.
    ''' </summary>
    Private Sub initTempHelpers()
        initTempgebieteStatus()
        initTempWaende()
        initTempBannen()
        initTempFernkampf()
    End Sub

    ''' <summary>
    ''' Records every pairing of an own unit or character with a foreign sighting whose field lies
    ''' on its route (start, destination or any waypoint), one row per pairing in tmp_kollisionen.
    ''' </summary>
    Private Sub initTempKollisionen()
        bitteWarten.ProgressText.Text = "check Kollisionen..."
        Application.DoEvents()

        ' Emptying the table first means each run stores only the collisions of the current
        ' orders.
        m_dbcon.deleteTableinDB("tmp_kollisionen")

        Dim tmp_kolhelper As New temp_KollisionsHelper
        tmp_kolhelper.DS = DBConnection.getdata("tmp_kollisionen")
        tmp_kolhelper.getlist()

        ' Rebuilds the sighting list, because the loops below compare against
        ' Feindaufklaerung.list.
        Feindaufklaerung.getlist()

        Dim zahlIteriationen As Integer

        For Each tbl As DataTable In m_unitDS.AllTables
            ' Unit rows carry 19 waypoint column pairs, x1/y1 through x19/y19.
            zahlIteriationen = 19
            For Each zeile As DataRow In tbl.Rows
                For Each fikla As feindaufklaerungitem In Feindaufklaerung.list
                    If fikla.reich <> ReichsName Then
                        Dim Kollision As Boolean = False

                        ' A match on the start field counts as a collision just like the
                        ' destination or a waypoint.
                        If CInt(zeile("GF_von")) = fikla.gf AndAlso _
                           CInt(zeile("KF_von")) = fikla.kf Then
                            Kollision = True
                        End If

                        If CInt(zeile("GF_nach")) = fikla.gf AndAlso _
                           CInt(zeile("KF_nach")) = fikla.kf Then
                            Kollision = True
                        End If


                        ' Waypoint columns hold field coordinates, GF in x_i and KF in y_i. Exit
                        ' For stops at the first match, and because Kollision is a flag, a unit
                        ' that crosses the same sighting several times still yields one record.
                        For i As Integer = 1 To zahlIteriationen
                            If CInt(zeile("x" & CStr(i))) = fikla.gf AndAlso _
                                CInt(zeile("y" & CStr(i))) = fikla.kf Then
                                Kollision = True
                                Exit For
                            End If
                        Next

                        If Kollision = True Then
                            Dim kolitem As New tempitem_kollision
                            kolitem.gf = fikla.gf
                            kolitem.kf = fikla.kf
                            kolitem.kol_nummer = fikla.nummer
                            kolitem.kol_reich = fikla.reich
                            ' Key pairs own number and sighting number, e.g. unit 12 meeting
                            ' sighting 7 gives "12/7".
                            kolitem.IDstr = CStr(zeile("nummer")) & "/" & CStr(fikla.nummer)
                            kolitem.nummer = CInt(zeile("nummer"))

                            GetXY(fikla.gf, fikla.kf, kolitem.x, kolitem.y)

                            tmp_kolhelper.saveToDS(kolitem)

                        End If

                    End If
                Next
            Next
        Next

        For Each tbl As DataTable In m_charDS.AllTables
            ' Character rows carry only 9 waypoint column pairs, x1/y1 through x9/y9.
            zahlIteriationen = 9
            For Each zeile As DataRow In tbl.Rows
                For Each fikla As feindaufklaerungitem In Feindaufklaerung.list
                    If fikla.reich <> ReichsName Then
                        Dim Kollision As Boolean = False

                        If CInt(zeile("GF_von")) = fikla.gf AndAlso _
                           CInt(zeile("KF_von")) = fikla.kf Then
                            Kollision = True
                        End If

                        If CInt(zeile("GF_nach")) = fikla.gf AndAlso _
                           CInt(zeile("KF_nach")) = fikla.kf Then
                            Kollision = True
                        End If

                        For i As Integer = 1 To zahlIteriationen
                            If CInt(zeile("x" & CStr(i))) = fikla.gf AndAlso _
                                CInt(zeile("y" & CStr(i))) = fikla.kf Then
                                Kollision = True
                                Exit For
                            End If
                        Next

                        If Kollision = True Then
                            Dim kolitem As New tempitem_kollision
                            kolitem.gf = fikla.gf
                            kolitem.kf = fikla.kf
                            kolitem.kol_nummer = fikla.nummer
                            kolitem.kol_reich = fikla.reich
                            kolitem.nummer = CInt(zeile("nummer"))
                            kolitem.IDstr = CStr(zeile("nummer")) & "/" & CStr(fikla.nummer)

                            GetXY(fikla.gf, fikla.kf, kolitem.x, kolitem.y)

                            tmp_kolhelper.saveToDS(kolitem)

                        End If

                    End If
                Next
            Next
        Next


    End Sub

    ''' <summary>
    ''' Turns the banishment orders of wizards into tmp_bannen rows and marks each targeted map
    ''' field as banished.
    ''' </summary>
    Private Sub initTempBannen()
        bitteWarten.ProgressText.Text = "set Bannzauber..."
        Application.DoEvents()

        m_dbcon.deleteTableinDB("tmp_bannen")

        Dim bannenhelper As New temp_BannenHelper
        bannenhelper.DS = DBConnection.getdata("tmp_bannen")
        bannenhelper.getlist()


        ' Only the Zauberer table of the character dataset is read for banishment orders.
        For Each Zeile As DataRow In m_charDS.Tables("Zauberer").Rows
            ' Orders of two characters or fewer count as empty. Only the first comma part (target)
            ' and the second (RP) are used.
            If Zeile("befehl_bannt").ToString.Length > 2 Then
                Dim banns() As String = Zeile("befehl_bannt").ToString.Split(",")
                Dim bannitem As New tempitem_ZAction
                If banns(0).Length > 2 Then
                    ' Mid is 1-based, so starting at 4 drops the first three characters; the
                    ' too-long length is clipped at the string end. Example: a part of three
                    ' leading characters followed by "12/34" with RP part "5" gives GF 12, KF 34,
                    ' RP 5 and GFKFNummer "12/34/<nummer>".
                    Dim gfkf() As String = Mid(banns(0), 4, banns(0).Length - 2).Split("/")
                    bannitem.GFKFNummer = Mid(banns(0), 4, banns(0).Length) & "/" & Zeile("nummer").ToString
                    bannitem.GF = CInt(gfkf(0))
                    bannitem.KF = CInt(gfkf(1))
                    bannitem.nummer = CInt(Zeile("nummer"))
                    bannitem.RP = CInt(banns(1))
                    GetXY(bannitem.GF, bannitem.KF, bannitem.X, bannitem.Y)
                    bannenhelper.saveToDS(bannitem)
                End If
            End If
        Next

        ' Re-reads the list so it holds the items just saved through saveToDS.
        bannenhelper.getlist()

        ' Each saved banishment sets Isgebannt on the Mapitem at its X/Y, and UpdateMapItem
        ' redraws it.
        For Each it In bannenhelper.list
            Dim mapitm As New Mapitem
            mapitm = m_mapHelper(it.X, it.Y)
            mapitm.Isgebannt = True

            m_drawingObject.UpdateMapItem(mapitm)
        Next


    End Sub


    ''' <summary>
    ''' Clears and refills the conquest and plunder tables from each unit's Befehl_erobert column,
    ''' then flags the affected map fields for drawing.
    ''' </summary>
    Private Sub initTempgebieteStatus()

        bitteWarten.ProgressText.Text = "set erob. Gebiete..."
        Application.DoEvents()

        m_dbcon.deleteTableinDB("eroberteGebiete")

        Dim erobterhelper As New temp_ErobertHelper
        erobterhelper.DS = DBConnection.getdata("eroberteGebiete")
        erobterhelper.getlist()


        m_dbcon.deleteTableinDB("gepluenderteGebiete")

        Dim gepluendertehelper As New temp_GepluendertHelper
        gepluendertehelper.DS = DBConnection.getdata("gepluenderteGebiete")
        gepluendertehelper.getlist()


        'setErober
        For Each tbl As DataTable In m_unitDS.AllTables
            For Each zeile As DataRow In tbl.Rows
                ' A unit may hold several orders separated by ";", and each one is parsed on its
                ' own.
                If zeile("Befehl_erobert").ToString.Length > 2 Then
                    Dim eroberts() As String = zeile("Befehl_erobert").ToString.Split(";")
                    For Each Eroberbefehl As String In eroberts
                        Dim eroberitm As New tempitem_gebiete
                        Dim pluenderitm As New tempitem_gebiete
                        If Eroberbefehl.Length > 2 Then
                            ' Skips the order letter and one following character. For an E order
                            ' ending in "12/34", this gives GF 12, KF 34 and the key
                            ' "12/34/<nummer>".
                            Dim gfkf() As String = Mid(Eroberbefehl, 3, Eroberbefehl.Length - 2).Split("/")

                            ' Only orders starting with E (conquer) or P (plunder) are stored; any
                            ' other letter is ignored.
                            If Mid(Eroberbefehl, 1, 1) = "E" Then

                                eroberitm.gfkf = Mid(Eroberbefehl, 3, Eroberbefehl.Length - 2) & "/" & CStr(zeile("nummer"))
                                eroberitm.GF = CInt(gfkf(0))
                                eroberitm.kf = CInt(gfkf(1))
                                eroberitm.nummer = CInt(zeile("nummer"))

                                GetXY(eroberitm.GF, eroberitm.kf, eroberitm.x, eroberitm.y)

                                erobterhelper.saveToDS(eroberitm)

                            ElseIf Mid(Eroberbefehl, 1, 1) = "P" Then

                                pluenderitm.gfkf = Mid(Eroberbefehl, 3, Eroberbefehl.Length - 2) & "/" & CStr(zeile("nummer"))
                                pluenderitm.GF = CInt(gfkf(0))
                                pluenderitm.kf = CInt(gfkf(1))
                                pluenderitm.nummer = CInt(zeile("nummer"))

                                GetXY(pluenderitm.GF, pluenderitm.kf, pluenderitm.x, pluenderitm.y)

                                gepluendertehelper.saveToDS(pluenderitm)

                            End If

                        End If
                    Next
                End If
            Next
        Next

        'füge mapicon hinzu
        For Each it In gepluendertehelper.getlist
            ' Every stored plunder attempt sets VeruschtPluendern on its field's Mapitem before
            ' the redraw.
            Dim mapitm As New Mapitem
            mapitm = m_mapHelper(it.x, it.y)
            mapitm.VeruschtPluendern = True

            m_drawingObject.UpdateMapItem(mapitm)
        Next

        'füge mapicon hinzu
        For Each it In erobterhelper.getlist
            ' Conquest attempts are flagged after the plunder marks, setting VersuchtErobern on
            ' the same kind of Mapitem.
            Dim mapitm As New Mapitem
            mapitm = m_mapHelper(it.x, it.y)
            mapitm.VersuchtErobern = True

            m_drawingObject.UpdateMapItem(mapitm)
        Next

    End Sub


End Class
