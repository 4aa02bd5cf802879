''' <summary>
''' Caches per-item field sizes read from a Databoss table and saves size changes back to it.
''' getlist rebuilds the in-memory list from the table rows, getSize answers only from that list,
''' and setSize edits the table and calls Update without touching the list. The usersettingDS
''' property must be set before getlist or setSize, and getlist must run again before getSize sees
''' newly saved sizes.
''' </summary>
Public Class Usersettinghelper

    Private m_usersettinglist As New List(Of Usersettingitem)
    Private m_usersettingDS As Databoss

    Property usersettingDS() As Databoss
        Get
            Return m_usersettingDS
        End Get
        Set(ByVal value As Databoss)
            m_usersettingDS = value
        End Set
    End Property

    Public Sub additem(ByVal ui As Usersettingitem)
        m_usersettinglist.Add(ui)
    End Sub
    Public Sub clearList()
        m_usersettinglist.Clear()
    End Sub
    Public Function count() As Integer
        Return m_usersettinglist.Count
    End Function
    Public Function getitem(ByVal index As Integer) As Usersettingitem
        Return m_usersettinglist(index)
    End Function

    Public Sub getlist()
        clearList()
        Dim ui As New Usersettingitem
        ' Each row becomes a new item; a DBNull or non-numeric cell makes CInt or CStr throw
        ' partway through.
        For Each r As DataRow In m_usersettingDS.Table.Rows
            ui = New Usersettingitem
            ui.fieldsize = CInt(r("fieldsize"))
            ui.id = CInt(r("id"))
            ui.item = CStr(r("item"))
            m_usersettinglist.Add(ui)
        Next
    End Sub

    Public Function list() As List(Of Usersettingitem)
        Return m_usersettinglist
    End Function

    ''' <summary>
    ''' The loop never stops early, so when several entries share a name the last one wins; no match
    ''' or an empty list gives 0.
    ''' </summary>
    Public Function getSize(ByVal itemname As String) As Integer
        Dim fieldsize As Integer = 0
        For Each us1 As Usersettingitem In m_usersettinglist
            If us1.item = itemname Then
                fieldsize = us1.fieldsize
            End If
        Next
        Return fieldsize
    End Function

    Public Sub setSize(ByVal itemname As String, ByVal fieldsize As Integer)
        Dim row As DataRow
        ' Upsert keyed on the item text: the first matching row is changed and saved, otherwise a
        ' new row is appended.
        For Each row In m_usersettingDS.Table.Rows
            If row("item").ToString = itemname Then
                row("fieldsize") = fieldsize
                row("item") = itemname
                m_usersettingDS.Update()
                Return
            End If
        Next
        row = m_usersettingDS.Table.Rows.Add()
        row("fieldsize") = fieldsize
        row("item") = itemname
        m_usersettingDS.Update()

    End Sub
End Class
