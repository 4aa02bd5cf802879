''' <summary>
''' Holds one Reich record as plain get/set properties: number, name, the Wegerecht and Kuestenrecht
''' integers, a database name, a reference Reich kept as a string, and a Flottenkey integer. No
''' property validates or derives anything; each stores exactly what it is given. m_ViewName is a
''' public field rather than a property, so callers read and write it directly. Members left unset
''' keep their defaults: Nothing for strings and 0 for integers.
''' </summary>
Public Class Reichitem
    Private m_reichsnummer As Integer
    Private m_Reichsname As String
    Private m_Wegerecht As Integer
    Private m_DBname As String
    Private m_kuestenrecht As Integer
    Private m_referenzreich As String
    Private m_Flottenkey As Integer

    Public m_ViewName As String

    Property Referenzreich As String

        Get
            Return m_referenzreich
        End Get
        Set(ByVal value As String)
            m_referenzreich = value
        End Set
    End Property

    Property Flottenkey As Integer

        Get
            Return m_Flottenkey
        End Get
        Set(ByVal value As Integer)
            m_Flottenkey = value
        End Set
    End Property

    Property Reichsnummer As Integer
        Get
            Return m_reichsnummer
        End Get
        Set(ByVal value As Integer)
            m_reichsnummer = value
        End Set
    End Property

    Property Reichsname As String
        Get
            Return m_Reichsname
        End Get
        Set(ByVal value As String)
            m_Reichsname = value
        End Set
    End Property

    Property Wegerecht As Integer
        Get
            Return m_Wegerecht
        End Get
        Set(ByVal value As Integer)
            m_Wegerecht = value
        End Set
    End Property

    Property DBName As String
        Get
            Return m_DBname
        End Get
        Set(ByVal value As String)
            m_DBname = value
        End Set
    End Property

    Property Kuestenrecht As Integer
        Get
            Return m_kuestenrecht
        End Get
        Set(ByVal value As Integer)
            m_kuestenrecht = value
        End Set
    End Property

End Class
