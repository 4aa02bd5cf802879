''' <summary>
''' Holds settings values such as monat, reich, reichsname, Phase and several integer flags, and
''' notifies listeners when monat or reichsname change. The two notifying setters compare the new
''' value with the stored one first, then store it, and raise their event only if it differed, so
''' assigning the same value again stays silent. All other properties are plain pass-throughs with
''' no events.
''' </summary>
Public Class settingsitem
    Private m_monat As Integer = 0
    Private m_reich As Integer = 0
    Private m_reichsname As String = ""
    Private m_dbversion As String = ""
    Private m_ruestmonat As Integer = 0
    Private m_invasorflag As Integer = 0
    Private m_audvacargeld As Integer = 0
    Private m_piratenflag As Integer = 0
    Private m_id As Integer = 0
    Private m_phase As Integer = 0

    ''' <summary>
    ''' Handlers receive the instance and the new value; they run synchronously inside the setter,
    ''' so the assignment does not return until every handler finishes.
    ''' </summary>
    Public Event ReichsNameChanged(ByVal sender As settingsitem, ByVal reichsName As String)
    Public Event MonatChanged(ByVal sender As settingsitem, ByVal monat As Integer)

    Public Property Phase() As Integer
        Get
            Return Me.m_phase
        End Get
        Set(ByVal Value As Integer)
            Me.m_phase = Value
        End Set
    End Property
    Public Property Piratenflag() As Integer
        Get
            Return Me.m_piratenflag
        End Get
        Set(ByVal Value As Integer)
            Me.m_piratenflag = Value
        End Set
    End Property

    Public Property id() As Integer
        Get
            Return Me.m_id
        End Get
        Set(ByVal Value As Integer)
            Me.m_id = Value
        End Set
    End Property
    Public Property monat() As Integer
        Get
            Return Me.m_monat
        End Get
        Set(ByVal Value As Integer)
            ' The comparison must happen before the store, because afterwards old and new values
            ' would always match; e.g. monat 3 set to 4 raises MonatChanged with 4, and setting 4
            ' again raises nothing.
            Dim changed As Boolean = False
            If Not (Value = Me.m_monat) Then
                changed = True
            End If
            Me.m_monat = Value
            If changed = True Then
                ' The event fires after m_monat is updated, so a handler reading monat sees the
                ' new value.
                RaiseEvent MonatChanged(Me, Me.m_monat)
            End If
        End Set
    End Property
    Public Property reich() As Integer
        Get
            Return Me.m_reich
        End Get
        Set(ByVal Value As Integer)
            Me.m_reich = Value
        End Set
    End Property
    Public Property reichsname() As String
        Get
            Return Me.m_reichsname
        End Get
        Set(ByVal Value As String)
            Dim changed As Boolean = False
            ' VB string equality treats Nothing and an empty string as equal, so replacing an
            ' empty reichsname with Nothing, or the reverse, raises no event.
            If Not (Value = Me.m_reichsname) Then
                changed = True
            End If
            Me.m_reichsname = Value
            If changed = True Then
                RaiseEvent ReichsNameChanged(Me, Me.m_reichsname)
            End If
        End Set
    End Property
    Public Property dbversion() As String
        Get
            Return Me.m_dbversion
        End Get
        Set(ByVal Value As String)
            Me.m_dbversion = Value
        End Set
    End Property
    Public Property ruestmonat() As Integer
        Get
            Return Me.m_ruestmonat
        End Get
        Set(ByVal Value As Integer)
            Me.m_ruestmonat = Value
        End Set
    End Property
    Public Property invasorflag() As Integer
        Get
            Return Me.m_invasorflag
        End Get
        Set(ByVal Value As Integer)
            Me.m_invasorflag = Value
        End Set
    End Property
    Public Property audvacargeld() As Integer
        Get
            Return Me.m_audvacargeld
        End Get
        Set(ByVal Value As Integer)
            Me.m_audvacargeld = Value
        End Set
    End Property
End Class
