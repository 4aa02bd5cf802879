Option Strict On

''' <summary>
''' Warning, Major and Fatal share one last message. Each getter returns the latest message of any
''' level.
''' </summary>
Public Class Fehler
    Private Shared m_lastErrorMessage As String
    ''' <summary>
    ''' Any value other than 0 hides only warnings. Major is always shown.
    ''' </summary>
    Public Shared ShowLevel As Integer = 0


    ''' <summary>
    ''' Warning message box will be shown if ShowLevel = 0, LastError will be set to the value anyway.
    ''' </summary>
    ''' <value>The Message to be shown in the MessageBox (warning icon) </value>
    ''' <returns>the Message</returns>
    ''' <remarks></remarks>
    Public Shared Property Warning() As String
        Get
            Return m_lastErrorMessage
        End Get
        Set(ByVal value As String)
            m_lastErrorMessage = value
            If ShowLevel = 0 Then
                System.Windows.Forms.MessageBox.Show(value, "Warnung", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Major message is shown on a MessageBox every time, LastError will be set to the value anyway (error icon).
    ''' </summary>
    ''' <value>The Message to be shown in the MessageBox (error icon) </value>
    ''' <returns>the Message</returns>
    ''' <remarks></remarks>
    Public Shared Property Major() As String
        Get
            Return m_lastErrorMessage
        End Get
        Set(ByVal value As String)
            m_lastErrorMessage = value
            ' The message box is modal, so the caller waits until it is closed.
            MessageBox.Show(value, "Schwerer Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Set
    End Property


    ''' <summary>
    ''' Sets LastError to the value and throws an exception if no debug is attached. If in Debug mode and Debugger is attached, a breakpoint will be called.
    ''' </summary>
    ''' <value>The Message to be set to the last error.</value>
    ''' <returns>the last error message.</returns>
    ''' <remarks></remarks>
    Public Shared Property Fatal() As String
        Get
            Return m_lastErrorMessage
        End Get
        Set(ByVal value As String)
            m_lastErrorMessage = value
            ' Without a debugger this throws. Code after a Fatal assignment, such as Return
            ' Nothing in CopyRowToObject, runs only under a debugger.
            If Not Debugger.IsAttached Then
                Throw New InvalidOperationException(value)
            End If
            'Breakpoint hier:
            Debugger.Break()
        End Set
    End Property


    Public Sub New()

    End Sub
End Class
