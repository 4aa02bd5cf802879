' Reads, searches and writes character rows in the tables of a Databoss, mainly the Zauberer and
' Chars tables. getcompletelist copies a few columns from every table into an in-memory list of
' charitem objects, which the small list members expose. The two search methods find a table's
' first row with gp_ges and gp_ges_alt both 0 and leave its number in NextFreeUnitNummer.
' saveNRZauberer and saveNRChars use that search to claim a row and fill it. saveToDS overwrites
' or appends a full row, commits pending edits in the main form's selected grid and calls Update
' on the Databoss. CharDS must be assigned first, because every data access goes through it.
Option Strict On
Option Explicit On
Option Infer Off

Imports System.Data.OleDb
Imports System.Diagnostics.CodeAnalysis


Public Class CharHelper
    ''' <summary>
    ''' Filled by getcompletelist and additem. The list property returns this same List object, so
    ''' callers that change it change the helper's contents.
    ''' </summary>
    Private m_charlist As New List(Of charitem)
    Private m_ci As charitem
    ''' <summary>
    ''' Backing field of NextFreeUnitNummer. Both search methods write it, so it holds the result of
    ''' the most recent search that stored a value.
    ''' </summary>
    Private m_nextfreeCharnumber As Integer
    ''' <summary>
    ''' Every table read and every Update call goes through this object. If it is Nothing, any
    ''' method touching rows raises NullReferenceException.
    ''' </summary>
    Private m_charDS As Databoss
    ''' <summary>
    ''' Read only by getTablename, as the name returned for numbers outside 500 to 700.
    ''' </summary>
    Private m_activeChartable As String

    Public Property CharDS() As Databoss
        Get
            Return m_charDS
        End Get
        Set(ByVal value As Databoss)
            m_charDS = value
        End Set
    End Property

    Public Property ActiveChartable() As String
        Get
            Return m_activeChartable
        End Get
        Set(ByVal value As String)
            m_activeChartable = value
        End Set
    End Property

    ''' <summary>
    ''' Rebuilds the list from scratch, so calling it twice does not duplicate entries. Every table
    ''' in AllTables must have the six columns read below with non-null numeric values, since CInt
    ''' throws on DBNull.
    ''' </summary>
    Public Sub getcompletelist()
        clearList()
        Dim dt As DataTable
        Dim ci As New charitem


        For Each dt In m_charDS.AllTables
            For Each dr As DataRow In dt.Rows
                ci = New charitem()
                ci.nummer = CInt(dr.Item("nummer"))
                ci.gp_ges = CInt(dr.Item("gp_ges"))
                ci.gf_von = CInt(dr.Item("GF_von"))
                ci.kf_von = CInt(dr.Item("KF_von"))
                ci.gf_nach = CInt(dr.Item("GF_nach"))
                ci.kf_nach = CInt(dr.Item("KF_nach"))
                m_charlist.Add(ci)
            Next
        Next
    End Sub

    ''' <summary>
    ''' Returns the live list, not a copy.
    ''' </summary>
    Public ReadOnly Property list() As List(Of charitem)
        Get
            Return m_charlist
        End Get
    End Property

    Public Sub additem(ByVal ci As charitem)
        m_charlist.Add(ci)
    End Sub

    Public Sub clearList()
        m_charlist.Clear()
    End Sub

    Public Function count() As Integer
        Return m_charlist.Count
    End Function

    ''' <summary>
    ''' The index is zero-based; anything outside 0 to count()-1 makes List throw
    ''' ArgumentOutOfRangeException.
    ''' </summary>
    Public Function getitem(ByVal index As Integer) As charitem
        Return m_charlist.Item(index)
    End Function

    ''' <summary>
    ''' Maps a number to its table, e.g. 550 gives Zauberer, 650 gives Chars and 42 gives
    ''' ActiveChartable.
    ''' </summary>
    Public Function getTablename(ByVal nummer As Integer) As String
        Dim tablename As String
        tablename = Me.ActiveChartable

        ' 600 passes this first test, so it maps to Zauberer, and the Chars branch in practice
        ' covers 601 to 700.
        If nummer >= 500 And nummer <= 600 Then
            tablename = "Zauberer"
        Else
            If nummer >= 600 And nummer <= 700 Then
                tablename = "Chars"
            End If
        End If
        Return tablename
    End Function

    ''' <summary>
    ''' sucht in der Tabelle <paramref name="tabelle">n</paramref> auf der dazugehörigen Karte die nächste freie Characternummer herausfinden
    ''' egal ob NPC, Zauberer oder Characktere
    ''' </summary>
    ''' <returns>die nächste freie CharakterNummer</returns>
    Public Function SearchNextFreeCharnumber(ByVal tabelle As String) As Integer
        ' A row is free only when both gp_ges and gp_ges_alt are 0. The first such row in table
        ' order wins, not the lowest number. If no row qualifies, 0 is returned.
        NextFreeUnitNummer = 0
        ' Because the property is reset to 0 before this scan, a failed search leaves 0 in it as
        ' well as returning 0. gp_ges_alt is read only on rows whose gp_ges is 0.
        For Each dr As DataRow In m_charDS.Tables(tabelle).Rows
            If CInt(dr.Item("gp_ges")) = 0 Then
                If CInt(dr.Item("gp_ges_alt")) = 0 Then
                    NextFreeUnitNummer = CInt(dr.Item("nummer"))
                    Exit For
                End If
            End If
        Next
        Return NextFreeUnitNummer
    End Function

    ''' <summary>
    ''' sucht in der Tabelle <paramref name="tabelle">n</paramref> auf der dazugehörigen Karte die nächste freie Characternummer herausfinden
    ''' egal ob NPC, Zauberer oder Characktere
    ''' </summary>
    Public Sub SearchNextFreeUnit(ByVal tabelle As String)
        ' Runs the same scan as SearchNextFreeCharnumber but without resetting first, so if no row
        ' is free, NextFreeUnitNummer keeps the earlier value, e.g. 512 stays 512.
        For Each dr As DataRow In m_charDS.Tables(tabelle).Rows
            If CInt(dr.Item("gp_ges")) = 0 Then
                If CInt(dr.Item("gp_ges_alt")) = 0 Then
                    NextFreeUnitNummer = CInt(dr.Item("nummer"))
                    Exit For
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Result slot shared by both searches. It can also be set from outside, and the next search
    ''' that finds a row overwrites it.
    ''' </summary>
    Public Property NextFreeUnitNummer() As Integer
        Set(ByVal value As Integer)
            m_nextfreeCharnumber = value
        End Set
        Get
            Return m_nextfreeCharnumber
        End Get
    End Property

    ''' ------------------------------------------------------------------------
    ''' <summary>
    ''' gibt eine Menge von charakteren mit nummer und beschriftung zurück 
    ''' die zum übergebenen Feld passen.
    ''' </summary>
    ''' <param name="gf">gf laut click</param>
    ''' <param name="kf">kf laut click</param>
    ''' <returns>list(of charitem)</returns>
    ''' -----------------------------------------------------------------------
    Public Function getRuestungZauberer(ByVal gf As Integer, ByVal kf As Integer) As List(Of charitem)
        ' Builds a new list, separate from m_charlist, of every Zauberer row whose GF_von and
        ' KF_von equal the given pair, in table order. Example: gf 3 and kf 7 select only rows
        ' with GF_von 3 and KF_von 7. No match gives an empty list.
        Dim nli As New List(Of charitem)
        Dim nci As New charitem

        For Each dr As DataRow In m_charDS.Tables("Zauberer").Rows
            If gf = CInt(dr.Item("GF_von")) Then
                If kf = CInt(dr.Item("KF_von")) Then
                    ' Each match gets its own charitem before its fields are filled.
                    nci = New charitem
                    nci.nummer = CInt(dr.Item("nummer"))
                    nci.gp_akt = CInt(dr.Item("GP_akt"))
                    nci.gp_ges = CInt(dr.Item("gp_ges"))
                    ' spielername is filled from the charname column, not from Spielername.
                    ' charname and Beschriftung must not be DBNull, as CStr throws on it.
                    nci.spielername = CStr(dr.Item("charname"))
                    nci.Beschriftung = CStr(dr.Item("Beschriftung"))
                    nli.Add(nci)
                End If
            End If
        Next
        Return nli
    End Function
    ''' ------------------------------------------------------------------------
    ''' <summary>
    ''' gibt eine Menge von charakteren mit nummer und beschriftung zurück 
    ''' die zum übergebenen Feld passen.
    ''' </summary>
    ''' <param name="gf">gf laut click</param>
    ''' <param name="kf">kf laut click</param>
    ''' <returns>list(of charitem)</returns>
    ''' -----------------------------------------------------------------------
    Public Function getRuestungChars(ByVal gf As Integer, ByVal kf As Integer) As List(Of charitem)
        ' Same filter and field mapping as getRuestungZauberer, applied to the Chars table.
        Dim nli As New List(Of charitem)
        Dim nci As New charitem

        For Each dr As DataRow In m_charDS.Tables("Chars").Rows
            If gf = CInt(dr.Item("GF_von")) Then
                If kf = CInt(dr.Item("KF_von")) Then
                    nci = New charitem
                    nci.nummer = CInt(dr.Item("nummer"))
                    nci.gp_akt = CInt(dr.Item("GP_akt"))
                    nci.gp_ges = CInt(dr.Item("gp_ges"))
                    nci.spielername = CStr(dr.Item("charname"))
                    nci.Beschriftung = CStr(dr.Item("Beschriftung"))
                    nli.Add(nci)
                End If
            End If
        Next
        Return nli
    End Function


    ''' <summary>
    ''' <paramref name="iui">Char speichern/updaten</paramref>
    ''' </summary>
    Public Sub saveToDS(ByVal iui As charitem)
        ' The selected grid is read up front but is only used when an existing row is updated, to
        ' commit its pending edits.
        Dim lcDG As DataGridView = WELRIVIA_MAIN.GetInstance.SelectedGrid
        Dim lcTablename As String
        Dim dr As DataRow
        lcTablename = "Chars"

        ' Numbers below 600 go to Zauberer, and 600 and above, including values past 700, go to
        ' Chars. For example, 599 goes to Zauberer and 600 goes to Chars.
        If iui.nummer < 600 Then
            lcTablename = "Zauberer"
        End If
        'suche die angeforderte Zeile
        For Each dr In m_charDS.Tables(lcTablename).Rows
            ' Only the first row with a matching nummer is overwritten. Exit Sub then returns, so
            ' the append block below runs only when no row matched.
            If CInt(dr.Item("nummer")) = iui.nummer Then
                'beschreiben und abspeichern in DS an KEY und dbItem
                dr.Item("nummer") = iui.nummer
                ' Beschriftung must not be Nothing, since its Length is read without a check. An
                ' empty text is replaced by xx, and that value is also assigned back to
                ' iui.Beschriftung.
                If iui.Beschriftung.Length < 1 Then
                    iui.Beschriftung = "xx"
                End If
                dr.Item("Beschriftung") = iui.Beschriftung
                dr.Item("GP_ges") = CInt(iui.gp_ges)
                dr.Item("GP_akt") = CInt(iui.gp_akt)
                dr.Item("GP_ges_alt") = CInt(iui.GP_ges_alt)
                dr.Item("GP_akt_alt") = CInt(iui.gp_akt_alt)

                ' charname and Spielername get a single space instead of Nothing or an empty
                ' string.
                If iui.charname Is Nothing OrElse iui.charname.Length = 0 Then
                    dr.Item("charname") = " "
                Else
                    dr.Item("charname") = iui.charname
                End If

                If iui.spielername Is Nothing OrElse iui.spielername.Length = 0 Then
                    dr.Item("Spielername") = " "
                Else
                    dr.Item("Spielername") = iui.spielername
                End If
                dr.Item("gf_von") = CInt(iui.gf_von)
                dr.Item("kf_von") = CInt(iui.kf_von)
                dr.Item("GF_nach") = CInt(iui.gf_nach)
                dr.Item("kf_nach") = CInt(iui.kf_nach)
                dr.Item("rp") = CInt(iui.rp)
                dr.Item("bp") = CInt(iui.bp)
                dr.Item("tp_alt") = CInt(iui.tp_alt)
                dr.Item("tp") = CInt(iui.tp)
                dr.Item("Teleport_gf_von") = CInt(iui.teleport_gf_von)
                dr.Item("Teleport_kf_von") = CInt(iui.teleport_kf_von)
                dr.Item("Teleport_gf_nach") = CInt(iui.teleport_gf_nach)
                dr.Item("Teleport_kf_nach") = CInt(iui.teleport_kf_nach)
                dr.Item("Befehl_magie") = iui.Befehl_magie
                dr.Item("Befehl_Teleport") = iui.Befehl_Teleport
                dr.Item("Befehl_bannt") = iui.Befehl_bannt
                dr.Item("x1") = iui.x1
                dr.Item("y1") = iui.y1
                dr.Item("X2") = iui.x2
                dr.Item("Y2") = iui.y2
                dr.Item("x3") = iui.x3
                dr.Item("y3") = iui.y3
                dr.Item("hoehenstufen") = CInt(iui.hoehenstufen)
                dr.Item("schritt") = CInt(iui.Schritt)
                dr.Item("x4") = CInt(iui.x4)
                dr.Item("y4") = CInt(iui.y4)
                dr.Item("x5") = CInt(iui.x5)
                dr.Item("y5") = CInt(iui.y5)
                dr.Item("x6") = CInt(iui.x6)
                dr.Item("y6") = CInt(iui.y6)
                dr.Item("x7") = CInt(iui.x7)
                dr.Item("y7") = CInt(iui.y7)
                dr.Item("x8") = CInt(iui.x8)
                dr.Item("y8") = CInt(iui.y8)
                dr.Item("x9") = CInt(iui.x9)
                dr.Item("y9") = CInt(iui.y9)
                dr.Item("sonstiges") = iui.sonstiges
                dr.Item("Einheit") = CStr(iui.einheit)
                dr.Item("bp_max") = iui.bp_max
                ' Finds the grid row showing the same nummer. The new-row placeholder is skipped,
                ' since it is not bound to a data row.
                For Each r As DataGridViewRow In lcDG.Rows
                    If r.IsNewRow Then
                        Continue For
                    End If
                    If CInt(r.Cells("nummer").Value) = iui.nummer Then
                        'gefunden
                        Dim drv As DataRowView = CType(r.DataBoundItem, DataRowView)
                        lcDG.EndEdit() 'Now end the edits for the grid
                        '  End the edit on the the underlying BindingSource that is the grids DataSource
                        Dim bs As BindingSource = TryCast(lcDG.DataSource, BindingSource)
                        bs.EndEdit()
                        '  and end the edit on the DataRowView itself
                        drv.EndEdit()
                        Exit For
                    End If
                Next
                ' SetModified throws unless the row is Unchanged, hence the check. It marks a row
                ' that still reports Unchanged as changed before Update is called.
                If dr.RowState = DataRowState.Unchanged Then
                    dr.SetModified()
                End If
                m_charDS.Update()
                Exit Sub
            End If
        Next

        'auf jeden Fall eintragen
        dr = m_charDS.Tables(lcTablename).Rows.Add
        dr.Item("nummer") = iui.nummer
        If iui.Beschriftung.Length < 1 Then
            iui.Beschriftung = "xx"
        End If
        dr.Item("Beschriftung") = iui.Beschriftung
        dr.Item("GP_ges") = CInt(iui.gp_ges)
        dr.Item("GP_akt") = CInt(iui.gp_akt)
        dr.Item("GP_ges_alt") = CInt(iui.GP_ges_alt)
        dr.Item("GP_akt_alt") = CInt(iui.gp_akt_alt)

        If iui.charname Is Nothing OrElse iui.charname.Length = 0 Then
            dr.Item("charname") = " "
        Else
            dr.Item("charname") = iui.charname
        End If

        If iui.spielername Is Nothing OrElse iui.spielername.Length = 0 Then
            dr.Item("Spielername") = " "
        Else
            dr.Item("Spielername") = iui.spielername
        End If
        dr.Item("gf_von") = CInt(iui.gf_von)
        dr.Item("kf_von") = CInt(iui.kf_von)
        dr.Item("GF_nach") = CInt(iui.gf_nach)
        dr.Item("kf_nach") = CInt(iui.kf_nach)
        dr.Item("rp") = CInt(iui.rp)
        dr.Item("bp") = CInt(iui.bp)
        dr.Item("tp_alt") = CInt(iui.tp_alt)
        dr.Item("tp") = CInt(iui.tp)
        dr.Item("Teleport_gf_von") = CInt(iui.teleport_gf_von)
        dr.Item("Teleport_kf_von") = CInt(iui.teleport_kf_von)
        dr.Item("Teleport_gf_nach") = CInt(iui.teleport_gf_nach)
        dr.Item("Teleport_kf_nach") = CInt(iui.teleport_kf_nach)
        dr.Item("Befehl_magie") = iui.Befehl_magie
        dr.Item("Befehl_Teleport") = iui.Befehl_Teleport
        dr.Item("Befehl_bannt") = iui.Befehl_bannt
        dr.Item("x1") = iui.x1
        dr.Item("y1") = iui.y1
        dr.Item("X2") = iui.x2
        dr.Item("Y2") = iui.y2
        dr.Item("x3") = iui.x3
        dr.Item("y3") = iui.y3
        dr.Item("hoehenstufen") = CInt(iui.hoehenstufen)
        dr.Item("schritt") = CInt(iui.Schritt)
        dr.Item("x4") = CInt(iui.x4)
        dr.Item("y4") = CInt(iui.y4)
        dr.Item("x5") = CInt(iui.x5)
        dr.Item("y5") = CInt(iui.y5)
        dr.Item("x6") = CInt(iui.x6)
        dr.Item("y6") = CInt(iui.y6)
        dr.Item("x7") = CInt(iui.x7)
        dr.Item("y7") = CInt(iui.y7)
        dr.Item("x8") = CInt(iui.x8)
        dr.Item("y8") = CInt(iui.y8)
        dr.Item("x9") = CInt(iui.x9)
        dr.Item("y9") = CInt(iui.y9)
        dr.Item("sonstiges") = iui.sonstiges
        dr.Item("Einheit") = CStr(iui.einheit)
        dr.Item("bp_max") = iui.bp_max
        m_charDS.Update()
    End Sub

    ''' <summary>
    ''' Claims the first free Zauberer row, with NextFreeUnitNummer updated by the search, and fills
    ''' it from the ruestungsunititem. GP values are copied into the _alt columns too, and the nach,
    ''' tp and teleport columns are zeroed. lci is not used.
    ''' </summary>
    Public Sub saveNRZauberer(ByVal iri As ruestungsunititem)
        Dim lci As New charitem
        Dim lcNrZauberer As Integer


        lcNrZauberer = SearchNextFreeCharnumber("Zauberer")

        ' If the search returned 0, only a row numbered 0 could match. If there is none, nothing
        ' is written, but Update still runs.
        For Each dr As DataRow In m_charDS.Tables("Zauberer").Rows
            If CInt(dr.Item("Nummer")) = lcNrZauberer Then
                dr.Item("Beschriftung") = iri.beschriftung
                ' A nonzero GP_ges takes this row out of later searches. Example: with rows 501
                ' (gp_ges 10) and 502 (gp_ges 0, gp_ges_alt 0), 502 is filled now and the next
                ' call skips it. If GP_ges is 0, the same row is picked again.
                dr.Item("GP_ges") = CInt(iri.GP_ges)
                dr.Item("GP_akt") = CInt(iri.GP_akt)
                dr.Item("GP_ges_alt") = CInt(iri.GP_ges)
                dr.Item("GP_akt_alt") = CInt(iri.GP_akt)
                ' name_x fills both charname and Spielername.
                dr.Item("charname") = CStr(iri.name_x)
                dr.Item("Spielername") = CStr(iri.name_x)
                dr.Item("gf_von") = CInt(iri.gf)
                dr.Item("kf_von") = CInt(iri.kf)
                dr.Item("GF_nach") = 0
                dr.Item("kf_nach") = 0
                dr.Item("tp_alt") = 0
                dr.Item("tp") = 0
                dr.Item("Teleport_gf_von") = 0
                dr.Item("Teleport_kf_von") = 0
                dr.Item("Teleport_gf_nach") = 0
                dr.Item("Teleport_kf_nach") = 0
                Exit For
            End If
        Next
        m_charDS.Update()
    End Sub

    ''' <summary>
    ''' Same claim-and-fill as saveNRZauberer, applied to the Chars table, including the
    ''' write-nothing-but-still-Update case when no free row exists.
    ''' </summary>
    Public Sub saveNRChars(ByVal iri As ruestungsunititem)
        Dim lci As New charitem
        Dim lcNrCharNummer As Integer

        lcNrCharNummer = SearchNextFreeCharnumber("Chars")
        For Each dr As DataRow In m_charDS.Tables("Chars").Rows
            If CInt(dr.Item("Nummer")) = lcNrCharNummer Then
                dr.Item("Beschriftung") = iri.beschriftung
                dr.Item("GP_ges") = CInt(iri.GP_ges)
                dr.Item("GP_akt") = CInt(iri.GP_akt)
                dr.Item("GP_ges_alt") = CInt(iri.GP_ges)
                dr.Item("GP_akt_alt") = CInt(iri.GP_akt)
                dr.Item("charname") = CStr(iri.name_x)
                dr.Item("Spielername") = CStr(iri.name_x)
                dr.Item("gf_von") = CInt(iri.gf)
                dr.Item("kf_von") = CInt(iri.kf)
                dr.Item("GF_nach") = 0
                dr.Item("kf_nach") = 0
                dr.Item("tp_alt") = 0
                dr.Item("tp") = 0
                dr.Item("Teleport_gf_von") = 0
                dr.Item("Teleport_kf_von") = 0
                dr.Item("Teleport_gf_nach") = 0
                dr.Item("Teleport_kf_nach") = 0
                Exit For
            End If
        Next
        m_charDS.Update()
    End Sub

End Class
