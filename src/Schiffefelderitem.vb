''' <summary>
''' Ship values for one evaluated field. staerke, hf, lkp and skp are stored side by side and never
''' combined here. auswertefeld is text and starts empty.
''' </summary>
Public Class Schiffefelderitem
    ''' <summary>
    ''' nummer defaults to 0, so an item whose number was never set looks the same as one explicitly
    ''' numbered 0.
    ''' </summary>
    Private m_nummer As Integer = 0
    Private m_auswertefeld As String = ""
    ''' <summary>
    ''' staerke, hf, lkp and skp all start at 0, so a new item reads zero on every value until it is
    ''' assigned.
    ''' </summary>
    Private m_staerke As Integer = 0
    Private m_hf As Integer = 0
    Private m_lkp As Integer = 0
    Private m_skp As Integer = 0

    ''' <summary>
    ''' Each property only reads or writes its backing field, with no range check, so negative
    ''' values are kept as given.
    ''' </summary>
    Public Property nummer() As Integer
        Get
            Return Me.m_nummer
        End Get
        Set(ByVal Value As Integer)
            Me.m_nummer = Value
        End Set
    End Property
    Public Property auswertefeld() As String
        Get
            Return Me.m_auswertefeld
        End Get
        Set(ByVal Value As String)
            ' A Nothing value is stored as given and replaces the empty default.
            Me.m_auswertefeld = Value
        End Set
    End Property
    Public Property staerke() As Integer
        Get
            Return Me.m_staerke
        End Get
        Set(ByVal Value As Integer)
            Me.m_staerke = Value
        End Set
    End Property
    Public Property hf() As Integer
        Get
            Return Me.m_hf
        End Get
        Set(ByVal Value As Integer)
            Me.m_hf = Value
        End Set
    End Property
    Public Property lkp() As Integer
        Get
            Return Me.m_lkp
        End Get
        Set(ByVal Value As Integer)
            Me.m_lkp = Value
        End Set
    End Property
    ''' <summary>
    ''' No setter raises events or touches another field, so the order in which properties are
    ''' assigned does not matter.
    ''' </summary>
    Public Property skp() As Integer
        Get
            Return Me.m_skp
        End Get
        Set(ByVal Value As Integer)
            Me.m_skp = Value
        End Set
    End Property
End Class
