''' <summary>
''' Keeps an in-memory list of einahmenitems loaded from the table of the Databoss held in
''' EinnahmeDS, and writes items back to that table keyed by the monat column. getlist rebuilds the
''' list from the table rows. saveToDS updates the row whose monat matches or appends a new one,
''' then calls Update on the Databoss. getReichsgebiet ties the two together: it reloads the list,
''' takes item 0, recounts its terrain and building totals from a map table for one realm, and saves
''' the item. EinnahmeDS must be set before any of these three methods run, since each reads its
''' Table.
''' </summary>
Public Class einnahmeHelper
    ''' <summary>
    ''' Cache filled by getlist in table row order; additem, count and getitem work only on this
    ''' list, and nothing reaches the table until saveToDS is called with an item.
    ''' </summary>
    Private m_einnahmelist As New List(Of einahmenitems)
    Private m_einnahmeDS As Databoss

    Public Property EinnahmeDS() As Databoss
        Get
            Return Me.m_einnahmeDS
        End Get
        Set(ByVal value As Databoss)
            Me.m_einnahmeDS = value
        End Set
    End Property

    Public Sub additem(ByVal ei As einahmenitems)
        m_einnahmelist.Add(ei)
    End Sub
    Public Sub clearList()
        m_einnahmelist.Clear()
    End Sub

    Public Function count() As Integer
        Return m_einnahmelist.Count
    End Function

    Public Function getitem(ByVal index As Integer) As einahmenitems
        ' Throws ArgumentOutOfRangeException for an index outside 0 to count minus one.
        Return m_einnahmelist(index)
    End Function
    ''' <summary>
    ''' Recounts, for the realm reichsid, how many map rows fall under each terrain type and each
    ''' building type, and stores the totals in the first loaded item.
    ''' </summary>
    Public Sub getReichsgebiet(ByVal reichsid As Integer, ByVal mapDS As Databoss)
        Dim einnahmend As New einahmenitems
        Me.clearList()
        Me.getlist()
        ' getlist always leaves at least one entry, a default item when the table is empty, so
        ' index 0 exists; with several rows this is the first row in table order.
        einnahmend = Me.getitem(0)
        ' Only the twelve counted totals are zeroed, so the loop recounts from scratch instead of
        ' adding to stored values; money and conquest fields keep what was loaded.
        einnahmend.hochland = 0
        einnahmend.tieflandwald = 0
        einnahmend.tieflandwueste = 0
        einnahmend.tieflandsumpf = 0
        einnahmend.bergland = 0
        einnahmend.gebirge = 0
        einnahmend.tiefland = 0
        einnahmend.festungshauptstadt = 0
        einnahmend.hauptstadt = 0
        einnahmend.festungen = 0
        einnahmend.staedte = 0
        einnahmend.burgen = 0

        For Each dr As DataRow In mapDS.Table.Rows
            If CInt(dr("Reich")) = reichsid Then
                ' Types 0, 1, 8, 10, 11 and any unlisted value add nothing to a terrain total.
                Select Case CInt(dr("Gelaendetyp"))
                    Case 0 'Hafen
                    Case 1 'Meer
                    Case 2 'Hochland
                        einnahmend.hochland += 1
                    Case 3 'Tiefland Wald
                        einnahmend.tieflandwald += 1
                    Case 4 'Tiefland Wüste
                        einnahmend.tieflandwueste += 1
                    Case 5 'Tiefland sumpf
                        einnahmend.tieflandsumpf += 1
                    Case 6 'Bergland
                        einnahmend.bergland += 1
                    Case 7 'Gebirge
                        einnahmend.gebirge += 1
                    Case 8 'Gletscher
                    Case 9 'Tiefland
                        einnahmend.tiefland += 1
                    Case 10
                    Case 11
                End Select
                ' This count is independent of the terrain count, so one row can raise one terrain
                ' total and one building total. For example, Gelaendetyp 6 with Ruestort 14 adds
                ' one to bergland and one to staedte. Values not listed, including 0, count
                ' nothing.
                Select Case CInt(dr("Ruestort"))
                    Case 1 'Festungshauptstadt
                        einnahmend.festungshauptstadt += 1
                    Case 2 'hauptstadt
                        einnahmend.hauptstadt += 1
                    Case 3 'Festung
                        einnahmend.festungen += 1
                    Case 4, 14, 15, 16 'Stadt Residenz Kathedrale Metropole
                        einnahmend.staedte += 1
                    Case 5, 11, 12, 13 'Burg Harfen Festen
                        einnahmend.burgen += 1
                End Select
            End If
        Next

        ' Matching is on the item's monat, so this overwrites the row the item was read from, or
        ' appends a row when the list came from an empty table.
        Me.saveToDS(einnahmend)

    End Sub
    ''' <summary>
    ''' Replaces the list with one item per table row, copying each column into its field through
    ''' implicit conversion from the row's Object values.
    ''' </summary>
    Public Sub getlist()
        Me.clearList()
        ' Created before the loop so that the empty-table case below has an item to add.
        Dim curei As New einahmenitems
        For Each dr As DataRow In Me.m_einnahmeDS.Table.Rows
            curei = New einahmenitems
            curei.monat = dr("monat")
            curei.bergland = dr("Bergland")
            curei.bes_ausgaben = dr("bes_ausgaben")
            curei.bes_einnahmen = dr("bes_einnahmen")
            curei.burgen = dr("burgen")
            curei.eroberte_burgen = dr("eroberte_Burgen")
            curei.eroberte_festungen = dr("eroberte_Festungen")
            curei.eroberte_festungshauptstadt = dr("eroberte_festungshauptstadt")
            curei.eroberte_hauptstadt = dr("eroberte_Hauptstadt")
            curei.eroberte_staedte = dr("eroberte_staedte")
            curei.festungen = dr("festungen")
            curei.gebirge = dr("gebirge")
            curei.geldschenkung = dr("geldschenkung")
            curei.geldverleih = dr("geldverleih")
            curei.gew_ausgaben = dr("gew_ausgaben")
            curei.gew_einnahmen = dr("gew_einnahmen")
            curei.hauptstadt = dr("hauptstadt")
            curei.festungshauptstadt = dr("festungshauptstadt")
            curei.hochland = dr("hochland")
            curei.kampfeinnahmen = dr("kampfeinnahmen")
            curei.pluenderungen = dr("pluenderungen")
            curei.reichschatzneu = dr("reichsschatzneu")
            curei.reichsschatzalt = dr("reichsschatzalt")
            curei.sonstiges = dr("sonstiges")
            curei.staedte = dr("städte")
            curei.tiefland = dr("tiefland")
            curei.tieflandsumpf = dr("tieflandsumpf")
            curei.tieflandwald = dr("tieflandwald")
            curei.tieflandwueste = dr("tieflandwüste")
            m_einnahmelist.Add(curei)
        Next
        ' Adds the default item only when no rows exist, which keeps the list non-empty for
        ' callers that read index 0.
        If Me.m_einnahmeDS.Table.Rows.Count = 0 Then
            Me.m_einnahmelist.Add(curei)
        End If


    End Sub
    ''' <summary>
    ''' Writes every field of iei into the first row whose monat equals iei.monat, or into a newly
    ''' appended row if none matches, then calls Update on the Databoss.
    ''' </summary>
    Public Sub saveToDS(ByVal iei As einahmenitems)
        For Each dr As DataRow In Me.m_einnahmeDS.Table.Rows
            ' CInt throws if a row's monat holds DBNull or a non-numeric value.
            If CInt(dr("monat")) = iei.monat Then
                dr("Bergland") = iei.bergland
                dr("bes_ausgaben") = iei.bes_ausgaben
                dr("bes_einnahmen") = iei.bes_einnahmen
                dr("burgen") = iei.burgen
                dr("eroberte_Burgen") = iei.eroberte_burgen
                dr("eroberte_Festungen") = iei.eroberte_festungen
                dr("eroberte_festungshauptstadt") = iei.eroberte_festungshauptstadt
                dr("eroberte_Hauptstadt") = iei.eroberte_hauptstadt
                dr("eroberte_staedte") = iei.eroberte_staedte
                dr("festungen") = iei.festungen
                dr("gebirge") = iei.gebirge
                dr("geldschenkung") = iei.geldschenkung
                dr("geldverleih") = iei.geldverleih
                dr("gew_ausgaben") = iei.gew_ausgaben
                dr("gew_einnahmen") = iei.gew_einnahmen
                dr("hauptstadt") = iei.hauptstadt
                dr("festungshauptstadt") = iei.festungshauptstadt
                dr("hochland") = iei.hochland
                dr("kampfeinnahmen") = iei.kampfeinnahmen
                dr("pluenderungen") = iei.pluenderungen
                dr("reichsschatzneu") = iei.reichschatzneu
                dr("reichsschatzalt") = iei.reichsschatzalt
                dr("sonstiges") = iei.sonstiges
                dr("städte") = iei.staedte
                dr("tiefland") = iei.tiefland
                dr("tieflandsumpf") = iei.tieflandsumpf
                dr("tieflandwald") = iei.tieflandwald
                dr("tieflandwüste") = iei.tieflandwueste
                Me.m_einnahmeDS.Update()
                ' Leaving here skips the append below; only the first matching row changes, even
                ' if several rows share the month.
                Exit Sub
            End If
        Next
        Dim newRow As DataRow
        ' Rows.Add with no values creates and attaches a row with column defaults, which the
        ' assignments below then fill. monat is set only on this path because the update path
        ' already matched it.
        newRow = Me.m_einnahmeDS.Table.Rows.Add()
        newRow("monat") = iei.monat
        newRow("Bergland") = iei.bergland
        newRow("bes_ausgaben") = iei.bes_ausgaben
        newRow("bes_einnahmen") = iei.bes_einnahmen
        newRow("burgen") = iei.burgen
        newRow("eroberte_Burgen") = iei.eroberte_burgen
        newRow("eroberte_Festungen") = iei.eroberte_festungen
        newRow("eroberte_festungshauptstadt") = iei.eroberte_festungshauptstadt
        newRow("eroberte_Hauptstadt") = iei.eroberte_hauptstadt
        newRow("eroberte_staedte") = iei.eroberte_staedte
        newRow("festungen") = iei.festungen
        newRow("gebirge") = iei.gebirge
        newRow("geldschenkung") = iei.geldschenkung
        newRow("geldverleih") = iei.geldverleih
        newRow("gew_ausgaben") = iei.gew_ausgaben
        newRow("gew_einnahmen") = iei.gew_einnahmen
        newRow("hauptstadt") = iei.hauptstadt
        newRow("festungshauptstadt") = iei.festungshauptstadt
        newRow("hochland") = iei.hochland
        newRow("kampfeinnahmen") = iei.kampfeinnahmen
        newRow("pluenderungen") = iei.pluenderungen
        newRow("reichsschatzneu") = iei.reichschatzneu
        newRow("reichsschatzalt") = iei.reichsschatzalt
        newRow("sonstiges") = iei.sonstiges
        newRow("städte") = iei.staedte
        newRow("tiefland") = iei.tiefland
        newRow("tieflandsumpf") = iei.tieflandsumpf
        newRow("tieflandwald") = iei.tieflandwald
        newRow("tieflandwüste") = iei.tieflandwueste
        Me.m_einnahmeDS.Update()
    End Sub
End Class
