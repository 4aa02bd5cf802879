' A single-instance Windows form that stores the armament screen's state: helper lists for
' buildings, armament sites and units, integer tallies, and capacity limits. Most tallies are
' exposed through properties whose setters also write the value into a matching label, so the
' field and the screen change in one step. Writing a private field directly leaves its label
' unchanged. The capacity setters read IsRuestmonat when they run, so that flag must be settled
' before capacities are assigned.
Partial Public Class Ruestungsmain
    Inherits System.Windows.Forms.Form

#Region "Singleton"
    ''' <summary>
    ''' The constructor is private, so GetInstance is the only way to obtain the form.
    ''' InitializeComponent runs first so that the designer controls exist before init is called.
    ''' </summary>
    Private Sub New()
        InitializeComponent()
        init()
    End Sub

    ''' <summary>
    ''' The first call creates the form and stores it in m_myInstance. Every later call returns that
    ''' same object, so all callers share one set of lists, tallies and labels.
    ''' </summary>
    Public Shared Function GetInstance() As Ruestungsmain
        If m_myInstance Is Nothing Then
            m_myInstance = New Ruestungsmain()
        End If
        Return m_myInstance
    End Function
#End Region

#Region "Objects"


    ''' <summary>
    ''' ruestungsliste für bauwerk
    ''' </summary>
    Public RuestungsBauwerkListe As New ruestung_bauwerkHelper
    ''' <summary>
    ''' Einheiten, die momentan in Ruestung sind
    ''' </summary>
    Public RuestungsRuestortliste As New ruestung_ruestortHelper

    Dim m_this_kampfeinnahmen As Integer = 0
    Dim m_this_kampfeinnahmen_verbraucht As Integer = 0

    Public Bauwerksliste As List(Of Bauwerksitem) = New List(Of Bauwerksitem)
    ''' <summary>
    ''' Unitliste für Rüstort
    ''' </summary>
    Public Unithelper As New ruestung_unitHelper()
#End Region

#Region "getsetfunktionen"
    ''' <summary>
    ''' Plain pass-through to m_actGF_Flotte. Unlike the This_ properties, setting it updates no
    ''' label.
    ''' </summary>
    Public Property actGF_Flotte() As Integer
        Get
            Return m_actGF_Flotte
        End Get
        Set(ByVal value As Integer)
            m_actGF_Flotte = value
        End Set
    End Property

    Public Property actKF_Flotte() As Integer
        Get
            Return m_actKF_Flotte
        End Get
        Set(ByVal value As Integer)
            m_actKF_Flotte = value
        End Set
    End Property

    Private m_isharbor As Boolean = False
    ''' <summary>
    ''' The getter only returns the flag. The setter also switches the water-access picture and
    ''' shows or hides the ship grid together with its three ship buttons. Because of this, the ship
    ''' controls follow the flag only after the setter has run, not from the field's initial False.
    ''' </summary>
    Private Property isHarbor() As Boolean
        Get
            Return m_isharbor
        End Get
        Set(ByVal value As Boolean)
            m_isharbor = value
            If value = True Then 'ist Hafen
                picbox_ishafen.Image = My.Resources.img_ruestung.btn_bauwerk_wasserzugang
                m_schiffegrid.Visible = True
                btn_schiffe_neuruestung.Visible = True
                btn_schiffe_dazuruestung.Visible = True
                btn_schiffe_loeschen.Visible = True
            Else 'ist kein Hafen
                picbox_ishafen.Image = My.Resources.img_ruestung.btn_bauwerk_wasserzugang_aus
                m_schiffegrid.Visible = False
                btn_schiffe_neuruestung.Visible = False
                btn_schiffe_dazuruestung.Visible = False
                btn_schiffe_loeschen.Visible = False
            End If
        End Set
    End Property


    Private m_isRuestmonat As Boolean = False
    ''' <summary>
    ''' There is no setter, so only code inside the class can change m_isRuestmonat. It starts as
    ''' False, which means the capacity setters below halve their input until the field is set.
    ''' </summary>
    Public ReadOnly Property IsRuestmonat() As Boolean
        Get
            Return m_isRuestmonat
        End Get

    End Property

    Private m_kapazitaet_GS_max As Integer = 0
    ''' <summary>
    ''' The halving happens once, at assignment. If IsRuestmonat changes later, the stored limit is
    ''' not recalculated, so the limit has to be assigned again.
    ''' </summary>
    Public Property Kapazitaet_GS_max() As Integer
        Get
            Return m_kapazitaet_GS_max
        End Get
        Set(ByVal value As Integer)
            If Me.IsRuestmonat = True Then
                m_kapazitaet_GS_max = value
            Else
                ' The / operator gives a Double, which is then rounded to Integer using banker's
                ' rounding. For example, 7 gives 3.5 and is stored as 4, while 5 gives 2.5 and is
                ' stored as 2.
                m_kapazitaet_GS_max = value / 2
            End If
            lbl_Kapazitaet_GS_max.Text = m_kapazitaet_GS_max
        End Set
    End Property

    Private m_kapazitaet_HF_max As Integer = 0
    ''' <summary>
    ''' Follows the same rule as Kapazitaet_GS_max: the full value is stored in an armament month,
    ''' and otherwise half, rounded, and the result is shown in lbl_Kapazitaet_HF_max.
    ''' </summary>
    Public Property Kapazitaet_HF_max() As Integer
        Get
            Return m_kapazitaet_HF_max
        End Get
        Set(ByVal value As Integer)
            If Me.IsRuestmonat = True Then
                m_kapazitaet_HF_max = value
            Else
                m_kapazitaet_HF_max = value / 2
            End If
            lbl_Kapazitaet_HF_max.Text = m_kapazitaet_HF_max
        End Set
    End Property

    Private m_kapazitaet_Z_max As Integer = 0
    ''' <summary>
    ''' Follows the same rule again, for the Z limit: for example, 9 outside an armament month gives
    ''' 4.5 and is stored as 4.
    ''' </summary>
    Public Property Kapazitaet_Z_max() As Integer
        Get
            Return m_kapazitaet_Z_max
        End Get
        Set(ByVal value As Integer)
            If Me.IsRuestmonat Then
                m_kapazitaet_Z_max = value
            Else
                m_kapazitaet_Z_max = value / 2
            End If
            ' Uses ToString explicitly, whereas the GS and HF setters rely on implicit
            ' Integer-to-String conversion. The shown text is the same either way.
            lbl_Kapazitaet_Z_max.Text = m_kapazitaet_Z_max.ToString()
        End Set
    End Property

    Private m_kapazitaet_Kampfeinnahmen_max As Integer = 0
    Private m_kapazitaet_Kampfeinnahmen As Integer = 0
    Dim m_ausgaben_thisruestort As Integer = 0

    Private m_reichsschatz_alt As Integer = 0
    ''' <summary>
    ''' Stores the value only. No label shows this amount.
    ''' </summary>
    Public Property Ausgaben_ThisRuestort() As Integer
        Get
            Return m_ausgaben_thisruestort
        End Get
        Set(ByVal value As Integer)
            m_ausgaben_thisruestort = value
        End Set
    End Property

    ''' <summary>
    ''' Keeps the Reichsschatz_alt label equal to the stored value.
    ''' </summary>
    Public Property ReichsschatzAlt() As Integer
        Get
            Return m_reichsschatz_alt
        End Get
        Set(ByVal value As Integer)
            m_reichsschatz_alt = value
            Reichsschatz_alt.Text = value.ToString()
        End Set
    End Property

    Private m_reichsschatz_neu As Integer = 0
    ''' <summary>
    ''' Unlike ReichsschatzAlt, this setter does not update any label.
    ''' </summary>
    Public Property reichschatzNeu() As Integer
        Get
            Return m_reichsschatz_neu
        End Get
        Set(ByVal value As Integer)
            m_reichsschatz_neu = value
        End Set
    End Property


    Private m_this_K As Integer = 0
    ''' <summary>
    ''' Kampf Einnahmen / Ausgaben
    ''' </summary>
    ''' <value>Kample gesamt</value>
    ''' <returns>int</returns>
    Public Property This_K() As Integer
        Get
            Return m_this_K
        End Get
        Set(ByVal value As Integer)
            ' The field and the RO_K label change together. Code that writes m_this_K directly
            ' leaves the label showing the old number.
            m_this_K = value
            RO_K.Text = value.ToString
        End Set
    End Property

    Private m_this_R As Integer = 0
    ''' <summary>
    ''' Sonderertrag eigene Rohstoffe / Ertrag Rohstoff
    ''' </summary>
    Public Property This_R() As Integer
        Get
            Return m_this_R
        End Get
        Set(ByVal value As Integer)
            ' Same pattern as This_K, with the value mirrored into RO_R.
            m_this_R = value
            RO_R.Text = value.ToString
        End Set
    End Property

    Private m_this_P As Integer = 0
    ''' <summary>
    ''' Gesamte Ausgaben - Bauwerke, Reparatur, Trunk
    ''' </summary>
    Public Property This_P() As Integer
        Get
            Return m_this_P
        End Get
        Set(ByVal value As Integer)
            ' Same pattern, with the value mirrored into RO_P.
            m_this_P = value
            RO_P.Text = value.ToString
        End Set
    End Property

    Private m_this_S As Integer = 0
    ''' <summary>
    ''' Steuerausfall - reichsfeldmodifikation
    ''' </summary>
    ''' <value>schatzanteil ausfall bei reichsfeld verschiebung</value>
    Public Property This_S() As Integer
        Get
            Return m_this_S
        End Get
        Set(ByVal value As Integer)
            ' Same pattern, with the value mirrored into RO_S.
            m_this_S = value
            RO_S.Text = value.ToString
        End Set
    End Property

    Private m_this_HF As Integer = 0
    Public Property This_HF() As Integer
        Get
            Return m_this_HF
        End Get
        Set(ByVal value As Integer)
            ' This property and the four that follow (LKP, SKP, LKS, SKS) each pair one field with
            ' its own RO_ label in the same way.
            m_this_HF = value
            RO_HF.Text = value.ToString
        End Set
    End Property

    Private m_this_LKP As Integer = 0
    Public Property This_LKP() As Integer
        Get
            Return m_this_LKP
        End Get
        Set(ByVal value As Integer)
            m_this_LKP = value
            RO_LKP.Text = value.ToString
        End Set
    End Property

    Private m_this_SKP As Integer = 0
    Public Property This_SKP() As Integer
        Get
            Return m_this_SKP
        End Get
        Set(ByVal value As Integer)
            m_this_SKP = value
            RO_SKP.Text = value.ToString
        End Set
    End Property

    Private m_this_LKS As Integer = 0
    Public Property This_LKS() As Integer
        Get
            Return m_this_LKS
        End Get
        Set(ByVal value As Integer)
            m_this_LKS = value
            RO_LKS.Text = value.ToString
        End Set
    End Property

    Private m_this_SKS As Integer = 0
    Public Property This_SKS() As Integer
        Get
            Return m_this_SKS
        End Get
        Set(ByVal value As Integer)
            m_this_SKS = value
            RO_SKS.Text = value.ToString
        End Set
    End Property

    ''' <summary>
    ''' These two have no property, so no label is updated when they change.
    ''' </summary>
    Private m_this_ZA As Integer = 0
    Private m_this_ZB As Integer = 0


    Private m_ALL_K As Integer = 0
    Private m_ALL_R As Integer = 0
    Private m_ALL_P As Integer = 0
    Private m_ALL_S As Integer = 0
    Private m_ALL_HF As Integer = 0
    Private m_ALL_LKP As Integer = 0
    Private m_ALL_SKP As Integer = 0
    Private m_ALL_LKS As Integer = 0
    Private m_ALL_SKS As Integer = 0
    Private m_ALL_ZA As Integer = 0
    Private m_ALL_ZB As Integer = 0

    Private m_ALL_BauwerkKosten As Integer = 0
    Private m_All_ReperaturKosten As Integer = 0
    Private m_ALL_UpgradeKosten As Integer = 0


    Private m_This_Reperaturkosten As Integer = 0
    Private m_This_UpgradeKosten As Integer = 0


    Private m_needRepair As Boolean = False
    Private m_gesamteAusgaben As Integer = 0
    Private m_kapazitaet_truppen_inuse As Integer = 0
    Private m_kapazitaet_hf_inuse As Integer = 0
    Private m_kapazitaet_z_inuse As Integer = 0
    Private m_act_GF As Integer = 0
    Private m_act_KF As Integer = 0

    ''' <summary>
    ''' These are the backing fields for actGF_Flotte and actKF_Flotte. They are separate from
    ''' m_act_GF and m_act_KF above.
    ''' </summary>
    Private m_actGF_Flotte As Integer = 0
    Private m_actKF_Flotte As Integer = 0

    Private m_ausgaben_bes As Integer = 0
#End Region

End Class
