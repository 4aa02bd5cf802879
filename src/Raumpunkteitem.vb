''' <summary>
''' Holds one record of integer values plus a string nummer, each exposed through a property that
''' stores and returns its backing field with no checks or derived values. Unlike most item classes
''' here, m_nummer has no initializer, so nummer is Nothing until assigned, while the integers start
''' at 0.
''' </summary>
Public Class Raumpunkteitem
    Private m_gf As Integer
    Private m_kf As Integer
    Private m_RP As Integer
    Private m_RPfracht As Integer
    Private m_RPkapaziatet As Integer
    Private m_nummer As String
    ''' <summary>
    ''' RPkapazitaet reads and writes the field m_RPkapaziatet; the two spellings refer to the same
    ''' value.
    ''' </summary>
    Public Property RPkapazitaet() As Integer
        Get
            Return Me.m_RPkapaziatet
        End Get
        Set(ByVal Value As Integer)
            Me.m_RPkapaziatet = Value
        End Set
    End Property
    Public Property nummer() As String
        Get
            Return Me.m_nummer
        End Get
        Set(ByVal Value As String)
            Me.m_nummer = Value
        End Set
    End Property
    Public Property gf() As Integer
        Get
            Return Me.m_gf
        End Get
        Set(ByVal Value As Integer)
            Me.m_gf = Value
        End Set
    End Property
    Public Property kf() As Integer
        Get
            Return Me.m_kf
        End Get
        Set(ByVal Value As Integer)
            Me.m_kf = Value
        End Set
    End Property
    Public Property RP() As Integer
        Get
            Return Me.m_RP
        End Get
        Set(ByVal Value As Integer)
            Me.m_RP = Value
        End Set
    End Property

    Public Property RPFracht() As Integer
        Get
            Return Me.m_RPfracht
        End Get
        Set(ByVal Value As Integer)
            Me.m_RPfracht = Value
        End Set
    End Property
End Class
