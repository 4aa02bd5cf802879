''' <summary>
''' Holds a monat and an integer reich, both plain properties starting at 0; unlike settingsitem,
''' changing monat here raises no event.
''' </summary>
Public Class saveTurnitem
    Private m_monat As Integer = 0
    Private m_reich As Integer = 0
    Public Property monat() As Integer
        Get
            Return Me.m_monat
        End Get
        Set(ByVal Value As Integer)
            Me.m_monat = Value
        End Set
    End Property
    Public Property reich() As Integer
        Get
            Return Me.m_reich
        End Get
        Set(ByVal Value As Integer)
            Me.m_reich = Value
        End Set
    End Property
End Class
