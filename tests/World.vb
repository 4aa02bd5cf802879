Imports System.IO
Imports WELRIVIA.NET

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The sample world, built once per test run from the SQL files of src/data (makeworld.sh) in a
''' temporary folder, which becomes the current folder: Config.dat names its paths relative to it.
''' </summary>
Friend Module World
    Private m_folder As String

    ''' <summary>
    ''' Finds the protected and private instance members that the tests call or read.
    ''' </summary>
    Public Const Geschuetzt As Reflection.BindingFlags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic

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

    ''' <summary>
    ''' Runs open, which shows a dialog of type T modally; read gets the dialog once it is visible,
    ''' then the dialog is closed.
    ''' </summary>
    Public Sub WhileModal(Of T As Form)(ByVal open As Action, ByVal read As Action(Of T))
        Using timer As New System.Windows.Forms.Timer With {.Interval = 50}
            AddHandler timer.Tick, Sub()
                                       Dim dlg As T = Application.OpenForms.OfType(Of T)().FirstOrDefault()
                                       If dlg Is Nothing OrElse Not dlg.Visible Then Return
                                       timer.Stop()
                                       read(dlg)
                                       dlg.Close()
                                   End Sub
            timer.Start()
            open()
        End Using
    End Sub

    ''' <summary>
    ''' Runs open and answers each message box it shows, in turn, with the next of answers (the last
    ''' one again when they run out). Gives the texts of the boxes, "caption: message" each.
    ''' </summary>
    Public Function Answering(ByVal open As Action, ByVal ParamArray answers As DialogResult()) As List(Of String)
        Dim texts As New List(Of String)
        Using timer As New System.Windows.Forms.Timer With {.Interval = 50}
            AddHandler timer.Tick, Sub()
                                       For Each box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Visible AndAlso f.GetType().Name = "MessageBoxForm").ToList()
                                           Dim message As Reflection.FieldInfo = box.GetType().GetField("msgbox_text", Geschuetzt)
                                           texts.Add(box.Text & ": " & CStr(message.GetValue(box)))
                                           box.DialogResult = answers(Math.Min(texts.Count, answers.Length) - 1)
                                       Next
                                   End Sub
            timer.Start()
            open()
        End Using
        Return texts
    End Function
End Module
