''' <summary>
''' Plain holder for one area record plus an Action text. No setter checks its value. Strings are
''' Nothing and integers 0 until they are set.
''' </summary>
Public Class tempitem_FK
    ''' <summary>
    ''' Backing fields, one per property; each property reads and writes only its own field, so no
    ''' value is ever derived from another.
    ''' </summary>
    Private m_gfkf As String
    Private m_gf As Integer
    Private m_kf As Integer
    Private m_x As Integer
    Private m_y As Integer
    Private m_nummer As Integer
    Private m_action As String

    Public Property nummer() As Integer
        Get
            Return m_nummer
        End Get
        Set(ByVal value As Integer)
            m_nummer = value
        End Set
    End Property

    ''' <summary>
    ''' gfkf is stored apart from GF and kf: setting either number leaves gfkf unchanged, and
    ''' setting gfkf leaves both numbers unchanged.
    ''' </summary>
    Public Property gfkf() As String
        Get
            Return m_gfkf
        End Get
        Set(ByVal value As String)
            m_gfkf = value
        End Set
    End Property

    Public Property GF() As Integer
        Get
            Return m_gf
        End Get
        Set(ByVal value As Integer)
            m_gf = value
        End Set
    End Property

    Public Property kf() As Integer
        Get
            Return m_kf
        End Get
        Set(ByVal value As Integer)
            m_kf = value
        End Set
    End Property

    ''' <summary>
    ''' x and y are independent integers with no range limit, so negative values are kept as given.
    ''' </summary>
    Public Property x() As Integer
        Get
            Return m_x
        End Get
        Set(ByVal value As Integer)
            m_x = value
        End Set
    End Property

    Public Property y() As Integer
        Get
            Return m_y
        End Get
        Set(ByVal value As Integer)
            m_y = value
        End Set
    End Property

    ''' <summary>
    ''' Action returns exactly the last string assigned, including Nothing.
    ''' </summary>
    Public Property Action() As String
        Get
            Return m_action
        End Get
        Set(ByVal value As String)
            m_action = value
        End Set
    End Property

End Class
