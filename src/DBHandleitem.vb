''' <summary>
''' Carries one database entry as plain values: a number, a Reichsname, a database name and a DBPass
''' string. Each property stores and returns its value unchanged, with no checks, and nothing in
''' this class reads or connects to a database.
''' </summary>
Public Class DBHandleitem
    Private m_nummer As Integer
    Private m_Reich As String
    Private m_dbname As String
    Private m_dbpass As String

    Public Property nummer() As Integer
        Get
            Return m_nummer
        End Get
        Set(ByVal value As Integer)
            m_nummer = value
        End Set
    End Property

    Public Property Reichsname() As String
        Get
            Return m_Reich
        End Get
        Set(ByVal value As String)
            m_Reich = value
        End Set
    End Property

    Public Property DBName() As String
        Get
            Return m_dbname
        End Get
        Set(ByVal value As String)
            m_dbname = value
        End Set
    End Property

    Public Property DBPass() As String
        Get
            Return m_dbpass
        End Get
        Set(ByVal value As String)
            m_dbpass = value
        End Set
    End Property
End Class
