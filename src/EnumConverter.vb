''' <summary>
''' Generic helpers that convert between enum values and names; Parse feeds the FromName methods of
''' the direction and terrain converters.
''' </summary>
Public Class EnumConverter

    Public Shared Function GetName(Of T)(value As T) As String
        Dim enumType As Type = GetType(T)
        If Not enumType.IsEnum Then
            Throw New ArgumentException("T must be an Enum type.")
        End If

        Return value.ToString()
    End Function

    Public Shared Function Parse(Of T As Structure)(name As String) As T?
        Dim enumType As Type = GetType(T)
        If Not enumType.IsEnum Then
            Throw New ArgumentException("T must be an Enum type.")
        End If

        If String.IsNullOrEmpty(name) Then Return Nothing

        Try
            Dim value = [Enum].Parse(enumType, name, True)
            ' Enum.Parse also accepts numeric strings, and IsDefined rejects a number such as 99
            ' that no member has; any parse exception returns Nothing.
            If [Enum].IsDefined(enumType, value) Then
                Return CType(value, T)
            End If
            Return Nothing
        Catch
            Return Nothing
        End Try
    End Function

    Public Shared Function TryFindEnum(Of T)(input As String, ByRef result As T) As Boolean
        Try
            ' Spaces become underscores and case is ignored, so "a b" matches a member named A_B;
            ' any exception, such as from null input, gives False.
            input = input.Replace(" "c, "_"c).ToLower()
            For Each name In [Enum].GetNames(GetType(T))
                If name.ToLower().Equals(input) Then
                    result = [Enum].Parse(GetType(T), name, True)
                    Return True
                End If
            Next
        Catch
        End Try
        Return False
    End Function
End Class
