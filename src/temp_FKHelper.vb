''' <summary>
''' Mirrors a temporary table of tempitem_FK rows between the assigned Databoss and an in-memory
''' list. DS must be set first. getlist clears the list, refills it from every row and returns it.
''' saveToDS overwrites or appends one row keyed by gfkf and then calls Update.
''' </summary>
Public Class temp_FKHelper

    Private m_DS As Databoss
    Private m_list As New List(Of tempitem_FK)

    Property DS() As Databoss
        Get
            Return m_DS
        End Get
        Set(ByVal value As Databoss)
            m_DS = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the live list, not a copy, so additions by the caller show up in count and getitem.
    ''' </summary>
    Public Function list() As List(Of tempitem_FK)
        Return m_list
    End Function

    Public Sub additem(ByVal ti As tempitem_FK)
        m_list.Add(ti)
    End Sub

    Public Sub clearList()
        m_list.Clear()
    End Sub

    Public Function count() As Integer
        Return m_list.Count
    End Function

    Public Function getitem(ByVal index As Integer) As tempitem_FK
        Return m_list.Item(index)
    End Function

    Public Function getlist() As List(Of tempitem_FK)
        clearList()
        Dim ibi As New tempitem_FK
        For Each r As DataRow In Me.m_DS.Table.Rows
            ibi = New tempitem_FK

            ' Every column goes through CInt or CStr, which requires a non-null value in each row.
            ibi.GF = CInt(r("GF"))
            ibi.gfkf = CStr(r("gfkf"))
            ibi.kf = CInt(r("kf"))
            ibi.x = CInt(r("x"))
            ibi.y = CInt(r("y"))
            ibi.nummer = CInt(r("nummer"))
            ibi.Action = CStr(r("Action"))
            m_list.Add(ibi)
        Next
        Return m_list
    End Function

    Public Sub saveToDS(ByVal ti As tempitem_FK)
        For Each r As DataRow In Me.m_DS.Table.Rows
            ' The first row whose gfkf text equals the item's is overwritten and the method
            ' returns. If no row matches, a new one is appended.
            If r("gfkf").ToString = ti.gfkf Then
                r("GF") = ti.GF
                r("gfkf") = ti.gfkf
                r("kf") = ti.kf
                r("x") = ti.x
                r("y") = ti.y
                r("nummer") = ti.nummer
                r("Action") = ti.Action
                Me.m_DS.Update()
                Exit Sub
            End If
        Next

        ' Rows.Add with no values appends a row with default contents right away. Its fields are
        ' filled in place afterwards, before Update runs.
        Dim newrow As DataRow = Me.m_DS.Table.Rows.Add
        newrow("GF") = ti.GF
        newrow("gfkf") = ti.gfkf
        newrow("kf") = ti.kf
        newrow("x") = ti.x
        newrow("y") = ti.y
        newrow("nummer") = ti.nummer
        newrow("Action") = ti.Action
        Me.m_DS.Update()

    End Sub
End Class
