' Translates map fields between two coordinate systems: a gf/kf pair and an x/y pair. Both
' mappings are read in one pass over the "Karte" table into two shared dictionaries with "a;b"
' string keys. Init runs on first use, and every lookup calls it first, so callers need no setup.
' The unit helpers choose which gf/kf a unit or character counts as, preferring the destination
' over the origin. GetRealGfKf also follows a GF of 9000 or more to another unit's field.
Option Strict On
Public Class GFKFHelper

    ''' <summary>
    ''' Holds {x, y} under the key BuildKey(gf, kf), and is filled in the same loop as
    ''' m_dictXY2GFKF.
    ''' </summary>
    Private Shared m_dictGFKF2XY As New Dictionary(Of String, Integer())
    Private Shared m_dictXY2GFKF As New Dictionary(Of String, Integer())
    ''' <summary>
    ''' Every member is shared, and the private constructor keeps callers from creating instances.
    ''' </summary>
    Private Sub New()

    End Sub

    Public Class Feld
        Public GF As Integer
        Public KF As Integer
        Public Sub New(ByVal g As Integer, ByVal k As Integer)
            GF = g : KF = k
        End Sub
        Public Overrides Function ToString() As String
            Return "gf=" & GF & " kf=" & KF
        End Function
    End Class
    Public Shared Sub Init()

        ' Only m_dictXY2GFKF is checked, because both dictionaries are filled in the same pass. An
        ' empty Karte table leaves it empty, so the table is read again on the next call.
        If m_dictXY2GFKF.Count > 0 Then Return

        ' einmaliges laden der daten
        Dim mapitem As New Mapitem
        Dim karterow As DataRow
        Dim kartelistener As IEnumerator
        Using karte_mit_gfkf As Databoss = DBConnection.getdata("Karte")
            kartelistener = karte_mit_gfkf.Table.Rows.GetEnumerator
            While kartelistener.MoveNext
                karterow = DirectCast(kartelistener.Current, DataRow)
                mapitem = New Mapitem
                mapitem.X = CInt(karterow.Item("x"))
                mapitem.Y = CInt(karterow.Item("y"))
                mapitem.gf = CInt(karterow.Item("gf"))
                mapitem.kf = CInt(karterow.Item("kf"))
                Dim key As String = BuildKey(mapitem.X, mapitem.Y)
                ' When several rows share a position, or share a field, the first row read keeps
                ' that key and the later ones are ignored.
                If Not m_dictXY2GFKF.ContainsKey(key) Then
                    m_dictXY2GFKF.Add(key, New Integer() {mapitem.gf, mapitem.kf})
                End If

                key = BuildKey(mapitem.gf, mapitem.kf)

                If Not m_dictGFKF2XY.ContainsKey(key) Then
                    m_dictGFKF2XY.Add(key, New Integer() {mapitem.X, mapitem.Y})
                End If
            End While
        End Using
    End Sub

    Public Shared Function GetRealGfKf(ByVal figur As unititem) As GFKFHelper.Feld
        Dim result As GFKFHelper.Feld
        ' A set destination (GF_nach above 0) wins over the origin. For example, von 12/34 with
        ' nach 0/0 gives 12/34.
        If figur.GF_nach > 0 Then
            result = New GFKFHelper.Feld(figur.GF_nach, figur.KF_nach)
        Else
            result = New GFKFHelper.Feld(figur.GF_von, figur.KF_von)
        End If
        ' A GF of 9000 or more makes the KF a unit number. For example, GF 9001 with KF 7 resolves
        ' unit 7 the same way, and the recursion goes on until it reaches a GF below 9000.
        If result.GF < 9000 Then
            Return result
        Else
            Return GetRealGfKf(WELRIVIA_MAIN.GetInstance().UnitHelper.getitem(result.KF))
        End If
    End Function
    Public Shared Function GetGK_vonOrGK_nach(ByVal figur As unititem) As GFKFHelper.Feld
        If figur.GF_nach > 0 Then
            Return (New Feld(figur.GF_nach, figur.KF_nach))
        Else
            Return (New Feld(figur.GF_von, figur.KF_von))
        End If
    End Function
    Public Shared Function GetGK_vonOrGK_nach(ByVal figur As charitem) As GFKFHelper.Feld
        If figur.gf_nach > 0 Then
            Return (New Feld(figur.gf_nach, figur.kf_nach))
        Else
            Return (New Feld(figur.gf_von, figur.kf_von))
        End If

    End Function
    ''' <summary>
    ''' BuildKey(12, 34) yields "12;34". The x/y keys use the same format but live in their own
    ''' dictionary, so the two kinds of key cannot collide.
    ''' </summary>
    Private Shared Function BuildKey(ByVal gf As Integer, ByVal kf As Integer) As String
        Return (gf & ";" & kf)
    End Function
    Public Shared Sub GetXY(ByVal gf As Integer, ByVal kf As Integer, ByRef x As Integer, ByRef y As Integer)
        Init()
        Dim result() As Integer = Nothing
        ' A miss leaves x and y as passed in, on every lookup of the field. Callers pass 0,0,
        ' which they read as no position.
        If m_dictGFKF2XY.TryGetValue(BuildKey(gf, kf), result) Then
            x = result(0)
            y = result(1)
        End If
    End Sub

    Public Shared Function GetXY(ByVal feld As Feld) As MapCoord
        Dim x As Integer, y As Integer
        ' An unknown field yields 0,0.
        GetXY(feld.GF, feld.KF, x, y)
        Return (New MapCoord(x, y))
    End Function
    Public Shared Sub GetGFKF(ByVal x As Integer, ByVal y As Integer, ByRef gf As Integer, ByRef kf As Integer)
        Init()
        Dim result() As Integer = Nothing
        ' On a miss a message box is shown, and gf and kf keep the values the caller passed in.
        If m_dictXY2GFKF.TryGetValue(BuildKey(x, y), result) Then
            gf = result(0)
            kf = result(1)
        Else
            MessageBox.Show("Keine Koordinaten für x=" & x & " y=" & y & " gefunden!")
        End If
    End Sub


End Class
