''' <summary>
''' Carries one Reichname with its ReichID and an Einnahmen total as a plain data record, where each
''' property reads and writes its private field directly with no validation. Unset values stay 0 or
''' Nothing, and Einnahmen is an Integer.
''' </summary>
Public Class Weltbilanzitem

    Private m_Reichname As String

    Private m_ReichID As Integer

    Private m_einnahmen As Integer


    ''' <summary>
    ''' Reichname
    ''' </summary>
    ''' <value>The Reichname</value>
    ''' <returns>String</returns>
    Public Property Reichname As String
        Get
            Return m_Reichname
        End Get
        Set(value As String)
            m_Reichname = value
        End Set
    End Property


    Public Property ReichID As Integer
        Get
            Return m_ReichID
        End Get
        Set(value As Integer)
            m_ReichID = value
        End Set
    End Property


    Public Property Einnahmen As Integer
        Get
            Return m_einnahmen
        End Get
        Set(value As Integer)
            m_einnahmen = value
        End Set
    End Property
End Class
