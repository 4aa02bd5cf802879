' Runs the login window that must be completed before the main window opens. On load it fills the
' realm and month lists, restores saved login data if a file exists, and shows the news and turn
' information read from the news path. The Enabled flags enforce a fixed order: choosing a realm
' enables the month list, choosing a month that has a database folder enables the password box,
' and a matching password enables the start button. Starting can copy the files listed in a data
' file, saves the login data if asked, then hides this form and shows the shared main window with
' the turn information.
Imports System.IO
Imports System.Net.NetworkInformation

Public Class Start
    Dim m_windowHelper As WindowsHelper

    Dim m_monat As Integer
    Dim m_reichstext As String
    ''' <summary>
    ''' Set from three places: the saved login data on load, the realm text on each realm selection
    ''' (through DBName), and the lookup in getReichDBName on start.
    ''' </summary>
    Dim m_DBname As String
    ''' <summary>
    ''' Only set when the typed text matches a realm entry, and then always to that entry's stored
    ''' password.
    ''' </summary>
    Dim m_DBpass As String

    Dim m_constants As myConstants = myConstants.Instance
    Dim m_dummy As WELRIVIA.NET.dummy = New dummy

    Public Property Monat() As Integer
        Get
            Return m_monat
        End Get
        Set(ByVal value As Integer)
            m_monat = value
        End Set
    End Property
    Public ReadOnly Property ReichsName() As String
        Get
            Return m_reichstext
        End Get
    End Property
    Public Property DBName() As String
        Get
            Return m_DBname
        End Get
        Set(ByVal value As String)
            m_DBname = value
        End Set
    End Property
    Public ReadOnly Property DBPass() As String
        Get
            Return m_DBpass
        End Get
    End Property



    Public Sub New()
        InitializeComponent()
        ' The second argument names the file in which the window state of this form is kept.
        m_windowHelper = New WindowsHelper(Me, "startfenster_window_state.bin")
    End Sub

    Private Sub Start_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' All three controls start disabled, so the user has to go realm, then month, then
        ' password; the SelectedIndexChanged handlers open each next step.
        btn_start.Enabled = False
        password.Enabled = False
        cboMonat.Enabled = False
        'alle monate in die combobox laden
        For Each monat As monatitem In monatsHelper.getlist
            cboMonat.Items.Add(monat.monat)
        Next
        ''clear reichs collection
        reich.Items.Clear()
        ''read reichs
        For Each DBhandleitem As DBHandleitem In DBhandleHelper.getlist
            reich.Items.Add(DBhandleitem.Reichsname)
        Next

        'read saved credentials
        Dim useSavedCredentials As Boolean = False
        If AnmeldedatenSpeicher.ExistiertDatei Then
            Dim credentials As Anmeldedaten = Nothing
            credentials = AnmeldedatenSpeicher.Laden
            'set relevant data
            'reich
            Dim tmpIndex As Integer = 0
            ' Setting SelectedIndex raises reich_SelectedIndexChanged, which enables the month
            ' list and sets DBName to the realm text; the saved database name assigned right after
            ' this loop replaces that value.
            For Each tmp As Object In reich.Items
                If tmp.ToString = credentials.reichstext Then
                    reich.SelectedIndex = tmpIndex
                End If
                tmpIndex += 1
            Next
            'DBname
            m_DBname = credentials.DBBname
            'cboMonat
            tmpIndex = 0
            For Each tmp As Object In cboMonat.Items
                ' Items are compared as numbers, so a saved month 5 matches the item "5".
                ' Selecting it raises cboMonat_SelectedIndexChanged, which can still disable the
                ' password box if that month has no database folder.
                If CInt(tmp.ToString()) = credentials.monat Then
                    cboMonat.SelectedIndex = tmpIndex
                End If
                tmpIndex += 1
            Next
            'UseCopyScripts
            m_useCopyscript.Checked = credentials.useCopyScripts
            'Bildstil
            Select Case credentials.GelaendeImages
                ' Any other style leaves the checkbox as it is.
                Case GelaendeImageStyle.classic
                    extmode.Checked = False
                Case GelaendeImageStyle.fancy
                    extmode.Checked = True
            End Select
            'Password
            password.Text = credentials.password

            If useSavedCredentials Then
                password_TextChanged(Nothing, Nothing)
            End If
        End If

        ' GetNews ends by calling UpdateZugInfo, so the turn labels are filled on load unless
        ' GetNews returns or fails before that point.
        GetNews()
    End Sub
    ''' <summary>
    ''' The same object is handed to the main window on start, so both forms share these values.
    ''' </summary>
    Public Property MyZugInfo As ZugInfo = New ZugInfo

    ''' <summary>
    ''' Reads six lines in a fixed order: month, realm on turn, turn length in minutes, status, next
    ''' realm and start time. If the file is missing, the labels show whatever MyZugInfo already
    ''' holds.
    ''' </summary>
    Public Sub UpdateZugInfo()
        ' Get the file path in the news directory
        Dim filePath As String = IO.Path.Combine(myConstants.Instance.NewsPath, "Monatsinfos.log")
        If File.Exists(filePath) Then
            ' Use 'Using' statement for safe resource disposal
            Using sr As New StreamReader(filePath)
                ' Read the properties from the file
                MyZugInfo.Monat = sr.ReadLine()
                MyZugInfo.ReichAmZug = sr.ReadLine()
                Dim zugzeitString As String = sr.ReadLine()
                If Not String.IsNullOrEmpty(zugzeitString) Then
                    ' A non-numeric line makes CInt throw; when this runs from GetNews, its catch
                    ' shows the message.
                    MyZugInfo.Zugzeit = CInt(zugzeitString)
                Else
                    ' ReadLine returns Nothing past the end of the file, so a short file also gets
                    ' 30 minutes.
                    MyZugInfo.Zugzeit = 30 ' Default value if not provided
                End If
                MyZugInfo.Status = sr.ReadLine()
                MyZugInfo.NaechstesReich = sr.ReadLine()
                Dim startTimeString As String = sr.ReadLine()
                If Not String.IsNullOrEmpty(startTimeString) Then
                    ' Parsed with the current culture. When this line is empty, StartZeit keeps
                    ' its previous value.
                    MyZugInfo.StartZeit = DateTime.Parse(startTimeString)
                End If
            End Using
        End If

        ' Update label values
        lblMonat.Text = MyZugInfo.Monat
        lblCurrent.Text = MyZugInfo.ReichAmZug
        lblNext.Text = MyZugInfo.NaechstesReich
        lblStatus.Text = MyZugInfo.Status
        lblZugzeit.Text = MyZugInfo.Zugzeit.ToString() & " Minuten"

        ' StartZeit stays at DateTime.MinValue until a start time is parsed, and in that case the
        ' countdown is left blank.
        If DateTime.Compare(MyZugInfo.StartZeit, DateTime.MinValue) <> 0 Then
            ' Calculate the countdown
            Dim NextUpdateTime As DateTime = MyZugInfo.StartZeit.AddMinutes(MyZugInfo.Zugzeit)
            Dim difference As TimeSpan = NextUpdateTime.Subtract(DateTime.Now)
            ' Rounded up to whole minutes. Example: start 10:00 with a 30 minute turn, now
            ' 10:12:30, gives 17.5 and shows 18. At 10:31 it gives -1, and the label turns red.
            Dim minutesRemaining As Integer = CInt(Math.Ceiling(difference.TotalMinutes))

            ' Display the countdown
            If minutesRemaining < 0 Then
                lblCountDown.BackColor = Color.Red
            Else
                ' Returns the label to its default background after an earlier red one.
                lblCountDown.ResetBackColor()
            End If
            lblCountDown.Text = minutesRemaining.ToString() & " Minuten"
        Else
            lblCountDown.Text = ""
        End If
    End Sub

    Private Sub GetNews()
        ' Any error shows its message, and UpdateZugInfo is then skipped.
        Try
            ' Check if the news path contains a placeholder for server IP
            If myConstants.Instance.NewsPath.Contains("{ServerIP}") Then
                If IsServerReachable(myConstants.Instance.ServerIP) Then
                    ' The replaced path is written back into the shared constants, so later calls
                    ' no longer find the token and do not ping again.
                    myConstants.Instance.NewsPath = myConstants.Instance.NewsPath.Replace("{ServerIP}", myConstants.Instance.ServerIP)
                Else
                    MessageBox.Show("Der Server " & myConstants.Instance.ServerIP & " ist nicht erreichbar. Neuigkeiten können nicht geladen werden.", "Serverfehler", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    ' Returning here skips both the news and the turn information.
                    Return
                End If
            End If

            ' Combine the path using Path.Combine to ensure proper path formatting
            Dim filePath As String = Path.Combine(myConstants.Instance.NewsPath, "Events.log")

            ' Replace the server IP in the file path if necessary
            filePath = filePath.Replace("{ServerIP}", myConstants.Instance.ServerIP)
            ' Read all lines from the news file
            Dim lines As String() = File.ReadAllLines(filePath, System.Text.Encoding.Default)

            ' Each line is read as "date#target#detail#detail...". Example: "3.5#Realm#text#xx"
            ' gives a bold "3.5 - Realm", an indented "text" (the "xx" is skipped) and a blank
            ' line. The file is read with the system default encoding.
            For Each line As String In lines
                ' Check for empty lines
                If String.IsNullOrEmpty(line.Trim()) Then
                    Continue For
                End If

                ' Split the line by '#' separator
                Dim lineparts As String() = line.Split("#"c)
                If lineparts.Length < 2 Then
                    ' A line with one part or none is skipped.
                    Continue For ' Skip lines that don't have enough parts
                End If

                ' Extract date and target information
                Dim message As String = lineparts(0).Trim() & " - " & lineparts(1).Trim()

                ' Append message to the RichTextBox with bold formatting
                rtbNewsBox.SelectionFont = New Font(rtbNewsBox.Font, FontStyle.Bold)
                ' The bold selection font set just before applies to this heading, and the next
                ' line switches back to regular for the detail lines.
                rtbNewsBox.AppendText(message & Environment.NewLine)
                rtbNewsBox.SelectionFont = New Font(rtbNewsBox.Font, FontStyle.Regular) ' Reset the font to normal


                For j As Integer = 2 To lineparts.Length - 1
                    Dim lastpart As String = lineparts(j).Trim()

                    ' Skip any empty segments or placeholders
                    If lastpart = "" OrElse lastpart.ToLower() = "xx" Then
                        ' The "xx" check ignores case, so "XX" is skipped too.
                        Continue For
                    End If
                    rtbNewsBox.AppendText("  " & lastpart & Environment.NewLine)
                Next
                rtbNewsBox.AppendText(Environment.NewLine)

            Next

            ' Update the ZugInfo after parsing the news
            UpdateZugInfo()

        Catch ex As Exception
            ' Show an error message if any exception occurs
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub reich_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles reich.SelectedIndexChanged
        ' Only the realm text is stored here; the real database name is looked up in
        ' getReichDBName on start.
        If Not reich.Text = "" Then
            cboMonat.Enabled = True
            DBName = reich.Text
        Else
            cboMonat.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Runs on every change of the text, including the one made by loading saved data. It resets to
    ''' red with start disabled, then turns green only when the realm name and the password match an
    ''' entry.
    ''' </summary>
    Private Sub password_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles password.TextChanged
        Panel1.BackColor = Color.Red
        btn_start.Enabled = False
        For Each DBhandleitem As DBHandleitem In DBhandleHelper.getlist
            ' The fixed control literal is accepted in place of the stored password for any listed
            ' realm.
            If reich.Text = DBhandleitem.Reichsname And (password.Text = DBhandleitem.DBPass Or password.Text = "SL_PASSWORT_PLATZHALTER") Then
                'Ist Kontrollpasswort?
                Panel1.BackColor = Color.Green
                btn_start.Enabled = True
                ' With the control literal, the realm's stored password is kept, not the typed
                ' text.
                m_DBpass = DBhandleitem.DBPass
                btn_entpacken.Enabled = True
                btn_entpacken.Enabled = True
                btn_start.Select()
            End If

            ' The control literal shows the extra button and turns off file copying whether or not
            ' a realm matches.
            If password.Text = "SL_PASSWORT_PLATZHALTER" Then
                btn_sl.Visible = True
                m_useCopyscript.Checked = False
                btn_start.Select()
            End If
        Next

    End Sub

    ''' <summary>
    ''' Maps the displayed realm name to its database name, and returns Nothing when no entry
    ''' matches. It also resets the start button and the panel colour.
    ''' </summary>
    Private Function getReichDBName() As String
        Panel1.BackColor = Color.Red
        btn_start.Enabled = False
        ' The selected text is captured before the list is cleared below.
        Dim selectedReich As String = reich.Text
        'Clear reich collection
        reich.Items.Clear()
        'iterate on reichs
        For Each DBhandleitem As DBHandleitem In DBhandleHelper.getlist
            'Ist derrichtige reich dran
            If selectedReich = DBhandleitem.Reichsname Then
                Return DBhandleitem.DBName
            End If
        Next
        Return Nothing
    End Function


#Region "Copy Daten from server"
    ''' <summary>
    ''' Only UNC paths give a server. Example: "\\srv\share\f.db" splits into "", "", "srv", ... and
    ''' returns "srv". Local paths return Nothing.
    ''' </summary>
    Private Function GetServerFromPath(ByVal path As String) As String
        If path.StartsWith("\\") Then
            Dim parts As String() = path.Split("\"c)
            If parts.Length >= 3 Then
                Return parts(2)
            End If
        End If
        Return Nothing
    End Function

    Public Function IsServerReachable(ByVal ip As String) As Boolean
        Try
            ' Check if the server is reachable
            Dim pingSender As New Ping()

            ' Waits at most 1000 ms. Any exception, such as a host name that cannot be resolved,
            ' counts as unreachable.
            Dim reply As PingReply = pingSender.Send(ip, 1000) ' Timeout after 1000ms
            Return reply.Status = IPStatus.Success
        Catch ex As Exception
            ' If an exception occurs, return False
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Pings only when the source is a UNC path, and overwrites the destination. On an unreachable
    ''' server or a failed copy it shows a message and returns False.
    ''' </summary>
    Private Function copyData(ByVal source As String, ByVal destionation As String) As Boolean
        Try
            ' Extract server name from the source path
            Dim server As String = GetServerFromPath(source)
            If Not String.IsNullOrEmpty(server) Then
                ' Check if the server is reachable
                If IsServerReachable(server) Then
                    IO.File.Copy(source, destionation, True)
                Else
                    MsgBox("Der Server " & server & " ist nicht erreichbar. Daten von " & source & " konnten nicht kopiert werden.", MsgBoxStyle.OkOnly, "Serverfehler")
                    Return False
                End If
            Else
                IO.File.Copy(source, destionation, True)
            End If
        Catch ex As Exception
            MsgBox("Fehler beim Kopieren der Daten von " & source & " nach " & destionation & ": " & ex.Message, MsgBoxStyle.OkOnly, "Kopierfehler")
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Reads the copy list from a file next to the executable, one "source|destination" per line.
    ''' OpenOrCreate makes an empty file if none exists, and an empty list copies nothing.
    ''' </summary>
    Private Sub copyDataFromServer()
        'Open Data file
        Dim fi As New FileInfo(AppDomain.CurrentDomain.BaseDirectory & "copyDataFromServer.dat")
        Dim fs As FileStream = fi.Open(FileMode.OpenOrCreate, FileAccess.Read)
        Dim reader As New StreamReader(fs)
        Dim files As New List(Of String)
        'Bauen der DateiListe
        While Not reader.EndOfStream
            files.Add(reader.ReadLine())
        End While
        If files.Count = 0 Then
            reader.Close()
        Else
            Try
            'copy files
            For Each line As String In files
                ' Replace the {ServerIP} placeholder with the actual server IP
                line = line.Replace("{ServerIP}", myConstants.Instance.ServerIP)

                ' A line without "|" makes index 1 throw. btn_start_Click catches that and reports
                ' it.
                Dim source As String = line.Split("|"c)(0)
                Dim destionation As String = line.Split("|"c)(1)

                ' Extract server name from the source path
                Dim server As String = GetServerFromPath(source)

                If Not copyData(source, destionation) Then
                    ' The first failed copy stops the remaining lines. The Finally block still
                    ' closes the reader.
                    Return ' Abbruch, wenn das Kopieren fehlgeschlagen ist
                End If
            Next
            Finally
            'close file
            reader.Close()
            End Try
        End If
    End Sub
#End Region

    Private Sub btn_start_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_start.Click
        ' Copy errors are only reported; the start goes on either way.
        If m_useCopyscript.Checked Then
            Try
                copyDataFromServer()
            Catch ex As Exception
                MessageBox.Show("Kann den Server nicht erreichen" & Chr(13) & Chr(10) & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If

        m_DBname = getReichDBName()
        m_reichstext = reich.Text
        ' CInt throws if the month text is not numeric.
        m_monat = CInt(cboMonat.Text)

        Dim data As Anmeldedaten

        'Anmeldedaten speichern
        Try
            ' The typed password is stored exactly as entered, together with the realm, the month
            ' and both checkbox states.
            If m_saveCredentials.Checked Then
                data = New Anmeldedaten
                data.User = "Stratege"
                data.DBBname = m_DBname
                data.reichstext = m_reichstext
                data.monat = m_monat
                data.password = password.Text
                data.useCopyScripts = m_useCopyscript.Checked
                Select Case extmode.Checked
                    Case True
                        data.GelaendeImages = GelaendeImageStyle.fancy
                    Case False
                        data.GelaendeImages = GelaendeImageStyle.classic
                End Select
                AnmeldedatenSpeicher.Speichern(data)
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler beim Speichern der Eingabedaten." & Chr(13) & Chr(10) & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try


        Try

            ' The start form is hidden, not closed, while the shared main window instance is
            ' shown.
            ' ShowInTaskbar recreates the window; under Mono a hidden one would show again, and
            ' the new one would lose the place the user moved it to, which the window state keeps.
            Dim bounds As Rectangle = Me.Bounds
            Me.ShowInTaskbar = False
            Me.Bounds = bounds
            Me.Visible = False
            Dim main As WELRIVIA_MAIN = WELRIVIA_MAIN.GetInstance
            ' Passes the same ZugInfo object, not a copy of its values.
            main.MyZugInfo = Me.MyZugInfo
            If password.Text = "SL_PASSWORT_PLATZHALTER" Then
                ' The flag is only ever set here, never cleared.
                main.SLFlag = True
            End If
            'Erweiterungen
            main.AdvImages = extmode.Checked
            main.Show()
        Catch ex As Exception
            MessageBox.Show("Fehler beim Programmstart." & Chr(13) & Chr(10) & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub cboMonat_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboMonat.SelectedIndexChanged
        If Not cboMonat.Text = "" Then
            password.Enabled = True
            Monat = CInt(cboMonat.Text)
            ' The month number is appended directly to reichDBpath, so that path needs its own
            ' trailing separator to form a folder such as "...\5".
            If Directory.Exists(m_constants.reichDBpath & Monat) = False Then
                MsgBox("Zu diesem Zugmonat gibt es noch keine Datenbanken, wenn du weiterklickst dann endet das in der Tiefsee ...", MsgBoxStyle.OkOnly, "AHHHHHHHHHH")
                password.Enabled = False
            End If
        Else
            password.Enabled = False
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Creates a new database for the current month, name and password, then zips that month's
        ' data for the same name.
        Dim con As New DBConnection

        con.CreateNewDB(m_monat, m_DBname, m_DBpass)
        con.zipData(m_monat, m_DBname)

    End Sub

    Private Sub btn_entpacken_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_entpacken.Click
        Dim con As New DBConnection

        Dim dlg As OpenFileDialog = New OpenFileDialog()
        dlg.InitialDirectory = "C:\WELRIVIA.NET\__UEBERGABE_AN_SL__\"
        ' A cancelled dialog returns without extracting anything.
        If dlg.ShowDialog() <> DialogResult.OK Then
            Return
        End If
        con.ExtractData(dlg.FileName)
    End Sub

    Private Sub btn_sl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_sl.Click
        ' Same dialog flow as btn_entpacken, but it runs the correction extraction and confirms
        ' when that call returns.
        Dim con As New DBConnection
        Dim dlg As OpenFileDialog = New OpenFileDialog()
        dlg.InitialDirectory = "C:\WELRIVIA.NET\__UEBERGABE_AN_SL__\"
        If dlg.ShowDialog() <> DialogResult.OK Then
            Return
        End If
        con.ExtractKorrekturData(dlg.FileName)

        MsgBox("Fertig", MsgBoxStyle.OkOnly, "Das Wasser wogt")
    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Same dialog flow, running the basic extraction.
        Dim con As New DBConnection
        Dim dlg As OpenFileDialog = New OpenFileDialog()
        dlg.InitialDirectory = "C:\WELRIVIA.NET\__UEBERGABE_AN_SL__\"
        If dlg.ShowDialog() <> DialogResult.OK Then
            Return
        End If
        con.ExtractDataBasics(dlg.FileName)
    End Sub

    Private Sub m_infos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_infos.Click
        ' Reads the log again, which also refreshes the countdown to the current time.
        UpdateZugInfo()
    End Sub
    ''' <summary>
    ''' Holds the values read from the turn log. StartZeit keeps DateTime.MinValue until a start
    ''' time is read.
    ''' </summary>
    Public Class ZugInfo
        Public Property Monat As String
        Public Property ReichAmZug As String
        Public Property Zugzeit As Integer
        Public Property Status As String
        Public Property NaechstesReich As String
        Public Property StartZeit As DateTime
    End Class
End Class
