Imports System.IO
Imports WELRIVIA.NET

''' <summary>
''' The Start window: the news and turn status it reads from the news folder, and the game
''' master's login. Each test uses a Start of its own beside the one of the shared login.
''' </summary>
Public Class StartWindowTests
    ''' <summary>
    ''' xUnit makes a new instance for each test, so this runs before every test; World.Build
    ''' creates and fills the world folder only on its first call and afterwards just returns it.
    ''' </summary>
    Public Sub New()
        World.Build()
    End Sub

    <Fact>
    Public Sub ShowsTheNewsAndTheTurnStatusAndReReadsItOnInfos()
        ' The shared login is done before a separate Start window is opened beside it.
        World.MainWindow()
        Dim events As String = Path.Combine(myConstants.Instance.NewsPath, "Events.log")
        Dim infos As String = Path.Combine(myConstants.Instance.NewsPath, "Monatsinfos.log")
        ' Both news files are kept as raw bytes and written back in Finally, so later tests see
        ' the world's own news whatever the asserts do.
        Dim eventsBefore As Byte() = File.ReadAllBytes(events), infosBefore As Byte() = File.ReadAllBytes(infos)
        Try
            ' Placeholders, empty parts, empty lines and lines without "#" are left out.
            File.WriteAllLines(events, {"02.03.2026#Alle Reiche#Erste Meldung#xx# #Zweite Meldung", "ohne Trenner", "", "03.03.2026 # Yaromo "})
            ' Month 2 and a turn of 30 minutes that starts now, so the countdown still shows the
            ' whole 30 minutes.
            WriteInfos(infos, "2", 30, Date.Now)
            Using start As New Start()
                start.Show()
                ' Each line with a "#" becomes a header of its first two parts joined by " - ",
                ' then one line per further part, indented by two spaces, then a blank line. On
                ' the first line "xx" and the blank part drop out, and the last line is trimmed to
                ' "... - Yaromo". The second line is dropped because it has no "#", and the third
                ' because it is empty. CRs are removed so that only LF breaks are compared.
                Assert.Equal(String.Join(vbLf, "02.03.2026 - Alle Reiche", "  Erste Meldung", "  Zweite Meldung", "", "03.03.2026 - Yaromo", "", ""),
                             start.rtbNewsBox.Text.Replace(vbCr, ""))
                Assert.Equal({"2", "Theostelos", "Yaromo", "Zug laeuft", "30 Minuten", "30 Minuten"},
                             {start.lblMonat.Text, start.lblCurrent.Text, start.lblNext.Text, start.lblStatus.Text, start.lblZugzeit.Text, start.lblCountDown.Text})
                Assert.NotEqual(System.Drawing.Color.Red, start.lblCountDown.BackColor)

                ' Two hours after the start a turn of 30 minutes is 90 minutes overdue.
                WriteInfos(infos, "3", 30, Date.Now.AddHours(-2))
                ' m_infos reads the infos file again. Here start + 30 min − now = 30 − 120 = −90
                ' minutes.
                start.m_infos.PerformClick()
                Assert.Equal("3", start.lblMonat.Text)
                Assert.Equal("-90 Minuten", start.lblCountDown.Text)
                Assert.Equal(System.Drawing.Color.Red, start.lblCountDown.BackColor)
                ' The next turn is on time again.
                WriteInfos(infos, "4", 30, Date.Now)
                ' A second fresh turn shows that the red colour is taken off again, not only set.
                start.m_infos.PerformClick()
                Assert.NotEqual(System.Drawing.Color.Red, start.lblCountDown.BackColor)
            End Using
        Finally
            File.WriteAllBytes(events, eventsBefore)
            File.WriteAllBytes(infos, infosBefore)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the six lines in the order the Start window reads them: month, current realm,
    ''' minutes, status, next realm and start time.
    ''' </summary>
    Private Shared Sub WriteInfos(ByVal datei As String, ByVal monat As String, ByVal minuten As Integer, ByVal startzeit As Date)
        File.WriteAllLines(datei, {monat, "Theostelos", CStr(minuten), "Zug laeuft", "Yaromo", startzeit.ToString("yyyy-MM-dd HH:mm:ss")})
    End Sub

    <Fact>
    Public Sub GameMasterPasswordShowsTheSLControls()
        Dim main As WELRIVIA_MAIN = World.MainWindow()
        Dim credentials As String = AppDomain.CurrentDomain.BaseDirectory & "Anmeldedaten.dat"
        ' The credentials file may not exist yet; it is written back in Finally only if it existed
        ' before.
        Dim saved As Byte() = If(File.Exists(credentials), File.ReadAllBytes(credentials), Nothing)
        Try
            ' SLFlag is asserted false before the login, so the shared main window is first taken
            ' out of game master mode by this call, and again in Finally.
            MenuJobTests.LeaveGameMaster(main)
            Using start As New Start()
                start.Show()
                start.reich.SelectedItem = "Yaromo"
                start.cboMonat.SelectedIndex = 0
                start.password.Text = "SL_PASSWORT_PLATZHALTER"
                ' The green panel and the visible SL button show the game master password was
                ' accepted before any click.
                Assert.Equal(System.Drawing.Color.Green, start.Panel1.BackColor)
                Assert.True(start.btn_sl.Visible)
                Assert.False(start.m_useCopyscript.Checked)
                Assert.False(main.SLFlag)

                ' The login with that password turns on game master mode in the main window, its
                ' SL menu and its unit grids.
                start.btn_start.PerformClick()
                Assert.True(main.SLFlag)
                Assert.True(main.menue_slverwaltung.Available)
                Assert.True(main.UnitGrids.SL_FLag)
                ' Save and Weltresett sit in the map editor: shown while it is open.
                main.KarteneditorToolStripMenuItem.PerformClick()
                Try
                    Assert.True(main.btn_KI_save.Visible)
                    Assert.True(main.btn_worldresett.Visible)
                Finally
                    ' The second click closes the map editor even if an assert fails, so later
                    ' tests do not find it open.
                    main.KarteneditorToolStripMenuItem.PerformClick()
                End Try
            End Using
        Finally
            If saved IsNot Nothing Then File.WriteAllBytes(credentials, saved)
            MenuJobTests.LeaveGameMaster(main)
        End Try
    End Sub
End Class
