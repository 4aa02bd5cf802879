''' <summary>
''' Zur Verwendung in der Folienverwaltung. Einstellungsdaten für den Folienzug.
''' </summary>
Public Class Folienzugsettingitem
    ''' <summary>
    ''' Colors are kept as strings, and their format is not checked here.
    ''' </summary>
    Private m_FarbeKrieger As String
    ''' <summary>
    ''' Like m_FarbeKrieger, each of these color fields stays Nothing until its property is set, so
    ''' code that formats or parses a color must handle Nothing first.
    ''' </summary>
    Private m_FarbeReiter As String
    Private m_FarbeSchiffe As String
    Private m_FarbeKreaturen As String
    Private m_FarbeZauberer As String
    Private m_FarbeChars As String

    ''' <summary>
    ''' Boolean fields start False, so a fresh instance has IsFettschrift, IsBreiteLinie and every
    ''' Show flag False until the caller sets them.
    ''' </summary>
    Private m_IsFettschrift As Boolean
    Private m_IsBreiteLinie As Boolean
    ''' <summary>
    ''' Stays 0 until set. Nothing in this class enforces a minimum.
    ''' </summary>
    Private m_Schriftgroesse As Integer

    ''' <summary>
    ''' m_ShowStartpos is the only Show flag without a matching Farbe field; each of the other six
    ''' Show flags pairs by suffix with one of the six color fields.
    ''' </summary>
    Private m_ShowStartpos As Boolean
    Private m_ShowKrieger As Boolean
    Private m_ShowReiter As Boolean
    Private m_ShowSchiffe As Boolean
    Private m_ShowKreaturen As Boolean
    Private m_ShowZauberer As Boolean
    Private m_ShowChars As Boolean

    ''' <summary>
    ''' Every property in this class passes straight through: the getter returns its field and the
    ''' setter stores the value unchanged, with no range check and no change event, so anything
    ''' displaying these settings must read them again after code changes them.
    ''' </summary>
    Public Property ShowKrieger() As Boolean
        Get
            Return m_ShowKrieger
        End Get
        Set(ByVal value As Boolean)
            m_ShowKrieger = value
        End Set
    End Property
    Public Property ShowReiter() As Boolean
        Get
            Return m_ShowReiter
        End Get
        Set(ByVal value As Boolean)
            m_ShowReiter = value
        End Set
    End Property
    Public Property ShowSchiffe() As Boolean
        Get
            Return m_ShowSchiffe
        End Get
        Set(ByVal value As Boolean)
            m_ShowSchiffe = value
        End Set
    End Property
    Public Property ShowKreaturen() As Boolean
        Get
            Return m_ShowKreaturen
        End Get
        Set(ByVal value As Boolean)
            m_ShowKreaturen = value
        End Set
    End Property
    Public Property ShowZauberer() As Boolean
        Get
            Return m_ShowZauberer
        End Get
        Set(ByVal value As Boolean)
            m_ShowZauberer = value
        End Set
    End Property
    Public Property ShowChars() As Boolean
        Get
            Return m_ShowChars
        End Get
        Set(ByVal value As Boolean)
            m_ShowChars = value
        End Set
    End Property
    ''' <summary>
    ''' The setter accepts any string, including Nothing or an empty string, and the getter hands it
    ''' back as stored; a badly formed color shows up only where the string is later interpreted.
    ''' </summary>
    Public Property FarbeKrieger() As String
        Get
            Return m_FarbeKrieger
        End Get
        Set(ByVal value As String)
            m_FarbeKrieger = value
        End Set
    End Property
    Public Property FarbeReiter() As String
        Get
            Return m_FarbeReiter
        End Get
        Set(ByVal value As String)
            m_FarbeReiter = value
        End Set
    End Property
    Public Property FarbeSchiffe() As String
        Get
            Return m_FarbeSchiffe
        End Get
        Set(ByVal value As String)
            m_FarbeSchiffe = value
        End Set
    End Property
    Public Property FarbeKreaturen() As String
        Get
            Return m_FarbeKreaturen
        End Get
        Set(ByVal value As String)
            m_FarbeKreaturen = value
        End Set
    End Property
    Public Property FarbeZauberer() As String
        Get
            Return m_FarbeZauberer
        End Get
        Set(ByVal value As String)
            m_FarbeZauberer = value
        End Set
    End Property
    Public Property FarbeChars() As String
        Get
            Return m_FarbeChars
        End Get
        Set(ByVal value As String)
            m_FarbeChars = value
        End Set
    End Property

    Public Property IsFettschrift() As Boolean
        Get
            Return m_IsFettschrift
        End Get
        Set(ByVal value As Boolean)
            m_IsFettschrift = value
        End Set
    End Property
    Public Property IsBreiteLinie() As Boolean
        Get
            Return m_IsBreiteLinie
        End Get
        Set(ByVal value As Boolean)
            m_IsBreiteLinie = value
        End Set
    End Property
    ''' <summary>
    ''' Negative values are stored as given too, so code that builds a font from this value must
    ''' guard against both 0 and negatives itself.
    ''' </summary>
    Public Property Schriftgroesse() As Integer
        Get
            Return m_Schriftgroesse
        End Get
        Set(ByVal value As Integer)
            m_Schriftgroesse = value
        End Set
    End Property

    ''' <summary>
    ''' The public name is ShowStartPos, while the field is m_ShowStartpos. Bindings and
    ''' serialization use the property name.
    ''' </summary>
    Public Property ShowStartPos() As Boolean
        Get
            Return m_ShowStartpos
        End Get
        Set(ByVal value As Boolean)
            m_ShowStartpos = value
        End Set
    End Property

