''' <summary>
''' Describes one entry with a monat text, a reihenfolge number, a reichid, an auftauchpunkt text
''' and an id, each a settable property over its own field. The strings are initialised to empty
''' text, so an unset entry reads as empty rather than Nothing. m_id has no initializer but still
''' defaults to 0 like the other numbers.
''' </summary>
Public Class zugreihenfolgeitem

    ''' <summary>
    ''' This monat is a String, unlike the Integer monat of monatsumrechnung and tempitem, so
    ''' converting between them is the caller's job.
    ''' </summary>
    Private m_monat As String = ""
    '
    ' Zusammenfassung:
    '     Property für Monat
    '
    ' Rückgabewerte:
    '     Monat
    Property monat() As String
        Get
            Return m_monat
        End Get
        Set(ByVal value As String)
            m_monat = value
        End Set
    End Property
    Private m_reihenfolge As Integer = 0

    Property reihenfolge() As Integer
        Get
            Return m_reihenfolge
        End Get
        Set(ByVal value As Integer)
            m_reihenfolge = value
        End Set
    End Property
    Private m_reichid As Integer = 0
    '
    ' Zusammenfassung:
    '     Property für Reichs-ID
    '
    ' Rückgabewerte:
    '     Reichs-ID
    Property reichid() As Integer
        Get
            Return m_reichid
        End Get
        Set(ByVal value As Integer)
            m_reichid = value
        End Set
    End Property
    Private m_auftauchpunkt As String = ""
    '
    ' Zusammenfassung:
    '     Property für Auftauchpunkt
    '
    ' Rückgabewerte:
    '     Auftauchpunkt
    Property auftauchpunkt() As String
        Get
            Return m_auftauchpunkt
        End Get
        Set(ByVal value As String)
            m_auftauchpunkt = value
        End Set
    End Property
    Private m_id As Integer
    Property id() As Integer
        Get
            Return m_id
        End Get
        Set(ByVal value As Integer)
            m_id = value
        End Set
    End Property
End Class
