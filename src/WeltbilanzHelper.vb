''' <summary>
''' Moves ReichID, Reichname and Einnahmen rows between a Databoss table and a list of
''' Weltbilanzitem objects. getlist clears and refills the list from the table and returns that same
''' list instance. saveToDS writes one item back, matched by ReichID, and persists it with Update.
''' DS must be assigned before either method is called.
''' </summary>
Public Class WeltbilanzHelper
    'Temp-Source, let ME DO THIS ALL MANUAL-_-

    Private m_DS As Databoss
    Private m_list As New List(Of Weltbilanzitem)

    Property DS() As Databoss
        Get
            Return m_DS
        End Get
        Set(ByVal value As Databoss)
            m_DS = value
        End Set
    End Property

    Public Sub additem(ByVal wbi As Weltbilanzitem)
        m_list.Add(wbi)
    End Sub
    Public Sub clearList()
        m_list.Clear()
    End Sub
    Public Function count() As Integer
        Return m_list.Count
    End Function
    Public Function getitem(ByVal index As Integer) As Weltbilanzitem
        Return m_list(index)
    End Function

    Public Function getlist() As List(Of Weltbilanzitem)
        clearList()
        Dim wbi As New Weltbilanzitem
        For Each r As DataRow In m_DS.Table.Rows
            wbi = New Weltbilanzitem
            wbi.Reichname = CStr(r("Reichname"))
            wbi.ReichID = CInt(r("ReichID"))
            wbi.Einnahmen = CInt(r("Einnahmen"))
            m_list.Add(wbi)
        Next
        Return m_list
    End Function

    Public Sub saveToDS(ByVal iwbi As Weltbilanzitem)
        Dim row As DataRow
        ' The first row with the same ReichID is overwritten and saved at once; with no match the
        ' loop ends and a new row is appended.
        For Each row In m_DS.Table.Rows
            If CInt(row("ReichID")) = iwbi.ReichID Then
                row("Reichname") = iwbi.Reichname
                row("Einnahmen") = iwbi.Einnahmen
                m_DS.Update()
                Return
            End If
        Next
        row = m_DS.Table.Rows.Add()
        row("ReichID") = iwbi.ReichID
        row("Reichname") = iwbi.Reichname
        row("Einnahmen") = iwbi.Einnahmen
        m_DS.Update()

    End Sub
End Class
