''' <summary>
''' Holds one record of a nummer, an id, a string fusmit and two pairs of integers labelled von and
''' nach for gf and kf. Each property simply stores and returns its field, so nothing enforces any
''' relation between the von and nach values. Every field starts at 0 or an empty string.
''' </summary>
Public Class handoutitem
    Private m_nummer As Integer = 0
    ''' <summary>
    ''' The _von and _nach fields are set independently; a caller that needs both pairs must assign
    ''' all four.
    ''' </summary>
    Private m_gf_von As Integer = 0
    Private m_kf_von As Integer = 0
    Private m_gf_nach As Integer = 0
    Private m_kf_nach As Integer = 0
    Private m_fusmit As String = ""
    Private m_id As Integer = 0

    Public Property id() As Integer
        Get
            Return m_id
        End Get
        Set(ByVal value As Integer)
            Me.m_id = value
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
    Public Property gf_von() As Integer
        Get
            Return Me.m_gf_von
        End Get
        Set(ByVal Value As Integer)
            Me.m_gf_von = Value
        End Set
    End Property
    Public Property kf_von() As Integer
        Get
            Return Me.m_kf_von
        End Get
        Set(ByVal Value As Integer)
            Me.m_kf_von = Value
        End Set
    End Property
    Public Property gf_nach() As Integer
        Get
            Return Me.m_gf_nach
        End Get
        Set(ByVal Value As Integer)
            Me.m_gf_nach = Value
        End Set
    End Property
    Public Property kf_nach() As Integer
        Get
            Return Me.m_kf_nach
        End Get
        Set(ByVal Value As Integer)
            Me.m_kf_nach = Value
        End Set
    End Property
    Public Property fusmit() As String
        Get
            Return Me.m_fusmit
        End Get
        Set(ByVal Value As String)
            Me.m_fusmit = Value
        End Set
    End Property

End Class
