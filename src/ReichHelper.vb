' Keeps the realm data: an enum and a color table keyed by realm number, name maps built from the
' DBhandleHelper handle list, and a list of Reichitem rows read from the Databoss in ReichsDS.
' ReichsDS must be set before getlist, which first rebuilds the name maps and then reads every
' table row, using the maps to fill each item's view name. The lookup methods try the maps first
' and fall back to the loaded list. Several of them keep only rows whose realm is the one
' WELRIVIA_MAIN.GetInstance() currently reports. saveToDS writes one item back to the same table.
Option Strict On
Option Explicit On
Imports System.Collections.Generic

Public Class ReichHelper
    ''' <summary>
    ''' The numbers 0 to 11 match the keys of m_ReichColor. UVA and VirVachhal share the value 4, so
    ''' either name resolves to 4 in getReichsNummer.
    ''' </summary>
    Public Enum ReichsNummern
        KeinReich = 0
        Theostelos = 1
        Yaromo = 2
        Oernsgard = 3
        UVA = 4
        VirVachhal = 4
        Avallon = 5
        Nordheim = 6
        Helborn = 7
        Eoganachta = 8
        PPP = 9
        Ohar = 10
        Spielleitung = 11
        Invasor = 12
    End Enum
#Region "Color"
    ''' <summary>
    ''' Keys run 0 to 11 without gaps, which GetReichColor relies on when it checks against Count.
    ''' Key 0 holds Nothing, which for the Color structure is its default value. Invasor (12) has no
    ''' entry.
    ''' </summary>
    Public Shared ReadOnly m_ReichColor As New Dictionary(Of Integer, Color) From _
                    {{0, Nothing}, _
                    {1, Color.LightBlue}, _
                    {2, Color.Yellow}, _
                    {3, Color.Orange}, _
                    {4, Color.LightGreen}, _
                    {5, Color.DarkGreen}, _
                    {6, Color.Ivory}, _
                    {7, Color.DarkGray}, _
                    {8, Color.Violet}, _
                    {9, Color.Blue}, _
                    {10, Color.IndianRed}, _
                    {11, Color.HotPink}}
#End Region

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Filled by getlist in table row order. Reiche and most lookups below read it.
    ''' </summary>
    Private m_reichslist As New List(Of Reichitem)
    Private m_reichsDS As Databoss
    Public Property ReichsDS() As Databoss
        Get
            Return Me.m_reichsDS
        End Get
        Set(ByVal value As Databoss)
            Me.m_reichsDS = value
        End Set
    End Property

    Public ReadOnly Property List() As List(Of Reichitem)
        Get
            Return Me.m_reichslist
        End Get
    End Property
    Private m_reiche As New List(Of String)
    Public ReadOnly Property Reiche() As List(Of String)
        Get
            Return Me.m_reiche
        End Get
    End Property
    ''' <summary>
    ''' Rebuilt by Reiche_Load: database name to view name and back, and realm number to view name
    ''' and to database name.
    ''' </summary>
    Public m_db2view As New Dictionary(Of String, String)
    Public m_view2db As New Dictionary(Of String, String)
    Public m_num2view As New Dictionary(Of Integer, String)
    Public m_num2db As New Dictionary(Of Integer, String)
    ''' <summary>
    ''' These maps are cleared on each load, and Dictionary.Add throws on a key already present. A
    ''' handle list with a repeated name or number therefore throws.
    ''' </summary>
    Private Sub Reiche_Load()
        m_db2view.Clear()
        m_view2db.Clear()
        m_num2view.Clear()
        m_num2db.Clear()

        For Each DBH As DBHandleitem In DBhandleHelper.getlist()
            ' Wichtig DBNamen verwenden
            m_db2view.Add(DBH.DBName, DBH.Reichsname)
            m_num2view.Add(DBH.nummer, DBH.Reichsname)
            m_view2db.Add(DBH.Reichsname, DBH.DBName)
            m_num2db.Add(DBH.nummer, DBH.DBName)
        Next
        ' Sonderfall Variedat
        m_db2view.Add("Variedat", "Oernsgard")
    End Sub

    Public Sub additem(ByVal ri As Reichitem)
        Me.m_reichslist.Add(ri)
    End Sub

    Public Sub clearList()
        Me.m_reichslist.Clear()
    End Sub

    Public Function count() As Integer
        Return Me.m_reichslist.Count
    End Function

    Public Function getitem(ByVal index As Integer) As Reichitem
        Return Me.m_reichslist(index)
    End Function
    ''' <summary>
    ''' The first item for this realm whose Referenzreich is the current realm decides the result.
    ''' It is true when Kuestenrecht or Wegerecht is 1, and false when no item matches.
    ''' </summary>
    Public Function checkAlliestate(ByVal reichsname As String) As Boolean
        Dim item As Reichitem
        For Each item In Me.m_reichslist
            If item.Reichsname = reichsname And item.Referenzreich = WELRIVIA_MAIN.GetInstance().ReichsName Then
                Return (item.Kuestenrecht = 1) Or (item.Wegerecht = 1)
            End If
        Next
        Return False
    End Function
    ''' <summary>
    ''' Tries the handle map first, so a known number resolves even before getlist has run. Only
    ''' unknown numbers fall back to the loaded list, and a miss gives an empty string.
    ''' </summary>
    Public Function getReichsname(ByVal reichsnummer As Integer) As String

        Dim result As String = Nothing

        If m_num2view.TryGetValue(reichsnummer, result) Then
            Return result.ToString()
        End If
        For Each item As Reichitem In Me.m_reichslist
            If item.Reichsnummer = reichsnummer Then
                Return item.Reichsname
            End If
        Next
        Return ""
    End Function
    ''' <summary>
    ''' Returns the first item with both this realm name and this reference realm, or Nothing.
    ''' </summary>
    Public Function getitemByReferenz(ByVal reichsname As String, referenz As String) As Reichitem
        Dim result As String = Nothing
        For Each item As Reichitem In Me.List
            If item.Reichsname = reichsname And item.Referenzreich = referenz Then
                Return item
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Turns a database or view name into the view name. A database name from the handles maps
    ''' through m_db2view, for example "Variedat" becomes "Oernsgard". A name that is already a view
    ''' name comes back unchanged. Otherwise the loaded list is searched by DBName or Reichsname and
    ''' that item's m_ViewName is returned; it stays unset if the item's number had no handle during
    ''' getlist. No match gives an empty string.
    ''' </summary>
    Public Function getReichsname(ByVal oldname As String) As String
        Dim result As String = Nothing

        If m_db2view.TryGetValue(oldname, result) Then
            Return result.ToString()
        Else
            If m_view2db.TryGetValue(oldname, result) Then
                Return oldname
            Else
                For Each item As Reichitem In Me.m_reichslist
                    If item.DBName = oldname Or item.Reichsname = oldname Then
                        Return item.m_ViewName
                    End If
                Next
                Return ""
            End If
        End If
    End Function
    ''' <summary>
    ''' Reiche_Load must run before the loop so that m_num2view is filled when each row's view name
    ''' is looked up. Rows whose nummer has no handle keep m_ViewName unset.
    ''' </summary>
    Public Sub getlist()
        Reiche_Load()
        clearList()
        Dim imi As New Reichitem
        For Each DSrow As DataRow In Me.m_reichsDS.Table.Rows
            imi = New Reichitem
            Dim ViewName As String = Nothing
            If m_num2view.TryGetValue(CType(DSrow.Item("nummer"), Integer), ViewName) Then
                imi.m_ViewName = ViewName.ToString()
            End If
            imi.DBName = CType(DSrow("DBName"), String)
            imi.Kuestenrecht = CType(DSrow("Kuestenrecht"), Integer)
            imi.Reichsname = CType(DSrow("Reich"), String)
            imi.Reichsnummer = CType(DSrow("nummer"), Integer)
            imi.Wegerecht = CType(DSrow("Wegerecht"), Integer)
            imi.Referenzreich = CType(DSrow("Referenzreich"), String)
            imi.Flottenkey = CType(DSrow("Flottenkey"), Integer)

            Me.m_reichslist.Add(imi)

        Next
        ' Reiche is built from the first twelve loaded items (indices 0 to 11) in table order. The
        ' table therefore needs at least twelve rows, or the indexing throws.
        Me.m_reiche.Clear()
        imi = New Reichitem
        Dim i As Integer
        For i = 0 To 11
            imi = Me.m_reichslist(i)
            Me.m_reiche.Add(imi.Reichsname)
        Next

    End Sub

    ''' <summary>
    ''' DBName acts as the row key. The first matching row is updated and saved; with no match a new
    ''' row is added and saved.
    ''' </summary>
    Public Sub saveToDS(ByVal iri As Reichitem)
        For Each selectRow As DataRow In Me.m_reichsDS.Table.Rows
            If CType(selectRow("DBName"), String) = iri.DBName Then
                selectRow("Kuestenrecht") = iri.Kuestenrecht
                selectRow("Reich") = iri.Reichsname
                selectRow("nummer") = iri.Reichsnummer
                selectRow("Wegerecht") = iri.Wegerecht
                selectRow("Referenzreich") = iri.Referenzreich
                selectRow("Flottenkey") = iri.Flottenkey
                Me.m_reichsDS.Update()
                Exit Sub
            End If
        Next
        Dim DRow As DataRow = Me.m_reichsDS.Table.Rows.Add()
        DRow("Dbname") = iri.DBName
        DRow("Kuestenrecht") = iri.Kuestenrecht
        DRow("Reich") = iri.Reichsname
        DRow("nummer") = iri.Reichsnummer
        DRow("Wegerecht") = iri.Wegerecht
        DRow("Referenzreich") = iri.Referenzreich
        DRow("Flottenkey") = iri.Flottenkey
        Me.m_reichsDS.Update()

    End Sub

    ''' <summary>
    ''' Returns the Flottenkey of the current realm's entry toward the given reference realm, or 0
    ''' if there is none. getReichreferenznummer does the reverse lookup over the same entries.
    ''' </summary>
    Public Function getFlottenreferenznummer(ByVal Referenzreich As String) As Integer
        Dim rname As String = WELRIVIA_MAIN.GetInstance().ReichsName

        For Each item As Reichitem In Me.m_reichslist
            If item.Reichsname = rname And item.Referenzreich = Referenzreich Then
                Return item.Flottenkey
            End If
        Next
        Return 0
    End Function

    ''' <summary>
    ''' Returns the reference realm of the current realm's entry with this Flottenkey, or an empty
    ''' string.
    ''' </summary>
    Public Function getReichreferenznummer(ByVal Referenzflotte As Integer) As String
        Dim rname As String = WELRIVIA_MAIN.GetInstance().ReichsName

        For Each item As Reichitem In Me.m_reichslist
            If item.Reichsname = rname And item.Flottenkey = Referenzflotte Then
                Return item.Referenzreich
            End If
        Next
        Return ""
    End Function

    ''' <summary>
    ''' Resolves the name through ReichsnamenHelper and compares it case-insensitively with the enum
    ''' names. If the resolved name is "oernsgard", it matches Oernsgard and gives 3. A name that is
    ''' no enum member gives -1.
    ''' </summary>
    Public Shared Function getReichsNummer(ByVal reich As String) As Integer
        Dim reichsname As String = ReichsnamenHelper.GetReichsname(reich).ToLower
        For Each zw As String In [Enum].GetNames(GetType(ReichsNummern))
            If zw.ToLower().Equals(reichsname) Then
                Return CInt([Enum].Parse(GetType(ReichsNummern), zw))
            End If
        Next
        Return -1
    End Function

    ''' <summary>
    ''' Valid numbers are 0 to Count - 1, that is 0 to 11. Anything else, such as -1 from
    ''' getReichsNummer or 12 for Invasor, gives DarkBlue.
    ''' </summary>
    Public Shared Function GetReichColor(ByVal nummer As Integer) As Color
        If nummer > -1 And nummer < m_ReichColor.Count Then
            Return m_ReichColor(nummer)
        Else
            Return Color.DarkBlue
        End If
    End Function

End Class
