' Holds the state of one numbered unit as a serializable bag of values: counts that each have a
' matching _alt field, befehl strings, nineteen x/y coordinate pairs, and a few flags and totals.
' Every property except rp is a plain get/set over its own private field with no checks, so
' callers can fill and read the object in any order. rp alone is derived. On each read it looks up
' the unit's table name through DBConnection.getTablename and takes its first character as a type
' key. It then sums the counts weighted by rates from unitCRHelper.getRP, or returns 0 when
' aufFlotte holds text. ToString feeds the debugger display with the number and the staerke and hf
' pairs.
Option Strict On
Option Explicit On
''' <summary>
''' Serializable makes every private field below part of the serialized state, so renaming or
''' retyping a field changes that format. The DebuggerDisplay attribute below shows each instance in
''' the debugger through ToString.
''' </summary>
<Serializable()> _
<DebuggerDisplay("{ToString()}")> _
Public Class unititem

    ''' <summary>
    ''' nummer is passed to DBConnection.getTablename whenever rp is read with an empty aufFlotte,
    ''' so it must be a number that lookup can resolve before rp is used.
    ''' </summary>
    Private m_nummer As Integer = 0
    Private m_staerke As Integer = 0
    ''' <summary>
    ''' Each count field from here down to m_Kampfeinahmen_alt has an _alt partner. The class never
    ''' copies one into the other, so keeping each pair in step is left to the callers.
    ''' </summary>
    Private m_staerke_alt As Integer = 0
    Private m_hf As Integer = 0
    ''' <summary>
    ''' m_hf_alt has no initializer but, as an Integer field, still starts at 0 like its neighbours.
    ''' </summary>
    Private m_hf_alt As Integer
    Private m_LKP As Integer = 0
    Private m_LKP_alt As Integer = 0
    Private m_SKP As Integer = 0
    Private m_SKP_alt As Integer = 0
    Private m_pferde As Integer = 0
    Private m_Pferde_alt As Integer = 0
    Private m_GS As Integer = 0
    Private m_GS_alt As Integer = 0
    Private m_Kampfeinahmen As Integer = 0
    Private m_Kampfeinahmen_alt As Integer = 0
    ''' <summary>
    ''' The von/nach fields are plain integers without _alt partners; they are only stored and
    ''' returned.
    ''' </summary>
    Private m_GF_von As Integer = 0
    Private m_KF_von As Integer = 0
    Private m_GF_nach As Integer = 0
    Private m_KF_nach As Integer = 0
    ''' <summary>
    ''' String fields start as empty strings rather than Nothing, so their getters return an empty
    ''' string until a caller explicitly assigns Nothing.
    ''' </summary>
    Private m_befehl_spaltetab As String = ""
    Private m_bp As Integer = 0
    Private m_hs As Integer = 0
    ''' <summary>
    ''' m_aufflotte controls rp: while it is Nothing or empty, rp is computed from the counts; any
    ''' other text makes rp return 0.
    ''' </summary>
    Private m_aufflotte As String = ""
    Private m_chars As String = ""
    Private m_befehl_fusmit As String = ""
    Private m_sonstiges As String = ""

    ''' <summary>
    ''' Garde reads False until it is set.
    ''' </summary>
    Private m_garde As Boolean = False

    ''' <summary>
    ''' BP_Max is stored separately from m_bp. No setter here relates the two, so any cap must be
    ''' applied by the caller.
    ''' </summary>
    Private m_BP_max As Integer = 0

    Private m_befehl_erobert As String = ""
    ''' <summary>
    ''' The nineteen coordinate pairs are separate fields rather than an array, and each is exposed
    ''' as its own xN/yN property. A pair left at its default reads as (0, 0), which cannot be told
    ''' apart from an assigned (0, 0).
    ''' </summary>
    Private m_x1 As Integer = 0
    Private m_y1 As Integer = 0
    Private m_x2 As Integer = 0
    Private m_y2 As Integer = 0
    Private m_x3 As Integer = 0
    Private m_y3 As Integer = 0
    Private m_x4 As Integer = 0
    Private m_y4 As Integer = 0
    Private m_x5 As Integer = 0
    Private m_y5 As Integer = 0
    Private m_x6 As Integer = 0
    Private m_y6 As Integer = 0
    Private m_x7 As Integer = 0
    Private m_y7 As Integer = 0
    Private m_x8 As Integer = 0
    Private m_y8 As Integer = 0
    Private m_x9 As Integer = 0
    Private m_y9 As Integer = 0
    Private m_x10 As Integer = 0
    Private m_y10 As Integer = 0
    Private m_x11 As Integer = 0
    Private m_y11 As Integer = 0
    Private m_x12 As Integer = 0
    Private m_y12 As Integer = 0
    Private m_x13 As Integer = 0
    Private m_y13 As Integer = 0
    Private m_x14 As Integer = 0
    Private m_y14 As Integer = 0
    Private m_x15 As Integer = 0
    Private m_y15 As Integer = 0
    Private m_x16 As Integer = 0
    Private m_y16 As Integer = 0
    Private m_x17 As Integer = 0
    Private m_y17 As Integer = 0
    Private m_x18 As Integer = 0
    Private m_y18 As Integer = 0
    Private m_x19 As Integer = 0
    Private m_y19 As Integer = 0
    Private m_rp As Integer


    ''' <summary>
    ''' rp is recalculated on every read and calls DBConnection and unitCRHelper each time, so
    ''' reading it in a loop repeats those lookups. The setter body is empty, so assigning rp has no
    ''' effect on what it returns.
    ''' </summary>
    Public Property rp() As Integer
        Get
            ' IsNullOrEmpty treats Nothing and "" alike, so both lead to the computed branch.
            If String.IsNullOrEmpty(Me.aufFlotte) Then
                ' Only the first character of the table name is used as the type key. getTablename
                ' must return at least one character, otherwise Chars(0) throws
                ' IndexOutOfRangeException.
                Dim unittyp As Char = DBConnection.getTablename(Me.nummer).Chars(0)
                ' The type key is turned back into a one-character string for getRP, which is also
                ' called with the fixed keys P, HF, LKP and SKP below. Example: staerke 100,
                ' Pferde 10, hf 2, LKP 0 and SKP 1, with getRP returning 3 for the type key, 2 for
                ' P, 5 for HF and 20 for SKP. The total is 300 + 20 + 10 + 0 + 20 = 350.
                Dim cr As Integer = Me.staerke * unitCRHelper.getRP(CStr(unittyp))
                ' Each term adds count times rate into the same Integer, so the products and their
                ' running sum must stay within Int32 range.
                cr += Me.Pferde * unitCRHelper.getRP("P")
                cr += Me.hf * unitCRHelper.getRP("HF")
                cr += Me.LKP * unitCRHelper.getRP("LKP")
                cr += Me.SKP * unitCRHelper.getRP("SKP")
                Return cr
            End If
            ' Reached only when aufFlotte holds text. The unit then contributes 0 regardless of
            ' its counts.
            Return 0
        End Get
        Set(ByVal value As Integer)
        End Set
    End Property

    ''' <summary>
    ''' The befehl strings are stored verbatim; the class neither parses nor validates them.
    ''' </summary>
    Private m_Befehl_bew As String = ""
    Public Property befehl_bew() As String
        Get
            Return m_Befehl_bew
        End Get
        Set(ByVal value As String)
            m_Befehl_bew = value
        End Set
    End Property


    ''' <summary>
    ''' isBanned is an Integer, not a Boolean, so callers may store any value in it; it reads 0
    ''' until set.
    ''' </summary>
    Private m_isbanned As Integer
    Public Property isBanned() As Integer
        Get
            Return m_isbanned
        End Get
        Set(ByVal value As Integer)
            m_isbanned = value
        End Set
    End Property

    Private m_befehl_ang As String = ""
    Public Property Befehl_ang() As String
        Get
            Return m_befehl_ang
        End Get
        Set(ByVal value As String)
            m_befehl_ang = value
        End Set
    End Property

    ''' <summary>
    ''' Each xN/yN property reads and writes only its own field; the Me. prefix used by some of them
    ''' changes nothing.
    ''' </summary>
    Public Property x1() As Integer
        Get
            Return m_x1
        End Get
        Set(ByVal value As Integer)
            m_x1 = value
        End Set
    End Property

    Public Property y1() As Integer
        Get
            Return Me.m_y1
        End Get
        Set(ByVal value As Integer)
            m_y1 = value
        End Set
    End Property

    Public Property x2() As Integer
        Get
            Return Me.m_x2
        End Get
        Set(ByVal value As Integer)
            m_x2 = value
        End Set
    End Property

    Public Property y2() As Integer
        Get
            Return Me.m_y2
        End Get
        Set(ByVal value As Integer)
            m_y2 = value
        End Set
    End Property

    Public Property x3() As Integer
        Get
            Return Me.m_x3
        End Get
        Set(ByVal value As Integer)
            m_x3 = value
        End Set
    End Property

    Public Property y3() As Integer
        Get
            Return Me.m_y3
        End Get
        Set(ByVal value As Integer)
            Me.m_y3 = value
        End Set
    End Property

    Public Property x4() As Integer
        Get
            Return Me.m_x4
        End Get
        Set(ByVal value As Integer)
            Me.m_x4 = value
        End Set
    End Property

    Public Property y4() As Integer
        Get
            Return Me.m_y4
        End Get
        Set(ByVal value As Integer)
            Me.m_y4 = value
        End Set
    End Property

    Public Property x5() As Integer
        Get
            Return Me.m_x5
        End Get
        Set(ByVal value As Integer)
            Me.m_x5 = value
        End Set
    End Property

    Public Property y5() As Integer
        Get
            Return Me.m_y5
        End Get
        Set(ByVal value As Integer)
            Me.m_y5 = value
        End Set
    End Property

    Public Property x6() As Integer
        Get
            Return Me.m_x6
        End Get
        Set(ByVal value As Integer)
            Me.m_x6 = value
        End Set
    End Property

    Public Property y6() As Integer
        Get
            Return Me.m_y6
        End Get
        Set(ByVal value As Integer)
            Me.m_y6 = value
        End Set
    End Property

    Public Property x7() As Integer
        Get
            Return Me.m_x7
        End Get
        Set(ByVal value As Integer)
            Me.m_x7 = value
        End Set
    End Property

    Public Property y7() As Integer
        Get
            Return Me.m_y7
        End Get
        Set(ByVal value As Integer)
            Me.m_y7 = value
        End Set
    End Property

    Public Property x8() As Integer
        Get
            Return Me.m_x8
        End Get
        Set(ByVal value As Integer)
            Me.m_x8 = value
        End Set
    End Property

    Public Property y8() As Integer
        Get
            Return Me.m_y8
        End Get
        Set(ByVal value As Integer)
            Me.m_y8 = value
        End Set
    End Property

    Public Property x9() As Integer
        Get
            Return Me.m_x9
        End Get
        Set(ByVal value As Integer)
            Me.m_x9 = value
        End Set
    End Property

    Public Property y9() As Integer
        Get
            Return Me.m_y9
        End Get
        Set(ByVal value As Integer)
            Me.m_y9 = value
        End Set
    End Property

    Public Property x10() As Integer
        Get
            Return Me.m_x10
        End Get
        Set(ByVal value As Integer)
            Me.m_x10 = value
        End Set
    End Property

    Public Property y10() As Integer
        Get
            Return Me.m_y10
        End Get
        Set(ByVal value As Integer)
            Me.m_y10 = value
        End Set
    End Property

    Public Property x11() As Integer
        Get
            Return Me.m_x11
        End Get
        Set(ByVal value As Integer)
            Me.m_x11 = value
        End Set
    End Property

    Public Property y11() As Integer
        Get
            Return Me.m_y11
        End Get
        Set(ByVal value As Integer)
            Me.m_y11 = value
        End Set
    End Property

    Public Property x12() As Integer
        Get
            Return Me.m_x12
        End Get
        Set(ByVal value As Integer)
            Me.m_x12 = value
        End Set
    End Property

    Public Property y12() As Integer
        Get
            Return Me.m_y12
        End Get
        Set(ByVal value As Integer)
            Me.m_y12 = value
        End Set
    End Property

    Public Property x13() As Integer
        Get
            Return Me.m_x13
        End Get
        Set(ByVal value As Integer)
            Me.m_x13 = value
        End Set
    End Property

    Public Property y13() As Integer
        Get
            Return Me.m_y13
        End Get
        Set(ByVal value As Integer)
            Me.m_y13 = value
        End Set
    End Property

    Public Property x14() As Integer
        Get
            Return Me.m_x14
        End Get
        Set(ByVal value As Integer)
            Me.m_x14 = value
        End Set
    End Property

    Public Property y14() As Integer
        Get
            Return Me.m_y14
        End Get
        Set(ByVal value As Integer)
            Me.m_y14 = value
        End Set
    End Property

    Public Property x15() As Integer
        Get
            Return Me.m_x15
        End Get
        Set(ByVal value As Integer)
            Me.m_x15 = value
        End Set
    End Property

    Public Property y15() As Integer
        Get
            Return Me.m_y15
        End Get
        Set(ByVal value As Integer)
            Me.m_y15 = value
        End Set
    End Property

    Public Property x16() As Integer
        Get
            Return Me.m_x16
        End Get
        Set(ByVal value As Integer)
            Me.m_x16 = value
        End Set
    End Property

    Public Property y16() As Integer
        Get
            Return Me.m_y16
        End Get
        Set(ByVal value As Integer)
            Me.m_y16 = value
        End Set
    End Property

    Public Property x17() As Integer
        Get
            Return Me.m_x17
        End Get
        Set(ByVal value As Integer)
            Me.m_x17 = value
        End Set
    End Property

    Public Property y17() As Integer
        Get
            Return Me.m_y17
        End Get
        Set(ByVal value As Integer)
            Me.m_y17 = value
        End Set
    End Property

    Public Property x18() As Integer
        Get
            Return Me.m_x18
        End Get
        Set(ByVal value As Integer)
            Me.m_x18 = value
        End Set
    End Property

    Public Property y18() As Integer
        Get
            Return Me.m_y18
        End Get
        Set(ByVal value As Integer)
            Me.m_y18 = value
        End Set
    End Property

    Public Property x19() As Integer
        Get
            Return Me.m_x19
        End Get
        Set(ByVal value As Integer)
            Me.m_x19 = value
        End Set
    End Property

    Public Property y19() As Integer
        Get
            Return Me.m_y19
        End Get
        Set(ByVal value As Integer)
            Me.m_y19 = value
        End Set
    End Property

    Public Property befehl_erobert() As String
        Get
            Return Me.m_befehl_erobert
        End Get
        Set(ByVal value As String)
            Me.m_befehl_erobert = value
        End Set
    End Property

    Public Property BP_Max() As Integer
        Get
            Return Me.m_BP_max
        End Get
        Set(ByVal value As Integer)
            Me.m_BP_max = value
        End Set
    End Property

    Public Property Garde() As Boolean
        Get
            Return Me.m_garde
        End Get
        Set(ByVal value As Boolean)
            Me.m_garde = value
        End Set
    End Property

    ''' <summary>
    ''' nummer appears in ToString and also keys the table lookup in rp, so changing it can change
    ''' the value rp computes.
    ''' </summary>
    Public Property nummer() As Integer
        Get
            Return Me.m_nummer
        End Get
        Set(ByVal value As Integer)
            Me.m_nummer = value
        End Set
    End Property

    ''' <summary>
    ''' staerke is multiplied by the type-specific rate in rp, whereas staerke_alt plays no part in
    ''' that sum.
    ''' </summary>
    Public Property staerke() As Integer
        Get
            Return Me.m_staerke
        End Get
        Set(ByVal value As Integer)
            Me.m_staerke = value
        End Set
    End Property

    ''' <summary>
    ''' The _alt properties are independent of their counterparts. rp reads only the current counts,
    ''' and ToString is the only place that also shows staerke_alt and hf_alt.
    ''' </summary>
    Public Property staerke_alt() As Integer
        Get
            Return Me.m_staerke_alt
        End Get
        Set(ByVal value As Integer)
            Me.m_staerke_alt = value
        End Set
    End Property

    Public Property hf() As Integer
        Get
            Return Me.m_hf
        End Get
        Set(ByVal value As Integer)
            Me.m_hf = value
        End Set
    End Property

    Public Property hf_alt() As Integer
        Get
            Return Me.m_hf_alt
        End Get
        Set(ByVal value As Integer)
            Me.m_hf_alt = value
        End Set
    End Property

    ''' <summary>
    ''' LKP, SKP and Pferde each enter rp through their own fixed getRP key: LKP, SKP and P
    ''' respectively.
    ''' </summary>
    Public Property LKP() As Integer
        Get
            Return Me.m_LKP
        End Get
        Set(ByVal value As Integer)
            Me.m_LKP = value
        End Set
    End Property

    Public Property LKP_alt() As Integer
        Get
            Return Me.m_LKP_alt
        End Get
        Set(ByVal value As Integer)
            Me.m_LKP_alt = value
        End Set
    End Property

    Public Property SKP() As Integer
        Get
            Return Me.m_SKP
        End Get
        Set(ByVal value As Integer)
            Me.m_SKP = value
        End Set
    End Property

    Public Property SKP_alt() As Integer
        Get
            Return Me.m_SKP_alt
        End Get
        Set(ByVal value As Integer)
            Me.m_SKP_alt = value
        End Set
    End Property

    Public Property Pferde() As Integer
        Get
            Return Me.m_pferde
        End Get
        Set(ByVal value As Integer)
            Me.m_pferde = value
        End Set
    End Property

    Public Property Pferde_alt() As Integer
        Get
            Return Me.m_Pferde_alt
        End Get
        Set(ByVal value As Integer)
            Me.m_Pferde_alt = value
        End Set
    End Property

    Public Property GS() As Integer
        Get
            Return Me.m_GS
        End Get
        Set(ByVal value As Integer)
            Me.m_GS = value
        End Set
    End Property

    Public Property GS_alt() As Integer
        Get
            Return Me.m_GS_alt
        End Get
        Set(ByVal value As Integer)
            Me.m_GS_alt = value
        End Set
    End Property

    ''' <summary>
    ''' The property is spelled Kampfeinnahmen while its backing fields are m_Kampfeinahmen and
    ''' m_Kampfeinahmen_alt, so a search for one spelling misses the other.
    ''' </summary>
    Public Property Kampfeinnahmen() As Integer
        Get
            Return Me.m_Kampfeinahmen
        End Get
        Set(ByVal value As Integer)
            Me.m_Kampfeinahmen = value
        End Set
    End Property

    Public Property Kampfeinnahmen_alt() As Integer
        Get
            Return Me.m_Kampfeinahmen_alt
        End Get
        Set(ByVal value As Integer)
            Me.m_Kampfeinahmen_alt = value
        End Set
    End Property

    Public Property GF_von() As Integer
        Get
            Return Me.m_GF_von
        End Get
        Set(ByVal value As Integer)
            Me.m_GF_von = value
        End Set
    End Property

    Public Property KF_von() As Integer
        Get
            Return Me.m_KF_von
        End Get
        Set(ByVal value As Integer)
            Me.m_KF_von = value
        End Set
    End Property

    Public Property GF_nach() As Integer
        Get
            Return Me.m_GF_nach
        End Get
        Set(ByVal value As Integer)
            Me.m_GF_nach = value
        End Set
    End Property

    Public Property KF_nach() As Integer
        Get
            Return Me.m_KF_nach
        End Get
        Set(ByVal value As Integer)
            Me.m_KF_nach = value
        End Set
    End Property

    Public Property Befehl_spaltetab() As String
        Get
            Return Me.m_befehl_spaltetab
        End Get
        Set(ByVal value As String)
            Me.m_befehl_spaltetab = value
        End Set
    End Property

    ''' <summary>
    ''' BP is returned exactly as stored, and no relation to BP_Max is applied on assignment.
    ''' </summary>
    Public Property BP() As Integer
        Get
            Return Me.m_bp
        End Get
        Set(ByVal value As Integer)
            Me.m_bp = value
        End Set
    End Property

    Public Property HS() As Integer
        Get
            Return Me.m_hs
        End Get
        Set(ByVal value As Integer)
            Me.m_hs = value
        End Set
    End Property

    ''' <summary>
    ''' Assigning any non-empty text makes rp return 0 on its next read; assigning an empty string
    ''' or Nothing brings the computed value back.
    ''' </summary>
    Public Property aufFlotte() As String
        Get
            Return Me.m_aufflotte
        End Get
        Set(ByVal value As String)
            Me.m_aufflotte = value
        End Set
    End Property

    Public Property chars() As String
        Get
            Return Me.m_chars
        End Get
        Set(ByVal value As String)
            Me.m_chars = value
        End Set
    End Property

    ''' <summary>
    ''' Fusmit is backed by m_befehl_fusmit, so it belongs with the other befehl strings despite its
    ''' shorter name.
    ''' </summary>
    Public Property Fusmit() As String
        Get
            Return Me.m_befehl_fusmit
        End Get
        Set(ByVal value As String)
            Me.m_befehl_fusmit = value
        End Set
    End Property

    Public Property Sonstiges() As String
        Get
            Return Me.m_sonstiges
        End Get
        Set(ByVal value As String)
            Me.m_sonstiges = value
        End Set
    End Property

    ''' <summary>
    ''' DebuggerDisplay evaluates this whenever an instance is shown in the debugger, so it should
    ''' stay free of side effects. It reads only stored fields, never rp, and so does not trigger
    ''' the DBConnection lookup.
    ''' </summary>
    Public Overrides Function ToString() As String
        ' For nummer 12, staerke 100, staerke_alt 80, hf 3 and hf_alt 2 the result is "#12
        ' ST:100/80 HF:3/2".
        Return String.Format("#{0} ST:{1}/{2} HF:{3}/{4}", Me.nummer, Me.staerke, Me.staerke_alt, Me.hf, Me.hf_alt)
    End Function
End Class
