''' <summary>
''' Mirrors a temporary collision table between the assigned Databoss and a list of
''' tempitem_kollision. DS must be set before getlist or saveToDS. getlist clears and rebuilds the
''' list from all rows and returns it. saveToDS finds a row by idstr, overwrites or appends it, and
''' calls Update on either path.
''' </summary>
Public Class temp_KollisionsHelper

    Private m_DS As Databoss
    Private m_list As New List(Of tempitem_kollision)

    Public Property DS() As Databoss
        Get
            Return m_DS
        End Get
        Set(ByVal value As Databoss)
            m_DS = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the live list, not a copy; getlist clears and refills this same instance.
    ''' </summary>
    Public Function list() As List(Of tempitem_kollision)
        Return m_list
    End Function

    Public Sub additem(ByVal ti As tempitem_kollision)
        m_list.Add(ti)
    End Sub

    Public Sub clearList()
        m_list.Clear()
    End Sub

    Public Function count() As Integer
        Return m_list.Count
    End Function

    Public Function getitem(ByVal index As Integer) As tempitem_kollision
        Return m_list.Item(index)
    End Function

    Public Function getlist() As List(Of tempitem_kollision)
        clearList()
        Dim ibi As New tempitem_kollision
        For Each r As DataRow In Me.m_DS.Table.Rows
            ibi = New tempitem_kollision
            ' Every column passes through CInt or CStr, which needs a non-null value in each row.
            ibi.kol_nummer = CInt(r("kol_nummer"))
            ibi.kol_reich = CStr(r("kol_reich"))
            ibi.gf = CInt(r("GF"))
            ibi.kf = CInt(r("kf"))
            ibi.x = CInt(r("x"))
            ibi.y = CInt(r("y"))
            ibi.IDstr = CStr(r("idstr"))
            ibi.nummer = CInt(r("nummer"))
            m_list.Add(ibi)
        Next
        Return m_list
    End Function

    Public Sub saveToDS(ByVal ti As tempitem_kollision)
        For Each r As DataRow In Me.m_DS.Table.Rows
            ' idstr is the key here, where the FK helper uses gfkf. The first row with an equal
            ' idstr is overwritten, and no match means a new row.
            If r("idstr").ToString = ti.IDstr Then
                r("GF") = ti.gf
                r("kf") = ti.kf
                r("kol_nummer") = ti.kol_nummer
                r("kol_reich") = ti.kol_reich
                r("x") = ti.x
                r("y") = ti.y
                r("nummer") = ti.nummer
                r("idstr") = ti.IDstr
                Me.m_DS.Update()
                Exit Sub
            End If
        Next

        ' The row is appended with default contents by Rows.Add and filled in place before Update
        ' runs.
        Dim newrow As DataRow = Me.m_DS.Table.Rows.Add
        newrow("idstr") = ti.IDstr
        newrow("GF") = ti.gf
        newrow("kf") = ti.kf
        newrow("kol_nummer") = ti.kol_nummer
        newrow("kol_reich") = ti.kol_reich
        newrow("x") = ti.x
        newrow("y") = ti.y
        newrow("nummer") = ti.nummer
        Me.m_DS.Update()

    End Sub
End Class
