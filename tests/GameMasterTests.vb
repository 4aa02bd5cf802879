Imports System.Globalization
Imports System.IO
Imports System.Threading
Imports WELRIVIA.NET

''' <summary>
''' The game master's jobs: Spielleitung > Login with SLLogin's password opens SL_Main, whose buttons
''' are clicked as the game master does. What a job changes is put back afterwards.
''' </summary>
Public Class GameMasterTests
    ''' <summary>
    ''' xUnit builds this class anew for each test, so World.Build runs before every one of them.
    ''' </summary>
    Public Sub New()
        World.Build()
    End Sub

    ''' <summary>
    ''' Spielleitung > Login with the given password; work gets SL_Main if it opens. Gives the texts of
    ''' the message boxes work shows, each answered Yes (or OK). SLFlag is put back.
    ''' </summary>
    Private Shared Function AsGameMaster(ByVal work As Action(Of SL_Main), Optional ByVal password As String = "<PASSWORD_PLACEHOLDER>", Optional ByVal login As Action(Of SLLogin) = Nothing) As List(Of String)
        Dim main As WELRIVIA_MAIN = World.MainWindow()
        ' The previous SLFlag is kept so the Finally block restores it, whether the login fails,
        ' SL_Main opens or the work throws.
        Dim sl As Boolean = main.SLFlag
        ' An exception from work is caught inside the nested dialog callbacks and kept here, so
        ' the dialogs can close before it is rethrown.
        Dim fehler As Exception = Nothing
        Dim texte As New List(Of String)
        Try
            ' A failure inside the window is thrown once it is closed, so the run goes on.
            World.WhileModal(Of SL_Main)(Sub() World.WhileModal(Of SLLogin)(Sub() main.LoginToolStripMenuItem.PerformClick(),
                                                                            Sub(dlg)
                                                                                ' The password goes into the xy box before Button1
                                                                                ' is clicked; the optional login callback runs after
                                                                                ' the click, so it sees the dialog as the password
                                                                                ' check left it.
                                                                                dlg.xy.Text = password
                                                                                dlg.Button1.PerformClick()
                                                                                If login IsNot Nothing Then login(dlg)
                                                                            End Sub),
                                         Sub(dlg)
                                             Try
                                                 ' Every message box raised while work runs is
                                                 ' answered Yes and its text collected; these texts
                                                 ' are what the function returns.
                                                 texte = World.Answering(Sub() work(dlg), DialogResult.Yes)
                                             Catch ex As Exception
                                                 fehler = ex
                                             End Try
                                         End Sub)
            ' Rethrown only after both WhileModal calls have returned, so no dialog is left open
            ' when the test fails.
            If fehler IsNot Nothing Then Throw fehler
            Return texte
        Finally
            main.SLFlag = sl
            ' UnitGrids keeps its own SL_FLag, so both flags are put back together.
            main.UnitGrids.SL_FLag = sl
        End Try
    End Function

    ''' <summary>
    ''' Keeps the rows of a table; the action gives them back (rows the test added or changed go).
    ''' </summary>
    Private Shared Function Merke(ByVal tabelle As String) As Action
        Dim alt As DataTable
        Using boss As Databoss = DBConnection.getdata(tabelle)
            ' Copy detaches the snapshot from the Databoss that is disposed right after, keeping
            ' the rows as they are now.
            alt = boss.Table.Copy()
        End Using
        ' The returned action is meant for a test's Finally block; running it leaves the table
        ' with exactly the snapshot's rows.
        Return Sub()
                   Using boss As Databoss = DBConnection.getdata(tabelle)
                       For Each r As DataRow In boss.Table.Rows
                           r.Delete()
                       Next
                       ' Delete only marks the rows; this first Update sends the deletions to the
                       ' database before the snapshot rows are added back.
                       boss.Update(tabelle)
                       For Each r As DataRow In alt.Rows
                           ' Each old row is added as a new row from its ItemArray: rows the test
                           ' added are gone, and changed rows return with their old values.
                           boss.Table.Rows.Add(r.ItemArray)
                       Next
                       boss.Update(tabelle)
                   End Using
               End Sub
    End Function

    ''' <summary>
    ''' Adds a row to a table; column names and values alternate.
    ''' </summary>
    Private Shared Sub Neu(ByVal tabelle As String, ByVal ParamArray spaltenWerte As Object())
        Using boss As Databoss = DBConnection.getdata(tabelle)
            Dim r As DataRow = boss.Table.NewRow()
            ' Arguments are read in pairs: element i is the column name, i + 1 its value, e.g.
            ' Neu(t, "gf", 27, "kf", 8) sets gf = 27 and kf = 8; an odd count throws on the last
            ' index.
            For i As Integer = 0 To spaltenWerte.Length - 1 Step 2
                r(CStr(spaltenWerte(i))) = spaltenWerte(i + 1)
            Next
            boss.Table.Rows.Add(r)
            boss.Update()
        End Using
    End Sub

    Private Shared Function Zeile(ByVal tabelle As String, ByVal filter As String) As DataRow
        Using boss As Databoss = DBConnection.getdataWithFilter(tabelle, filter)
            ' Only the first matching row is returned; a filter that matches no row makes Rows(0)
            ' throw.
            Return boss.Table.Rows(0)
        End Using
    End Function

    Private Shared Function Feld(ByVal x As Integer, ByVal y As Integer) As DataRow
        ' Map rows are found by the x/y grid coordinates, not by the GF/KF field number.
        Return Zeile("Karte", $"WHERE x = {x} AND y = {y}")
    End Function

    Private Shared Function Werte(ByVal zeile As DataRow, ByVal ParamArray spalten As String()) As String()
        ' Values are compared as strings so numbers and texts of one row fit in one array; CStr of
        ' a DBNull column throws.
        Return spalten.Select(Function(s) CStr(zeile(s))).ToArray()
    End Function

    <Fact>
    Public Sub LoginOpensTheGameMasterWindowOnlyWithItsPassword()
        Dim main As WELRIVIA_MAIN = World.MainWindow()
        Dim offen As Boolean = False, geoeffnet As Boolean = False
        ' The login callback checks right after the click: a wrong password must leave the dialog
        ' shown and SLFlag unset, and SL_Main must not open.
        AsGameMaster(Sub(dlg) geoeffnet = True, "falsch", Sub(dlg) offen = dlg.Visible AndAlso Not main.SLFlag)
        Assert.True(offen, "a wrong password closes the login or keeps SLFlag")
        Assert.False(geoeffnet)

        Dim monat As String = Nothing
        ' With the default password both flags are already set while SL_Main is open, and its
        ' month box shows 1.
        AsGameMaster(Sub(dlg)
                         geoeffnet = main.SLFlag AndAlso main.UnitGrids.SL_FLag
                         monat = dlg.cboZug.Text
                     End Sub)
        Assert.True(geoeffnet)
        Assert.Equal("1", monat)
    End Sub

    <Fact>
    Public Sub FriendFoeListIsUploadedToTheShare()
        Dim liste As String = myConstants.Instance.Feindaufklaerungspath
        ' The local list is kept as bytes and written back in Finally, because the button writes
        ' it anew; the new contents must name Theostelos.
        Dim vorher As Byte() = File.ReadAllBytes(liste)
        ' The stand-in of \\<ServerIP>\WELRIVIAData, where Mono puts that name (README).
        Dim share As String = "/" & myConstants.Instance.ServerIP & "/WELRIVIAData/"
        ' Both targets are deleted first, so the byte comparisons below can pass only if the
        ' button copied the files; File.Delete does not throw when a file is absent.
        File.Delete(share & "Kartendaten/Erkenfarakarte.mdb")
        File.Delete(share & "Feindaufklaerung/Feindaufklaerung.dat")
        Try
            ' Exactly one confirmation box must appear, and answering Yes lets the upload go
            ' ahead.
            Dim texte As List(Of String) = AsGameMaster(Sub(dlg) dlg.btn_erstelleFFListe.PerformClick())
            Assert.Equal({"Hinweis: Feindaufklaerunge auf den Server laden ?"}, texte)
            Assert.Contains(";Theostelos;", File.ReadAllText(liste))
            ' Byte-for-byte equality shows the share now holds copies of the current enemy report
            ' list and of the map database.
            Assert.Equal(File.ReadAllBytes(liste), File.ReadAllBytes(share & "Feindaufklaerung/Feindaufklaerung.dat"))
            Assert.Equal(File.ReadAllBytes(myConstants.Instance.Kartenpath), File.ReadAllBytes(share & "Kartendaten/Erkenfarakarte.mdb"))
        Finally
            File.WriteAllBytes(liste, vorher)
        End Try
    End Sub

    <Fact>
    Public Sub CheckListsUnitsWhoseStartDiffersFromLastMonthsEnd()
        ' Last month's realm file: this month's, with army 101 ending at 480 men instead of its 500.
        Dim start As Start = WELRIVIA.NET.My.MyProject.Forms.Start
        ' The previous month's folder is the realm path with Monat - 1 appended, e.g. month 5
        ' gives reichDBpath & 4.
        Dim ordner As String = myConstants.Instance.reichDBpath & (start.Monat - 1)
        Directory.CreateDirectory(ordner)
        ' Copying this month's realm database makes both months identical, so any difference the
        ' check finds comes from the edits below.
        File.Copy(myConstants.Instance.reichDBpath & start.Monat & "/" & start.DBName & ".mdb", ordner & "/" & start.DBName & ".mdb")
        Try
            Using vormonat As Databoss = DBConnection.getdataVormonat("Krieger")
                For Each r As DataRow In vormonat.Table.Rows
                    ' Every unit's end position is set to its start position, so that positions
                    ' agree in both months and army 101's strength is the only difference.
                    r("GF_nach") = r("GF_von")
                    r("KF_nach") = r("KF_von")
                    If CInt(r("nummer")) = 101 Then r("Staerke") = 480
                Next
                vormonat.Update()
            End Using
            Dim zeilen As New List(Of String)
            Assert.Empty(AsGameMaster(Sub(dlg)
                             dlg.btn_checkStaerkenvormonat.PerformClick()
                             ' Each grid row becomes number:current/previous strength, e.g.
                             ' 101:500/480 for the edited army.
                             zeilen.AddRange(dlg.m_checkgrid.Rows.Cast(Of DataGridViewRow)().Select(Function(r) $"{r.Cells("GC_Nummer").Value}:{r.Cells("GC_staerke").Value}/{r.Cells("GC_staerke_alt").Value}"))
                         End Sub))
            Assert.Contains("101:500/480", zeilen)
            ' Unit 102 was left unchanged and must not be listed.
            Assert.DoesNotContain(zeilen, Function(z) z.StartsWith("102:"))
        Finally
            ' Deleting the folder recursively also removes the copied database.
            Directory.Delete(ordner, True)
        End Try
    End Sub

    <Fact>
    Public Sub OrderedBuildingsAndUpgradesLandOnTheirFields()
        Dim main As WELRIVIA_MAIN = World.MainWindow()
        ' 27/8 (6/5) and its NO neighbour 27/4 (6/4); 53/11 (9/10) and its W neighbour 53/10 (8/10); the site 55/9 (19/9).
        Dim felder As Mapitem() = {main.m_mapHelper(6, 5), main.m_mapHelper(6, 4), main.m_mapHelper(9, 10), main.m_mapHelper(8, 10), main.m_mapHelper(19, 9)}
        ' The arrays are cloned because the Finally block copies the saved values back into the
        ' map items' own Strasse and Wall arrays with CopyTo.
        Dim strassen As Integer()() = felder.Select(Function(f) CType(f.Strasse.Clone(), Integer())).ToArray()
        Dim waelle As Integer()() = felder.Select(Function(f) CType(f.Wall.Clone(), Integer())).ToArray()
        Dim orte As Integer()() = felder.Select(Function(f) New Integer() {f.Ruestort, f.Baupunkte}).ToArray()
        ' The snapshots are taken before both order tables are emptied below.
        Dim zurueck As Action() = {Merke("ruestung_bauwerke"), Merke("ruestung_ruestorte")}
        ' The whole row of field 0/0 is kept to show afterwards that the button changed nothing
        ' there.
        Dim ecke As Object() = Feld(0, 0).ItemArray
        ' The existing west wall of 9/10 is read so the repair can be checked as an increase of
        ' 10.
        Dim wall As Integer = CInt(Feld(9, 10)("Wall_W"))
        Try
            For Each tabelle As String In {"ruestung_bauwerke", "ruestung_ruestorte"}
                ' Emptying both order tables leaves only the four rows added below for the button
                ' to apply.
                Call New DBConnection().deleteTableinDB(tabelle)
            Next
            ' A new road NO of 60 points on 27/8: expected on 6/5 as Strasse_NO and on its NO
            ' neighbour 6/4 as Strasse_SW.
            Neu("ruestung_bauwerke", "art", "Strasse_NO", "BP_neu", 60, "BP_rep", 0, "gf", 27, "kf", 8, "kosten", 0)
            ' A new wall: BP_neu 100 on 27/8 is expected to give Wall_W of 6/5 the value 100.
            Neu("ruestung_bauwerke", "art", "Wall_W", "BP_neu", 100, "BP_rep", 0, "gf", 27, "kf", 8, "kosten", 0)
            ' A repair: BP_rep 10 adds to the existing Wall_W of 9/10, e.g. 40 becomes 50, and the
            ' W neighbour 8/10 gets 10 on its Wall_O.
            Neu("ruestung_bauwerke", "art", "Wall_W", "BP_neu", 0, "BP_rep", 10, "gf", 53, "kf", 11, "kosten", 0)
            Neu("ruestung_ruestorte", "gf", 55, "kf", 9, "bp_rep", 0, "bp_up", 1000)
            Dim texte As List(Of String) = AsGameMaster(Sub(dlg) dlg.btn_setBauwerke.PerformClick())

            Assert.Equal({"Das Wasser schimpft: Gerüstete Bauwerke in Karte übernehmen ?"}, texte)
            Assert.Equal({"60", "0", "100"}, Werte(Feld(6, 5), "Strasse_NO", "Strasse_SW", "Wall_W"))
            Assert.Equal({"60"}, Werte(Feld(6, 4), "Strasse_SW"))
            ' Wall_O of 9/10 must read 0 afterwards.
            Assert.Equal({CStr(wall + 10), "0"}, Werte(Feld(9, 10), "Wall_W", "Wall_O"))
            Assert.Equal({"10"}, Werte(Feld(8, 10), "Wall_O"))
            Assert.Equal({"8", "500"}, Werte(Feld(19, 9), "Ruestort", "Baupunkte"))
            Assert.Equal(ecke, Feld(0, 0).ItemArray)
        Finally
            ' Each field is restored in memory and saved back into the main window's map dataset
            ' before the order tables are restored.
            For i As Integer = 0 To felder.Length - 1
                strassen(i).CopyTo(felder(i).Strasse, 0)
                waelle(i).CopyTo(felder(i).Wall, 0)
                felder(i).Ruestort = orte(i)(0)
                felder(i).Baupunkte = orte(i)(1)
                main.m_mapHelper.saveIteminDS(felder(i), main.m_DS_Karte)
            Next
            Array.ForEach(zurueck, Sub(a) a())
        End Try
    End Sub

    <Fact>
    Public Sub RealmReturnArchiveHoldsRealmMapAndEnemyReports()
        Dim start As Start = WELRIVIA.NET.My.MyProject.Forms.Start
        ' The archive is named DBName, an underscore and the month, e.g. DBName X in month 1 gives
        ' X_1.zip under Zippath.
        Dim archiv As String = myConstants.Instance.Zippath & start.DBName & "_" & start.Monat & ".zip"
        Dim vorher As Byte() = If(File.Exists(archiv), File.ReadAllBytes(archiv), Nothing)
        ' Any old archive is kept and deleted, so the test reads the one the button writes;
        ' Finally puts the old file back or removes the new one.
        File.Delete(archiv)
        Try
            Assert.Empty(AsGameMaster(Sub(dlg) dlg.btn_createReichsDB.PerformClick()))
            Using zip As Ionic.Zip.ZipFile = Ionic.Zip.ZipFile.Read(archiv)
                ' Entry names are taken without folders and sorted, so neither folder paths nor
                ' entry order inside the zip affect the check.
                Assert.Equal({"Erkenfarakarte.mdb", "Feindaufklaerung.dat", "Theostelos.mdb"}, zip.Entries.Select(Function(z) Path.GetFileName(z.FileName)).OrderBy(Function(n) n))
                Assert.All(zip.Entries, Sub(z) Assert.Equal(Ionic.Zip.EncryptionAlgorithm.WinZipAes256, z.Encryption))
            End Using
        Finally
            If vorher IsNot Nothing Then File.WriteAllBytes(archiv, vorher) Else File.Delete(archiv)
        End Try
    End Sub

    <Fact>
    Public Sub MagicWallsAreEnteredCheckedAndOthersDrawn()
        Dim main As WELRIVIA_MAIN = World.MainWindow()
        Dim zurueck As Action() = {Merke("mag_waende"), Merke("magischeWaende")}
        ' A wall raised this turn on 27/7 (5/5), where army 101 starts, and one of Yaromo's on 31/8 (22/5).
        Dim yarom As Mapitem = main.m_mapHelper(22, 5)
        Try
            ' A wall entered this turn in magischeWaende: 27/7 facing O, number 501.
            Neu("magischeWaende", "gfkf", "27/7/O", "GF", 27, "kf", 7, "Richtung", "O", "x", 5, "y", 5, "nummer", 501)
            ' A wall of Yaromo's already in mag_waende: 31/8 facing SW.
            Neu("mag_waende", "gfkf", "31/8/SW", "GF", 31, "kf", 8, "Richtung", "SW", "x", 22, "y", 5, "nummer", 501, "reich", "Yaromo")
            Dim konflikte As New List(Of String)
            AsGameMaster(Sub(dlg)
                             ' Button1 is clicked before Button3; afterwards the new wall must be
                             ' in mag_waende under Theostelos, and the conflict list must name it
                             ' with army 101.
                             dlg.Button1.PerformClick()
                             dlg.Button3.PerformClick()
                             konflikte.AddRange(dlg.m_listmagwandconflict.Items.Cast(Of String)())
                             dlg.m_sl_drawwallsenemy.PerformClick()
                         End Sub)
            Assert.Equal({"Theostelos", "O"}, Werte(Zeile("mag_waende", "WHERE gfkf = '27/7/O'"), "reich", "Richtung"))
            Assert.Contains("27/7/O/Theostelos/101", konflikte)
            ' Drawing the other realms' walls sets FMagWand_SW of Yaromo's field to 1.
            Assert.Equal(1, yarom.FMagWand_SW)
        Finally
            ' This map item belongs to the shared main window, so it is reset and redrawn for the
            ' tests that follow.
            yarom.FMagWand_SW = 0
            main.m_drawingObject.UpdateMapItem(yarom)
            Array.ForEach(zurueck, Sub(a) a())
        End Try
    End Sub

    <Fact>
    Public Sub DiplomacyRightsGoToTheCrossrefAndAGiftIsReported()
        Dim main As WELRIVIA_MAIN = World.MainWindow()
        Dim zurueck As Action() = {Merke("Diplomatiechange"), Merke("reich_crossref"), Merke("Schenkungen")}
        Try
            ' This turn Theostelos grants Oernsgard (number 3) right of way and coast rights, and Yaromo a gift.
            Using d As Databoss = DBConnection.getdataWithFilter("Diplomatiechange", "WHERE Nummer = 3")
                d.Table.Rows(0)("Wegerecht") = 1
                d.Table.Rows(0)("Kuestenrecht") = 1
                d.Update()
            End Using
            ' The gift row is dated with the main window's current month.
            Neu("Schenkungen", "monat", main.monatsinfos.monat, "schenkung_an", 2, "schenkung_anID", "Yaromo", "schenkung_bekommen", 0, "schenkung_bekommenID", "")
            Dim texte As List(Of String) = AsGameMaster(Sub(dlg) dlg.m_diverses.PerformClick())
            ' Only one box must appear, the note about the gift.
            Assert.Equal({"Hinweis: Schenkung liegt vor"}, texte)
            Assert.Equal({"1", "1"}, Werte(Zeile("reich_crossref", "WHERE Nummer = 3"), "Wegerecht", "Kuestenrecht"))
        Finally
            Array.ForEach(zurueck, Sub(a) a())
        End Try
    End Sub

    <Fact>
    Public Sub MonthInfoWithStartTimeStartsTheCountdownOfBothWindows()
        Dim main As WELRIVIA_MAIN = World.MainWindow()
        Dim datei As String = Path.Combine(myConstants.Instance.NewsPath, "Monatsinfos.log")
        Dim vorher As Byte() = File.ReadAllBytes(datei)
        Dim kultur As CultureInfo = Thread.CurrentThread.CurrentCulture
        Try
            Assert.Empty(AsGameMaster(Sub(dlg)
                             dlg.txtZugzeit.Text = "45"
                             ' Whatever culture the game master's machine runs, the start time is written in the one form the players read.
                             Thread.CurrentThread.CurrentCulture = CultureInfo.InvariantCulture
                             dlg.btnWriteMonatsInfoWithStartTime.PerformClick()
                             Thread.CurrentThread.CurrentCulture = kultur
                         End Sub))
            ' Line six of the log (index 5) must hold the start time as dd.MM.yyyy HH:mm:ss;
            ' ParseExact throws for any other form.
            Dim beginn As Date = Date.ParseExact(File.ReadAllLines(datei)(5), "dd.MM.yyyy HH:mm:ss", CultureInfo.InvariantCulture)
            ' The time must lie within the last minute, so it was written by this click.
            Assert.InRange(beginn, Date.Now.AddMinutes(-1), Date.Now)

            main.UpdateZugInfo() ' what the main window's timer does every minute
            ' A turn time of 45 just started shows as 45 Minuten.
            Assert.Equal("45 Minuten", main.lblCountDown.Text)
            ' A newly created Start window must show the same countdown as the main window.
            Using fenster As New Start()
                fenster.Show()
                Assert.Equal("45 Minuten", fenster.lblCountDown.Text)
                fenster.Close()
            End Using
        Finally
            Thread.CurrentThread.CurrentCulture = kultur
            File.WriteAllBytes(datei, vorher)
            ' UpdateZugInfo runs again after the log is restored, so the main window's countdown
            ' matches the old file.
            main.UpdateZugInfo()
        End Try
    End Sub
End Class
