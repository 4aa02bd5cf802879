''' <summary>
''' Holds the same numbered gfkf, GF, kf, x and y values as tempitem_gebiete, plus a reich text and
''' a Richtung text. All eight properties are plain pass-through accessors with no checks, so the
''' class sets no rule about which combinations of values are valid. Strings start as Nothing and
''' integers as 0.
''' </summary>
Public Class tempitem_magWand
    Private m_gfkf As String

    Private m_gf As Integer

    Private m_kf As Integer

    Private m_richtung As String

    Private m_x As Integer

    Private m_y As Integer

    Private m_nummer As Integer

    Private m_reich As String


    ''' <summary>
    ''' reich is a single String here, whereas tempitem keeps a Reich as reichnummer and reichsname.
    ''' </summary>
    Public Property reich As String
        Get
            Return m_reich
        End Get
        Set(value As String)
            m_reich = value
        End Set
    End Property


    Public Property nummer As Integer
        Get
            Return m_nummer
        End Get
        Set(value As Integer)
            m_nummer = value
        End Set
    End Property

    Public Property gfkf As String
        Get
            Return m_gfkf
        End Get
        Set(value As String)
            m_gfkf = value
        End Set
    End Property


    Public Property GF As Integer
        Get
            Return m_gf
        End Get
        Set(value As Integer)
            m_gf = value
        End Set
    End Property


    Public Property kf As Integer
        Get
            Return m_kf
        End Get
        Set(value As Integer)
            m_kf = value
        End Set
    End Property


    ''' <summary>
    ''' Richtung is free text, and nothing limits it to a fixed set of values.
    ''' </summary>
    Public Property Richtung As String
        Get
            Return m_richtung
        End Get
        Set(value As String)
            m_richtung = value
        End Set
    End Property


    Public Property x As Integer
        Get
            Return m_x
        End Get
        Set(value As Integer)
            m_x = value
        End Set
    End Property


    Public Property y As Integer
        Get
            Return m_y
        End Get
        Set(value As Integer)
            m_y = value
        End Set
    End Property
End Class
