' Answers two ship questions. GetFracht resolves a ship's cargo string into unit items through the
' UnitHelper of WELRIVIA_MAIN.GetInstance(). getAllEinschiffmöglichkeiten finds the ships whose
' auswertefeld contains one of the six hex neighbours of a position. The ship list in
' m_Schiffslist is loaded once by Init from the "schiffe_einladen_suchen" data and shared by all
' callers; getAllEinschiffmöglichkeiten and getitem both call Init before reading it. All members
' are shared and the constructor is private, so the class is used without instances.
Imports System
Imports System.Collections.Generic
Public Class SchiffsHelper
  Private Sub New()
  End Sub


  ''' <summary>
  ''' gibt eine Liste von Einheiten zurück, die auf eine Flotte verladen sind
  ''' </summary>
  Shared Function GetFracht(ByVal schiff As unititem) As List(Of unititem)
    Dim frachtliste As New List(Of unititem)

    ' Ship numbers must lie in 300..399. Any other number sets a message in Fehler.Major and
    ' yields an empty list.
    If schiff.nummer < 300 Or schiff.nummer > 399 Then
      Fehler.Major = String.Format("{0} ist kein Schiff", schiff.nummer)
      Return frachtliste ' Liste ist leer
    End If
    ' wenn Feld aufFlotte leer ist, gibt es auch keine Fracht
    If String.IsNullOrEmpty(schiff.aufFlotte) = True Then
      Return frachtliste '  leer
    End If

    ' routine fehlerunanfällig schreiben...
    For Each einheit As String In schiff.aufFlotte.Split("#"c)
      Dim id As Integer ' entries sind eigentlich Integer
      If Integer.TryParse(einheit, id) = True Then
        Dim result As unititem = WELRIVIA_MAIN.GetInstance().UnitHelper.getitem(id)
        If result IsNot Nothing Then
          frachtliste.Add(result)
        End If
      Else
        Fehler.Major = String.Format("Ungültige Frachtangabe: '{0}' in '{1}'", einheit, schiff.aufFlotte)
      End If
    Next
    Return frachtliste
  End Function ' GetFracht

  ''' <summary>
  ''' For each neighbour in the order NW, NO, O, SO, SW, W, the method computes its x/y position and
  ''' passes it through GFKFHelper.GetGFKF to get zielgf/zielkf. It then adds "nummer#direction" for
  ''' every ship whose auswertefeld holds that "gf/kf" field. A ship can appear once per matching
  ''' direction.
  ''' </summary>
  Shared Function getAllEinschiffmöglichkeiten(ByVal x As Integer, ByVal y As Integer) As List(Of String)
    Init()
    Dim newlist As New List(Of String)
    Dim gf As Integer
    Dim kf As Integer
    Dim zielgf As Integer
    Dim zielkf As Integer
    Dim result As New Schiffefelderitem

    ' Rows are offset by parity. For odd y the upper and lower diagonal neighbours lie at x-1 and
    ' x; for even y they lie at x and x+1. For example, x=5, y=4 gives NW (5,3) and NO (6,3),
    ' while y=5 gives (4,4) and (5,4).
    If y Mod 2 <> 1 Then kf = y - 1 : gf = x Else gf = x - 1 : kf = y - 1
    GFKFHelper.GetGFKF(gf, kf, zielgf, zielkf)
    For Each result In m_Schiffslist
      If EnthaeltFeld(result.auswertefeld, zielgf & "/" & zielkf) Then newlist.Add(result.nummer & "#NW")
    Next
    If y Mod 2 <> 1 Then kf = y - 1 : gf = x + 1 Else kf = y - 1 : gf = x
    GFKFHelper.GetGFKF(gf, kf, zielgf, zielkf)
    For Each result In m_Schiffslist
      If EnthaeltFeld(result.auswertefeld, zielgf & "/" & zielkf) Then newlist.Add(result.nummer & "#NO")
    Next
    ' The east and west neighbours keep y and shift x by one, whatever the parity of y.
    gf = x + 1 : kf = y
    GFKFHelper.GetGFKF(gf, kf, zielgf, zielkf)
    For Each result In m_Schiffslist
      If EnthaeltFeld(result.auswertefeld, zielgf & "/" & zielkf) Then newlist.Add(result.nummer & "#O")
    Next
    If y Mod 2 <> 1 Then kf = y + 1 : gf = x + 1 Else kf = y + 1 : gf = x
    GFKFHelper.GetGFKF(gf, kf, zielgf, zielkf)
    For Each result In m_Schiffslist
      If EnthaeltFeld(result.auswertefeld, zielgf & "/" & zielkf) Then newlist.Add(result.nummer & "#SO")
    Next
    If y Mod 2 <> 1 Then kf = y + 1 : gf = x Else gf = x - 1 : kf = y + 1
    GFKFHelper.GetGFKF(gf, kf, zielgf, zielkf)
    For Each result In m_Schiffslist
      If EnthaeltFeld(result.auswertefeld, zielgf & "/" & zielkf) Then newlist.Add(result.nummer & "#SW")
    Next
    gf = x - 1 : kf = y
    GFKFHelper.GetGFKF(gf, kf, zielgf, zielkf)
    For Each result In m_Schiffslist
      If EnthaeltFeld(result.auswertefeld, zielgf & "/" & zielkf) Then newlist.Add(result.nummer & "#W")
    Next
    Return newlist
  End Function

  ''' <summary>
  ''' True if feld occurs in auswertefeld as a whole field, not bordered by further digits.
  ''' </summary>
  Private Shared Function EnthaeltFeld(ByVal auswertefeld As String, ByVal feld As String) As Boolean
    ' Every occurrence is checked, so a hit embedded in a longer number is skipped. For example,
    ' "2/3" is rejected inside "12/34" but found in "5/7;2/3".
    Dim pos As Integer = auswertefeld.IndexOf(feld, StringComparison.Ordinal)
    Do While pos >= 0
      Dim endePos As Integer = pos + feld.Length
      If (pos = 0 OrElse Not Char.IsDigit(auswertefeld(pos - 1))) AndAlso
         (endePos >= auswertefeld.Length OrElse Not Char.IsDigit(auswertefeld(endePos))) Then Return True
      pos = auswertefeld.IndexOf(feld, pos + 1, StringComparison.Ordinal)
    Loop
    Return False
  End Function

  ''' <summary>
  ''' Shared cache of ship field data; nothing in this class clears it once rows have been loaded.
  ''' </summary>
  Shared m_Schiffslist As New List(Of Schiffefelderitem)

  ''' <summary>
  ''' The index refers to a position in the cached list, not to a ship number; an index out of range
  ''' throws.
  ''' </summary>
  Shared Function getitem(index As Integer) As Schiffefelderitem
    Init()
    Return m_Schiffslist(index)
  End Function


  Shared Sub Init()
    ' The count serves as the loaded flag, so if the query returns no rows, every later call
    ' queries again.
    If m_Schiffslist.Count > 0 Then Exit Sub
    ' The Using block disposes the Databoss after its rows have been copied into Schiffefelderitem
    ' entries.
    Using dt As Databoss = DBConnection.getdata("schiffe_einladen_suchen")
      For Each dr As System.Data.DataRow In dt.Table.Rows
        Dim sfi As New Schiffefelderitem
        sfi.auswertefeld = CStr(dr("auswertefeld"))
        sfi.hf = CInt(dr("HF"))
        sfi.lkp = CInt(dr("LKP"))
        sfi.nummer = CInt(dr("nummer"))
        sfi.skp = CInt(dr("SKP"))
        sfi.staerke = CInt(dr("staerke"))
        m_Schiffslist.Add(sfi)
      Next
    End Using
  End Sub
End Class
