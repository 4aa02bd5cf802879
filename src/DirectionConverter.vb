''' <summary>
''' Maps the six Direction values to steps on a hex map whose rows are shifted alternately, so the
''' step for a direction depends on whether the row index Y is even or odd. GetNeighbour picks the
''' even or odd offset table, applies the step and wraps the result in a Nachbar of distance 1.
''' GetAllNeighbours does this for all six directions in a fixed order, and
''' GetAllNeighboursUpToDistance grows those rings breadth-first. FromName and ReverseDirection
''' convert names to values and a direction to its opposite.
''' </summary>
Public Class DirectionConverter
    Public Shared Directions() As Direction = [Enum].GetValues(GetType(Direction)).Cast(Of Direction).ToArray()

    ''' <summary>
    ''' Offsets (dx, dy) for fields whose Y is even; from (3,2), NO gives (4,1) and NW gives (3,1).
    ''' </summary>
    Private Shared ReadOnly EvenRowOffsets As New Dictionary(Of Direction, MapCoord) From {
    {Direction.NW, New MapCoord(0, -1)},
    {Direction.NO, New MapCoord(1, -1)},
    {Direction.O, New MapCoord(1, 0)},
    {Direction.SO, New MapCoord(1, 1)},
    {Direction.SW, New MapCoord(0, 1)},
    {Direction.W, New MapCoord(-1, 0)}
}

    ''' <summary>
    ''' Odd-row table: the diagonal steps sit one column further left, so from (3,1) NO gives (3,0)
    ''' and NW gives (2,0); O and W are the same in both tables.
    ''' </summary>
    Private Shared ReadOnly OddRowOffsets As New Dictionary(Of Direction, MapCoord) From {
    {Direction.NW, New MapCoord(-1, -1)},
    {Direction.NO, New MapCoord(0, -1)},
    {Direction.O, New MapCoord(1, 0)},
    {Direction.SO, New MapCoord(0, 1)},
    {Direction.SW, New MapCoord(-1, 1)},
    {Direction.W, New MapCoord(-1, 0)}
}

    ''' <summary>
    ''' Fixed order in which GetAllNeighbours returns the six neighbours.
    ''' </summary>
    Private Shared ReadOnly AllDirections() As Direction = {
        Direction.NW, Direction.NO, Direction.O,
        Direction.SO, Direction.SW, Direction.W
    }

    Shared Function GetName(dir As Direction) As String
        Return dir.ToString()
    End Function

    Public Shared Function FromName(name As String) As Direction
        Dim result As Direction? = EnumConverter.Parse(Of Direction)(name)
        If result Is Nothing Then
            Fehler.Major = $"'{name}' ist keine gültige Richtung"
            ' After the error message the caller still gets NW rather than Nothing, so it
            ' continues with a valid direction.
            Return Direction.NW
        End If
        Return result.Value
    End Function

    Public Shared Function ReverseDirection(dir As Direction) As Direction
        Select Case dir
            Case Direction.NW : Return Direction.SO
            Case Direction.NO : Return Direction.SW
            Case Direction.O : Return Direction.W
            Case Direction.SO : Return Direction.NW
            Case Direction.SW : Return Direction.NO
            Case Direction.W : Return Direction.O
            Case Else : Throw New ArgumentOutOfRangeException(NameOf(dir))
        End Select
    End Function

    Public Shared Function GetNeighbour(himmelsrichtung As Direction, xy As MapCoord) As Nachbar
        Dim xy2 As New MapCoord(xy)
        Dim neighbours As Dictionary(Of Direction, MapCoord)
        ' A negative odd Y gives -1 here, which is not 0, so it also uses the odd table.
        If (xy.Y Mod 2) = 0 Then
            neighbours = EvenRowOffsets
        Else
            neighbours = OddRowOffsets
        End If
        xy2.Offset(neighbours(himmelsrichtung))
        Return New Nachbar(xy, xy2, 1, himmelsrichtung)
    End Function

    Public Shared Function GetAllNeighbours(xy As MapCoord) As List(Of Nachbar)
        Return AllDirections.Select(Function(d) GetNeighbour(d, xy)).ToList()
    End Function

    ''' <summary>
    ''' Breadth-first rings. Each field appears once, at its smallest distance, and the start field
    ''' is listed first only when includeCenter is set. Distance 2 on an open map gives 6 + 12 = 18 entries. Zero or a negative
    ''' distance returns an empty list.
    ''' </summary>
    Public Shared Function GetAllNeighboursUpToDistance(start As MapCoord, distance As Integer, Optional includeCenter As Boolean = False) As List(Of Nachbar)
        Dim allNeighbours As New List(Of Nachbar)()
        If distance <= 0 Then Return allNeighbours
        Dim visited As New HashSet(Of MapCoord)()
        visited.Add(start)
        If includeCenter Then
            ' The center entry has distance 0 and carries NW, although no step is taken.
            Dim centerNachbar = New Nachbar(start, start, 0, Direction.NW)
            allNeighbours.Add(centerNachbar)
        End If

        Dim current As New List(Of Nachbar)()
        For Each n In GetAllNeighbours(start)
            If Not visited.Contains(n.destination.XY) Then
                visited.Add(n.destination.XY)
                allNeighbours.Add(n)
                current.Add(n)
            End If
        Next

        For dist = 2 To distance
            Dim nextLevel As New List(Of Nachbar)()
            For Each node In current
                For Each neighbour In GetAllNeighbours(node.destination.XY)
                    If Not visited.Contains(neighbour.destination.XY) Then
                        visited.Add(neighbour.destination.XY)
                        ' For rings beyond the first, source stays the start field, while richtung
                        ' is the last single step taken and not the direction from the start.
                        Dim newNode As New Nachbar(node.source, neighbour.destination, dist, neighbour.richtung)
                        allNeighbours.Add(newNode)
                        nextLevel.Add(newNode)
                    End If
                Next
            Next
            current = nextLevel
        Next

        Return allNeighbours
    End Function
End Class