End Class

''' <summary>
''' Plain record without validation. The integers default to 0 and the strings to Nothing until set.
''' </summary>
Public Class tempitem_kollision

    ''' <summary>
    ''' Because the integers default to 0, a stored 0 cannot be told apart from a field never
    ''' assigned; callers that need to know whether nummer or kol_nummer was set must track that
    ''' separately.
    ''' </summary>
    Private m_nummer As Integer
    Private m_gf As Integer
    Private m_kf As Integer
    ''' <summary>
    ''' x and y are independent integers with no bounds check, and nothing ties them to kol_nummer
    ''' or kol_reich, so updating a position leaves the other fields untouched.
    ''' </summary>
    Private m_x As Integer
    Private m_y As Integer
    Private m_kol_nummer As Integer
    ''' <summary>
    ''' A free string, not normalized here. Use ReichsnamenHelper.GetReichsname where comparisons
    ''' need standard names.
    ''' </summary>
    Private m_kol_reich As String
    ''' <summary>
    ''' m_idstr is not derived from m_nummer or the reverse, so where code reads both, both must be
    ''' assigned.
    ''' </summary>
    Private m_idstr As String

    ''' <summary>
    ''' VB code treats property names without regard to case, but reflection sees the declared case,
    ''' so gf, kf, x and y here differ from GF, KF, X and Y in tempitem_ZAction for any name-based
    ''' binding or serialization.
    ''' </summary>
    Public Property IDstr() As String
        Get
            Return m_idstr
        End Get
        Set(ByVal value As String)
            m_idstr = value
        End Set
    End Property

    Public Property nummer() As Integer
        Get
            Return m_nummer
        End Get
        Set(ByVal value As Integer)
            m_nummer = value
        End Set
    End Property
    Public Property gf() As Integer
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
    Public Property kol_nummer() As Integer
        Get
            Return m_kol_nummer
        End Get
        Set(ByVal value As Integer)
            m_kol_nummer = value
        End Set
    End Property
    ''' <summary>
    ''' kol_reich is stored exactly as passed, with no trimming or case change, so two instances
    ''' holding the same name in different case compare unequal under ordinal string comparison.
    ''' </summary>
    Public Property kol_reich() As String
        Get
            Return m_kol_reich
        End Get
        Set(ByVal value As String)
            m_kol_reich = value
        End Set
    End Property

End Class

''' <summary>
''' Plain record. GFKFNummer is a string held beside the separate GF and KF integers, and nothing
''' here keeps them consistent.
''' </summary>
Public Class tempitem_ZAction

    ''' <summary>
    ''' Defaults to Nothing, while the integer fields start at 0.
    ''' </summary>
    Private m_gfkfnummer As String
    Private m_gf As Integer
    Private m_kf As Integer
    ''' <summary>
    ''' RP, like the other integers, starts at 0 and accepts any Integer value, negatives included;
    ''' no field in this class is computed from another.
    ''' </summary>
    Private m_RP As Integer
    Private m_x As Integer
    Private m_y As Integer
    Private m_nummer As Integer

    Public Property nummer() As Integer
        Get
            Return m_nummer
        End Get
        Set(ByVal value As Integer)
            m_nummer = value
        End Set
    End Property
    Public Property GFKFNummer() As String
        Get
            Return m_gfkfnummer
        End Get
        Set(ByVal value As String)
            m_gfkfnummer = value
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
    Public Property KF() As Integer
        Get
            Return m_kf
        End Get
        Set(ByVal value As Integer)
            m_kf = value
        End Set
    End Property
    Public Property RP() As Integer
        Get
            Return m_RP
        End Get
        Set(ByVal value As Integer)
            m_RP = value
        End Set
    End Property
    ''' <summary>
    ''' X and Y are stored independently of each other and of nummer, and assigning them checks no
    ''' bounds, so any range rule for positions must be enforced by the code that fills this record.
    ''' </summary>
    Public Property X() As Integer
        Get
            Return m_x
        End Get
        Set(ByVal value As Integer)
            m_x = value
        End Set
    End Property
    Public Property Y() As Integer
        Get
            Return m_y
        End Get
        Set(ByVal value As Integer)
            m_y = value
        End Set
    End Property

End Class
