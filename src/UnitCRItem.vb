''' <summary>
''' Holds a Unittyp string and three integers (GS, Baupunkte, RP) as plain get/set properties. All
''' fields are initialized, so a fresh instance returns an empty Unittyp rather than Nothing and 0
''' for each number; no value is validated or computed.
''' </summary>
Public Class UnitCRItem
    Private m_unittyp As String = ""
    Private m_GS As Integer = 0
    Private m_BauPunkte As Integer = 0
    Private m_RP As Integer = 0

    Public Property Unittyp() As String
        Get
            Return Me.m_unittyp
        End Get
        Set(ByVal Value As String)
            Me.m_unittyp = Value
        End Set
    End Property
    Public Property GS() As Integer
        Get
            Return Me.m_GS
        End Get
        Set(ByVal Value As Integer)
            Me.m_GS = Value
        End Set
    End Property
    Public Property Baupunkte() As Integer
        Get
            Return Me.m_BauPunkte
        End Get
        Set(ByVal Value As Integer)
            Me.m_BauPunkte = Value
        End Set
    End Property
    Public Property RP() As Integer
        Get
            Return Me.m_RP
        End Get
        Set(ByVal Value As Integer)
            Me.m_RP = Value
        End Set
    End Property
End Class
