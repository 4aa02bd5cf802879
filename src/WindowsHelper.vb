Imports System.IO

''' <summary>
''' Keeps position, size and state of one window in a file next to the executable, like state.dat
''' in Persistence.vb. It hooks the form's own events: the values are restored on Load and saved
''' on FormClosing, so the owner only has to create it.
''' </summary>
Public Class WindowsHelper
    Private m_form As Form
    Private m_dateiName As String

    Public Sub New(ByVal form As Form, ByVal stateFileName As String)
        m_form = form
        m_dateiName = stateFileName
        AddHandler m_form.Load, AddressOf OnFormLoad
        AddHandler m_form.FormClosing, AddressOf OnFormClosing
    End Sub

    Private Function GetPfad() As String
        Return Path.Combine(Application.StartupPath(), m_dateiName)
    End Function

    ''' <summary>
    ''' A missing or unreadable file leaves the window as the designer placed it. A minimized
    ''' window comes back in its normal state.
    ''' </summary>
    Private Sub OnFormLoad(ByVal sender As Object, ByVal e As EventArgs)
        Dim pfad As String = GetPfad()
        If (Not File.Exists(pfad)) Then Return

        Try
            Dim bounds As Rectangle
            Dim state As FormWindowState
            Using reader As New BinaryReader(New FileStream(pfad, FileMode.Open, FileAccess.Read))
                bounds = New Rectangle(reader.ReadInt32(), reader.ReadInt32(), reader.ReadInt32(), reader.ReadInt32())
                state = CType(reader.ReadInt32(), FormWindowState)
            End Using

            m_form.StartPosition = FormStartPosition.Manual
            m_form.Bounds = bounds
            If state = FormWindowState.Maximized Then
                m_form.WindowState = FormWindowState.Maximized
            End If
        Catch
            ' Fensterposition ist nicht wichtig: eine kaputte Datei wird ignoriert.
        End Try
    End Sub

    ''' <summary>
    ''' A maximized or minimized window stores its normal bounds (RestoreBounds), so it can be
    ''' restored to them later.
    ''' </summary>
    Private Sub OnFormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs)
        Dim bounds As Rectangle
        If m_form.WindowState = FormWindowState.Normal Then
            bounds = m_form.Bounds
        Else
            bounds = m_form.RestoreBounds
        End If

        ' FileMode.Create replaces the previous file completely.
        Using writer As New BinaryWriter(New FileStream(GetPfad(), FileMode.Create, FileAccess.Write))
            writer.Write(bounds.X)
            writer.Write(bounds.Y)
            writer.Write(bounds.Width)
            writer.Write(bounds.Height)
            writer.Write(CInt(m_form.WindowState))
        End Using
    End Sub
End Class
