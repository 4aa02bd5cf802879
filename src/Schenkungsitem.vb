''' <summary>
''' Stores one record as two amount/ID pairs (schenkung_bekommen with schenkung_bekommenID,
''' schenkung_an with schenkung_anID) plus monat and id. Every property passes values straight to
''' its field, so nothing checks that an amount and its ID are set together. Strings start empty and
''' integers at 0.
''' </summary>
Public Class Schenkungsitem
    Private m_schenkung_bekommen As Integer = 0
    Private m_schenkung_bekommenID As String = ""
    Private m_schenkung_an As Integer = 0
    Private m_schenkung_anID As String = ""
    Private m_monat As Integer = 0
    ''' <summary>
    ''' m_id has no initializer, but as an Integer it still starts at 0 like the other numeric
    ''' fields.
    ''' </summary>
    Private m_id As Integer

    Public Property schenkung_bekommen() As Integer
        Get
            Return Me.m_schenkung_bekommen
        End Get
        Set(ByVal Value As Integer)
            Me.m_schenkung_bekommen = Value
        End Set
    End Property
    Public Property schenkung_bekommenID() As String
        Get
            Return Me.m_schenkung_bekommenID
        End Get
        Set(ByVal Value As String)
            Me.m_schenkung_bekommenID = Value
        End Set
    End Property
    Public Property schenkung_an() As Integer
        Get
            Return Me.m_schenkung_an
        End Get
        Set(ByVal Value As Integer)
            Me.m_schenkung_an = Value
        End Set
    End Property

    Public Property schenkung_anID() As String
        Get
            Return Me.m_schenkung_anID
        End Get
        Set(ByVal Value As String)
            Me.m_schenkung_anID = Value
        End Set
    End Property

    Public Property monat() As Integer
        Get
            Return Me.m_monat
        End Get
        Set(ByVal Value As Integer)
            Me.m_monat = Value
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
End Class
