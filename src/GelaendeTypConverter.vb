Public Class GelaendeTypConverter
    ''' <summary>
    ''' One list serves both boarding and landing, so IsAusschiffbarTo and IsEinsschiffbarFrom
    ''' always give the same result.
    ''' </summary>
    Private Shared ReadOnly NichtEinOderAusschiffbar() As Integer = {0, 1, 2, 6, 7}


    ''' <summary>
    ''' An integer that is not a defined GelaendeTyp returns its number as text.
    ''' </summary>
    Public Shared Function GetName(dir As Integer) As String
        Return CType(dir, GelaendeTyp).ToString() ' Eigentlich seltsam, GetName macht dann garkein sinn
    End Function

    Public Shared Function GetName(dir As GelaendeTyp) As String
        Return dir.ToString()
    End Function


    ''' <summary>
    ''' Unknown or empty names show an error and fall back to unknown.
    ''' </summary>
    Public Shared Function FromName(name As String) As GelaendeTyp
        Dim result As GelaendeTyp? = EnumConverter.Parse(Of GelaendeTyp)(name)
        If result Is Nothing Then
            Fehler.Major = $"'{name}' ist keine gültige GelaendeTyp"
            Return GelaendeTyp.unknown
        End If
        Return result.Value
    End Function

    Public Shared Function IsAusschiffbarTo(mapItem As Mapitem) As Boolean
        Return Array.IndexOf(NichtEinOderAusschiffbar, mapItem.GelaendeTyp) = -1
    End Function

    Public Shared Function IsEinsschiffbarFrom(mapItem As Mapitem) As Boolean
        'wenn im Array gefunden dann nicht auschiffbar ( größer gleich 0), also kann nicht von hier einsschiffen
        Dim idx As Integer = Array.IndexOf(NichtEinOderAusschiffbar, mapItem.GelaendeTyp)
        Return (idx = -1)
    End Function

    ''' <summary>
    ''' Only Wasser and Tiefsee count as water for finding ships.
    ''' </summary>
    Public Shared Function IsWasser(mapItem As Mapitem) As Boolean
        Select Case mapItem.GelaendeTyp
            Case GelaendeTyp.Wasser, GelaendeTyp.Tiefsee
                Return True
            Case Else
                Return False
        End Select
    End Function


End Class
