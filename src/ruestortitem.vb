''' <summary>
''' Describes one entry with a nummer, a ruestort string, baupunkte, three capacity integers and the
''' Cansieged flag. All properties store and return their fields unchanged; no capacity is checked
''' against baupunkte or against the others. Numbers start at 0 and ruestort at an empty string.
''' </summary>
Public Class ruestortitem
    Private m_nummer As Integer = 0
    Private m_ruestort As String = ""
    Private m_baupunkte As Integer = 0
    ''' <summary>
    ''' The three Kapazitaet_ fields are independent; changing one leaves the others unchanged.
    ''' </summary>
    Private m_Kapazitaet_truppen As Integer = 0
    Private m_Kapazitaet_HF As Integer = 0
    Private m_Kapazitaet_Z As Integer = 0
    ''' <summary>
    ''' m_canSieged starts True, so a new instance reports Cansieged as True until a caller sets it
    ''' to False; code that builds entries must clear it explicitly.
    ''' </summary>
    Private m_canSieged As Boolean = True


    Public Property Cansieged() As Boolean
        Get
            Return Me.m_canSieged
        End Get
        Set(ByVal Value As Boolean)
            Me.m_canSieged = Value
        End Set
    End Property
    Public Property Kapazitaet_truppen() As Integer
        Get
            Return Me.m_Kapazitaet_truppen
        End Get
        Set(ByVal Value As Integer)
            Me.m_Kapazitaet_truppen = Value
        End Set
    End Property
    Public Property Kapazitaet_HF() As Integer
        Get
            Return Me.m_Kapazitaet_HF
        End Get
        Set(ByVal Value As Integer)
            Me.m_Kapazitaet_HF = Value
        End Set
    End Property
    Public Property Kapazitaet_Z() As Integer
        Get
            Return Me.m_Kapazitaet_Z
        End Get
        Set(ByVal Value As Integer)
            Me.m_Kapazitaet_Z = Value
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
    Public Property ruestort() As String
        Get
            Return Me.m_ruestort
        End Get
        Set(ByVal Value As String)
            Me.m_ruestort = Value
        End Set
    End Property
    Public Property baupunkte() As Integer
        Get
            Return Me.m_baupunkte
        End Get
        Set(ByVal Value As Integer)
            Me.m_baupunkte = Value
        End Set
    End Property

End Class
