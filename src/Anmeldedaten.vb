Imports System
<Serializable()>
Public Class Anmeldedaten
    ''' <summary>
    ''' XmlSerializer stores public fields by name. Renaming one makes older files load that value
    ''' as its default.
    ''' </summary>
    Public User As String
    Public DBBname As String
    Public reichstext As String
    Public monat As Integer
    Public password As String
    Public useCopyScripts As Boolean
    Public GelaendeImages As GelaendeImageStyle
End Class
''' <summary>
''' Hilfsklasse zum Speichern der Anmeldedaten (einschließlich Passwort) in verschlüsselter Form auf dem Rechner des Benutzers.
''' Die Verschlüsselung erfolgt mit der Windows Data Protection API (DPAPI) über ProtectedData.
''' </summary>
Public Class AnmeldedatenSpeicher
    ' Datei, in der die Anmeldedaten gespeichert werden
    Private Shared ReadOnly DateiName As String = AppDomain.CurrentDomain.BaseDirectory & "Anmeldedaten.dat"
    ''' <summary>
    ''' Speichert die Anmeldedaten verschlüsselt in eine Datei.
    ''' </summary>
    Public Shared Sub Speichern(ByVal daten As Anmeldedaten)
        ' Daten serialisieren
        Dim klar As Byte() = Serialisiere(daten)
        ' Zusätzliche Entropie, um die Verschlüsselung an die Anwendung zu binden
        Dim entropy As Byte() = System.Text.Encoding.UTF8.GetBytes("Strategiespiel-Anmeldedaten")
        ' CurrentUser scope ties the file to the Windows user on this computer. The
        ' entropy bytes must match those in Laden exactly, or decryption fails.
        Dim verschluesselt As Byte() = System.Security.Cryptography.ProtectedData.Protect(klar, entropy, System.Security.Cryptography.DataProtectionScope.CurrentUser)
        ' In Datei schreiben
        IO.File.WriteAllBytes(DateiName, verschluesselt)
    End Sub
    ''' <summary>
    ''' Lädt die Anmeldedaten aus der verschlüsselten Datei und entschlüsselt sie.
    ''' </summary>
    Public Shared Function Laden() As Anmeldedaten
        ' With no file, callers get an empty object: strings Nothing, monat 0, useCopyScripts
        ' False.
        If Not IO.File.Exists(DateiName) Then
            Return New Anmeldedaten()
        End If
        Dim verschluesselt As Byte() = IO.File.ReadAllBytes(DateiName)
        Dim entropy As Byte() = System.Text.Encoding.UTF8.GetBytes("Strategiespiel-Anmeldedaten")
        ' Files from older versions were written with LocalMachine scope and are read that way
        ' when the user scope fails; the next Speichern rewrites them. A file from another
        ' computer or user, a damaged one, or one written with other entropy gives the empty
        ' object, as with no file.
        Dim klar As Byte()
        Try
            klar = System.Security.Cryptography.ProtectedData.Unprotect(verschluesselt, entropy, System.Security.Cryptography.DataProtectionScope.CurrentUser)
        Catch ex As System.Security.Cryptography.CryptographicException
            Try
                klar = System.Security.Cryptography.ProtectedData.Unprotect(verschluesselt, entropy, System.Security.Cryptography.DataProtectionScope.LocalMachine)
            Catch
                Return New Anmeldedaten()
            End Try
        End Try
        Return Deserialisiere(klar)
    End Function
    ''' <summary>
    ''' Prüft, ob gespeicherte Anmeldedaten vorhanden sind.
    ''' </summary>
    Public Shared Function ExistiertDatei() As Boolean
        Return IO.File.Exists(DateiName)
    End Function
    ' Interne Hilfsmethoden zum Serialisieren/Deserialisieren
    Private Shared Function Serialisiere(ByVal daten As Anmeldedaten) As Byte()
        Dim formatter As New System.Xml.Serialization.XmlSerializer(GetType(Anmeldedaten))
        Using ms As New System.IO.MemoryStream()
            formatter.Serialize(ms, daten)
            ' The stream is read into the array before Using disposes it.
            Return ms.ToArray()
        End Using
    End Function
    Private Shared Function Deserialisiere(ByVal bytes As Byte()) As Anmeldedaten
        Dim formatter As New System.Xml.Serialization.XmlSerializer(GetType(Anmeldedaten))
        Using ms As New System.IO.MemoryStream(bytes)
            Return CType(formatter.Deserialize(ms), Anmeldedaten)
        End Using
    End Function
End Class
