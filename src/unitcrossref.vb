''' <summary>
''' Pairs a unit type string with an integer bp_max in two plain properties; neither validates
''' input, so they stay Nothing and 0 until assigned.
''' </summary>
Public Class unitcrossref

    Private m_unittyp As String
    Private m_bp_max As Integer

    Public Property unittyp() As String
        Get
            Return m_unittyp
        End Get
        Set(ByVal Value As String)
            m_unittyp = Value
        End Set
    End Property

    Public Property bp_max() As Integer
        Get
            Return m_bp_max
        End Get
        Set(ByVal Value As Integer)
            m_bp_max = Value
        End Set
    End Property
End Class
