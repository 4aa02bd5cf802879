''' <summary>
''' Stores one numbered entry with a gfkf text, separate GF and kf integers, and x and y values. The
''' properties only pass values to and from their private fields. Nothing ties gfkf to GF and kf, so
''' a caller that changes one must keep the others in step itself.
''' </summary>
Public Class tempitem_gebiete
    Private m_gfkf As String

    Private m_gf As Integer

    Private m_kf As Integer

    Private m_x As Integer

    Private m_y As Integer

    Private m_nummer As Integer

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


    ''' <summary>
    ''' VB names ignore case, so GF and gf name the same property. Its backing field is m_gf.
    ''' </summary>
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
