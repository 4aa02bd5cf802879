''' <summary>
''' Stores gf, kf, bp_rep, bp_up and id as plain integer properties, all starting at 0. Compared
''' with ruestungsbauwerkitem it has bp_up in place of BP_neu and carries no art or kosten, and it
''' computes nothing from its values.
''' </summary>
Public Class ruestungsitemruestort
    Private m_gf As Integer = 0
    Private m_kf As Integer = 0
    ''' <summary>
    ''' bp_rep and bp_up are independent; setting one leaves the other unchanged.
    ''' </summary>
    Private m_bp_rep As Integer = 0
    Private m_bp_up As Integer = 0
    Private m_id As Integer = 0

    Public Property id() As Integer
        Get
            Return m_id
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
    Public Property bp_rep() As Integer
        Get
            Return Me.m_bp_rep
        End Get
        Set(ByVal Value As Integer)
            Me.m_bp_rep = Value
        End Set
    End Property
    Public Property bp_up() As Integer
        Get
            Return Me.m_bp_up
        End Get
        Set(ByVal Value As Integer)
            Me.m_bp_up = Value
        End Set
    End Property
End Class
