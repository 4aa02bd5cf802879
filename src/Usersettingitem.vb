''' <summary>
''' Holds an id, an item text and a fieldsize as plain settable properties, each backed by its own
''' private field with no checks, so the numbers read 0 and item reads Nothing until a caller sets
''' them.
''' </summary>
Public Class Usersettingitem

    Private m_id As Integer

    Private m_item As String

    Private m_fieldsize As Integer


    Public Property id As Integer
        Get
            Return m_id
        End Get
        Set(value As Integer)
            m_id = value
        End Set
    End Property


    Public Property item As String
        Get
            Return m_item
        End Get
        Set(value As String)
            m_item = value
        End Set
    End Property


    Public Property fieldsize As Integer
        Get
            Return m_fieldsize
        End Get
        Set(value As Integer)
            m_fieldsize = value
        End Set
    End Property
End Class
