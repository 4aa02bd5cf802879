' A waiting form whose progress bar callers advance in fixed steps, with a remark about the
' computer's age shown when it loads. On load, the BIOS release date is read through WMI and the
' elapsed time is turned into whole years, which picks one of three texts. The battery query is
' independent of the rest of the form.
Imports System.Management

Public Class BitteWarten
    Dim prog As Integer = 0
    Public Sub SetzFortschritt()
        ' Each call adds 8, so the bar reaches its cap on the 13th call: 12 calls give 96, and the
        ' next gives 104, which is clamped to 100.
        prog += 8
        If prog > 100 Then
            prog = 100
        End If
        Fortschritt.Value = prog
        ' DoEvents lets the form repaint the bar while the caller keeps the UI thread busy between
        ' calls.
        Application.DoEvents()
    End Sub

    Function GetBatteryPercemtage() As Integer
        Dim Search As New ManagementObjectSearcher("SELECT EstimatedChargeRemaining FROM Win32_Battery")
        Dim _mo As ManagementObject
        For Each _mo In Search.Get()
            If (_mo("EstimatedChargeRemaining") IsNot Nothing) Then
                Return _mo("EstimatedChargeRemaining")
            End If
        Next
        ' The first battery that reports a charge wins, and -1 means no battery reported one.
        Return -1
    End Function

    Function GetBiosDate() As Date
        Using s As New Management.ManagementObjectSearcher("SELECT ReleaseDate FROM Win32_BIOS")
            Using results As Management.ManagementObjectCollection = s.Get()
                For Each oReturn As Management.ManagementObject In results
                    Dim releaseDate As String = oReturn("ReleaseDate").ToString()
                    ' Only the first BIOS entry is used, and its WMI datetime string is converted
                    ' to a Date.
                    Return Management.ManagementDateTimeConverter.ToDateTime(releaseDate)
                Next
            End Using
        End Using
        Return Nothing
    End Function

    Private Sub BitteWarten_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        'Beleidigung:
        Dim dauer As TimeSpan = DateTime.Now - GetBiosDate()
        ' CInt rounds, so 2,000 days gives 5.48, which becomes 5 and is not over 5, so the second
        ' text applies.
        Dim jahr As Integer = CInt(dauer.Days / 365)
        If jahr > 5 Then
            Beleidigung.Text = String.Format("Dein Rechner ist mindestens {0} Jahre alt. Der gehört ins Museum", jahr)
        Else
            If jahr > 3 Then
                Beleidigung.Text = String.Format("Dein Rechner ist ja mindestens {0} Jahre alt. Kauf mal einen neuen", jahr)
            Else
                Beleidigung.Text = "Dein Rechner ist ja relativ neu, aber ganz schön langsam irgendwie"
            End If
        End If
    End Sub

End Class
