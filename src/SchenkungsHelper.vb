' Copies gift records from the Databoss table assigned through schenkungsds into a list and sums
' them per month. getlist reloads the list from the table. getSchenkungenbekommen and
' getSchenkungengemacht add up the received and given amounts for one month from that list, so
' they see only what the last getlist or additem put there. saveToDS updates the table row with
' the same id, or appends a new row, then calls Update; it does not refresh the list.
Imports System
Imports System.Collections.Generic
Imports System.Data
Public Class SchenkungsHelper
  Private m_schenkungslist As List(Of Schenkungsitem)
  Private m_schenkungsds As Databoss

  Public Sub New()
    m_schenkungslist = New List(Of Schenkungsitem)
  End Sub
  Public Property schenkungsds As Databoss
    Get
      Return m_schenkungsds
    End Get
    Set(value As Databoss)
      m_schenkungsds = value
    End Set
  End Property
  Public Sub additem(si As Schenkungsitem)
    m_schenkungslist.Add(si)
  End Sub
  Public Sub clearList()
    m_schenkungslist.Clear()
  End Sub
  Public Function count() As Integer
    Return m_schenkungslist.Count
  End Function

  Public Function getitem(index As Integer) As Schenkungsitem
    Return m_schenkungslist(index)
  End Function

  ''' <summary>
  ''' Empties the list first, then turns each row into one item. The two ID columns are read with
  ''' CStr and the other columns with CInt, so a DBNull in a numeric column throws.
  ''' </summary>
  Public Sub getlist()
    clearList()
    Dim sk As New Schenkungsitem
    Dim dr As System.Data.DataRow
    For Each dr In m_schenkungsds.Table.Rows
      sk = New Schenkungsitem
      sk.id = CInt(dr.Item("id"))
      sk.monat = CInt(dr.Item("monat"))
      sk.schenkung_an = CInt(dr.Item("schenkung_an"))
      sk.schenkung_anID = CStr(dr.Item("schenkung_anID"))
      sk.schenkung_bekommen = CInt(dr.Item("schenkung_bekommen"))
      sk.schenkung_bekommenID = CStr(dr.Item("schenkung_bekommenID"))
      m_schenkungslist.Add(sk)
    Next

  End Sub

  ''' <summary>
  ''' Sums schenkung_bekommen over all list entries of the given month and returns 0 if none match.
  ''' For example, two month-3 entries with 10 and 25 give 35.
  ''' </summary>
  Public Function getSchenkungenbekommen(ByVal monat As Integer) As Integer
    Dim summe As Integer = 0
    Dim sk As New Schenkungsitem
  
    For Each sk In m_schenkungslist
      If sk.monat = monat Then
        summe += sk.schenkung_bekommen
      End If
    Next
    Return summe

  End Function


  ''' <summary>
  ''' Performs the same scan as getSchenkungenbekommen but sums schenkung_an, the given amounts; the
  ''' ID fields are not consulted.
  ''' </summary>
  Public Function getSchenkungengemacht(ByVal monat As Integer) As Integer
    Dim summe As Integer = 0
    Dim sk As New Schenkungsitem

    For Each sk In m_schenkungslist
      If sk.monat = monat Then
        summe += sk.schenkung_an
      End If
    Next
    Return summe

  End Function

  Public Sub saveToDS(isi As Schenkungsitem)
    Dim dr As System.Data.DataRow
    For Each dr In m_schenkungsds.Table.Rows
      ' Rows are matched by id, and the id column itself is never written, in this branch or in
      ' the insert below.
      If CInt(dr.Item("id")) = isi.id Then
        dr.Item("monat") = isi.monat
        dr.Item("schenkung_an") = isi.schenkung_an
        dr.Item("schenkung_anID") = isi.schenkung_anID
        dr.Item("schenkung_bekommen") = isi.schenkung_bekommen
        dr.Item("schenkung_bekommenID") = isi.schenkung_bekommenID
        m_schenkungsds.Update()
        Exit Sub ' saved and out
      End If
    Next
    ' not found, insert!
    dr = m_schenkungsds.Table.Rows.Add()
    dr.Item("monat") = isi.monat
    dr.Item("schenkung_an") = isi.schenkung_an
    dr.Item("schenkung_anID") = isi.schenkung_anID
    dr.Item("schenkung_bekommen") = isi.schenkung_bekommen
    dr.Item("schenkung_bekommenID") = isi.schenkung_bekommenID
    m_schenkungsds.Update()
  End Sub

End Class
