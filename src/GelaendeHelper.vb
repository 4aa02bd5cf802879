''' <summary>
''' Keeps a shared cache of terrain cross-reference rows (Feldtyp, nummer), read once from the
''' "Gelaendetypen_crossref" table. It also maps terrain numbers 0 to 11 to fixed German names.
''' </summary>
Public Class GelaendeHelper
    Private Shared m_gelaendelist As New List(Of gelaendeitem)
    Private Sub New()

    End Sub
    Public Shared Sub Init()
        ' A non-empty list means loading is done. An empty table is therefore read again on every
        ' call.
        If m_gelaendelist.Count > 0 Then Return

        Dim rrow As DataRow
        Dim ge As New gelaendeitem

        Using datei_gelaende_crossref As Databoss = DBConnection.getdata("Gelaendetypen_crossref")
            Dim gelaendelistener As IEnumerator
            gelaendelistener = datei_gelaende_crossref.Table.Rows.GetEnumerator
            While gelaendelistener.MoveNext
                rrow = gelaendelistener.Current
                ge = New gelaendeitem
                ge.Feldtyp = rrow.Item("Feldtyp")
                ge.nummer = rrow.Item("nummer")
                m_gelaendelist.Add(ge)
            End While
        End Using
    End Sub


    Public Shared Function getlist() As List(Of gelaendeitem)
        Init()
        ' Returns the shared list itself, not a copy, so a change made by one caller is seen by
        ' every later caller.
        Return (m_gelaendelist)
    End Function
    Public Shared Function getGelaendename(ByVal gelaedetyp As Integer) As String
        Init()
        Dim gelaedename As String = ""
        ' Names come from this fixed table, not from the loaded rows. A number outside 0 to 11
        ' returns an empty string.
        Select Case gelaedetyp
            Case 0
                gelaedename = "Das Nichts"
            Case 1
                gelaedename = "Wasser"
            Case 2
                gelaedename = "Hochland"
            Case 3
                gelaedename = "Wald"
            Case 4
                gelaedename = "Wüste"
            Case 5
                gelaedename = "Sumpf"
            Case 6
                gelaedename = "Bergland"
            Case 7
                gelaedename = "Gebirge"
            Case 8
                gelaedename = "Tiefsee"
            Case 9
                gelaedename = "Tiefland"
            Case 10
                gelaedename = "Auftauchpunkt"
            Case 11
                gelaedename = "Tiefseeeinbahnpunkt"

        End Select
        Return (gelaedename)
    End Function
End Class
