''' <summary>
''' Keeps a list of building-name entries mirrored from the assigned Databoss table, matched by the
''' GFKF text. DS must be set before getlist or saveToDS. getlist replaces the list with the table's
''' rows, and saveToDS writes one entry back, calling Update after each change.
''' </summary>
Public Class BauwerknamenHelper

    Private m_list As New List(Of Bauwerknameitem)
    Private m_DS As Databoss

    Property DS() As Databoss
        Get
            Return m_DS
        End Get
        Set(ByVal value As Databoss)
            m_DS = value
        End Set
    End Property

    Public Sub additem(ByVal bi As Bauwerknameitem)
        m_list.Add(bi)
    End Sub

    Public Sub clearList()
        m_list.Clear()
    End Sub

    Public Function count() As Integer
        Return m_list.Count
    End Function

    Public Function getitem(ByVal index As Integer) As Bauwerknameitem
        Return m_list.Item(index)
    End Function

    Public Sub getlist()
        clearList()
        Dim ibi As New Bauwerknameitem
        ' ToString turns DBNull cells into empty strings instead of failing.
        For Each r As DataRow In Me.m_DS.Table.Rows
            ibi = New Bauwerknameitem
            ibi.GFKF = r("GFKF").ToString
            ibi.Bauwerknamen = r("Bauwerknamen").ToString

            m_list.Add(ibi)
        Next
    End Sub

    ''' <summary>
    ''' Updates the first row whose GFKF equals the item's and returns. If no row matches, it
    ''' appends a new one, so GFKF acts as the key.
    ''' </summary>
    Public Sub saveToDS(ByVal ibi As Bauwerknameitem)
        Dim zeile As DataRow = Nothing
        For Each zeile In Me.m_DS.Table.Rows
            If CStr(zeile("GFKF")) = ibi.GFKF Then
                zeile("GFKF") = ibi.GFKF
                zeile("Bauwerknamen") = ibi.Bauwerknamen
                m_DS.Update()
                Exit Sub
            End If
        Next

        zeile = m_DS.Table.NewRow()
        zeile("GFKF") = ibi.GFKF
        zeile("Bauwerknamen") = ibi.Bauwerknamen

        m_DS.Table.Rows.Add(zeile)
        m_DS.Update()
    End Sub

End Class
