''' <summary>
''' Stores reich, nummer, id and two gf/kf pairs tagged von and nach, all through plain properties
''' inside a properties region. The property names mix case (GF_von, KF_von, gf_nach, KF_nach) while
''' the backing fields are all lower case; VB names are case-insensitive, so the casing only changes
''' how they appear. Fields start at 0 or empty, and m_id, though uninitialized, is still 0.
''' </summary>
Public Class magwanditem
    ''' <summary>
    ''' reich is a string here, unlike in saveTurnitem and settingsitem, where reich is an integer.
    ''' </summary>
    Private m_reich As String = ""
    Private m_gf_von As Integer = 0
    Private m_kf_von As Integer = 0
    Private m_gf_nach As Integer = 0
    Private m_kf_nach As Integer = 0
    Private m_id As Integer
    Private m_nummer As Integer = 0
#Region "properties"

    Public Property nummer() As Integer
        Get
            Return Me.m_nummer
        End Get
        Set(ByVal Value As Integer)
            Me.m_nummer = Value
        End Set
    End Property
    Public Property id() As Integer
        Get
            Return Me.m_id
        End Get
        Set(ByVal Value As Integer)
            Me.m_id = Value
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
    Public Property GF_von() As Integer
        Get
            Return Me.m_gf_von
        End Get
        Set(ByVal Value As Integer)
            Me.m_gf_von = Value
        End Set
    End Property
    Public Property KF_von() As Integer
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
    Public Property KF_nach() As Integer
        Get
            Return Me.m_kf_nach
        End Get
        Set(ByVal Value As Integer)
            Me.m_kf_nach = Value
        End Set
    End Property
#End Region
End Class
