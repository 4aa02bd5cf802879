''' <summary>
''' Keeps a shared, lazily filled dictionary of unit cost entries from the Kosten data, keyed by
''' Unittyp. Each lookup calls Init first, so the data loads on first use. getpreis and getRP give 0
''' for an unknown type, while getbyType and getitem give Nothing.
''' </summary>
Public Class unitCRHelper

    Private Sub New()

    End Sub

    ''' <summary>
    ''' OrdinalIgnoreCase makes keys such as "ABC" and "abc" refer to the same entry.
    ''' </summary>
    Private Shared m_dict As New Dictionary(Of String, UnitCRItem)(StringComparer.OrdinalIgnoreCase)

    Public Overloads Shared Function getitem(ByVal unittyp As String) As UnitCRItem
        Return getbyType(unittyp)
    End Function

    Public Overloads Shared Function getList() As List(Of UnitCRItem)
        Init()
        ' A new list is built, so callers cannot add to or remove from the cache, though the items
        ' themselves are shared.
        Return New List(Of UnitCRItem)(m_dict.Values)
    End Function

    Public Overloads Shared Function getbyType(ByVal unittyp As String) As UnitCRItem
        Init()
        Dim uci As UnitCRItem = Nothing
        If m_dict.TryGetValue(unittyp, uci) Then
            Return uci
        End If
        Return Nothing
    End Function

    Public Overloads Shared Function getpreis(ByVal unittyp As String) As Integer
        Init()
        Dim uci As UnitCRItem = getbyType(unittyp)
        If uci Is Nothing Then
            Return 0
        End If
        Return uci.GS
    End Function

    Public Overloads Shared Function getRP(ByVal unittyp As String) As Integer
        Init()
        Dim uci As UnitCRItem = getbyType(unittyp)
        If uci Is Nothing Then
            Return 0
        End If
        Return uci.RP
    End Function

    Public Shared Sub Init()
        ' A non-empty dictionary counts as loaded, so an empty Kosten table is read again on every
        ' call.
        If m_dict.Count > 0 Then
            Return
        End If
        Using DS As Databoss = DBConnection.getdata("Kosten")
            Dim uci As UnitCRItem
            For Each r As DataRow In DS.Table.Rows
                uci = New UnitCRItem
                uci.Baupunkte = CInt(r("Baupunkte"))
                uci.GS = CInt(r("GS"))
                uci.RP = CInt(r("RP"))
                uci.Unittyp = CStr(r("Unittyp"))
                ' Assigning through the indexer instead of Add lets a repeated Unittyp, in any
                ' letter case, overwrite the earlier row rather than throw.
                m_dict(uci.Unittyp) = uci
            Next
        End Using

    End Sub
End Class
