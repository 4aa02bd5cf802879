''' <summary>
''' Turns a running month number into a year count, a position in an eight-month cycle, a display
''' text and two flags. A caller runs getMonatsinfos with the month number and then reads monat,
''' jahr, monatstext, iseinahmemonat and isruestmonat. The properties hold only what the last call
''' or setter wrote, starting at 0, empty text and False.
''' </summary>
Public Class monatsumrechnung
    Private m_monat As Integer = 0
    '
    ' Zusammenfassung:
    '     Property für Monat eines Jahres (bsp.: Hawar erstes Monat Monat 1 letztes Monat 8)
    '
    ' Rückgabewerte:
    '     int "Monat"
    Property monat() As Integer
        Get
            Return m_monat
        End Get
        Set(ByVal value As Integer)
            m_monat = value
        End Set
    End Property
    Private m_monatstext As String = ""
    '
    ' Zusammenfassung:
    '     Property für Monatstext
    '
    ' Rückgabewerte:
    '     String Monatstext
    Property monatstext() As String
        Get
            Return m_monatstext
        End Get
        Set(ByVal value As String)
            m_monatstext = value
        End Set
    End Property
    Private m_iseinnahmemonat As Boolean = False
    '
    ' Zusammenfassung:
    '     Property indentifiziert einen Einnahmemonat
    '
    ' Rückgabewerte:
    '     Wenn true, dann ist der Monat ein Einnahmemonat
    Property iseinahmemonat() As Boolean
        Get
            Return m_iseinnahmemonat
        End Get
        Set(ByVal value As Boolean)
            m_iseinnahmemonat = value
        End Set
    End Property
    Private m_isruestmonat As Boolean = False
    '
    ' Zusammenfassung:
    '     Property indentifiziert einen Rüstmonat
    '
    ' Rückgabewerte:
    '     Wenn true, dann ist der Monat ein Rüstmonat
    Property isruestmonat() As Boolean
        Get
            Return m_isruestmonat
        End Get
        Set(ByVal value As Boolean)
            m_isruestmonat = value
        End Set
    End Property
    Private m_jahr As Integer = 0
    '
    ' Zusammenfassung:
    '     Property "jahr" 
    '
    ' Rückgabewerte:
    '     "Jahr"
    Property jahr() As Integer
        Get
            Return m_jahr
        End Get
        Set(ByVal value As Integer)
            m_jahr = value
        End Set
    End Property
    ''' <summary>
    ''' Overwrites monat and jahr on every call, but sets the text and both flags only when the
    ''' derived position is 0 to 7.
    ''' </summary>
    Sub getMonatsinfos(ByVal monat As Integer)
        Me.monat = monat
        ' Years count from 0 in blocks of eight months: months 1 to 8 give 0 and month 9 gives 1.
        ' For month 0, integer division truncates -1\8 to 0.
        Me.jahr = (monat - 1) \ 8


        Dim monatsnummer As Integer = 0

        ' Gives the position within the year, from 0 to 7 for any month of 1 or more. Month 11
        ' gives jahr 1 and 11 - (8 + 1) = 2, which selects Naliv. Month 0 gives -1, which no case
        ' matches, so the earlier text and flags remain.
        monatsnummer = monat - ((Me.jahr * 8) + 1)

        ' Each case writes both flags, so a reused instance never mixes the flags of two months.
        ' Positions 0 and 4 are Rüstmonate, and 3 and 7 are Einnahmemonate.
        Select Case monatsnummer
            Case 0
                Me.monatstext = "Hawar (Winter Rüstmonat)"
                Me.isruestmonat = True
                Me.iseinahmemonat = False
            Case 1
                Me.monatstext = "Rim (Frühling)"
                Me.isruestmonat = False
                Me.iseinahmemonat = False
            Case 2
                Me.monatstext = "Naliv (Frühling)"
                Me.isruestmonat = False
                Me.iseinahmemonat = False
            Case 3
                Me.monatstext = "Larn (Sommer Einnahmemonat)"
                Me.isruestmonat = False
                Me.iseinahmemonat = True
            Case 4
                Me.monatstext = "Hel (Sommer Rüstmonat)"
                Me.isruestmonat = True
                Me.iseinahmemonat = False
            Case 5
                Me.monatstext = "Jawan (Herbst)"
                Me.isruestmonat = False
                Me.iseinahmemonat = False
            Case 6
                Me.monatstext = "Lud (Herbst)"
                Me.isruestmonat = False
                Me.iseinahmemonat = False
            Case 7
                Me.monatstext = "Agul (Winter Einnahmemonat)"
                Me.isruestmonat = False
                Me.iseinahmemonat = True
        End Select
    End Sub
End Class
