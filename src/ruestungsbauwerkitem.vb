''' <summary>
''' Holds one record of gf, kf, BP_rep, BP_neu, kosten, art and id. Every property is a direct
''' pass-through to its field, so kosten is stored as given and is not derived from BP_rep or
''' BP_neu. All values start at 0 or empty, with m_id uninitialized but 0.
''' </summary>
Public Class ruestungsbauwerkitem
    Private m_gf As Integer = 0
    Private m_kf As Integer = 0
    ''' <summary>
    ''' BP_rep and BP_neu are kept separately; whether both may be set at once is left to the
    ''' caller, as nothing here checks them.
    ''' </summary>
    Private m_BP_rep As Integer = 0
    Private m_bp_neu As Integer = 0
    Private m_art As String = ""
    Private m_kosten As Integer = 0
    Private m_id As Integer

    Public Property id() As Integer
        Get
            Return Me.m_id
        End Get
        Set(ByVal value As Integer)
            Me.m_id = value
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
    Public Property BP_rep() As Integer
        Get
            Return Me.m_BP_rep
        End Get
        Set(ByVal Value As Integer)
            Me.m_BP_rep = Value
        End Set
    End Property
    Public Property BP_neu() As Integer
        Get
            Return Me.m_bp_neu
        End Get
        Set(ByVal Value As Integer)
            Me.m_bp_neu = Value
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
    Public Property kosten() As Integer
        Get
            Return Me.m_kosten
        End Get
        Set(ByVal Value As Integer)
            Me.m_kosten = Value
        End Set
    End Property
End Class
