''' <summary>
''' Moves tempitem_ZAction records (GF, gfkfnummer, kf, x, y, rp, nummer) between a Databoss table
''' and an in-memory list. getlist clears the list, rebuilds it from every row and returns the same
''' instance that list() exposes. saveToDS writes one item back, matched on gfkfnummer, and persists
''' it with Update. DS must be assigned before either call.
''' </summary>
Public Class temp_ZDHelper
    'Temp-Source, let ME DO THIS ALL MANUAL-_-

    Private m_DS As Databoss
    Private m_list As New List(Of tempitem_ZAction)

    Property DS() As Databoss
        Get
            Return m_DS
        End Get
        Set(ByVal value As Databoss)
            m_DS = value
        End Set
    End Property

    Public Function list() As List(Of tempitem_ZAction)
        Return m_list
    End Function
    Public Sub additem(ByVal ti As tempitem_ZAction)
        m_list.Add(ti)
    End Sub
    Public Sub clearList()
        m_list.Clear()
    End Sub
    Public Function count() As Integer
        Return m_list.Count
    End Function
    Public Function getitem(ByVal index As Integer) As tempitem_ZAction
        Return m_list(index)
    End Function

    Public Function getlist() As List(Of tempitem_ZAction)
        clearList()
        Dim ti As New tempitem_ZAction
        ' Each row yields a new object; a DBNull or non-numeric cell makes the conversion throw,
        ' leaving the list holding only the rows read so far.
        For Each r As DataRow In m_DS.Table.Rows
            ti = New tempitem_ZAction
            ti.GF = CInt(r("GF"))
            ti.GFKFNummer = CStr(r("gfkfnummer"))
            ti.KF = CInt(r("kf"))
            ti.X = CInt(r("x"))
            ti.Y = CInt(r("y"))
            ti.RP = CInt(r("rp"))
            ti.nummer = CInt(r("nummer"))
            m_list.Add(ti)
        Next
        Return m_list
    End Function

    Public Sub saveToDS(ByVal ti As tempitem_ZAction)
        Dim row As DataRow
        For Each row In m_DS.Table.Rows
            ' ToString turns a DBNull key into an empty string instead of throwing, so such a row
            ' matches an item whose GFKFNummer is empty.
            If row("gfkfnummer").ToString = ti.GFKFNummer Then
                row("GF") = ti.GF
                row("gfkfnummer") = ti.GFKFNummer
                row("kf") = ti.KF
                row("x") = ti.X
                row("y") = ti.Y
                row("rp") = ti.RP
                row("nummer") = ti.nummer
                m_DS.Update()
                Return
            End If
        Next
        ' Reached only when no row matched, so each call either updates one row or appends one.
        row = m_DS.Table.Rows.Add()
        row("GF") = ti.GF
        row("gfkfnummer") = ti.GFKFNummer
        row("kf") = ti.KF
        row("x") = ti.X
        row("y") = ti.Y
        row("rp") = ti.RP
        row("nummer") = ti.nummer
        m_DS.Update()

    End Sub
End Class
