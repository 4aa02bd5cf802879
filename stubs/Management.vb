' Stand-in for System.Management (WMI), which Mono lacks: its ManagementObjectSearcher.Get throws
' NotImplementedException. Only the members that BitteWarten.vb calls are here. The query
' "SELECT ReleaseDate FROM Win32_BIOS" is answered from Linux's /sys/class/dmi/id/bios_date; any
' other class gives no objects.
Namespace Global.System.Management

    Public Class ManagementObjectSearcher
        Implements IDisposable
        Private ReadOnly m_query As String

        Public Sub New(ByVal queryString As String)
            m_query = queryString
        End Sub

        Public Function [Get]() As ManagementObjectCollection
            Dim result As New ManagementObjectCollection
            Dim datei As String = "/sys/class/dmi/id/bios_date"
            If m_query.EndsWith("FROM Win32_BIOS", StringComparison.OrdinalIgnoreCase) AndAlso IO.File.Exists(datei) Then
                ' bios_date is MM/DD/YYYY; WMI gives dates in DMTF form, yyyymmddHHMMSS.mmmmmm+UUU.
                Dim datum As Date = Date.ParseExact(IO.File.ReadAllText(datei).Trim(), "MM/dd/yyyy", Globalization.CultureInfo.InvariantCulture)
                result.Add(New ManagementObject("ReleaseDate", datum.ToString("yyyyMMdd") & "000000.000000+000"))
            End If
            Return result
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class ManagementObjectCollection
        Inherits List(Of ManagementObject)
        Implements IDisposable

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class ManagementObject
        Private ReadOnly m_werte As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

        Friend Sub New(ByVal name As String, ByVal wert As Object)
            m_werte(name) = wert
        End Sub

        Default Public ReadOnly Property Item(ByVal propertyName As String) As Object
            Get
                Return m_werte(propertyName)
            End Get
        End Property
    End Class

    Public NotInheritable Class ManagementDateTimeConverter
        Public Shared Function ToDateTime(ByVal dmtfDate As String) As Date
            Return Date.ParseExact(dmtfDate.Substring(0, 14), "yyyyMMddHHmmss", Globalization.CultureInfo.InvariantCulture)
        End Function
    End Class
End Namespace
