''' <summary>
''' Four plain data-holder classes, in which each public property reads and writes its own private
''' backing field with no validation, conversion or change notification. Any value, including
''' Nothing for a string or a negative number, is kept exactly as given. None of these types calls
''' another or shares state with it. Except in Bauwerknameitem, every field starts as an empty
''' string or 0, so an object read before it is filled yields those defaults.
''' </summary>
Public Class Bauwerknameitem

    ''' <summary>
    ''' These two fields have no initializer, so GFKF and Bauwerknamen return Nothing until set,
    ''' unlike the empty-string defaults in the other classes.
    ''' </summary>
    Private m_GFKF As String
    Private m_Bauwerknamen As String

    Public Property GFKF As String
        Get
            Return m_GFKF
        End Get
        Set(value As String)
            m_GFKF = value
        End Set
    End Property

    Public Property Bauwerknamen As String
        Get
            Return m_Bauwerknamen
        End Get
        Set(value As String)
            m_Bauwerknamen = value
        End Set
    End Property

End Class

Public Class Bauwerksitem

    ''' <summary>
    ''' Starting at an empty string means the string properties return Nothing only if a caller
    ''' explicitly assigns Nothing.
    ''' </summary>
    Private m_Bauwerksart As String = ""
    Private m_Bauwerkname As String = ""
    Private m_BP As Integer = 0
    Private m_BP_max As Integer = 0
    Private m_GF As Integer = 0
    Private m_KF As Integer = 0

    Public Property Bauwerksart As String
        Get
            Return m_Bauwerksart
        End Get
        Set(value As String)
            m_Bauwerksart = value
        End Set
    End Property

    ''' <summary>
    ''' The public name Bauwerksname differs from its backing field m_Bauwerkname, so callers must
    ''' use Bauwerksname, and renaming one does not rename the other.
    ''' </summary>
    Public Property Bauwerksname As String
        Get
            Return m_Bauwerkname
        End Get
        Set(value As String)
            m_Bauwerkname = value
        End Set
    End Property

    Public Property BP As Integer
        Get
            Return m_BP
        End Get
        Set(value As Integer)
            m_BP = value
        End Set
    End Property

    ''' <summary>
    ''' No relation between BP and BP_max is enforced; each setter stores its own value alone, so BP
    ''' can exceed BP_max.
    ''' </summary>
    Public Property BP_max As Integer
        Get
            Return m_BP_max
        End Get
        Set(value As Integer)
            m_BP_max = value
        End Set
    End Property

    Public Property GF As Integer
        Get
            Return m_GF
        End Get
        Set(value As Integer)
            m_GF = value
        End Set
    End Property

    Public Property KF As Integer
        Get
            Return m_KF
        End Get
        Set(value As Integer)
            m_KF = value
        End Set
    End Property
End Class

''' <summary>
''' The four description fields are kept separately, and nothing joins or orders them, so a caller
''' wanting the whole text must read all four.
''' </summary>
Public Class bestiariumitem

    Private m_Kreaturenname As String = ""
    Private m_Beschreibung1 As String = ""
    Private m_Beschreibung2 As String = ""
    Private m_Beschreibung3 As String = ""
    Private m_Beschreibung4 As String = ""
    Private m_Waffengattung As String = ""
    ''' <summary>
    ''' The Integer fields start at 0 and accept any Integer, including negatives, because no range
    ''' is checked.
    ''' </summary>
    Private m_GP As Integer = 0
    Private m_HF As Integer = 0
    Private m_Staerke As Integer = 0
    Private m_IMG As String = ""
    Private m_BP As Integer = 0

    Public Property Kreaturenname As String
        Get
            Return (m_Kreaturenname)
        End Get
        Set(value As String)
            m_Kreaturenname = value
        End Set
    End Property

    Public Property Beschreibung1 As String
        Get
            Return (m_Beschreibung1)
        End Get
        Set(value As String)
            m_Beschreibung1 = value
        End Set
    End Property

    Public Property Beschreibung2 As String
        Get
            Return (m_Beschreibung2)
        End Get
        Set(value As String)
            m_Beschreibung2 = value
        End Set
    End Property

    Public Property Beschreibung3 As String
        Get
            Return (m_Beschreibung3)
        End Get
        Set(value As String)
            m_Beschreibung3 = value
        End Set
    End Property

    Public Property Beschreibung4 As String
        Get
            Return (m_Beschreibung4)
        End Get
        Set(value As String)
            m_Beschreibung4 = value
        End Set
    End Property

    Public Property Waffengattung As String
        Get
            Return (m_Waffengattung)
        End Get
        Set(value As String)
            m_Waffengattung = value
        End Set
    End Property

    Public Property GP As Integer
        Get
            Return (m_GP)
        End Get
        Set(value As Integer)
            m_GP = value
        End Set
    End Property

    Public Property HF As Integer
        Get
            Return (m_HF)
        End Get
        Set(value As Integer)
            m_HF = value
        End Set
    End Property

    Public Property Staerke As Integer
        Get
            Return (m_Staerke)
        End Get
        Set(value As Integer)
            m_Staerke = value
        End Set
    End Property

    ''' <summary>
    ''' IMG is only a string; nothing here loads, checks or resolves it, so an invalid value passes
    ''' through unnoticed.
    ''' </summary>
    Public Property IMG As String
        Get
            Return (m_IMG)
        End Get
        Set(value As String)
            m_IMG = value
        End Set
    End Property

    Public Property BP As Integer
        Get
            Return (m_BP)
        End Get
        Set(value As Integer)
            m_BP = value
        End Set
    End Property
End Class

Public Class BEW_items

    Private m_gelaende As Integer = 0
    Private m_gelaendetext As String = ""
    Private m_standart As Integer = 0
    Private m_strasse As Integer = 0
    Private m_wegerecht As Integer = 0
    Private m_strasseUndWegerecht As Integer = 0
    Private m_hoehenstufe As Integer = 0

    ''' <summary>
    ''' Gelaende and Gelaendetext are separate fields, and setting one does not update the other, so
    ''' callers must set both to keep them matching.
    ''' </summary>
    Public Property Gelaende As Integer
        Get
            Return m_gelaende
        End Get
        Set(value As Integer)
            m_gelaende = value
        End Set
    End Property

    Public Property Gelaendetext As String
        Get
            Return m_gelaendetext
        End Get
        Set(value As String)
            m_gelaendetext = value
        End Set
    End Property

    Public Property Standart As Integer
        Get
            Return m_standart
        End Get
        Set(value As Integer)
            m_standart = value
        End Set
    End Property

    Public Property Wegerecht As Integer
        Get
            Return m_wegerecht
        End Get
        Set(value As Integer)
            m_wegerecht = value
        End Set
    End Property

    ''' <summary>
    ''' StrasseUndWegerecht is stored as its own value, not computed from Wegerecht, so changing
    ''' Wegerecht leaves it unchanged.
    ''' </summary>
    Public Property StrasseUndWegerecht As Integer
        Get
            Return m_strasseUndWegerecht
        End Get
        Set(value As Integer)
            m_strasseUndWegerecht = value
        End Set
    End Property

    Public Property hoehenstufe As Integer
        Get
            Return m_hoehenstufe
        End Get
        Set(value As Integer)
            m_hoehenstufe = value
        End Set
    End Property
End Class
