Imports System.IO
Imports WELRIVIA.NET

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The sample world, built once per test run from the SQL files of src/data (makeworld.sh) in a
''' temporary folder, which becomes the current folder: Config.dat names its paths relative to it.
''' </summary>
Friend Module World
    Private m_folder As String

    Public Function Build() As String
        If m_folder Is Nothing Then
            m_folder = Path.Combine(Path.GetTempPath(), "welrivia-" & Guid.NewGuid().ToString("N"))
            Directory.CreateDirectory(m_folder)
            Dim script As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data", "makeworld.sh")
            Using p As Process = Process.Start(New ProcessStartInfo("bash", $"""{script}"" ""{m_folder}""") With {.UseShellExecute = False})
                p.WaitForExit()
                Assert.Equal(0, p.ExitCode)
            End Using
            Directory.SetCurrentDirectory(m_folder)
            DBConnection.ReichConStr = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=_DATA/Zugdaten/1\Theostelos.mdb;"
        End If
        Return m_folder
    End Function

    ''' <summary>
    ''' The colour of the password panel when the login was clicked (green: password accepted).
    ''' </summary>
    Public Property PanelColourAtLogin As System.Drawing.Color

    ''' <summary>
    ''' Logs in once, as a player does on the Start window (realm Theostelos, month 1, its
    ''' password), and gives the main window, which the program keeps as a single instance.
    ''' </summary>
    Public Function MainWindow() As WELRIVIA_MAIN
        Build()
        If PanelColourAtLogin.IsEmpty Then
            DBConnection.ReichConStr = Nothing
            Dim start As Start = WELRIVIA.NET.My.MyProject.Forms.Start
            start.Show()
            start.reich.SelectedItem = "Theostelos"
            start.cboMonat.SelectedIndex = 0
            start.password.Text = "<DB_PASSWORD>"
            PanelColourAtLogin = start.Panel1.BackColor
            start.btn_start.PerformClick()
        End If
        Return WELRIVIA_MAIN.GetInstance()
    End Function
End Module
