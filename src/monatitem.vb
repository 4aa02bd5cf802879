''' <summary>
''' Wraps one monat value; m_monat is Public, so it can also be set directly.
''' </summary>
Public Class monatitem
    Public m_monat As Integer
    Public Property monat() As Integer
        Get
            Return Me.m_monat
        End Get
        Set(ByVal Value As Integer)
            Me.m_monat = Value
        End Set
    End Property
End Class
