''' <summary>
''' Finds the map items along a straight hex line between two coordinates. Map X and Y are read as
''' cube x and z, with y = -x - z. The line is sampled by linear interpolation in cube space, and
''' each sample is rounded back to a valid hex, converted to a map coordinate and looked up through
''' maphelper.
''' </summary>
Public Class Hexhelper

    Public Shared Function GetItemsBetween(ByVal a As MapCoord, ByVal b As MapCoord) As List(Of Mapitem)
        Dim results As New List(Of Mapitem)
        Dim N = HexDistance(a, b)
        If N = 0 Then
            Dim item = maphelper.GetItem(a)
            If item IsNot Nothing Then
                results.Add(item)
            End If
            Return results
        End If
        ' Takes N+1 samples, one per hex step, including both ends. Example: (0,0) to (2,0) is
        ' cube (0,0,0) to (2,-2,0), distance 2. The samples t = 0, 0.5 and 1 give (1,-1,0) in the
        ' middle, which is map (1,0). Samples with no item are skipped.
        For i As Integer = 0 To N
            Dim t As Double = i / N
            Dim u As CubeCoord = CubeRound(CubeLerp(ToCube(a), ToCube(b), t))
            Dim coord As MapCoord = FromCube(u)
            Dim item = maphelper.GetItem(coord)
            If item IsNot Nothing Then
                results.Add(item)
            End If
        Next
        Return results
    End Function

    Private Shared Function ToCube(ByVal p As MapCoord) As CubeCoord
        Dim x As Double
        Dim y As Double
        Dim z As Double
        x = p.X
        z = p.Y
        y = -x - z
        Return New CubeCoord(x, y, z)
    End Function

    Private Shared Function FromCube(ByVal c As CubeCoord) As MapCoord
        Dim x As Integer = CInt(c.X)
        Dim y As Integer = CInt(c.Z)


        Return New MapCoord(x, y)
    End Function

    Private Shared Function CubeLerp(ByVal a As CubeCoord, ByVal b As CubeCoord, ByVal t As Double) As CubeCoord
        Return New CubeCoord(a.X + (b.X - a.X) * t, a.Y + (b.Y - a.Y) * t, a.Z + (b.Z - a.Z) * t)
    End Function


    ''' <summary>
    ''' CInt rounds half to even. The component with the largest rounding error is then recomputed
    ''' from the other two so that x+y+z = 0 holds. Example: (0.4, 0.3, -0.7) rounds to (0,0,-1),
    ''' and x has the largest error at 0.4, so x becomes 1, giving (1,0,-1).
    ''' </summary>
    Private Shared Function CubeRound(ByVal c As CubeCoord) As CubeCoord
        Dim rx As Integer = CInt(c.X)
        Dim ry As Integer = CInt(c.Y)
        Dim rz As Integer = CInt(c.Z)

        Dim x_diff As Double = Math.Abs(rx - c.X)
        Dim y_diff As Double = Math.Abs(ry - c.Y)
        Dim z_diff As Double = Math.Abs(rz - c.Z)


        If x_diff > y_diff AndAlso x_diff > z_diff Then
            rx = -ry - rz
        ElseIf y_diff > z_diff Then
            ry = -rx - rz
        Else
            rz = -rx - ry
        End If
        Return New CubeCoord(rx, ry, rz)
    End Function


    Private Shared Function HexDistance(ByVal a As MapCoord, ByVal b As MapCoord) As Integer
        Dim ac As CubeCoord = ToCube(a)
        Dim bc As CubeCoord = ToCube(b)

        ' For integer cube coordinates the summed differences are always even, so halving them is
        ' exact.
        Return CInt((Math.Abs(ac.X - bc.X) + Math.Abs(ac.Y - bc.Y) + Math.Abs(ac.Z - bc.Z)) / 2)
    End Function

    Private Structure CubeCoord
        Public X As Double
        Public Y As Double
        Public Z As Double
        Public Sub New(ByVal xValue As Double, ByVal yValue As Double, ByVal zValue As Double)
            X = xValue
            Y = yValue
            Z = zValue
        End Sub
    End Structure
End Class
