''' <summary>
''' Holds one record with integer nummer, id, gf and kf and the strings reich, art and notiz, each
''' as a plain get/set property. Strings start empty and integers at 0, so an unset record reads as
''' blanks and zeros rather than Nothing. No property validates or derives a value, so any
''' consistency between reich, art and the numbers is up to the caller.
''' </summary>
Public Class feindaufklaerungitem
    Private m_nummer As Integer = 0
    Private m_reich As String = ""
    Private m_art As String = ""
    Private m_GF As Integer = 0
    Private m_KF As Integer = 0
    ''' <summary>
    ''' notiz accepts any string, including Nothing if one is assigned, since the setter does not
    ''' check it.
    ''' </summary>
    Private m_notiz As String = ""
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
    Public Property reich() As String
        Get
            Return Me.m_reich
        End Get
        Set(ByVal Value As String)
            Me.m_reich = Value
        End Set
    End Property
    Public Property art() As String
        Get
            Return Me.m_art
        End Get
        Set(ByVal Value As String)
            Me.m_art = Value
        End Set
    End Property
    Public Property gf() As Integer
        Get
            Return Me.m_GF
        End Get
        Set(ByVal Value As Integer)
            Me.m_GF = Value
        End Set
    End Property
    Public Property kf() As Integer
        Get
            Return Me.m_KF
        End Get
        Set(ByVal Value As Integer)
            Me.m_KF = Value
        End Set
    End Property
    Public Property notiz() As String
        Get
            Return Me.m_notiz
        End Get
        Set(ByVal Value As String)
            Me.m_notiz = Value
        End Set
    End Property


End Class
