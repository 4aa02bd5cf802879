' Keeps an in-memory list of per-month treasury records copied from the rows of the Databoss table
' assigned through schatzkammerDS. getlist rebuilds the list from that table, and getMonatsrow
' looks up a record by month in the list. saveToDS writes a record back to the table row with the
' same monat, or appends a new row, and then calls Update on the Databoss. schatzkammerDS must be
' set before getlist or saveToDS is called. The list only reflects the table as of the last
' getlist, plus any additem calls since then.
Imports System
Imports System.Collections.Generic
Public Class SchatzkammerHelper
  ''' <summary>
  ''' Filled by getlist and additem and read by getitem and getMonatsrow; saveToDS writes to the
  ''' table and never changes this list.
  ''' </summary>
  Private m_schatzkammerlist As List(Of schatzkammeritem)
  Private m_schatzkammerDS As Databoss

  Public Sub New()
    m_schatzkammerlist = New List(Of schatzkammeritem)
  End Sub
  Public Property schatzkammerDS As Databoss
    Get
      Return m_schatzkammerDS
    End Get
    Set(value As Databoss)
      m_schatzkammerDS = value
    End Set
  End Property
  Public Sub additem(si As schatzkammeritem)
    m_schatzkammerlist.Add(si)
  End Sub
  Public Sub clearList()
    m_schatzkammerlist.Clear()
  End Sub
  Public Function count() As Integer
    Return m_schatzkammerlist.Count
  End Function

  Public Function getitem(index As Integer) As schatzkammeritem
    Return m_schatzkammerlist(index)
  End Function

  ''' <summary>
  ''' Returns the first list entry whose monat matches. If no entry matches, it returns a freshly
  ''' created schatzkammeritem rather than Nothing, so callers always get an object back.
  ''' </summary>
  Public Function getMonatsrow(monat As Integer) As schatzkammeritem
    Dim sk As New schatzkammeritem
    For Each sk In m_schatzkammerlist
      If sk.monat = monat Then
        Return sk
      End If
    Next
    Return New schatzkammeritem

  End Function
  Public Sub getlist()
    ' Clearing first keeps repeated calls from duplicating entries. Each table row becomes one
    ' item, and CInt throws if a column holds DBNull or a value that cannot be converted.
    clearList()
    Dim sk As New schatzkammeritem
    Dim dr As System.Data.DataRow
    For Each dr In m_schatzkammerDS.Table.Rows
      sk = New schatzkammeritem
      sk.einahmen_land = CInt(dr.Item("einahmen_land"))
      sk.GS_bei_truppen = CInt(dr.Item("GS_bei_truppen"))
      sk.monat = CInt(dr.Item("monat"))
      sk.Reichschatz = CInt(dr.Item("Reichschatz"))
      sk.schenkung_bekommen = CInt(dr.Item("schenkung_bekommen"))
      sk.schenkung_getaetigt = CInt(dr.Item("schenkung_getaetigt"))
      sk.verruestet = CInt(dr.Item("verruestet"))
      m_schatzkammerlist.Add(sk)
    Next

  End Sub
  ''' <summary>
  ''' monat acts as the row key here. The first row with the same month is overwritten and Update is
  ''' called once; any later row with that month is left unchanged.
  ''' </summary>
  Public Sub saveToDS(isi As schatzkammeritem)
    Dim dr As System.Data.DataRow
    For Each dr In m_schatzkammerDS.Table.Rows
      If CInt(dr.Item("monat")) = isi.monat Then
        dr.Item("einahmen_land") = isi.einahmen_land
        dr.Item("GS_bei_truppen") = isi.GS_bei_truppen
        dr.Item("monat") = isi.monat
        dr.Item("Reichschatz") = isi.Reichschatz
        dr.Item("schenkung_bekommen") = isi.schenkung_bekommen
        dr.Item("schenkung_getaetigt") = isi.schenkung_getaetigt
        dr.Item("verruestet") = isi.verruestet
        m_schatzkammerDS.Update()
        Exit Sub ' saved and out
      End If
    Next
    ' not found, insert!
    dr = m_schatzkammerDS.Table.Rows.Add()
    dr.Item("einahmen_land") = isi.einahmen_land
    dr.Item("GS_bei_truppen") = isi.GS_bei_truppen
    dr.Item("monat") = isi.monat
    dr.Item("Reichschatz") = isi.Reichschatz
    dr.Item("schenkung_bekommen") = isi.schenkung_bekommen
    dr.Item("schenkung_getaetigt") = isi.schenkung_getaetigt
    dr.Item("verruestet") = isi.verruestet
    m_schatzkammerDS.Update()
  End Sub
  
End Class
