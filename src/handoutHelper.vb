''' <summary>
''' Keeps a list of items, each with id, fusmit, gf/kf origin and destination, and nummer, mirrored
''' from a Databoss table. getlist reloads the list from the table. saveToDS writes one item back,
''' either updating the row with the same id or appending a new row, and saves straight away.
''' handoutDS must be set before either of them is called.
''' </summary>
Public Class handoutHelper
    Private m_handoutlist As New List(Of handoutitem)
    Private m_handoutDS As Databoss

    Public Property handoutDS() As Databoss
        Get
            Return m_handoutDS
        End Get
        Set(ByVal Value As Databoss)
            m_handoutDS = Value
        End Set
    End Property
    Public Sub additem(ByVal hi As handoutitem)
        m_handoutlist.Add(hi)
    End Sub
    Public Sub clearList()
        m_handoutlist.Clear()
    End Sub

    Public Function count() As Integer
        Return m_handoutlist.Count
    End Function
    Public Function getitem(ByVal index As Integer) As handoutitem
        Return m_handoutlist.Item(index)

    End Function

    Public Sub getlist()
        ' The list is cleared first, so it always matches the table exactly rather than adding to
        ' an earlier load.
        clearList()
        Dim khrow As DataRow
        Dim khp As New handoutitem

        Dim khdlisten As IEnumerator
        khdlisten = m_handoutDS.Table.Rows.GetEnumerator
        While khdlisten.MoveNext
            khrow = khdlisten.Current
            khp = New handoutitem
            khp.id = khrow.Item("id")
            khp.fusmit = khrow.Item("fusmit")
            khp.gf_nach = khrow.Item("gf_nach")
            khp.gf_von = khrow.Item("gf_von")
            khp.kf_nach = khrow.Item("kf_nach")
            khp.kf_von = khrow.Item("kf_von")
            khp.nummer = khrow.Item("nummer")
            Me.m_handoutlist.Add(khp)

        End While

    End Sub
    Public Sub saveToDS(ByVal ihi As handoutitem)
        Dim botrow As DataRow = Nothing
        Dim hdlistener As IEnumerator

        hdlistener = m_handoutDS.Table.Rows.GetEnumerator
        While hdlistener.MoveNext
            botrow = hdlistener.Current
            ' Rows are matched on id. The first match is overwritten, saved and the method
            ' returns.
            If CInt(botrow.Item("id")) = ihi.id Then
                botrow.Item("fusmit") = ihi.fusmit
                botrow.Item("gf_nach") = ihi.gf_nach
                botrow.Item("gf_von") = ihi.gf_von
                botrow.Item("kf_nach") = ihi.kf_nach
                botrow.Item("kf_von") = ihi.kf_von
                botrow.Item("nummer") = ihi.nummer
                m_handoutDS.Update()
                Exit Sub
            End If

        End While

        ' No row has the item's id, so a new row is appended. Its id is not set here and is left
        ' for the table to fill in.
        botrow = m_handoutDS.Table.NewRow()
        botrow.Item("fusmit") = ihi.fusmit
        botrow.Item("gf_nach") = ihi.gf_nach
        botrow.Item("gf_von") = ihi.gf_von
        botrow.Item("kf_nach") = ihi.kf_nach
        botrow.Item("kf_von") = ihi.kf_von
        botrow.Item("nummer") = ihi.nummer
        m_handoutDS.Table.Rows.Add(botrow)
        m_handoutDS.Update()

    End Sub
End Class
