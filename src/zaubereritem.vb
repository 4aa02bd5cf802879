''' <summary>
''' Keeps four values per entry, GP, ZX, Teleport and Regeneration_GP, as independent settable
''' properties. No property derives from or limits another, so any link between GP and
''' Regeneration_GP must be kept by the caller.
''' </summary>
Public Class zaubereritem
    Private m_GP As Integer

    Private m_ZX As String

    Private m_teleport As Integer

    Private m_regeneration_GP As Integer

    Public Property GP As Integer
        Get
            Return m_GP
        End Get
        Set(ByVal Value As Integer)
            m_GP = Value
        End Set
    End Property

    
    ''' <summary>
    ''' ZX is the only String here and starts as Nothing, while the three Integers start at 0.
    ''' </summary>
    Public Property ZX As String
        Get
            Return m_ZX
        End Get
        Set(ByVal Value As String)
            m_ZX = Value
        End Set
    End Property

    
    Public Property Teleport As Integer
        Get
            Return m_teleport
        End Get
        Set(ByVal Value As Integer)
            m_teleport = Value
        End Set
    End Property

    
    Public Property Regeneration_GP As Integer
        Get
            Return m_regeneration_GP
        End Get
        Set(ByVal Value As Integer)
            m_regeneration_GP = Value
        End Set
    End Property
End Class
