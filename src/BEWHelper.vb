''' <summary>
''' Loads terrain movement rules from the table named at construction into a dictionary keyed by
''' terrain number, then answers lookups from that cache. The constructor calls Init only for a
''' non-empty table name. Otherwise the caller must call Init after setting TableName, or every
''' lookup falls through to the default. GetVerbrauch picks one stored cost by the road and
''' right-of-way flags and pairs it with the terrain's height level in a BPVerbrauch value.
''' </summary>
Public Class BEWHelper

    Private m_BEWlist As New Dictionary(Of Integer, BEW_items) 'Gelaende, Beweglichkeitsitem
    Private m_TableName As String = ""
    Property TableName() As String
        Get
            Return m_TableName
        End Get
        Set(ByVal value As String)
            m_TableName = value
        End Set
    End Property

    Public Sub New(ByVal tableName As String)
        m_TableName = tableName
        If String.IsNullOrEmpty(m_TableName) = False Then
            Init()
        End If
    End Sub

    ''' <summary>
    ''' Builds a new list from the dictionary values on each call, so changing the returned list
    ''' does not touch the cache.
    ''' </summary>
    Public ReadOnly Property List() As List(Of BEW_items)
        Get
            Return m_BEWlist.Values.ToList
        End Get
    End Property

    Public Function GetItem(ByVal gelaende As Integer) As BEW_items
        If m_BEWlist.ContainsKey(gelaende) Then
            Return m_BEWlist(gelaende)
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Example: with wegerecht False and strasse True the result uses StrasseUndWegerecht, the same
    ''' column as when both are True. Only wegerecht alone selects Wegerecht, and neither flag
    ''' selects Standart. A terrain number that was not loaded yields the fixed values 100 and 2.
    ''' </summary>
    Public Function GetVerbrauch(ByVal gelaende As Integer, ByVal wegerecht As Boolean, ByVal strasse As Boolean) As BPVerbrauch
        Dim retvalue As BPVerbrauch
        If m_BEWlist.ContainsKey(gelaende) Then
            Dim besonderheit As BEW_items = m_BEWlist(gelaende)
            If wegerecht And strasse Then
                retvalue = New BPVerbrauch(besonderheit.StrasseUndWegerecht, besonderheit.hoehenstufe)
            ElseIf wegerecht And strasse = False Then
                retvalue = New BPVerbrauch(besonderheit.Wegerecht, besonderheit.hoehenstufe)
            ElseIf wegerecht = False And strasse Then
                retvalue = New BPVerbrauch(besonderheit.StrasseUndWegerecht, besonderheit.hoehenstufe)
            Else
                retvalue = New BPVerbrauch(besonderheit.Standart, besonderheit.hoehenstufe)
            End If
        Else
            retvalue = New BPVerbrauch(100, 2)
        End If
        Return retvalue
    End Function


    ''' <summary>
    ''' Adds to the existing dictionary without clearing it first, so a repeated Gelaende value
    ''' makes Dictionary.Add throw. The repeat can come from the table itself or from a second call.
    ''' </summary>
    Public Sub Init()
        Using DS As Databoss = DBConnection.getdata(m_TableName)

            For Each r As DataRow In DS.Table.Rows 'uebertraege aus DB in liste
                Dim bi As New BEW_items 'BeweglichkeitsIten
                bi.Gelaende = CInt(r("Gelaende"))
                bi.Gelaendetext = CStr(r("Gelaendetext"))
                bi.hoehenstufe = CInt(r("hoehenstufe"))
                bi.Standart = CInt(r("standart"))
                bi.StrasseUndWegerecht = CInt(r("strasse_und_wegerecht"))
                bi.Wegerecht = CInt(r("Wegerecht"))

                m_BEWlist.Add(bi.Gelaende, bi)
            Next
        End Using
    End Sub

    Public Structure BPVerbrauch
        Public BP As Integer
        Public Hoehenstufe As Integer
        Public Sub New(ByVal verbrauch As Integer, ByVal hoehenstufe As Integer)
            BP = verbrauch
            Me.Hoehenstufe = hoehenstufe
        End Sub
    End Structure

End Class
