''' <summary>
''' Bundles a monat with a Reich's number, name, database name and database password as a plain
''' record. Each property reads and writes its own private field without checks, so the numbers
''' start at 0 and the strings at Nothing.
''' </summary>
Public Class tempitem
    ''' <summary>
    ''' This monat is an Integer, unlike zugreihenfolgeitem.monat, which is a String.
    ''' </summary>
    Private m_monat As Integer
    Property monat() As Integer
        Get
            Return m_monat
        End Get
        Set(ByVal value As Integer)
            m_monat = value
        End Set
    End Property
    Private m_reichsnummer As Integer
    ''' <summary>
    ''' The property is spelled reichnummer while its backing field is m_reichsnummer, and callers
    ''' must use the property name as written.
    ''' </summary>
    Property reichnummer() As Integer
        Get
            Return m_reichsnummer
        End Get
        Set(ByVal value As Integer)
            m_reichsnummer = value
        End Set
    End Property
    Private m_reichsname As String
    Property reichsname() As String
        Get
            Return m_reichsname
        End Get
        Set(ByVal value As String)
            m_reichsname = value
        End Set
    End Property
    Private m_dbname As String
    '
    ' Zusammenfassung:
    '     Property für den Datenbankname des Reichs
    '
    ' Rückgabewerte:
    '     Datenbankname des Reichs
    Property dbname() As String
        Get
            Return m_dbname
        End Get
        Set(ByVal value As String)
            m_dbname = value
        End Set
    End Property
    Private m_dbpass As String
    '
    ' Zusammenfassung:
    '     Property für das Datenbankpasswort des Reichs
    '
    ' Rückgabewerte:
    '     Das Datenbankpasswort des Reichs
    Property dbpass() As String
        Get
            Return m_dbpass
        End Get
        Set(ByVal value As String)
            m_dbpass = value
        End Set
    End Property

End Class
