''' <summary>
''' Second half of KonfigurationSpeicher (the rest is in Persistence.vb): the shared current
''' configuration.
''' </summary>
Partial Public Class KonfigurationSpeicher

    ''' <summary>
    ''' Loaded from state.dat on first use and kept for the whole run. Every later property change
    ''' writes the file again through OnKonfigurationChanged.
    ''' </summary>
    Public Shared ReadOnly Property Aktuell() As Konfiguration
        Get
            If m_konfiguration Is Nothing Then
                m_konfiguration = Laden()
                ' Attached after Laden, so the load itself never writes the file back.
                AddHandler m_konfiguration.PropertyChanged, AddressOf OnKonfigurationChanged
            End If
            Return m_konfiguration
        End Get
    End Property
End Class
