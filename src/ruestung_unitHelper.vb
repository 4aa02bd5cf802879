' Holds the armament unit records of the Databoss assigned through ruestung_unitDS as
' ruestungsunititem objects. getlist rebuilds the list from all table rows, and saveToDS writes
' one item back by id or appends it. loesche_ruestung deletes matching rows for one field, calls
' Update and then reloads the list. The two GetVerbrauchteBesGS functions total besRuestung over
' the in-memory list, so their results follow the last getlist or additem rather than the table
' itself.
Imports System
Imports System.Collections.Generic
Public Class ruestung_unitHelper
  Private m_ruestung_unitlist As List(Of ruestungsunititem)
  Private m_ruestung_unitDS As Databoss

  Public Sub New()
    m_ruestung_unitlist = New List(Of ruestungsunititem)
  End Sub
  Public Property ruestung_unitDS As Databoss
    Get
      Return m_ruestung_unitDS
    End Get
    Set(value As Databoss)
      m_ruestung_unitDS = value
    End Set
  End Property
  Public Sub additem(ri As ruestungsunititem)
    m_ruestung_unitlist.Add(ri)
  End Sub
  Public Sub clearList()
    m_ruestung_unitlist.Clear()
  End Sub
  Public Function count() As Integer
    Return m_ruestung_unitlist.Count
  End Function
  Public Function getitem(index As Integer) As ruestungsunititem
    Return m_ruestung_unitlist(index)
  End Function
  ''' <summary>
  ''' Deletes rows at field gf/kf whose nummer lies strictly between nummernband and
  ''' nummernband+100. For example, nummernband 300 removes numbers 301 through 399 but keeps 300
  ''' and 400.
  ''' </summary>
  Public Sub loesche_ruestung(gf As Integer, kf As Integer, ByVal nummernband As Integer)
    Dim dr As System.Data.DataRow
    For Each dr In m_ruestung_unitDS.Table.Rows
      If CInt(dr("gf")) = gf AndAlso CInt(dr("kf")) = kf AndAlso CInt(dr("nummer")) > nummernband AndAlso CInt(dr("nummer")) < (nummernband + 100) Then
        dr.Delete()
      End If
    Next
    ' Update is called once after the whole loop, and getlist then rebuilds the list from the
    ' table.
    m_ruestung_unitDS.Update()
    getlist()
  End Sub
  ''' <summary>
  ''' Returns the internal list itself, so changes a caller makes to it alter this helper's state
  ''' until the next getlist.
  ''' </summary>
  Public Function list() As List(Of ruestungsunititem)
    Return m_ruestung_unitlist
  End Function
  ''' <summary>
  ''' Some column names differ from the item's property names, such as GP_Aktuell for GP_akt and
  ''' neuruestung for Neuruestung. Renaming a column therefore also needs matching changes in both
  ''' branches of saveToDS.
  ''' </summary>
  Public Sub getlist()
    clearList()
    Dim rui As New ruestungsunititem
    Dim dr As System.Data.DataRow
    For Each dr In m_ruestung_unitDS.Table.Rows
      rui = New ruestungsunititem
      rui.id = CInt(dr.Item("id"))
      rui.beschriftung = CStr(dr.Item("beschriftung"))
      rui.Garde = CInt(dr.Item("Garde"))
      rui.gf = CInt(dr.Item("gf"))
      rui.GF_Flotte = CInt(dr.Item("gf_flotte"))
      rui.GP_akt = CInt(dr.Item("GP_Aktuell"))
      rui.GP_ges = CInt(dr.Item("gp_ges"))
      rui.hf = CInt(dr.Item("hf"))
      rui.k = CInt(dr.Item("k"))
      rui.kf = CInt(dr.Item("kf"))
      rui.KF_Flotte = CInt(dr.Item("kf_flotte"))
      rui.lkp = CInt(dr.Item("lkp"))
      rui.lks = CInt(dr.Item("lks"))
      rui.name_x = CStr(dr.Item("name_x"))
      rui.Neuruestung = CInt(dr.Item("neuruestung"))
      rui.nummer = CInt(dr.Item("nummer"))
      rui.p = CInt(dr.Item("p"))
      rui.r = CInt(dr.Item("r"))
      rui.s = CInt(dr.Item("s"))
      rui.skp = CInt(dr.Item("skp"))
      rui.sks = CInt(dr.Item("sks"))
      rui.z = CInt(dr.Item("z"))
      rui.zb = CInt(dr.Item("zb"))
      rui.besRuestung = CInt(dr.Item("besRuestung"))
      m_ruestung_unitlist.Add(rui)
    Next

  End Sub
  Public Sub saveToDS(iri As ruestungsunititem)
    Dim dr As System.Data.DataRow
    For Each dr In m_ruestung_unitDS.Table.Rows
      ' Rows are matched by id. All other columns are overwritten, including nummer, gf and kf, so
      ' saving an item can move it to a different field or number band.
      If CInt(dr.Item("id")) = iri.id Then
        dr.Item("beschriftung") = iri.beschriftung
        dr.Item("Garde") = iri.Garde
        dr.Item("gf") = iri.gf
        dr.Item("gf_flotte") = iri.GF_Flotte
        dr.Item("GP_Aktuell") = iri.GP_akt
        dr.Item("gp_ges") = iri.GP_ges
        dr.Item("hf") = iri.hf
        dr.Item("k") = iri.k
        dr.Item("kf") = iri.kf
        dr.Item("kf_flotte") = iri.KF_Flotte
        dr.Item("lkp") = iri.lkp
        dr.Item("lks") = iri.lks
        dr.Item("name_x") = iri.name_x
        dr.Item("neuruestung") = iri.Neuruestung
        dr.Item("nummer") = iri.nummer
        dr.Item("p") = iri.p
        dr.Item("r") = iri.r
        dr.Item("s") = iri.s
        dr.Item("skp") = iri.skp
        dr.Item("sks") = iri.sks
        dr.Item("z") = iri.z
        dr.Item("zb") = iri.zb
        dr.Item("besRuestung") = iri.besRuestung

        m_ruestung_unitDS.Update()
        Exit Sub ' saved and out
      End If
    Next
    ' not found, insert!
    dr = m_ruestung_unitDS.Table.Rows.Add()
    dr.Item("beschriftung") = iri.beschriftung
    dr.Item("Garde") = iri.Garde
    dr.Item("gf") = iri.gf
    dr.Item("gf_flotte") = iri.GF_Flotte
    dr.Item("GP_Aktuell") = iri.GP_akt
    dr.Item("gp_ges") = iri.GP_ges
    dr.Item("hf") = iri.hf
    dr.Item("k") = iri.k
    dr.Item("kf") = iri.kf
    dr.Item("kf_flotte") = iri.KF_Flotte
    dr.Item("lkp") = iri.lkp
    dr.Item("lks") = iri.lks
    dr.Item("name_x") = iri.name_x
    dr.Item("neuruestung") = iri.Neuruestung
    dr.Item("nummer") = iri.nummer
    dr.Item("p") = iri.p
    dr.Item("r") = iri.r
    dr.Item("s") = iri.s
    dr.Item("skp") = iri.skp
    dr.Item("sks") = iri.sks
    dr.Item("z") = iri.z
    dr.Item("zb") = iri.zb
    dr.Item("besRuestung") = iri.besRuestung

    m_ruestung_unitDS.Update()
  End Sub

  ''' <summary>
  ''' Sums only the positive besRuestung values of listed units at field gf/kf. For example, values
  ''' 5, 0 and -2 at that field give 5.
  ''' </summary>
  Function GetVerbrauchteBesGS(gf As Integer, kf As Integer) As Integer
    Dim RuestungVorhanden As New ruestungsunititem

    Dim summe As Integer = 0
    For Each RuestungVorhanden In m_ruestung_unitlist
      If RuestungVorhanden.gf = gf And RuestungVorhanden.kf = kf _
      And RuestungVorhanden.besRuestung > 0 Then
        summe += RuestungVorhanden.besRuestung
      End If
    Next
    Return summe
  End Function

  ''' <summary>
  ''' Computes the same positive besRuestung total as GetVerbrauchteBesGS, but across all fields; an
  ''' empty list gives 0.
  ''' </summary>
  Function GetVerbrauchteBesGSAll() As Integer
    Dim RuestungVorhanden As New ruestungsunititem

    Dim summe As Integer = 0
    For Each RuestungVorhanden In m_ruestung_unitlist
      If RuestungVorhanden.besRuestung > 0 Then
        summe += RuestungVorhanden.besRuestung
      End If
    Next
    Return summe
  End Function
End Class
