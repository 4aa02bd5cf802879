''' <summary>
''' One result from a start field to a destination field, with a distance and a direction, built
''' either from coordinates looked up through maphelper or from map items directly.
''' </summary>
Public Class Nachbar
    Public Property source As Mapitem
    Public Property destination As Mapitem
    Public Property distance As Integer
    Public Property richtung As Direction

    Private Sub New()
    End Sub

    Public Sub New(sourceXY As MapCoord, destinationXY As MapCoord, dist As Integer, direction As Direction)
        source = maphelper.GetItem(sourceXY)
        destination = maphelper.GetItem(destinationXY)
        distance = dist
        richtung = direction
    End Sub

    Public Sub New(sourceXY As Mapitem, destinationXY As Mapitem, dist As Integer, direction As Direction)
        source = sourceXY
        destination = destinationXY
        distance = dist
        richtung = direction
    End Sub

    Public Overrides Function ToString() As String
        Return $"{destination.gf}/{destination.kf} {distance}KF {richtung}"
    End Function

    Public Overrides Function GetHashCode() As Integer
        ' The hash depends only on source, so all neighbours of one field share a hash value;
        ' Equals is not overridden.
        Return source.GetHashCode()
    End Function
End Class
