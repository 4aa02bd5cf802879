''' <summary>
''' Mirrors a creature table held by an assigned Databoss into a list of bestiariumitem and writes
''' single items back. BestiariumDS must be set before getlist or saveToDS. getlist discards the
''' current list and rebuilds it from every table row. saveToDS locates a row by creature name,
''' overwrites or appends it, and calls Update on the Databoss each time. additem changes only the
''' list, not the table.
''' </summary>
Public Class BestiariumHelper

    Private m_bestiariumlist As New List(Of bestiariumitem)
    Private m_bestiariumDS As Databoss

    Public Property BestiariumDS() As Databoss
        Get
            Return m_bestiariumDS
        End Get
        Set(ByVal value As Databoss)
            m_bestiariumDS = value
        End Set
    End Property

    Public Sub additem(ByVal bi As bestiariumitem)
        m_bestiariumlist.Add(bi)
    End Sub

    Public Sub clearList()
        m_bestiariumlist.Clear()
    End Sub

    Public Function count() As Integer
        Return m_bestiariumlist.Count
    End Function

    Public Function getitem(ByVal index As Integer) As bestiariumitem
        Return m_bestiariumlist.Item(index)
    End Function

    Public Sub getlist()
        clearList()
        Dim ibi As New bestiariumitem
        ' Text columns go through ToString, which turns DBNull into an empty string. BP, GP, HF,
        ' Staerke and IMG are converted with CInt or CStr, so they need a value in every row.
        For Each r As DataRow In Me.m_bestiariumDS.Table.Rows
            ibi = New bestiariumitem
            ibi.Beschreibung1 = r("Beschreibung1").ToString
            ibi.Beschreibung2 = r("Beschreibung2").ToString
            ibi.Beschreibung3 = r("Beschreibung3").ToString
            ibi.Beschreibung4 = r("Beschreibung4").ToString
            ibi.BP = CInt(r("BP"))
            ibi.GP = CInt(r("GP"))
            ibi.HF = CInt(r("HF"))
            ibi.IMG = CStr(r("IMG"))
            ibi.Kreaturenname = r("Kreaturenname").ToString
            ibi.Staerke = CInt(r("Staerke"))
            ibi.Waffengattung = r("Waffengattung").ToString
            m_bestiariumlist.Add(ibi)
        Next
    End Sub

    ''' <summary>
    ''' Kreaturenname is the match key: the first row with an equal name is overwritten in full and
    ''' the method returns. Otherwise a new row is built and filled, then added to the table before
    ''' Update.
    ''' </summary>
    Public Sub saveToDS(ByVal ibi As bestiariumitem)
        Dim zeile As DataRow = Nothing
        For Each zeile In Me.m_bestiariumDS.Table.Rows
            If CStr(zeile("Kreaturenname")) = ibi.Kreaturenname Then
                zeile("Beschreibung1") = ibi.Beschreibung1
                zeile("Beschreibung2") = ibi.Beschreibung2
                zeile("Beschreibung3") = ibi.Beschreibung3
                zeile("Beschreibung4") = ibi.Beschreibung4
                zeile("BP") = ibi.BP
                zeile("GP") = ibi.GP
                zeile("HF") = ibi.HF
                zeile("IMG") = ibi.IMG
                zeile("Kreaturenname") = ibi.Kreaturenname
                zeile("Staerke") = ibi.Staerke
                zeile("Waffengattung") = ibi.Waffengattung
                m_bestiariumDS.Update()
                Exit Sub
            End If
        Next

        zeile = m_bestiariumDS.Table.NewRow()
        zeile("Kreaturenname") = ibi.Kreaturenname
        zeile("Beschreibung1") = ibi.Beschreibung1
        zeile("Beschreibung2") = ibi.Beschreibung2
        zeile("Beschreibung3") = ibi.Beschreibung3
        zeile("Beschreibung4") = ibi.Beschreibung4
        zeile("BP") = ibi.BP
        zeile("GP") = ibi.GP
        zeile("HF") = ibi.HF
        zeile("IMG") = ibi.IMG
        zeile("Kreaturenname") = ibi.Kreaturenname
        zeile("Staerke") = ibi.Staerke
        zeile("Waffengattung") = ibi.Waffengattung
        m_bestiariumDS.Table.Rows.Add(zeile)
        m_bestiariumDS.Update()
    End Sub

End Class
