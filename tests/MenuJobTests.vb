Imports System.IO
Imports WELRIVIA.NET

''' <summary>
''' The jobs of the main window's menus Wirtschaft and Zugverwaltung, each clicked after the login
''' and read back from the realm file, the labels or the files it writes.
''' </summary>
Public Class MenuJobTests
    ''' <summary>
    ''' The path is relative, so every Sql call depends on the working directory of the test run.
    ''' </summary>
    Private Const Realm As String = "_DATA/Zugdaten/1/Theostelos.mdb"

    Public Sub New()
        World.Build()
    End Sub

    ''' <summary>Runs SQL on a database file with the sqlite3 CLI and gives its output.</summary>
    Friend Shared Function Sql(ByVal datei As String, ByVal command As String) As String
        ' The file and the command are each wrapped in double quotes, so a command must not
        ' contain double quotes; SQL strings here use single quotes.
        Dim info As New ProcessStartInfo("sqlite3", $"""{datei}"" ""{command}""") With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using p As Process = Process.Start(info)
            ' The output is read to the end before WaitForExit, so a full output pipe cannot block
            ' the process; with several rows the lines are separated by a line feed.
            Dim output As String = p.StandardOutput.ReadToEnd().Trim()
            p.WaitForExit()
            ' A non-zero exit code, for example from an SQL error, fails the test at once instead
            ' of returning partial output.
            Assert.Equal(0, p.ExitCode)
            Return output
        End Using
    End Function

    ''' <summary>Takes the game master's flag and controls away again, as a realm login has them (other tests may leave them set).</summary>
    Friend Shared Sub LeaveGameMaster(ByVal main As WELRIVIA_MAIN)
        main.SLFlag = False
        main.UnitGrids.SL_FLag = False
        main.btn_KI_save.Visible = False
        main.btn_worldresett.Visible = False
        main.menue_slverwaltung.Visible = False
    End Sub

    <Fact>
    Public Sub GiftOfGoldIsBookedAndANonNumberRefused()
        Dim main As WELRIVIA_MAIN = World.MainWindow()
        ' The treasury and the gifts already made come back as one text joined with |, and the
        ' Finally block writes both back.
        Dim schatz As String = Sql(Realm, "SELECT Reichschatz || '|' || schenkung_getaetigt FROM Schatzkammer WHERE monat = 1")
        Dim vorher As String() = schatz.Split("|"c)
        Dim texts As New List(Of String)
        Try
            World.WhileModal(Of Schatzkammer)(
                Sub() main.SchatzkammerToolStripMenuItem.PerformClick(),
                Sub(kammer) World.WhileModal(Of Schenkung)(
                    Sub() kammer.btn_sendGStoothers.PerformClick(),
                    Sub(dlg)
                        Assert.Equal(vorher(0), dlg.Reichsschatz.Text)
                        ' A recipient other than the own realm is chosen, so the bookings can be
                        ' found by that name.
                        dlg.cbo_reich.SelectedItem = "Yaromo"
                        dlg.summe.Text = "zwanzig"
                        ' Answering gives the texts of the message boxes it answered, so each
                        ' refused input has to add exactly one text.
                        texts.AddRange(World.Answering(Sub() dlg.btn_sendGStoothers.PerformClick(), DialogResult.OK))
                        ' Nothing may be stored after a refused input; the count is checked after
                        ' each attempt.
                        Assert.Equal("0", Sql(Realm, "SELECT count(*) FROM Schenkungen WHERE schenkung_anID = 'Yaromo'"))
                        ' A negative sum is refused with the message about the amount being too
                        ' large, as the assert on texts(1) shows.
                        dlg.summe.Text = "-50"
                        texts.AddRange(World.Answering(Sub() dlg.btn_sendGStoothers.PerformClick(), DialogResult.OK))
                        Assert.Equal("0", Sql(Realm, "SELECT count(*) FROM Schenkungen WHERE schenkung_anID = 'Yaromo'"))
                        dlg.summe.Text = "120"
                        ' The valid gift shows no message box, so it is clicked without Answering;
                        ' a box here would block the test.
                        dlg.btn_sendGStoothers.PerformClick()
                    End Sub))
            Assert.Equal(2, texts.Count)
            Assert.StartsWith("Fehler: Fehler bei der Umwandlung von Eingabefeldern in Zahlen.", texts(0))
            Assert.Equal("Das Feuer schmunzelt: Dieser Betrag ist zu gross für eure Schatzkammer", texts(1))
            Assert.Equal("1|120|Yaromo|Theostelos", Sql(Realm, "SELECT monat || '|' || schenkung_an || '|' || schenkung_anID || '|' || schenkung_bekommenID FROM Schenkungen WHERE schenkung_anID = 'Yaromo'"))
            ' The gift moves from the treasury to the gifts made: with a treasury of 1000 and 0
            ' given, the row reads 880|120.
            Assert.Equal($"{CInt(vorher(0)) - 120}|{CInt(vorher(1)) + 120}", Sql(Realm, "SELECT Reichschatz || '|' || schenkung_getaetigt FROM Schatzkammer WHERE monat = 1"))
        Finally
            ' The cleanup deletes every gift to that realm and writes both saved values back in
            ' one sqlite3 call.
            Sql(Realm, $"DELETE FROM Schenkungen WHERE schenkung_anID = 'Yaromo'; UPDATE Schatzkammer SET Reichschatz = {vorher(0)}, schenkung_getaetigt = {vorher(1)} WHERE monat = 1")
        End Try
    End Sub

    <Fact>
    Public Sub BalanceSheetSumsTheTroopsAndExportsThem()
        Dim main As WELRIVIA_MAIN = World.MainWindow()
        ' The export writes both files into the application's base directory, so the test reads
        ' them there and deletes them afterwards.
        Dim werte As String = AppDomain.CurrentDomain.BaseDirectory & "TheostelosBilanz.txt"
        Dim titel As String = AppDomain.CurrentDomain.BaseDirectory & "ÜberschriftenBilanz.txt"
        Dim shown As String() = Nothing
        Try
            World.WhileModal(Of Bilanz)(Sub() main.BilanzToolStripMenuItem.PerformClick(),
                                        Sub(dlg)
                                            ' All nine labels are read inside the dialog; the
                                            ' total treasury, the last one, is compared only with
                                            ' the exported file because its value is not fixed.
                                            shown = {dlg.k_staerke.Text, dlg.k_HF.Text, dlg.k_lkp.Text, dlg.R_staerke.Text, dlg.S_staerke.Text, dlg.HF_Ges.Text, dlg.zc.Text, dlg.Felder_Haupstadt.Text, dlg.GS_GESAMT.Text}
                                            dlg.m_nachExcelkopieren.PerformClick()
                                        End Sub)
            ' Sample realm: Krieger 500 (2 HF) and 200 (1 HF, 2 LKP), Reiter 100, a ship of 5, one wizard of 20 GP, its capital.
            Assert.Equal({"700", "3", "2", "100", "5", "5", "1", "1"}, shown.Take(8).ToArray())
            Dim lines As String() = File.ReadAllLines(werte)
            ' Both files have 23 lines, one value or heading per line, so line i of the values
            ' belongs to line i of the headings.
            Assert.Equal(23, lines.Length)
            Assert.Equal({"Theostelos", "700", "3", "2"}, lines.Take(4).ToArray())
            Assert.Equal({"5", "0", "0", "1", "0", "0", "0", shown(8)}, lines.Skip(15).ToArray())
            Dim heads As String() = File.ReadAllLines(titel)
            Assert.Equal(23, heads.Length)
            Assert.Equal({"HF_Ges", "ZA", "ZB", "ZC"}, heads.Skip(15).Take(4).ToArray())
        Finally
            File.Delete(werte)
            File.Delete(titel)
        End Try
    End Sub

    ''' <summary>
    ''' Clicks Zugabgabe > Zug beenden. The job closes the main window and Start for the restart;
    ''' both stay open here for the other tests. Gives the texts of the message boxes.
    ''' </summary>
    Private Shared Function EndTurn(ByVal main As WELRIVIA_MAIN) As List(Of String)
        ' The handler cancels every close; unlike the quit test it does not record which forms
        ' closed.
        Dim keep As FormClosingEventHandler = Sub(sender, e) e.Cancel = True
        Dim start As Start = WELRIVIA.NET.My.MyProject.Forms.Start
        AddHandler main.FormClosing, keep
        AddHandler start.FormClosing, keep
        Dim texts As New List(Of String)
        Try
            ' The message boxes the job shows are answered with OK, and their texts are returned
            ' to the caller.
            World.WhileModal(Of Zugverwaltung)(Sub() main.ZugabgabeToolStripMenuItem.PerformClick(),
                                               Sub(dlg) texts.AddRange(World.Answering(Sub() dlg.btn_zugbeenden.PerformClick(), DialogResult.OK)))
        Finally
            RemoveHandler main.FormClosing, keep
            RemoveHandler start.FormClosing, keep
        End Try
        ' Checked after the handlers are removed, so a close that slipped through would show up as
        ' a disposed form.
        Assert.False(main.IsDisposed OrElse start.IsDisposed)
        Return texts
    End Function

    ''' <summary>Armament orders and gifts of month 1, on top of a saved copy of the realm file.</summary>
    Private Shared Sub OrdersOfTheMonth()
        ' .backup writes the whole realm file to Theostelos.bak in the working directory; each
        ' test that calls this helper restores that copy in its Finally block.
        Sql(Realm, ".backup 'Theostelos.bak'")
        ' The order tables are emptied first, so the month holds only these orders: army 150 with
        ' 2 unpaid HF, army 151 with 5 HF already paid, a road for 30, repair and upgrade on 27/8,
        ' a gift of 40 and one received of 25.
        Sql(Realm, "DELETE FROM ruestung; DELETE FROM ruestung_bauwerke; DELETE FROM ruestung_ruestorte; DELETE FROM Schenkungen;" &
                   "INSERT INTO ruestung (nummer, hf, besRuestung) VALUES (150, 2, 0), (151, 5, 1);" &
                   "INSERT INTO ruestung_bauwerke (art, kosten) VALUES ('Strasse', 30);" &
                   "INSERT INTO ruestung_ruestorte (gf, kf, bp_rep, bp_up) VALUES (27, 8, 1, 1);" &
                   "INSERT INTO Schenkungen (monat, schenkung_an, schenkung_anID, schenkung_bekommen) VALUES (1, 40, 'Yaromo', 0), (1, 0, '', 25)")
    End Sub

    <Fact>
    Public Sub EndOfTurnAsRealmArchivesTheMonthAndBooksTheTreasury()
        Dim main As WELRIVIA_MAIN = World.MainWindow()
        Dim zip As String = "_DATA/Zip/Theostelos_1.zip"
        ' The archive is deleted first, so reading it below proves this end of turn wrote it.
        File.Delete(zip)
        ' The game master flag is cleared, so the job runs as a realm.
        LeaveGameMaster(main)
        OrdersOfTheMonth()
        Try
            Dim schatz As String = Sql(Realm, "SELECT Reichschatz FROM Schatzkammer WHERE monat = 1")
            Assert.Equal({"Das Feuer lodert:: Das Programm muss nun neu gestartet werden !"}, EndTurn(main))

            Using archiv As Ionic.Zip.ZipFile = Ionic.Zip.ZipFile.Read(zip)
                ' Assert.Single returns the archive's only entry, and that entry must be the realm
                ' file.
                Assert.EndsWith("Theostelos.mdb", Assert.Single(archiv.EntryFileNames))
            End Using
            ' Armament: 2 HF at 50, the road for 30, repair and upgrade at 50 each; not the order already paid.
            Assert.Equal($"{schatz}|0|230|25|40", Sql(Realm, "SELECT Reichschatz || '|' || einahmen_land || '|' || verruestet || '|' || schenkung_bekommen || '|' || schenkung_getaetigt FROM Schatzkammer WHERE monat = 1"))
            ' A unit without orders stays where it is.
            Assert.Equal("27|7", Sql(Realm, "SELECT GF_nach || '|' || KF_nach FROM Krieger WHERE nummer = 101"))
            ' A realm's end of turn must not create the next month's folder; only the game master
            ' does that.
            Assert.False(Directory.Exists("_DATA/Zugdaten/2"))
        Finally
            ' .restore puts back the whole file saved by OrdersOfTheMonth, which undoes all the
            ' bookings at once.
            Sql(Realm, ".restore 'Theostelos.bak'")
            File.Delete(zip)
        End Try
    End Sub

    <Fact>
    Public Sub EndOfTurnAsGameMasterCreatesTheNextMonth()
        Dim main As WELRIVIA_MAIN = World.MainWindow()
        Dim start As Start = WELRIVIA.NET.My.MyProject.Forms.Start
        ' The job switches the realm connection string to the new month, so the old one is saved
        ' for the Finally block.
        Dim connection As String = DBConnection.ReichConStr
        Dim phase As Integer = main.Phase, monat As Integer = start.Monat
        File.Delete("_DATA/Zip/Theostelos_1.zip")
        OrdersOfTheMonth()
        Try
            ' Army 101 gets a move to 28/7, and the phase is set to 1, so the new month has to
            ' carry the move out and reset the phase.
            Sql(Realm, "UPDATE Krieger SET GF_nach = 28, KF_nach = 7, Befehl_bew = 'O' WHERE nummer = 101; UPDATE Settings SET Phase = 1")
            Dim schatz As Integer = CInt(Sql(Realm, "SELECT Reichschatz FROM Schatzkammer WHERE monat = 1"))
            main.SLFlag = True
            EndTurn(main)

            Dim neu As String = "_DATA/Zugdaten/2/Theostelos.mdb"
            Assert.Equal("2|0", Sql(neu, "SELECT monat || '|' || Phase FROM Settings"))
            ' In month 2 the army starts from its old destination 28/7, and its destination and
            ' order are cleared.
            Assert.Equal("28|7|0|0|", Sql(neu, "SELECT GF_von || '|' || KF_von || '|' || GF_nach || '|' || KF_nach || '|' || Befehl_bew FROM Krieger WHERE nummer = 101"))
            Assert.Equal("0", Sql(neu, "SELECT (SELECT count(*) FROM ruestung) + (SELECT count(*) FROM ruestung_bauwerke) + (SELECT count(*) FROM ruestung_ruestorte)"))
            ' The new treasury is the old one plus 25 received, minus 40 given and minus the 230
            ' of armament: for example 1000 becomes 755.
            Assert.Equal(CStr(schatz + 25 - 40 - 230), Sql(neu, "SELECT Reichschatz FROM Schatzkammer WHERE monat = 2"))
            ' The game's database lists the turns with a line feed between rows, so months 1 and 2
            ' must both exist.
            Assert.Equal("1" & vbLf & "2", Sql("_DATA/WELRIVIA.mdb", "SELECT zug FROM monat ORDER BY zug"))
            Assert.Equal(2, start.Monat)
            Assert.Equal(2, main.Phase)
        Finally
            start.Monat = monat
            DBConnection.ReichConStr = connection
            ' The realm file of month 1 is restored after the connection string, and the new
            ' month's row, folder and archive are all removed, so the next run starts again in
            ' month 1.
            Sql(Realm, ".restore 'Theostelos.bak'")
            Sql("_DATA/WELRIVIA.mdb", "DELETE FROM monat WHERE zug = 2")
            If Directory.Exists("_DATA/Zugdaten/2") Then Directory.Delete("_DATA/Zugdaten/2", True)
            File.Delete("_DATA/Zip/Theostelos_1.zip")
            main.Phase = phase
            ' The phase button is enabled again and the game master's controls are taken away, as
            ' a realm login has them.
            main.btn_phase.Enabled = True
            LeaveGameMaster(main)
        End Try
    End Sub

    <Fact>
    Public Sub TurnOrderShowsTheMonthInTheRealmsColours()
        Dim main As WELRIVIA_MAIN = World.MainWindow()
        Dim rows As New List(Of DataGridViewRow)
        Dim readOnlyGrid As New List(Of Boolean)
        LeaveGameMaster(main)
        Try
            ' As realm, then editable for the game master.
            For Each sl As Boolean In {False, True}
                main.SLFlag = sl
                rows.Clear()
                World.WhileModal(Of Zugreihenfolge)(Sub() main.ZugreihenfolgeToolStripMenuItem.PerformClick(),
                                                    Sub(dlg)
                                                        ' The grid's new-row placeholder is skipped, so only
                                                        ' stored realms are counted.
                                                        rows.AddRange(dlg.m_grid.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow))
                                                        readOnlyGrid.Add(dlg.m_grid.ReadOnly)
                                                    End Sub)
            Next
        Finally
            LeaveGameMaster(main)
        End Try
        ' The read-only flags collect across both passes: read-only for the realm, editable for
        ' the game master.
        Assert.Equal({True, False}, readOnlyGrid)
        Assert.Equal({"Theostelos", "Yaromo", "Oernsgard"}, rows.Select(Function(r) CStr(r.Cells("Reich").Value)).ToArray())
        Assert.All(rows, Sub(r) Assert.Equal(System.Drawing.Color.LightGreen, r.DefaultCellStyle.BackColor))
        ' The first cell of each row takes the colour of realm 1, 2 and 3 in turn, from
        ' ReichHelper.
        Assert.Equal({1, 2, 3}.Select(Function(n) ReichHelper.GetReichColor(n)).ToArray(), rows.Select(Function(r) r.Cells(0).Style.BackColor).ToArray())
    End Sub

    <Fact>
    Public Sub SpacePointsListAFieldOverTheLimitAndAnOverloadedFleet()
        Dim main As WELRIVIA_MAIN = World.MainWindow()
        Dim krieger As DataTable = main.UnitHelper.UnitDS.Tables("Krieger")
        ' Rows 150 and 151 are edited in the in-memory DataTable, and their whole ItemArray is
        ' saved so both rows can be restored as a whole.
        Dim heer As DataRow = krieger.Select("nummer = 150")(0), fracht As DataRow = krieger.Select("nummer = 151")(0)
        Dim heerVorher As Object() = heer.ItemArray, frachtVorher As Object() = fracht.ItemArray
        Try
            ' 100001 Krieger on a field of their own; 1000 Krieger aboard ship 301 (5 ships, 500 RP of room) on 51/5.
            heer("Staerke") = 100001 : heer("HF") = 1 : heer("GF_von") = 30 : heer("KF_von") = 30
            fracht("Staerke") = 1000 : fracht("HF") = 1 : fracht("GF_von") = 9001 : fracht("KF_von") = 301
            ' The check opens a dialog that is not modal, so it is found among the open forms
            ' afterwards; Single fails if it did not open.
            main.PrüfeRaumpunkteToolStripMenuItem.PerformClick()
            Using dlg As RPKonflikte = Application.OpenForms.OfType(Of RPKonflikte)().Single()
                Assert.Equal("Konflikte vorhanden !", dlg.Status.Text)
                ' The two conflicting fields are sorted before comparing, because the dialog's
                ' order is not fixed.
                Assert.Equal({"30;30", "51;5"}, dlg.Gemarke.Items.Cast(Of String)().OrderBy(Function(s) s).ToArray())
                dlg.Gemarke.SelectedItem = "51;5"
                ' Picking the ship's field shows 1001 RP of freight against 500 RP of capacity,
                ' which is the overload.
                Assert.Equal({"501", "1001", "500"}, {dlg.RP.Text, dlg.RP_fracht.Text, dlg.RP_kapazitaet.Text})
                ' The list starts with an empty entry, followed by the loaded army and the ship.
                Assert.Equal({"", "151", "301"}, dlg.Einheiten.Items.Cast(Of String)().ToArray())
                dlg.Close()
            End Using
        Finally
            heer.ItemArray = heerVorher
            fracht.ItemArray = frachtVorher
        End Try
    End Sub

    <Fact>
    Public Sub TextExportsWriteTheArmiesWizardsAndHandout()
        Dim main As WELRIVIA_MAIN = World.MainWindow()
        ' The files are deleted first, so every one found afterwards was written by these two menu
        ' jobs.
        Dim files As String() = {"HS_KRSK_1.txt", "HS_CZ_1.txt", "Handout_1.txt"}.Select(Function(f) myConstants.Instance.Documentpath & f).ToArray()
        Array.ForEach(files, AddressOf File.Delete)
        Dim texts As List(Of String) = World.Answering(Sub()
                                                           main.HeeresstärkenGenerirenToolStripMenuItem_genHS.PerformClick()
                                                           main.HandoutAlsTextfileToolStripMenuItem.PerformClick()
                                                       End Sub, DialogResult.OK)
        ' Each message text is cut after its first ": ", and the rest must name the written file;
        ' the three texts come in the order the files are written.
        Assert.Equal(files.Select(Function(f) "Die Daten liegen nun unter:" & f).ToArray(), texts.Select(Function(t) t.Substring(t.IndexOf(": ") + 2)).ToArray())
        ' Only units with HF (now or last month) and characters with GP are listed.
        Dim hs As String() = File.ReadAllLines(files(0))
        ' Intersect keeps only the numbers of interest, so other units in the file do not matter,
        ' and 103 has to be missing.
        Assert.Equal({"101", "102", "201", "301"}, hs.Select(Function(l) l.Split(";"c)(0)).Intersect({"101", "102", "103", "201", "301"}).OrderBy(Function(n) n).ToArray())
        Assert.StartsWith("101;500;500;2;2;0;0;0;0;0;0;100;100;0;0;27;7;", hs.Single(Function(l) l.StartsWith("101;")))
        Dim cz As String() = File.ReadAllLines(files(1))
        Assert.StartsWith("501;Z1;20;20;20;20;Magister Alrik;Spieler;27;10;", cz.Single(Function(l) l.StartsWith("501;")))
        Assert.Contains(cz, Function(l) l.StartsWith("601;C1;10;10;"))
        ' Character 599 must not appear in the wizards export.
        Assert.DoesNotContain(cz, Function(l) l.StartsWith("599;"))
        Dim handout As String() = File.ReadAllLines(files(2))
        ' The handout contains both units and characters, again without 103 and 599.
        Assert.Equal({"101", "102", "201", "301", "501", "601"}, handout.Select(Function(l) l.Split(";"c)(0)).Intersect({"101", "102", "103", "201", "301", "501", "599", "601"}).OrderBy(Function(n) n).ToArray())
        Assert.StartsWith("601;C1;27;8;", handout.Single(Function(l) l.StartsWith("601;")))
    End Sub

    <Fact>
    Public Sub SkippingTheArmamentPhaseStoresPhaseOneAndShowsTheMovePanel()
        Dim main As WELRIVIA_MAIN = World.MainWindow()
        Dim phase As Integer = main.Phase
        ' The stored settings item is read before the test changes anything, so its phase can be
        ' written back through saveToDS.
        Dim stored As settingsitem = main.m_settinglist.getitem(0)
        Dim storedPhase As Integer = stored.Phase
        Try
            ' The test starts in phase 0, so the skip has to move it to 1.
            main.Phase = 0
            ' The top bar's button answered No: nothing changes. The menu answered Yes.
            World.Answering(Sub() main.btn_phase.PerformClick(), DialogResult.No)
            Assert.Equal(0, main.Phase)
            ' After the No answer, the stored phase in the realm file also stays at its value from
            ' before.
            Assert.Equal(CStr(storedPhase), Sql(Realm, "SELECT Phase FROM Settings"))
            World.Answering(Sub() main.PhaseÜberspringenToolStripMenuItem.PerformClick(), DialogResult.Yes)
            Assert.Equal("1", Sql(Realm, "SELECT Phase FROM Settings"))
            Assert.Equal(1, main.Phase)
            ' Skipping the phase shows the move panel and its buttons, and relabels the phase
            ' button.
            Assert.True(main.Button_panel.Visible)
            Assert.True(main.btn_BEW_UNIT_NO.Visible)
            Assert.Equal("Aktuelle Phase = Zugbewegung", main.btn_phase.Text)
        Finally
            stored = main.m_settinglist.getitem(0)
            stored.Phase = storedPhase
            ' The settings item is read again before it is saved, so only the phase is written
            ' back over what the skip stored.
            main.m_settinglist.saveToDS(stored)
            main.Phase = phase
        End Try
    End Sub
End Class
