''' <summary>
''' Moves tempitem_magWand records (GF, gfkf, kf, Richtung, x, y, nummer) between a Databoss table
''' and an in-memory list. getlist clears the list, rebuilds it from every row and returns the same
''' instance that list() exposes. saveToDS writes one item back, matched on gfkf, and persists it
''' with Update. DS must be assigned before either call.
''' </summary>
Public Class temp_magischeWandHelper
    'Temp-Source, let ME DO THIS ALL MANUAL-_-

    Private m_DS As Databoss
    Private m_list As New List(Of tempitem_magWand)

    Property DS() As Databoss
        Get
            Return m_DS
        End Get
        Set(ByVal value As Databoss)
            m_DS = value
        End Set
    End Property

    Public Function list() As List(Of tempitem_magWand)
        Return m_list
    End Function
    Public Sub additem(ByVal ti As tempitem_magWand)
        m_list.Add(ti)
    End Sub
    Public Sub clearList()
        m_list.Clear()
    End Sub
    Public Function count() As Integer
        Return m_list.Count
    End Function
    Public Function getitem(ByVal index As Integer) As tempitem_magWand
        Return m_list(index)
    End Function

    Public Function getlist() As List(Of tempitem_magWand)
        clearList()
        Dim ti As New tempitem_magWand
        ' Each row yields a new object; a DBNull or non-numeric cell makes CInt or CStr throw,
        ' leaving the list holding only the rows read so far.
        For Each r As DataRow In m_DS.Table.Rows
            ti = New tempitem_magWand
            ti.GF = CInt(r("GF"))
            ti.gfkf = CStr(r("gfkf"))
            ti.kf = CInt(r("kf"))
            ti.Richtung = CStr(r("Richtung"))
            ti.x = CInt(r("x"))
            ti.y = CInt(r("y"))
            ti.nummer = CInt(r("nummer"))
            m_list.Add(ti)
        Next
        Return m_list
    End Function

    Public Sub saveToDS(ByVal ti As tempitem_magWand)
        Dim row As DataRow
        For Each row In m_DS.Table.Rows
            ' CStr throws on a DBNull gfkf cell; the first row with equal text is overwritten and
            ' saved.
            If CStr(row("gfkf")) = ti.gfkf Then
                row("GF") = ti.GF
                row("gfkf") = ti.gfkf
                row("kf") = ti.kf
                row("Richtung") = ti.Richtung
                row("x") = ti.x
                row("y") = ti.y
                row("nummer") = ti.nummer
                m_DS.Update()
                Return
            End If
        Next
        ' Reached only when no row matched, so each call either updates one row or appends one.
        row = m_DS.Table.Rows.Add()
        row("GF") = ti.GF
        row("gfkf") = ti.gfkf
        row("kf") = ti.kf
        row("Richtung") = ti.Richtung
        row("x") = ti.x
        row("y") = ti.y
        row("nummer") = ti.nummer
        m_DS.Update()

    End Sub
End Class
