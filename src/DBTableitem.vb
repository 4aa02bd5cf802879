''' <summary>
''' Plain holder for an id, a table name and a useDBFlag string. Each property stores and returns
''' its value without checking or converting it, so useDBFlag stays free-form text.
''' </summary>
Public Class DBTableitem
    Private m_id As Integer
    Private m_tablename As String
    Private m_useDBflag As String

    Public Property id() As Integer
        Get
            Return m_id
        End Get
        Set(ByVal value As Integer)
            m_id = value
        End Set
    End Property

    Public Property tablename() As String
        Get
            Return m_tablename
        End Get
        Set(ByVal value As String)
            m_tablename = value
        End Set
    End Property

    Public Property useDBFlag() As String
        Get
            Return m_useDBflag
        End Get
        Set(ByVal value As String)
            m_useDBflag = value
        End Set
    End Property


End Class
