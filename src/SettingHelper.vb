' Wraps the settings table of the Databoss assigned through settingsDS. getlist loads its rows
' into settingsitem objects, and saveToDS writes an item back by id or appends it. increaseMonth
' and setPhase each reload the list, change the first item and save it, so they act on whichever
' row comes first in the table. The Databoss must be assigned before any of these calls, and an
' empty table makes getitem(0) throw.
Imports System
Imports System.Collections.Generic
Public Class SettingHelper
  Private m_settingslist As List(Of settingsitem)
  Private m_settingsDS As Databoss

  Public Sub New()
    m_settingslist = New List(Of settingsitem)
  End Sub
  Public Property settingsDS As Databoss
    Get
      Return m_settingsDS
    End Get
    Set(value As Databoss)
      m_settingsDS = value
    End Set
  End Property
  Public Sub additem(si As settingsitem)
    m_settingslist.Add(si)
  End Sub
  Public Sub clearList()
    m_settingslist.Clear()
  End Sub
  Public Function count() As Integer
    Return m_settingslist.Count
  End Function

  Public Function getitem(index As Integer) As settingsitem
    Return m_settingslist(index)
  End Function

  Public Sub getlist()
    clearList()
    Dim si As New settingsitem
    Dim dr As System.Data.DataRow
    For Each dr In m_settingsDS.Table.Rows
      si = New settingsitem
      ' The item is added to the list before its fields are filled, so if a CInt or CStr
      ' conversion throws, the list keeps that partially filled item.
      additem(si)
      si.id = CInt(dr.Item("id"))
      si.audvacargeld = CInt(dr.Item("audvacargeld"))
      si.dbversion = CStr(dr.Item("dbversion"))
      si.invasorflag = CInt(dr.Item("invasorflag"))
      si.monat = CInt(dr.Item("monat"))
      si.reich = CInt(dr.Item("reich"))
      si.reichsname = CStr(dr.Item("reichsname"))
      si.ruestmonat = CInt(dr.Item("ruestmonat"))
      si.Piratenflag = CInt(dr.Item("Piratenflag"))
      si.Phase = CInt(dr.Item("Phase"))
    Next
  End Sub

  ''' <summary>
  ''' Reloads the list, adds one to monat of the first item and saves it by id; for example, month 7
  ''' becomes 8.
  ''' </summary>
  Public Sub increaseMonth()
    Dim si As New settingsitem
    getlist()
    si = getitem(0)
    si.monat += 1
    saveToDS(si)
  End Sub


  ''' <summary>
  ''' Follows the same reload, change and save sequence as increaseMonth, but sets Phase to the
  ''' given value.
  ''' </summary>
  Public Sub setPhase(value As Integer)
    Dim si As New settingsitem
    getlist()
    si = getitem(0)
    si.Phase = value
    saveToDS(si)
  End Sub
  Public Sub saveToDS(isi As settingsitem)
    Dim dr As System.Data.DataRow
    For Each dr In m_settingsDS.Table.Rows
      ' Rows are matched by id. Every other column, including dbversion, is overwritten from the
      ' item.
      If CInt(dr.Item("id")) = isi.id Then
        dr.Item("audvacargeld") = isi.audvacargeld
        dr.Item("dbversion") = isi.dbversion
        dr.Item("invasorflag") = isi.invasorflag
        dr.Item("monat") = isi.monat
        dr.Item("reich") = isi.reich
        dr.Item("reichsname") = isi.reichsname
        dr.Item("ruestmonat") = isi.ruestmonat
        dr.Item("Piratenflag") = isi.Piratenflag
        dr.Item("Phase") = isi.Phase
        m_settingsDS.Update()
        Exit Sub ' saved and out
      End If
    Next
    ' not found, insert!
    dr = m_settingsDS.Table.Rows.Add()
    dr.Item("audvacargeld") = isi.audvacargeld
    dr.Item("dbversion") = isi.dbversion
    dr.Item("invasorflag") = isi.invasorflag
    dr.Item("monat") = isi.monat
    dr.Item("reich") = isi.reich
    dr.Item("reichsname") = isi.reichsname
    dr.Item("ruestmonat") = isi.ruestmonat
    dr.Item("Piratenflag") = isi.Piratenflag
    dr.Item("Phase") = isi.Phase
    m_settingsDS.Update()
  End Sub
End Class
