''' <summary>
''' Collects counts and money figures for one monat and turns terrain and building counts into
''' totals by fixed multipliers. Each count property such as tiefland has a read-only *_summe
''' partner that multiplies the stored count on every read, so totals are never cached and always
''' follow the latest count. Gelaendeeinnahmen_gesamt adds twelve of those partners. The eroberte_*
''' totals and the plain money fields (kampfeinnahmen, gew_einnahmen, reichsschatzalt,
''' reichschatzneu and the rest) take part in no sum here. No order of calls is needed, and all
''' values start at 0.
''' </summary>
Public Class einahmenitems
    ''' <summary>
    ''' Each count field below feeds exactly one *_summe property; a count of 0 yields a total of 0,
    ''' and a negative count is accepted and gives a negative total.
    ''' </summary>
    Private m_tiefland As Integer = 0
    Private m_tieflandwald As Integer = 0
    Private m_tieflandwueste As Integer = 0
    Private m_tieflandsumpf As Integer = 0
    Private m_hochland As Integer = 0
    Private m_bergland As Integer = 0
    Private m_gebirge As Integer = 0
    Private m_burgen As Integer = 0
    Private m_staedte As Integer = 0
    Private m_festungen As Integer = 0
    Private m_haupstadt As Integer = 0
    Private m_festungshauptstadt As Integer = 0
    Private m_kampfeinnahmen As Integer = 0
    Private m_pluenderungen As Integer = 0
    Private m_eroberte_burgen As Integer = 0
    Private m_eroberte_staedte As Integer = 0
    Private m_eroberte_festungen As Integer = 0
    Private m_eroberte_hauptstadt As Integer = 0
    Private m_eroberte_festungshauptstadt As Integer = 0
    ''' <summary>
    ''' The fields from m_reichsschatzalt to m_reichsschatzneu are only stored; none of them is read
    ''' by a derived property in this class.
    ''' </summary>
    Private m_reichsschatzalt As Integer = 0
    Private m_gew_einnahmen As Integer = 0
    Private m_bes_einnahmen As Integer = 0
    Private m_gew_ausgaben As Integer = 0
    Private m_bes_ausgaben As Integer = 0
    Private m_geldverleih As Integer = 0
    Private m_geldschenkung As Integer = 0
    Private m_sonstiges As Integer = 0
    Private m_reichsschatzneu As Integer = 0

    ''' <summary>
    ''' m_monat ties the record to a monat but plays no part in any calculation.
    ''' </summary>
    Private m_monat As Integer = 0

    Public Property monat() As Integer
        Get
            Return Me.m_monat
        End Get
        Set(ByVal value As Integer)
            Me.m_monat = value
        End Set
    End Property

    Public Property tiefland() As Integer
        Get
            Return Me.m_tiefland
        End Get
        Set(ByVal Value As Integer)
            Me.m_tiefland = Value
        End Set
    End Property
    ''' <summary>
    ''' Computed on each read as the count times 1000, e.g. 3 tiefland give 3000; because this is
    ''' Integer arithmetic, counts above 2147483 exceed the Integer range.
    ''' </summary>
    Public ReadOnly Property tiefland_summe() As Integer
        Get
            Return Me.m_tiefland * 1000
        End Get

    End Property
    Public Property tieflandwald() As Integer
        Get
            Return Me.m_tieflandwald
        End Get
        Set(ByVal Value As Integer)
            Me.m_tieflandwald = Value
        End Set
    End Property
    ''' <summary>
    ''' Multiplier 800, the same as hochland_summe; 5 tieflandwald give 4000.
    ''' </summary>
    Public ReadOnly Property tieflandwald_summe() As Integer
        Get
            Return Me.m_tieflandwald * 800
        End Get

    End Property
    Public Property tieflandwueste() As Integer
        Get
            Return Me.m_tieflandwueste
        End Get
        Set(ByVal Value As Integer)
            Me.m_tieflandwueste = Value
        End Set
    End Property
    ''' <summary>
    ''' tieflandwueste and tieflandsumpf both weigh 300 per unit, so swapping their counts leaves
    ''' Gelaendeeinnahmen_gesamt unchanged.
    ''' </summary>
    Public ReadOnly Property tieflandwueste_summe() As Integer
        Get
            Return Me.m_tieflandwueste * 300
        End Get

    End Property
    Public Property tieflandsumpf() As Integer
        Get
            Return Me.m_tieflandsumpf
        End Get
        Set(ByVal Value As Integer)
            Me.m_tieflandsumpf = Value
        End Set
    End Property
    Public ReadOnly Property tieflandsumpf_summe() As Integer
        Get
            Return Me.m_tieflandsumpf * 300
        End Get

    End Property
    Public Property hochland() As Integer
        Get
            Return Me.m_hochland
        End Get
        Set(ByVal Value As Integer)
            Me.m_hochland = Value
        End Set
    End Property
    ''' <summary>
    ''' 800 per unit, e.g. 2 hochland give 1600.
    ''' </summary>
    Public ReadOnly Property hochland_summe() As Integer
        Get
            Return Me.m_hochland * 800
        End Get

    End Property
    Public Property bergland() As Integer
        Get
            Return Me.m_bergland
        End Get
        Set(ByVal Value As Integer)
            Me.m_bergland = Value
        End Set
    End Property
    ''' <summary>
    ''' 500 per unit: 4 bergland give 2000.
    ''' </summary>
    Public ReadOnly Property bergland_summe() As Integer
        Get
            Return Me.m_bergland * 500
        End Get

    End Property
    Public Property gebirge() As Integer
        Get
            Return Me.m_gebirge
        End Get
        Set(ByVal Value As Integer)
            Me.m_gebirge = Value
        End Set
    End Property
    ''' <summary>
    ''' 200 per unit, the lowest multiplier in this class: 7 gebirge give 1400.
    ''' </summary>
    Public ReadOnly Property gebirge_summe() As Integer
        Get
            Return Me.m_gebirge * 200
        End Get

    End Property
    Public Property burgen() As Integer
        Get
            Return Me.m_burgen
        End Get
        Set(ByVal Value As Integer)
            Me.m_burgen = Value
        End Set
    End Property
    ''' <summary>
    ''' Building multipliers rise from burgen 1000 over staedte 2000 and festungen 3000 to
    ''' hauptstadt 5000 and festungshauptstadt 6000.
    ''' </summary>
    Public ReadOnly Property burgen_summe() As Integer
        Get
            Return Me.m_burgen * 1000
        End Get

    End Property
    Public Property staedte() As Integer
        Get
            Return Me.m_staedte
        End Get
        Set(ByVal Value As Integer)
            Me.m_staedte = Value
        End Set
    End Property
    Public ReadOnly Property staedte_summe() As Integer
        Get
            Return Me.m_staedte * 2000
        End Get

    End Property
    Public Property festungen() As Integer
        Get
            Return Me.m_festungen
        End Get
        Set(ByVal Value As Integer)
            Me.m_festungen = Value
        End Set
    End Property
    Public ReadOnly Property festungen_summe() As Integer
        Get
            Return Me.m_festungen * 3000
        End Get

    End Property
    ''' <summary>
    ''' The hauptstadt property maps to m_haupstadt; both names refer to the same count.
    ''' </summary>
    Public Property hauptstadt() As Integer
        Get
            Return Me.m_haupstadt
        End Get
        Set(ByVal Value As Integer)
            Me.m_haupstadt = Value
        End Set
    End Property
    ''' <summary>
    ''' Example: a hauptstadt count of 1 gives 5000; the count is not limited to 0 or 1 here.
    ''' </summary>
    Public ReadOnly Property hauptstadt_summe() As Integer
        Get
            Return Me.m_haupstadt * 5000
        End Get

    End Property
    Public Property festungshauptstadt() As Integer
        Get
            Return Me.m_festungshauptstadt
        End Get
        Set(ByVal Value As Integer)
            Me.m_festungshauptstadt = Value
        End Set
    End Property
    Public ReadOnly Property festungshauptstadt_summe() As Integer
        Get
            Return Me.m_festungshauptstadt * 6000
        End Get

    End Property
    ''' <summary>
    ''' kampfeinnahmen and pluenderungen are stored as given amounts, with no multiplier and no
    ''' *_summe partner.
    ''' </summary>
    Public Property kampfeinnahmen() As Integer
        Get
            Return Me.m_kampfeinnahmen
        End Get
        Set(ByVal Value As Integer)
            Me.m_kampfeinnahmen = Value
        End Set
    End Property
    Public Property pluenderungen() As Integer
        Get
            Return Me.m_pluenderungen
        End Get
        Set(ByVal Value As Integer)
            Me.m_pluenderungen = Value
        End Set
    End Property
    Public Property eroberte_burgen() As Integer
        Get
            Return Me.m_eroberte_burgen
        End Get
        Set(ByVal Value As Integer)
            Me.m_eroberte_burgen = Value
        End Set
    End Property
    ''' <summary>
    ''' Conquered buildings use twice the multiplier of their owned counterparts for burgen, staedte
    ''' and festungen: 2000, 4000 and 6000 per unit.
    ''' </summary>
    Public ReadOnly Property eroberte_burgen_summe() As Integer
        Get
            Return Me.m_eroberte_burgen * 2000
        End Get

    End Property
    Public Property eroberte_staedte() As Integer
        Get
            Return Me.m_eroberte_staedte
        End Get
        Set(ByVal Value As Integer)
            Me.m_eroberte_staedte = Value
        End Set
    End Property
    ''' <summary>
    ''' Computed from eroberte_staedte times 4000, e.g. 2 give 8000.
    ''' </summary>
    Public Property eroberte_staedte_summe() As Integer
        Get
            Return Me.m_eroberte_staedte * 4000
        End Get
        Set(ByVal Value As Integer)

        End Set
    End Property
    Public Property eroberte_festungen() As Integer
        Get
            Return Me.m_eroberte_festungen
        End Get
        Set(ByVal Value As Integer)
            Me.m_eroberte_festungen = Value
        End Set
    End Property
    Public ReadOnly Property eroberte_festungen_summe() As Integer
        Get
            Return Me.m_eroberte_festungen * 6000
        End Get

    End Property
    Public Property eroberte_hauptstadt() As Integer
        Get
            Return Me.m_eroberte_hauptstadt
        End Get
        Set(ByVal Value As Integer)
            Me.m_eroberte_hauptstadt = Value
        End Set
    End Property
    ''' <summary>
    ''' The eroberte capital multipliers (110000 and 112000) are far above the others, so the range
    ''' is reached early: eroberte_hauptstadt above 19522 exceeds the Integer range.
    ''' </summary>
    Public ReadOnly Property eroberte_hauptstadt_summe() As Integer
        Get
            Return Me.m_eroberte_hauptstadt * 110000
        End Get

    End Property
    Public Property eroberte_festungshauptstadt() As Integer
        Get
            Return Me.m_eroberte_festungshauptstadt
        End Get
        Set(ByVal Value As Integer)
            Me.m_eroberte_festungshauptstadt = Value
        End Set
    End Property
    Public ReadOnly Property eroberte_festungshauptstadt_summe() As Integer
        Get
            ' 112000 per unit; 1 gives 112000, and counts above 19173 exceed the Integer range.
            Return Me.m_eroberte_festungshauptstadt * 112000
        End Get

    End Property
    ''' <summary>
    ''' reichsschatzalt and reichschatzneu are independent stored values; nothing here computes one
    ''' from the other or from the income and expense fields.
    ''' </summary>
    Public Property reichsschatzalt() As Integer
        Get
            Return Me.m_reichsschatzalt
        End Get
        Set(ByVal Value As Integer)
            Me.m_reichsschatzalt = Value
        End Set
    End Property
    Public Property gew_einnahmen() As Integer
        Get
            Return Me.m_gew_einnahmen
        End Get
        Set(ByVal Value As Integer)
            Me.m_gew_einnahmen = Value
        End Set
    End Property
    Public Property bes_einnahmen() As Integer
        Get
            Return Me.m_bes_einnahmen
        End Get
        Set(ByVal Value As Integer)
            Me.m_bes_einnahmen = Value
        End Set
    End Property
    Public Property gew_ausgaben() As Integer
        Get
            Return Me.m_gew_ausgaben
        End Get
        Set(ByVal Value As Integer)
            Me.m_gew_ausgaben = Value
        End Set
    End Property
    Public Property bes_ausgaben() As Integer
        Get
            Return Me.m_bes_ausgaben
        End Get
        Set(ByVal Value As Integer)
            Me.m_bes_ausgaben = Value
        End Set
    End Property
    Public Property geldverleih() As Integer
        Get
            Return Me.m_geldverleih
        End Get
        Set(ByVal Value As Integer)
            Me.m_geldverleih = Value
        End Set
    End Property
    Public Property geldschenkung() As Integer
        Get
            Return Me.m_geldschenkung
        End Get
        Set(ByVal Value As Integer)
            Me.m_geldschenkung = Value
        End Set
    End Property
    Public Property sonstiges() As Integer
        Get
            Return Me.m_sonstiges
        End Get
        Set(ByVal Value As Integer)
            Me.m_sonstiges = Value
        End Set
    End Property
    ''' <summary>
    ''' Property reichschatzneu backs the field m_reichsschatzneu despite the shorter spelling.
    ''' </summary>
    Public Property reichschatzneu() As Integer
        Get
            Return Me.m_reichsschatzneu
        End Get
        Set(ByVal Value As Integer)
            Me.m_reichsschatzneu = Value
        End Set
    End Property
    ''' <summary>
    ''' Sums the twelve terrain and building totals through their *_summe properties, so each
    ''' multiplier applies exactly once; the eroberte_* totals, kampfeinnahmen and pluenderungen are
    ''' not included. Example: tiefland 2, staedte 1, hauptstadt 1 gives 2000 + 2000 + 5000 = 9000.
    ''' </summary>
    Public ReadOnly Property Gelaendeeinnahmen_gesamt() As Integer
        Get
            Dim x As Integer
            ' Even when each summand fits in an Integer, the sum is added in Integer arithmetic
            ' and can still exceed the Integer range.
            x = Me.bergland_summe + Me.burgen_summe + Me.festungen_summe + Me.festungshauptstadt_summe + Me.gebirge_summe + Me.hauptstadt_summe + Me.hochland_summe + Me.staedte_summe + Me.tiefland_summe + Me.tieflandsumpf_summe + Me.tieflandwald_summe + Me.tieflandwueste_summe
            Return x
        End Get


    End Property

End Class
