' Keeps a configuration object whose property setter reports changes, and stores it as XML in a
' fixed file next to the program. Laden returns the stored object, or a new default one when the
' file is missing, cannot be read or holds nothing. While Laden runs, a shared flag is set so that
' change notifications raised during deserialization do not start a save. Each save overwrites the
' whole file with the current state.
Imports System.ComponentModel
Imports System.IO
Imports System.Windows.Forms
Imports System.Xml.Serialization

<Serializable>
Public Class Konfiguration
    Implements INotifyPropertyChanged

    Private m_heeresstaerkenfenster_sichtbar As Boolean

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Public Property heeresstaerkenfenster_sichtbar() As Boolean
        Get
            Return m_heeresstaerkenfenster_sichtbar
        End Get
        Set(ByVal value As Boolean)
            ' Assigning the value it already has returns here, so no event is raised and a handler
            ' such as OnKonfigurationChanged does not rewrite the file.
            If m_heeresstaerkenfenster_sichtbar = value Then Return

            m_heeresstaerkenfenster_sichtbar = value
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs("heeresstaerkenfenster_sichtbar"))
        End Set
    End Property
End Class

Partial Public Class KonfigurationSpeicher
    Private Sub New()
        ' verhindern, dass ein Objekt davon erzeugt wird.
    End Sub

    Private Const DateiName As String = "state.dat"
    Private Shared m_konfiguration As Konfiguration
    Private Shared m_isLoading As Boolean

    Public Shared Sub Speichern()
        Speichern(Aktuell)
    End Sub

    Private Shared Function Laden() As Konfiguration
        Dim pfad As String = GetPfad()
        If (Not File.Exists(pfad)) Then
            Return New Konfiguration()
        End If

        Try
            ' Set before deserializing, because the serializer assigns properties through the
            ' setter. OnKonfigurationChanged checks this flag and skips saving during the load.
            m_isLoading = True

            Dim deserializer As New XmlSerializer(GetType(Konfiguration))
            Using stream As New FileStream(pfad, FileMode.Open, FileAccess.Read)
                Dim result As Konfiguration = CType(deserializer.Deserialize(stream), Konfiguration)
                If (result Is Nothing) Then
                    Return New Konfiguration()
                End If

                Return result
            End Using
        Catch
            Return New Konfiguration()
        Finally
            ' Runs on every path, including the Returns inside the Using block, so the flag cannot
            ' stay set after a load.
            m_isLoading = False
        End Try


    End Function

    Private Shared Sub Speichern(konfiguration As Konfiguration)
        If (konfiguration Is Nothing) Then Return

        Dim pfad As String = GetPfad()
        Dim Serializer As New XmlSerializer(GetType(Konfiguration))
        ' FileMode.Create truncates an existing file, so it holds only the latest serialized
        ' state.
        Using stream As New FileStream(pfad, FileMode.Create, FileAccess.Write)
            Serializer.Serialize(stream, konfiguration)
        End Using
    End Sub
    ''' <summary>
    ''' Change handler. It writes back the object that raised the event, so the sender must be a
    ''' Konfiguration.
    ''' </summary>
    Private Shared Sub OnKonfigurationChanged(sender As Object, e As PropertyChangedEventArgs)
        If (m_isLoading) Then Return
        Speichern(CType(sender, Konfiguration))
    End Sub

    Private Shared Function GetPfad() As String
        ' The file lives in the program's start directory, not in a per-user folder.
        Return Path.Combine(Application.StartupPath(), KonfigurationSpeicher.DateiName)
    End Function
End Class
