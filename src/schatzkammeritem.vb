''' <summary>
''' Keeps one record of eleven integer fields, including monat and Reichschatz, each read and
''' written through its own property. No property is derived from another, so Reichschatz is not
''' updated when the income, schenkung or spending values change; whoever fills the record must
''' compute any balance. Every field starts at 0, so an unfilled category reads as zero rather than
''' missing.
''' </summary>
Public Class schatzkammeritem
    Private m_Reichschatz As Integer = 0
    Private m_einahmen_land As Integer = 0
    ''' <summary>
    ''' schenkung_bekommen and schenkung_getaetigt are separate fields; nothing here nets one
    ''' against the other.
    ''' </summary>
    Private m_schenkung_bekommen As Integer = 0
    Private m_GS_bei_truppen As Integer = 0
    Private m_schenkung_getaetigt As Integer = 0
    ''' <summary>
    ''' verruestet and Ruestgueter are distinct fields; neither is derived from the other.
    ''' </summary>
    Private m_verruestet As Integer = 0
    Private m_monat As Integer = 0
    Private m_kampfeinnahmen_beitruppe As Integer = 0
    Private m_ruestorte_upgradereparieren As Integer = 0
    Private m_bauwerk_reparierenerrichten As Integer = 0
    Private m_ruestgueter As Integer = 0

    ''' <summary>
    ''' Like every property here, bauwerk_reparierenerrichten accepts any integer, including
    ''' negatives, with no range check.
    ''' </summary>
    Public Property bauwerk_reparierenerrichten() As Integer
        Get
            Return m_bauwerk_reparierenerrichten
        End Get
        Set(ByVal value As Integer)
            m_bauwerk_reparierenerrichten = value
        End Set
    End Property

    Public Property Kampfeinnahmen_beitruppe() As Integer
        Get
            Return m_kampfeinnahmen_beitruppe
        End Get
        Set(ByVal value As Integer)
            m_kampfeinnahmen_beitruppe = value
        End Set
    End Property
    Public Property Ruestorte_upgradereparieren() As Integer
        Get
            Return m_ruestorte_upgradereparieren
        End Get
        Set(ByVal value As Integer)
            m_ruestorte_upgradereparieren = value
        End Set
    End Property
    Public Property Ruestgueter() As Integer
        Get
            Return Me.m_ruestgueter
        End Get
        Set(ByVal Value As Integer)
            Me.m_ruestgueter = Value
        End Set
    End Property

    ''' <summary>
    ''' Reichschatz holds whatever the caller last assigned, not a running total of the other
    ''' fields.
    ''' </summary>
    Public Property Reichschatz() As Integer
        Get
            Return Me.m_Reichschatz
        End Get
        Set(ByVal Value As Integer)
            Me.m_Reichschatz = Value
        End Set
    End Property
    Public Property einahmen_land() As Integer
        Get
            Return Me.m_einahmen_land
        End Get
        Set(ByVal Value As Integer)
            Me.m_einahmen_land = Value
        End Set
    End Property
    Public Property schenkung_bekommen() As Integer
        Get
            Return Me.m_schenkung_bekommen
        End Get
        Set(ByVal Value As Integer)
            Me.m_schenkung_bekommen = Value
        End Set
    End Property

    Public Property GS_bei_truppen() As Integer
        Get
            Return Me.m_GS_bei_truppen
        End Get
        Set(ByVal Value As Integer)
            Me.m_GS_bei_truppen = Value
        End Set
    End Property
    Public Property schenkung_getaetigt() As Integer
        Get
            Return Me.m_schenkung_getaetigt
        End Get
        Set(ByVal Value As Integer)
            Me.m_schenkung_getaetigt = Value
        End Set
    End Property
    Public Property verruestet() As Integer
        Get
            Return Me.m_verruestet
        End Get
        Set(ByVal Value As Integer)
            Me.m_verruestet = Value
        End Set
    End Property

    ''' <summary>
    ''' monat is only a stored number here; unlike settingsitem.monat, setting it raises no event.
    ''' </summary>
    Public Property monat() As Integer
        Get
            Return Me.m_monat
        End Get
        Set(ByVal Value As Integer)
            Me.m_monat = Value
        End Set
    End Property

End Class
