' Adapts config.dat to the chosen install location after the base install runs. TARGETFOLDER and
' SERVERIP are read from the install context, and the file's text is rewritten in memory and
' written back in place.
Imports System.ComponentModel
Imports System.Configuration.Install

<RunInstaller(True)> _
Public Class CustomInstaller
    Inherits Installer

    Public Sub New()
        MyBase.New()
    End Sub

    Public Overrides Sub Install(ByVal stateSaver As System.Collections.IDictionary)
        MyBase.Install(stateSaver)

        Dim targetFolder As String = Context.Parameters("TARGETFOLDER")
        Dim serverIP As String = Context.Parameters("SERVERIP")
        ' Without a target folder no config path can be built, so the install is aborted here.
        If String.IsNullOrEmpty(targetFolder) Then
            Throw New System.Configuration.Install.InstallException("TARGETFOLDER was not provided.")
        End If

        Dim configFilePath As String = System.IO.Path.Combine(targetFolder, "config.dat")
        If (System.IO.File.Exists(configFilePath)) Then
            Dim configContent = System.IO.File.ReadAllText(configFilePath)
            ' Every occurrence of the default folder in config.dat is replaced, and the
            ' loopback address too when SERVERIP is given.
            configContent = configContent.Replace("C:\WELRIVIA.NET\", targetFolder)
            If Not String.IsNullOrEmpty(serverIP) Then configContent = configContent.Replace("127.0.0.1", serverIP)
            System.IO.File.WriteAllText(configFilePath, configContent)
        Else
            ' A missing file is only reported to the user and no exception is thrown, so the
            ' install goes on with no config file rewritten.
            MessageBox.Show(String.Format("config.dat wurde nicht gefunden in {0}", targetFolder), "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub
End Class
