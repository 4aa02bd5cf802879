''' <summary>
''' Decides whether a unit may board a ship and lists the ships it could board. CheckPrecondition
''' checks the unit itself, the terrain of its field and its height-change counter HS. When a ship
''' is given, it also checks the ship's remaining cargo space, and it reports each refusal through
''' Fehler.Warning. GetAllEinschiffmoeglichkeiten scans the water neighbours of the unit's field and
''' wraps every ship found there in an Item, which builds the command strings for both sides.
''' </summary>
Public Class Einschiffen
    ''' <summary>
    ''' Cargo capacity in Raumpunkte per point of a ship's staerke.
    ''' </summary>
    Public Const MAX_RAUMPUNKTE_SCHIFF As Integer = 100

    Public Shared Function CheckPrecondition(unit As unititem, Optional schiff As unititem = Nothing, Optional richtung As Integer = -1) As Boolean
        If unit Is Nothing Then Return False
        If Not String.IsNullOrEmpty(unit.chars) Then
            If Not unit.chars.Length < 1 Then
                Fehler.Warning = "Diese Einheit ist mit einem Charakter verbunden, diese Aktion ist dadurch nicht möglich!"
                Return False
            End If
        End If
        If Not String.IsNullOrEmpty(unit.aufFlotte) Then
            If Not unit.aufFlotte.Length < 1 Then
                Fehler.Warning = "Diese Einheit ist bereits auf einem Schiff"
                Return False
            End If
        End If
        ' The unit's field is resolved from its real GF/KF position and converted to map
        ' coordinates before the terrain checks.
        Dim GK As GFKFHelper.Feld = GFKFHelper.GetRealGfKf(unit)
        Dim x As Integer, y As Integer
        GFKFHelper.GetXY(GK.GF, GK.KF, x, y)
        Dim kartenFeld = maphelper.GetItem(New MapCoord(x, y))
        If kartenFeld Is Nothing Then
            Fehler.Warning = "Von diesem Gelände ist Einschiffen nicht möglich!"
            Return False
        End If
        If Not GelaendeTypConverter.IsEinsschiffbarFrom(kartenFeld) Then
            Fehler.Warning = $"Von diesem Gelände {GelaendeTypConverter.GetName(kartenFeld.GelaendeTyp)} ist Einschiffen nicht möglich!"
            Return False
        End If
        ' Check ob nicht schon mehr als 1KW Höhenunterschied übbrewunden wurden!
        If schiff Is Nothing Then
            ' Without a ship only HS is checked: 0 passes, 1 passes only if the field has a Kai,
            ' and 2 or more fails.
            If unit.HS >= 2 Or (unit.HS = 1 And Not kartenFeld.hasKai) Then
                Fehler.Warning = $"Diese Einheit kann in diesem Monat keinen weiteren Höhenunterschied überwinden"
                Return False
            End If
            Return True
        End If
        If richtung > -1 Then
            ' With a direction given, the Kai must exist toward that direction, and a value of 0
            ' counts as none; without a direction this check is skipped.
            If unit.HS >= 2 Or (unit.HS = 1 And kartenFeld.Kai(CType(richtung, Direction)) = 0S) Then
                Fehler.Warning = $"Diese Einheit kann in diesem Monat keinen weiteren Höhenunterschied überwinden"
                Return False
            End If
        End If
        ' The rp of all cargo already aboard plus the unit's rp must not exceed staerke * 100;
        ' with staerke 3 the limit is 300, so 250 loaded plus 60 (310) fails while 250 plus 50
        ' passes.
        Dim fracht = SchiffsHelper.GetFracht(schiff)
        Dim allreadyLoaded = 0
        For Each t In fracht
            allreadyLoaded += t.rp
        Next
        Dim unitRP = unit.rp
        Dim allReadyToLoad = allreadyLoaded + unitRP
        Dim maxraumpunkte = schiff.staerke * MAX_RAUMPUNKTE_SCHIFF
        If allReadyToLoad > maxraumpunkte Then
            Fehler.Warning = $"Auf dem Schiff (max RP Ladung {maxraumpunkte}) sind schon {allreadyLoaded} Raumpunkte geladen, da gehen keine {unitRP} mehr drauf. Du musst erst abspalten."
            Return False
        End If
        Return True
    End Function

    Public Shared Function GetAllEinschiffmoeglichkeiten(unit As unititem, Optional includeFeinde As Boolean = False) As List(Of Item)
        Dim result = New List(Of Item)
        ' Unlike CheckPrecondition, this uses the field returned by GetGK_vonOrGK_nach.
        Dim gk As GFKFHelper.Feld = GFKFHelper.GetGK_vonOrGK_nach(unit)
        Dim x As Integer, y As Integer
        GFKFHelper.GetXY(gk.GF, gk.KF, x, y)
        Dim kartenFeld = maphelper.GetItem(New MapCoord(x, y))
        If kartenFeld Is Nothing Or Not GelaendeTypConverter.IsEinsschiffbarFrom(kartenFeld) Then
            Return result
        End If
        For Each n In DirectionConverter.GetAllNeighbours(kartenFeld.XY)
            If Not GelaendeTypConverter.IsWasser(n.destination) Then
                Continue For
            End If
            Dim target = WELRIVIA_MAIN.GetInstance.UnitHelper.getAllUnitsONSamePosition(n.destination.gf, n.destination.kf)
            For Each u In target
                ' Only units numbered 300 to 399 inclusive produce an entry, each holding the unit
                ' that getSchiffe returns for that number; several such units on one field give
                ' several entries.
                If (u.nummer >= 300) And (u.nummer <= 399) Then
                    result.Add(New Item(unit, n.destination, n.richtung, WELRIVIA_MAIN.GetInstance.UnitHelper.getSchiffe(u.nummer)))
                End If
            Next
        Next
        Return result
    End Function


    ''' <summary>
    ''' One boarding option: the unit, the ship's water field and direction, and the ship;
    ''' reichsNummer is not set by the constructor.
    ''' </summary>
    Public Class Item
        Public unit As unititem
        Public mapItem As Mapitem
        Public schiff As unititem
        Public richtung As Direction
        Public reichsNummer As Integer

        Sub New(u As unititem, m As Mapitem, d As Direction, s As unititem)
            unit = u
            mapItem = m
            schiff = s
            richtung = d
        End Sub
        Public Function UnitBefehl() As String
            Return "#SCEA:" & schiff.nummer
        End Function
        Public Function SchiffBefehl() As String
            Return "#SCE:" & unit.nummer
        End Function
        Public Overrides Function ToString() As String
            Return $"{schiff.nummer} in Richtung {DirectionConverter.GetName(richtung)}"
        End Function


    End Class
End Class
