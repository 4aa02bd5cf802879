''' <summary>
''' Pairs a Feldtyp string with an integer nummer; neither field has an initializer, so Feldtyp is
''' Nothing and nummer is 0 until assigned.
''' </summary>
Public Class gelaendeitem
    Private m_feldtyp As String
    Private m_nummer As Integer
    Public Property Feldtyp() As String
        Get
            Return Me.m_feldtyp
        End Get
        Set(ByVal Value As String)
            Me.m_feldtyp = Value
        End Set
    End Property
    Public Property nummer() As Integer
        Get
            Return Me.m_nummer
        End Get
        Set(ByVal Value As Integer)
            Me.m_nummer = Value
        End Set
    End Property

End Class
