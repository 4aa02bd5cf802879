' Central data access for the game's Jet databases. It builds connection strings for the main,
' map, realm, correction and auxiliary databases, and routes each table name to one of them
' through a one-letter flag. Reads come back as Databoss objects and writes run as DbCommand
' statements. Realm paths are reichDBpath plus the turn number in Start.Monat, so the file for
' turn n sits in folder n and the previous turn's in n-1. copyZugende ties most of this together:
' it books the turn into the treasury, archives the realm file as an encrypted zip and, with
' SLFlag set, copies the file into the next turn's folder and resets units there.
Imports System.IO
Imports Ionic.Zip
Imports WELRIVIA.Constants


Public Class DBConnection

    ''' <summary>
    ''' Shared handle on the constants singleton, read by most path-building members. MainConnstr,
    ''' KarteConnStr and ReichConStr call myConstants.Instance directly instead.
    ''' </summary>
    Private Shared m_constants As myConstants = myConstants.Instance
    ''' <summary>
    ''' Rebuilt on every read, so a changed mainDBpath takes effect on the next call without any
    ''' reset. getConstr falls back to this string for every flag it does not list.
    ''' </summary>
    Public Shared ReadOnly Property MainConnstr() As String
        Get
            Return "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & myConstants.Instance.mainDBpath & ";Jet OLEDB:Database Password=<MAIN_DB_PASSWORD>;"
        End Get
    End Property

    ''' <summary>
    ''' Selected by getConstr for tables flagged K, such as the Karte table used by the map resets.
    ''' Like MainConnstr it is not cached.
    ''' </summary>
    Public Shared ReadOnly Property KarteConnStr() As String
        Get
            Return "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & myConstants.Instance.Kartenpath & ";Jet OLEDB:Database Password=<DB_PASSWORD>;"
        End Get
    End Property

    ''' <summary>
    ''' Cache behind ReichConStr. Once built it stays fixed, even when Start.Monat changes, until
    ''' something assigns the property; copyZugende does that right after moving to the next turn.
    ''' </summary>
    Private Shared _ReichConStr As String
    Public Shared Property ReichConStr() As String
        Get
            ' Built lazily on first read from reichDBpath, the turn number, a backslash,
            ' Start.DBName and .mdb. With Start.Monat = 12 and DBName Nord the file is
            ' <reichDBpath>12\Nord.mdb, so reichDBpath must end with a separator. The password
            ' comes from Start.DBPass, not from a constant.
            If String.IsNullOrEmpty(_ReichConStr) Then
                _ReichConStr = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & _
                myConstants.Instance.reichDBpath & Start.Monat & "\" & Start.DBName & ".mdb;" & _
                "Jet OLEDB:Database Password=" & Start.DBPass

            End If

            Return _ReichConStr
        End Get
        Set(ByVal value As String)
            ' Assigning Nothing or an empty string makes the next Get rebuild the string from
            ' Start; any other value is returned unchanged until replaced.
            _ReichConStr = value
        End Set
    End Property

    ''' <summary>
    ''' Points at &lt;DBName&gt;_korrektur.mdb in the current turn's folder. Because it is rebuilt
    ''' on each read it follows Start.Monat at once, unlike ReichConStr. SetKorreturData opens it to
    ''' read the correction units.
    ''' </summary>
    Public Shared ReadOnly Property ReichKorrekturConStr() As String
        Get
            Return "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & _
                   m_constants.reichDBpath & Start.Monat & "\" & Start.DBName & "_korrektur.mdb;" & _
                   "Jet OLEDB:Database Password=" & Start.DBPass
        End Get
    End Property


    ''' <summary>
    ''' The Crossref, SL, AI and Tempdata strings each point at one configured file path and are
    ''' chosen by getConstr through the flags C, S, A and T.
    ''' </summary>
    Public Shared ReadOnly Property CrossrefConnStr() As String
        Get
            Return "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & m_constants.Crossrefpath & ";Jet OLEDB:Database Password=<DB_PASSWORD>;"
        End Get
    End Property

    Public Shared ReadOnly Property SLConnStr() As String
        Get
            Return "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & m_constants.SLpath & ";Jet OLEDB:Database Password=<DB_PASSWORD>;"
        End Get
    End Property

    Public Shared ReadOnly Property AIConnStr() As String
        Get
            Return "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & m_constants.AIpath & ";Jet OLEDB:Database Password=<DB_PASSWORD>;"
        End Get
    End Property

    Public Shared ReadOnly Property BestiariumConnStr() As String
        Get
            ' Bestiriumpath is a folder: the fixed file name Bestiarium.mdb is appended directly,
            ' so the configured path needs a trailing separator.
            Return "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & m_constants.Bestiriumpath & "Bestiarium.mdb;Jet OLEDB:Database Password=<DB_PASSWORD>;"
        End Get
    End Property

    Public Shared ReadOnly Property TempdataConnStr() As String
        Get
            Return "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & m_constants.TempPath & ";Jet OLEDB:Database Password=<DB_PASSWORD>;"
        End Get
    End Property

    Public Shared ReadOnly Property ReichConStrOldMonth() As String
        Get
            ' Because & binds looser than -, the folder is the turn number minus one: with
            ' Start.Monat = 7 this opens <reichDBpath>6\<DBName>.mdb. getdataVormonat reads
            ' through it; at turn 1 it names folder 0.
            Return "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & _
                    m_constants.reichDBpath & Start.Monat - 1 & "\" & Start.DBName & ".mdb;" & _
                    "Jet OLEDB:Database Password=" & Start.DBPass
        End Get
    End Property

    Public Sub New()
        Dim constants As myConstants = myConstants.Instance

    End Sub

    ''' <summary>
    ''' Maps a table name to its database by the one-letter flag that DBTablenameHelper.GetTableFlag
    ''' returns. Any flag not listed, an empty one included, falls through to MainConnstr, so a
    ''' table the helper does not know is read from the main database. Every method here that takes
    ''' a table name reaches its database through this switch.
    ''' </summary>
    Public Shared Function getConstr(ByVal tablename As String) As String
        Dim flag As String
        flag = DBTablenameHelper.GetTableFlag(tablename)

        Select Case flag
            Case "E"
                ' Flag E selects the current turn's realm file through the cached ReichConStr, so
                ' it follows whatever value copyZugende last assigned.
                Return ReichConStr
            Case "K"
                Return KarteConnStr
            Case "C"
                Return CrossrefConnStr
            Case "B"
                Return BestiariumConnStr
            Case "S"
                Return SLConnStr
            Case "T"
                Return TempdataConnStr
            Case "A"
                Return AIConnStr
            Case Else
                Return MainConnstr
        End Select
    End Function

    ''' <summary>
    ''' Picks the table from the hundreds band of a number: 100-199 Krieger, 200-299 Reiter, 300-399
    ''' Schiffe, 400-499 Kreaturen, 500-599 Zauberer. Everything else, such as 42, 600 or a negative
    ''' number, maps to Chars. Example: 250 fails the first test, passes the second and returns
    ''' Reiter.
    ''' </summary>
    Public Shared Function getTablename(ByVal nummer As Integer) As String
        ' And evaluates both sides, but both are plain comparisons, so the result equals AndAlso;
        ' each band includes its lower bound and excludes its upper one.
        If nummer >= 100 And nummer < 200 Then
            Return "Krieger"
        ElseIf nummer >= 200 And nummer < 300 Then
            Return "Reiter"
        ElseIf nummer >= 300 And nummer < 400 Then
            Return "Schiffe"
        ElseIf nummer >= 400 And nummer < 500 Then
            Return "Kreaturen"
        ElseIf nummer >= 500 And nummer < 600 Then
            Return "Zauberer"
        Else
            Return "Chars"
        End If
    End Function

    ''' <summary>
    ''' Reads one unit by number from another realm's file. It looks up that realm's password in
    ''' DBHandle and finds its file for the current turn, or else the previous one. It then opens
    ''' the table chosen by getTablename and copies nine fields into a new unititem. Every failure
    ''' shows a message box and returns the empty unititem; nummer is set only on success, so it
    ''' tells a found unit from a miss.
    ''' </summary>
    Public Function GetUnitinformationFromOtherReichsDB(ByVal reichsname As String, ByVal nummer As Integer) As unititem
        Dim DBPass As String = ""
        Dim unititem As New unititem
        ' Single quotes in the realm name are doubled so the name stays one SQL literal. DBHandle
        ' itself is reached through getConstr, so its flag decides which database holds the
        ' password table.
        Using boss As Databoss = getdataSql("DBHandle", String.Format("Select * from DBHandle where DBName = '{0}'", Replace(reichsname, "'", "''")))
            If boss.Table.Rows.Count = 0 Then
                MessageBox.Show(String.Format("Es konnte keine Datenbankeinstellung für das Reich {0} gefunden werden. Bitte überprüfe die Datenbankeinstellungen.", reichsname), "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return unititem
            End If
            Dim row As DataRow = boss.Table.Rows(0)
            ' Only the first matching row is used; any further row with the same DBName is
            ' ignored.
            DBPass = row("DBpass").ToString

        End Using

        ' Datenbank Pfad Checken
        Dim filepath As String = m_constants.reichDBpath & Start.Monat & Path.DirectorySeparatorChar & reichsname & ".mdb"
        ' The file name is the realm name passed in, not Start.DBName. When the current turn's
        ' folder has no file, the previous turn's folder is tried once; no earlier turns are
        ' searched.
        Dim m_dbinfo As New FileInfo(filepath)
        If Not m_dbinfo.Exists Then
            filepath = m_constants.reichDBpath & Start.Monat - 1 & Path.DirectorySeparatorChar & reichsname & ".mdb"
            m_dbinfo = New FileInfo(filepath)
            If (Not m_dbinfo.Exists) Then
                MessageBox.Show(String.Format("Es konnte keine Datenbank für das Reich {0} gefunden werden. Bitte überprüfe die Datenbankeinstellungen und ob die Datenbank für diesen Zug bereits existiert.", reichsname), "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return unititem
            End If
        End If

        ' The string is built here with the looked-up password instead of using ReichConStr, which
        ' always points at the own realm's file.
        Dim ConStr As String = String.Format("Provider=Microsoft.Jet.OLEDB.4.0;Data Source={0};Jet OLEDB:Database Password={1};", filepath, DBPass)
        Dim tableName As String = getTablename(nummer)

        ' The number range decides the table, so a number outside 100-599 is searched in Chars;
        ' the query matches on Nummer only and the first hit is taken.
        Using boss As Databoss = New Databoss(ConStr, tableName, String.Format("Select * from {0} where Nummer = {1}", tableName, nummer))
            If boss.Table.Rows.Count = 0 Then
                MessageBox.Show(String.Format("Es konnte kein {0} mit der Nummer {1} für das Reich {2} gefunden werden.", tableName, nummer, reichsname), "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return unititem
            End If
            Dim row As DataRow = boss.Table.Rows(0)
            With unititem
                .nummer = nummer
                ' These assignments rely on implicit conversion from the row's Object values to
                ' the unititem field types.
                .Garde = row("Garde")
                .GS = row("GS")
                .hf = row("HF")
                .Kampfeinnahmen = row("Kampfeinnahmen")
                .LKP = row("LKP")
                .Pferde = row("Pferde")
                .SKP = row("SKP")
                .staerke = row("staerke")
            End With
        End Using
        Return unititem

    End Function

    ''' <summary>
    ''' Character counterpart of GetUnitinformationFromOtherReichsDB. It uses the same DBHandle
    ''' lookup, the same current-then-previous turn search and the same message-box-and-return
    ''' handling. It fills name, current and total points and the player name into a charitem;
    ''' nummer is again set only when a row was found.
    ''' </summary>
    Public Function GetCharinformationFromOtherReichsDB(ByVal Reichsname As String, ByVal nummer As Integer) As charitem
        Dim DBPass As String = ""
        Dim charitem As New charitem
        Using boss As Databoss = getdataSql("DBHandle", String.Format("Select * from DBHandle where DBName = '{0}'", Replace(Reichsname, "'", "''")))
            If boss.Table.Rows.Count = 0 Then
                MessageBox.Show(String.Format("Es konnte keine Datenbankeinstellung für das Reich {0} gefunden werden. Bitte überprüfe die Datenbankeinstellungen.", Reichsname), "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return charitem
            End If
            Dim row As DataRow = boss.Table.Rows(0)
            DBPass = row("DBpass").ToString

        End Using

        ' Datenbank Pfad Checken
        Dim filepath As String = m_constants.reichDBpath & Start.Monat & Path.DirectorySeparatorChar & Reichsname & ".mdb"
        Dim m_dbinfo As New FileInfo(filepath)
        If Not m_dbinfo.Exists Then
            filepath = m_constants.reichDBpath & Start.Monat - 1 & Path.DirectorySeparatorChar & Reichsname & ".mdb"
            m_dbinfo = New FileInfo(filepath)
            If (Not m_dbinfo.Exists) Then
                MessageBox.Show(String.Format("Es konnte keine Datenbank für das Reich {0} gefunden werden. Bitte überprüfe die Datenbankeinstellungen und ob die Datenbank für diesen Zug bereits existiert.", Reichsname), "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return charitem
            End If
        End If

        Dim ConStr As String = String.Format("Provider=Microsoft.Jet.OLEDB.4.0;Data Source={0};Jet OLEDB:Database Password={1};", filepath, DBPass)
        ' getTablename also yields Krieger to Kreaturen for 100-499, so the number passed here
        ' should lie in 500-599 or outside 100-599 for the character columns read below to exist.
        Dim tableName As String = getTablename(nummer)

        Using boss As Databoss = New Databoss(ConStr, tableName, String.Format("Select * from {0} where Nummer = {1}", tableName, nummer))
            If boss.Table.Rows.Count = 0 Then
                MessageBox.Show(String.Format("Es konnte kein {0} mit der Nummer {1} für das Reich {2} gefunden werden.", tableName, nummer, Reichsname), "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return charitem
            End If
            Dim row As DataRow = boss.Table.Rows(0)
            With charitem
                .nummer = nummer
                .charname = row("charname").ToString
                .gp_akt = row("GP_akt")
                .gp_ges = row("gp_ges")
                If row("spielername") Is Nothing Then
                    .spielername = " "
                Else
                    .spielername = row("spielername").ToString
                End If
            End With
        End Using
        Return charitem

    End Function

    ''' <summary>
    ''' Merges a correction file into the current realm data. staerke and hf of every Krieger,
    ''' Reiter, Schiffe and Kreaturen row in &lt;DBName&gt;_korrektur.mdb are copied onto the realm
    ''' row with the same nummer, then written back with one Update. Rows found only in the
    ''' correction file are not added, and rows found only in the realm file keep their values.
    ''' </summary>
    Public Sub SetKorreturData()
        MsgBox("Die Korrektur wird nun eingelesen", MsgBoxStyle.OkOnly, "Sonne...Sommer ...32 Grad")
        Dim reichsname As String = ""
        Dim m_DS_Korrektur As DataSet
        ' Check ob Datenbank vorhanden ist 
        Using boss As Databoss = New Databoss(ReichKorrekturConStr, "Krieger", "Select * from Krieger")
            ' An empty Krieger table in the correction file counts as no correction data at all,
            ' and the whole merge is skipped even if the other three tables hold rows.
            If boss.Table.Rows.Count = 0 Then
                'There is no database
                MessageBox.Show("Es konnten keine Korrekturdaten gefunden werden. Bitte überprüfe die Datenbankeinstellungen und ob die Korrekturdaten für diesen Zug bereits existieren.", "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            Else
                boss.AddTable("Reiter", "SELECT * FROM Reiter ORDER BY Nummer")
                boss.AddTable("Schiffe", "SELECT * FROM Schiffe ORDER BY Nummer")
                boss.AddTable("Kreaturen", "SELECT * FROM Kreaturen ORDER BY Nummer")
                ' The DataSet is taken while boss is still open, because End Using disposes boss
                ' and the merge loop runs afterwards.
                m_DS_Korrektur = boss.GetDataSetCopy
            End If
        End Using

        ' getUnitdata loads the same four table names, so Tables(Table.TableName) below finds a
        ' partner for each correction table.
        Dim m_DS_Originaldaten As Databoss = getUnitdata
        For Each Table As DataTable In m_DS_Korrektur.Tables
            For Each row As DataRow In Table.Rows
                ' Linear search per correction row: n correction rows against m original rows cost
                ' up to n times m comparisons per table. Exit For stops at the first equal nummer,
                ' so a duplicate nummer in the realm table is updated only once.
                For Each roworigin As DataRow In m_DS_Originaldaten.Tables(Table.TableName).Rows
                    If CInt(row("nummer")) = CInt(roworigin("nummer")) Then
                        roworigin("staerke") = row("staerke")
                        roworigin("hf") = row("hf")
                        Exit For
                    End If
                Next
            Next
        Next
        ' Nothing reaches the realm file until this single Update, after all four tables are
        ' merged.
        m_DS_Originaldaten.Update()
    End Sub

    'Die getter Function holen die notwendigen Informationen aus der DB

    Public Shared Function getdata(ByVal connStr As String, ByVal tablename As String, ByVal sql As String) As Databoss
        ' Lowest-level reader: every other getdata variant ends here, passing the connection, the
        ' table name and the complete SQL to Databoss.
        Return New Databoss(connStr, tablename, sql)
    End Function

    ''' <summary>
    ''' Resolves the database through getConstr and runs the given SQL. An empty connection string
    ''' shows a message box and returns Nothing, so callers that use the result must expect Nothing.
    ''' </summary>
    Public Shared Function getdataSql(ByVal tablename As String, ByVal sql As String) As Databoss
        Dim connStr As String = getConstr(tablename)
        If String.IsNullOrEmpty(connStr) Then
            MessageBox.Show(String.Format("Keine gültige Verbindungszeichenfolge für die Tabelle '{0}' gefunden. Bitte überprüfen Sie die Datenbankeinstellungen.", tablename), "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Nothing
        End If
        Return getdata(connStr, tablename, sql)
    End Function

    Public Shared Function getdata(ByVal tablename As String) As Databoss
        ' Loads the whole table, unsorted, from the database getConstr picks for it.
        Dim sql As String = String.Format("Select * from {0}", tablename)
        Return getdataSql(tablename, sql)
    End Function

    Public Shared Function getdataWithFilter(ByVal tablename As String, ByVal filter As String) As Databoss
        ' The filter is pasted after the table name unchanged, so it must be a complete clause
        ' such as WHERE Nummer = 105 or ORDER BY Nummer; an empty filter gives the plain Select *.
        Dim sql As String = String.Format("Select * from {0} {1}", tablename, filter)
        Return getdataSql(tablename, sql)
    End Function

    Public Shared Function getdataVormonat(ByVal tablename As String) As Databoss
        Dim sql As String = String.Format("Select * from {0}", tablename)
        ' Always reads from the previous turn's realm file through ReichConStrOldMonth, whatever
        ' flag the table has.
        Return getdata(ReichConStrOldMonth, tablename, sql)
    End Function

    Public Shared Sub writeData(ByVal boss As Databoss)

        boss.Update()
    End Sub

    Public Sub deleteTableinDB(ByVal tablename As String)
        ' An empty filter leaves nothing after the table name, so the DELETE removes every row;
        ' copyZugende uses this to empty the armament tables for a new turn.
        deleteTableinDB(tablename, "")
    End Sub

    Public Sub deleteTableinDB(ByVal tablename As String, ByVal filter As String)
        ' The filter follows the getdataWithFilter rule, a full WHERE clause or nothing, and the
        ' statement runs on the database getConstr picks for the table.
        Using DBC As DbCommand = New DbCommand(getConstr(tablename), String.Format("DELETE from {0} {1}", tablename, filter))
            DBC.Execute()
        End Using
    End Sub

    ''' <summary>
    ''' Zeroes the own, friendly and enemy counters of all six troop kinds on every Karte row in one
    ''' UPDATE; terrain, edges and ownership stay untouched.
    ''' </summary>
    Public Sub resetTrupeninMap()

        Dim tablename As String = "Karte"
        Dim sql As String = String.Format("UPDATE {0} set Krieger_eigen = 0, Krieger_freund = 0, Krieger_feind = 0, Reiter_eigene = 0, Reiter_freund = 0, Reiter_feind = 0, Schiffe_eigene = 0, Schiffe_freund = 0, Schiffe_feind = 0, Kreatur_eigen = 0, Kreatur_freund = 0, Kreatur_feind = 0, Char_eigene = 0, Char_freund = 0, char_feind = 0, Zauberer_eigene = 0, Zauberer_freund = 0, Zauberer_feind = 0", tablename)
        Using DBC As DbCommand = New DbCommand(getConstr(tablename), sql)
            DBC.Execute()
        End Using
    End Sub

    ''' <summary>
    ''' Full map reset: troop counters first, then terrain edges and ownership. Each is a separate
    ''' statement, so a failure in the second leaves the first already applied.
    ''' </summary>
    Public Sub resetMap()
        resetTrupeninMap()
        resettFieldsInMap()
    End Sub

    Private Sub resettFieldsInMap()
        Dim tablename As String = "Karte"
        ' Clears Ruestort and the Fluss, Wall, Kai, Strasse and Bruecke edges in all six
        ' directions, plus Reich, Baupunkte and lehensid, on every Karte row. Bauwerknamen becomes
        ' an empty string, not NULL.
        Dim sql As String = String.Format("UPDATE {0} set  Ruestort = 0, Fluss_NW = 0,Fluss_NO = 0,Fluss_O = 0,Fluss_SO = 0,Fluss_SW = 0,Fluss_W = 0, Wall_NW = 0,Wall_NO = 0,Wall_O = 0,Wall_SO = 0,Wall_SW = 0,Wall_W = 0, Kai_NW = 0,Kai_NO = 0,Kai_O = 0,Kai_SO = 0,Kai_SW = 0,Kai_W = 0, Strasse_NW = 0,Strasse_NO = 0,Strasse_O = 0,Strasse_SO = 0,Strasse_SW = 0,Strasse_W = 0, Bruecke_NW = 0,Bruecke_NO = 0,Bruecke_O = 0,Bruecke_SO = 0,Bruecke_SW = 0,Bruecke_W = 0, Reich = 0, Baupunkte = 0, Bauwerknamen = '', lehensid = 0 ", tablename)
        Using DBC As DbCommand = New DbCommand(getConstr(tablename), sql)
            DBC.Execute()
        End Using
    End Sub


    Public Sub resetTableinkrement(ByVal tablename As String)

    End Sub

    Public Function getChardata() As Databoss
        ' Loads Chars and Zauberer, both ordered by Nummer, into one Databoss on the connection
        ' chosen for Chars, so Zauberer is read from that same database.
        Dim slist As Databoss = New Databoss(getConstr("Chars"), "Chars", "Select * from Chars ORDER BY Nummer")
        slist.AddTable("Zauberer", "SELECT * FROM Zauberer ORDER BY Nummer")
        Return slist
    End Function

    Public Function getUnitdata() As Databoss
        ' Loads the four unit tables into one Databoss on the connection chosen for Krieger, so
        ' all four must live in that database. SetKorreturData relies on these exact table names.
        Dim slist As Databoss = New Databoss(getConstr("Krieger"), "Krieger", "Select * from Krieger ORDER BY Nummer")
        slist.AddTable("Reiter", "SELECT * FROM Reiter ORDER BY Nummer")
        slist.AddTable("Schiffe", "SELECT * FROM Schiffe ORDER BY Nummer")
        slist.AddTable("Kreaturen", "SELECT * FROM Kreaturen ORDER BY Nummer")
        Return slist
    End Function

    ''' <summary>
    ''' Builds a comma-separated, table-qualified column list for a SELECT. For a table Krieger with
    ''' columns Nummer and HF the result is Krieger.Nummer,Krieger.HF; a table without columns gives
    ''' an empty string.
    ''' </summary>
    Public Shared Function GetAllFieldsAsString(ByVal table As DataTable) As String
        Dim sb As New System.Text.StringBuilder

        For Each col As DataColumn In table.Columns

            ' The comma is written before every name but the first, so no separator trails the
            ' list.
            If sb.Length > 0 Then
                sb.Append(",")
            End If

            sb.Append(table.TableName)
            sb.Append(".")
            sb.Append(col.ColumnName)
        Next
        Return sb.ToString
    End Function

    ''' <summary>
    ''' End-of-turn routine. It fills missing targets in every unit and character table, then sums
    ''' land income, gifts and armament costs into the current turn's Schatzkammer row and archives
    ''' the realm file. With SLFlag set it then copies the file into the next turn's folder and
    ''' points Start.Monat and ReichConStr at it. It resets units and characters there, empties the
    ''' armament tables and opens a treasury row for the new turn with the new balance. Everything
    ''' before zipData changes the old turn's file; everything after the switch changes the new one.
    ''' </summary>
    Public Sub copyZugende()

        ' This runs before zipData and CreateNewDB, so the archive and the next turn's copy
        ' already hold the filled GF_nach and KF_nach values that copyAndcleanUnit later turns
        ' into positions.
        SetAllGFNachinDS("Krieger")
        SetAllGFNachinDS("Reiter")
        SetAllGFNachinDS("Schiffe")
        SetAllGFNachinDS("Kreaturen")
        SetAllGFNachinDS("Zauberer")
        SetAllGFNachinDS("Chars")

        'Einnahmen in die Schatzkammer Zählen
        Dim einahmen As Integer = 0
        ' nur Einnahmemonate
        If WELRIVIA_MAIN.GetInstance.monatsinfos.iseinahmemonat Then
            ' Only in turns flagged as income turns; otherwise einahmen stays 0 and
            ' Bilanz_einnahmen is neither read nor written.
            Dim helper As New einnahmeHelper
            Dim row As New einahmenitems
            helper.EinnahmeDS = getdata("Bilanz_einnahmen")
            ' The helper is filled from the realm's territory in the main window's map DataSet
            ' before its first item is read.
            helper.getReichsgebiet(WELRIVIA_MAIN.GetInstance.ReichID, WELRIVIA_MAIN.GetInstance.m_DS_Karte)
            row = helper.getitem(0)
            ' Land income is the sum of the twelve terrain and settlement subtotals of the first
            ' item: for example 120 from Tiefland, 80 from Staedte and 0 elsewhere gives 200.
            einahmen = row.bergland_summe + row.burgen_summe + row.festungen_summe + row.festungshauptstadt_summe + row.gebirge_summe + row.hauptstadt_summe + row.hochland_summe + row.staedte_summe + row.tiefland_summe + row.tieflandsumpf_summe + row.tieflandwald_summe + row.tieflandwueste_summe
            helper.EinnahmeDS.Update()
        End If

        Dim bekommen As Integer = 0
        Dim verschenkt As Integer = 0
        Dim schenkungsHelper As New SchenkungsHelper
        schenkungsHelper.schenkungsds = getdata("Schenkungen")
        schenkungsHelper.getlist()
        ' Gifts are counted for the current turn only, received and given separately; both feed
        ' the balance computed below.
        bekommen = schenkungsHelper.getSchenkungenbekommen(Start.Monat)
        verschenkt = schenkungsHelper.getSchenkungengemacht(Start.Monat)

        'Rüstungskosten berechnen

        Dim ruestkosten As Integer = 0

        Dim ruestungUnitHelper As New ruestung_unitHelper
        Dim rustungsItem As New ruestungsunititem
        ruestungUnitHelper.ruestung_unitDS = getdata("ruestung")
        ruestungUnitHelper.getlist()

        ' Each armament entry costs the sum of its eleven counts, each times the unit price looked
        ' up by code in unitCRHelper. Example: hf = 10 and k = 5 at prices 3 and 4 add 10*3 + 5*4
        ' = 50. Entries with besRuestung other than 0 add nothing.
        For Each rustungsItem In ruestungUnitHelper.list

            If rustungsItem.besRuestung = 0 Then

                ruestkosten = ruestkosten + rustungsItem.hf * unitCRHelper.getpreis("HF")
                ruestkosten = ruestkosten + rustungsItem.z * unitCRHelper.getpreis("ZA")
                ruestkosten = ruestkosten + rustungsItem.k * unitCRHelper.getpreis("K")
                ruestkosten = ruestkosten + rustungsItem.r * unitCRHelper.getpreis("R")
                ruestkosten = ruestkosten + rustungsItem.p * unitCRHelper.getpreis("P")
                ruestkosten = ruestkosten + rustungsItem.lks * unitCRHelper.getpreis("LKS")
                ruestkosten = ruestkosten + rustungsItem.sks * unitCRHelper.getpreis("SKS")
                ruestkosten = ruestkosten + rustungsItem.lkp * unitCRHelper.getpreis("LKP")
                ruestkosten = ruestkosten + rustungsItem.skp * unitCRHelper.getpreis("SKP")
                ruestkosten = ruestkosten + rustungsItem.zb * unitCRHelper.getpreis("ZB")
                ruestkosten = ruestkosten + rustungsItem.s * unitCRHelper.getpreis("S")
            End If
        Next


        Dim ruestbauwerkHelper As New ruestung_bauwerkHelper
        Dim ruestbauwerkitem As New ruestungsbauwerkitem
        ruestbauwerkHelper.ruestung_bauwerkDS = getdata("ruestung_bauwerke")
        ruestbauwerkHelper.getlist()

        For Each ruestbauwerkitem In ruestbauwerkHelper.list

            ' Building armaments add their stored kosten as they are.
            ruestkosten = ruestkosten + ruestbauwerkitem.kosten

        Next

        Dim ruestungruestortHelper As New ruestung_ruestortHelper
        Dim ruestungItemruestort As New ruestungsitemruestort
        ruestungruestortHelper.ruestung_ruestortDS = getdata("ruestung_ruestorte")
        ruestungruestortHelper.getlist()
        For Each ruestungItemruestort In ruestungruestortHelper.list
            ' Repair and upgrade points at armament sites cost 50 each: bp_rep = 2 and bp_up = 1
            ' add (2 + 1) * 50 = 150.
            ruestkosten = ruestkosten + ruestungItemruestort.bp_rep * 50 + ruestungItemruestort.bp_up * 50
        Next

        Dim Schatzkammerhelper As New SchatzkammerHelper
        Dim newschat As New schatzkammeritem

        Schatzkammerhelper.schatzkammerDS = getdata("Schatzkammer")
        Schatzkammerhelper.getlist()
        ' The four turn totals overwrite whatever this row held, so running the turn end again
        ' recomputes them rather than adding to them.
        newschat = Schatzkammerhelper.getMonatsrow(Start.Monat)
        newschat.einahmen_land = einahmen
        newschat.verruestet = ruestkosten
        newschat.schenkung_bekommen = bekommen
        newschat.schenkung_getaetigt = verschenkt

        ' New balance = old balance + land income + gifts received - gifts given - armament.
        ' Example: 1000 + 200 + 50 - 20 - 150 = 1080. It is computed before the turn switch and
        ' stored only in the next turn's row further down.
        Dim newReichschatz As Integer = newschat.Reichschatz + newschat.einahmen_land + newschat.schenkung_bekommen - newschat.schenkung_getaetigt - newschat.verruestet

        Schatzkammerhelper.saveToDS(newschat)

        ' Archives the current turn's realm file; declining the overwrite prompt there skips only
        ' the archive, and the turn end goes on.
        zipData(Start.Monat, Start.DBName)

        ' Everything below moves the game to the next turn and runs only when SLFlag is set;
        ' without it the turn end stops after archiving.
        If WELRIVIA_MAIN.GetInstance.SLFlag Then


            '### ERST ALTE DB in den ZIP dann Neue DB erstellen und weitere Massnahmen

            CreateNewDB(Start.Monat + 1, Start.DBName, Start.DBPass)
            ' besondere SL Befehle

            Dim settinghelper As New SettingHelper
            ' Settings is loaded and advanced twice, once here before ReichConStr is switched and
            ' once after. If Settings resolves to the realm file, the first pass writes to the old
            ' turn's file and the second to the new copy. That copy was taken before the first
            ' change, so both files end up advanced, with phase 2 in the old one and phase 0 in
            ' the new.
            settinghelper.settingsDS = getdata("Settings")
            settinghelper.getlist()
            settinghelper.increaseMonth()
            settinghelper.setPhase(2)
            WELRIVIA_MAIN.GetInstance.Phase = 2
            'und wo wir schon bei der Controllvariable sind
            Start.Monat = Start.Monat + 1
            ' ReichConStr is cached, so it must be reassigned after Start.Monat changes; otherwise
            ' every E-flagged table below would still open the old turn's file.
            ReichConStr = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & m_constants.reichDBpath & Start.Monat & "\" & Start.DBName & ".mdb;" & _
                                   "Jet OLEDB:Database Password=" & Start.DBPass

            settinghelper.settingsDS = getdata("Settings")
            settinghelper.getlist()
            settinghelper.increaseMonth()

            settinghelper.setPhase(0)

            ' For tables flagged E these resets and deletes act on the new turn's file, leaving
            ' the archived old file as it was.
            copyAndcleanUnit("Krieger")
            copyAndcleanUnit("Reiter")
            copyAndcleanUnit("Kreaturen")
            copyAndcleanUnit("Schiffe")

            copyAndcleanChar("Zauberer")
            copyAndcleanChar("Chars")

            ' With no filter each call removes every row, so the new turn starts without armament
            ' entries.
            deleteTableinDB("ruestung")
            deleteTableinDB("ruestung_bauwerke")
            deleteTableinDB("ruestung_ruestorte")

            ' A fresh row for the new turn takes the balance computed before the switch as its
            ' starting Reichschatz.
            newschat = New schatzkammeritem
            Schatzkammerhelper.schatzkammerDS = getdata("Schatzkammer")
            Schatzkammerhelper.getlist()
            newschat = Schatzkammerhelper.getMonatsrow(Start.Monat)
            newschat.monat = Start.Monat
            newschat.Reichschatz = newReichschatz
            Schatzkammerhelper.saveToDS(newschat)

            ' Records the new turn number as a monatitem.
            Dim newitem As New monatitem
            newitem.m_monat = Start.Monat
            monatsHelper.saveToDS(newitem)

        End If
    End Sub

    ''' <summary>
    ''' Drops the table on the database getConstr picks. Any exception, such as one for a missing
    ''' table, is caught and discarded, so the call returns normally either way.
    ''' </summary>
    Public Sub dropTableinDB(ByVal tablename As String)
        Try

            Using DBC As DbCommand = New DbCommand(getConstr(tablename), String.Format("DROP TABLE {0}", tablename))
                DBC.Execute()
            End Using

        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Appends all source rows to the target with INSERT INTO ... SELECT * on the source's
    ''' connection, so both tables must be in that database with matching columns. Errors are caught
    ''' and discarded.
    ''' </summary>
    Public Sub CopySaveTable(ByVal tablename_src As String, ByVal tablename_trg As String)
        Try

            Using DBC As DbCommand = New DbCommand(getConstr(tablename_src), String.Format("INSERT INTO {0} SELECT * FROM {1}", tablename_trg, tablename_src))
                DBC.Execute()
            End Using

        Catch

        End Try

    End Sub

    ''' <summary>
    ''' For every row whose GF_nach is 0, copies GF_von and KF_von into the target columns, so a
    ''' unit without a move keeps its position as its target. A row with a nonzero GF_nach keeps
    ''' both target values, even when KF_nach is 0.
    ''' </summary>
    Private Sub SetAllGFNachinDS(ByVal table As String)
        Using dba As Databoss = getdata(table)
            For Each row As DataRow In dba.Table.Rows
                If CInt(row.Item("GF_nach")) = 0 Then
                    row.Item("GF_nach") = row.Item("GF_von")
                    row.Item("KF_nach") = row.Item("KF_von")
                End If
            Next
            dba.Update()
        End Using
    End Sub

    ''' <summary>
    ''' Prepares one unit table for the new turn. Current values go into the _alt columns, the
    ''' target becomes the new position, and orders, movement points and path coordinates are reset.
    ''' copyZugende calls it after ReichConStr has been switched to the new turn.
    ''' </summary>
    Private Sub copyAndcleanUnit(ByVal table As String)


        Using dba As Databoss = getdata(table)

            For Each row As DataRow In dba.Table.Rows
                ' The _alt copies are taken before anything else changes, so they hold the values
                ' as they stood at the end of the previous turn.
                row("Staerke_alt") = row("Staerke")
                row("HF_alt") = row("HF")
                row("LKP_alt") = row("LKP")
                row("SKP_alt") = row("SKP")
                row("Pferde_alt") = row("Pferde")

                ' A unit with HF = 0 is placed at 0/0 instead of its target; any other unit moves
                ' to GF_nach/KF_nach. Example: GF_von 12 and GF_nach 0 before the turn end give 12
                ' again, since SetAllGFNachinDS filled the target; GF_nach 15 gives 15.
                If CInt(row("HF")) = 0 Then
                    row("GF_von") = 0
                    row("KF_von") = 0
                Else
                    row("GF_von") = row("GF_nach")
                    row("KF_von") = row("KF_nach")
                End If
                row("GF_nach") = 0
                row("KF_nach") = 0
                ' BP is refilled to BP_max every turn.
                row("BP") = row("BP_max")
                row("Befehl_bew") = ""
                row("Befehl_ang") = ""
                row("Befehl_erobert") = ""
                row("Hoehenstufen") = 0
                ' Nineteen x/y pairs are cleared; the pairs 10 to 19 exist only after MigrateTo31
                ' added them, so these four tables must be at version 3.1 for this method to run.
                row("x1") = 0
                row("y1") = 0
                row("x2") = 0
                row("y2") = 0
                row("x3") = 0
                row("y3") = 0
                row("x4") = 0
                row("y4") = 0
                row("x5") = 0
                row("y5") = 0
                row("x6") = 0
                row("y6") = 0
                row("x7") = 0
                row("y7") = 0
                row("x8") = 0
                row("y8") = 0
                row("x9") = 0
                row("y9") = 0
                row("x10") = 0
                row("y10") = 0
                row("x11") = 0
                row("y11") = 0
                row("x12") = 0
                row("y12") = 0
                row("x13") = 0
                row("y13") = 0
                row("x14") = 0
                row("y14") = 0
                row("x15") = 0
                row("y15") = 0
                row("x16") = 0
                row("y16") = 0
                row("x17") = 0
                row("y17") = 0
                row("x18") = 0
                row("y18") = 0
                row("x19") = 0
                row("y19") = 0

                row("Sonstiges") = ""
                row("spaltetab") = ""
                row("fusmit") = ""
                row("Schritt") = 0
                ' GS and Kampfeinnahmen get _alt snapshots like the other values, and isbanned is
                ' cleared for the new turn.
                row("GS_alt") = row("GS")
                row("Kampfeinnahmen_alt") = row("Kampfeinnahmen")
                row("isbanned") = 0


            Next

            dba.Update()

        End Using

    End Sub

    ''' <summary>
    ''' Prepares a character table for the new turn. It regenerates points, snapshots them, moves
    ''' each character to its target and clears orders, teleport data and path coordinates. Numbers
    ''' below 600 and from 600 upward differ in regeneration and TP.
    ''' </summary>
    Private Sub copyAndcleanChar(ByVal table As String)


        Using dba As Databoss = getdata(table)
            For Each row As DataRow In dba.Table.Rows

                'Chars regenerieren

                If CInt(row("Nummer")) < 600 Then
                    ' Characters already at or above GP_ges gain nothing and are not reduced.
                    If CInt(row("GP_akt")) < CInt(row("GP_ges")) Then
                        row("GP_akt") = CInt(row("GP_akt")) + ZaubererHelper.getRegeneration(CInt(row("GP_ges")))
                        If CInt(row("GP_akt")) > CInt(row("GP_ges")) Then
                            row("GP_akt") = CInt(row("GP_ges"))
                        End If
                    End If
                Else
                    If CInt(row("GP_akt")) < CInt(row("GP_ges")) Then
                        row("GP_akt") = CInt(row("GP_akt")) + 5
                        If CInt(row("GP_akt")) > CInt(row("GP_ges")) Then
                            row("GP_akt") = CInt(row("GP_ges"))
                        End If
                    End If
                End If
                ' The snapshot is taken after regeneration, so GP_akt_alt holds the regenerated
                ' value, not the value from before the turn end.
                row("GP_ges_alt") = CInt(row("Gp_ges"))
                row("GP_akt_alt") = CInt(row("Gp_akt"))


                'nur übertragen, wenn die Hf >0 ist 
                If CInt(row("Gp_ges")) = 0 Then
                    ' A character with GP_ges = 0 is placed at 0/0; any other character moves to
                    ' its target.
                    row("GF_von") = 0
                    row("KF_von") = 0

                Else
                    row("GF_von") = CInt(row("GF_nach"))
                    row("KF_von") = CInt(row("KF_nach"))
                End If
                row("GF_nach") = 0
                row("KF_nach") = 0
                row("BP") = CInt(row("BP_max"))
                ' TP and TP_alt are zeroed only below 600; characters from 600 upward keep their
                ' TP.
                If CInt(row("Nummer")) < 600 Then
                    row("TP") = 0
                    row("TP_alt") = 0
                End If
                row("Teleport_gf_von") = 0
                row("Teleport_kf_von") = 0
                row("Teleport_gf_nach") = 0
                row("Teleport_kf_nach") = 0
                row("Befehl_magie") = ""
                row("Befehl_Teleport") = ""
                row("Befehl_bannt") = ""
                row("Hoehenstufen") = 0
                ' Characters clear only the nine path pairs x1/y1 to x9/y9.
                row("x1") = 0
                row("y1") = 0
                row("x2") = 0
                row("y2") = 0
                row("x3") = 0
                row("y3") = 0
                row("x4") = 0
                row("y4") = 0
                row("x5") = 0
                row("y5") = 0
                row("x6") = 0
                row("y6") = 0
                row("x7") = 0
                row("y7") = 0
                row("x8") = 0
                row("y8") = 0
                row("x9") = 0
                row("y9") = 0
                row("schritt") = 0
                row("sonstiges") = ""

            Next
            dba.Update()
        End Using
    End Sub

    Public Sub ClearDatabases()

    End Sub

    ''' <summary>
    ''' Creates the folder for turn monat if needed and copies the previous turn's realm file into
    ''' it. An existing target is deleted only after the user agrees; declining leaves it in place
    ''' and copies nothing. Example: monat 8 copies &lt;reichDBpath&gt;7\&lt;DBName&gt;.mdb to
    ''' &lt;reichDBpath&gt;8\&lt;DBName&gt;.mdb.
    ''' </summary>
    Public Sub CreateNewDB(ByVal monat As Integer, ByVal DBName As String, ByVal DBpass As String)

        If Not Directory.Exists(m_constants.reichDBpath & monat) Then
            Directory.CreateDirectory(m_constants.reichDBpath & monat)
        End If

        Dim m_dbinfo As New FileInfo(m_constants.reichDBpath & monat & "\" & DBName & ".mdb")
        If m_dbinfo.Exists Then
            If MessageBox.Show("Die Datenbank für Zug :" & monat & vbNewLine & "Existiert bereits, soll diese überschrieben werden ?", "Hinweis", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.Yes Then
                File.Delete(m_constants.reichDBpath & monat & "\" & DBName & ".mdb")
            Else
                Exit Sub
            End If
        End If
        ' File.Copy throws when the source is missing and also when the target exists, which is
        ' why the target was deleted first.
        File.Copy(m_constants.reichDBpath & monat - 1 & "\" & DBName & ".mdb", m_constants.reichDBpath & monat & "\" & DBName & ".mdb")


    End Sub

    ''' <summary>
    ''' Packs the given turn's realm file into &lt;Zippath&gt;&lt;DBName&gt;_&lt;monat&gt;.zip with
    ''' AES-256. An existing archive of that name is deleted only after the user agrees; otherwise
    ''' nothing is written.
    ''' </summary>
    Public Sub zipData(ByVal monat As Integer, ByVal DBName As String)

        ' Check ob ZIP existiert , Löschen und frage warum
        Dim m_zipinfo As New FileInfo(m_constants.Zippath & DBName & "_" & monat & ".zip")
        If m_zipinfo.Exists Then
            Dim promt = MsgBox("Das Archiv:" & m_constants.Zippath & DBName & "_" & monat & ".zip" & vbNewLine & "existiert bereits, soll es überschrieben werden ?", MsgBoxStyle.YesNo, "Das Feuer hat Hunger")
            If promt = MsgBoxResult.Yes Then
                m_zipinfo.Delete()
            Else
                Exit Sub
            End If
        End If

        Using zip As ZipFile = New ZipFile
            ' Password and encryption are set before AddFile, so they apply to the entry added
            ' below; the Extract methods use the same password to read it.
            zip.Password = "<ZIP_PASSWORD>"
            zip.Encryption = EncryptionAlgorithm.WinZipAes256

            ' The entry is added by its full path, so it keeps its directory path inside the
            ' archive.
            zip.AddFile(m_constants.reichDBpath & monat & "\" & DBName & ".mdb")

            zip.Save(m_constants.Zippath & DBName & "_" & monat & ".zip")

        End Using

    End Sub

    ''' <summary>
    ''' Same archive name and prompt as zipData, so both write the same file. This variant also
    ''' packs the map database at Kartenpath and the file at Feindaufklaerungspath next to the realm
    ''' file.
    ''' </summary>
    Public Sub ZipKorrekturData(ByVal monat As Integer, ByVal DBName As String)

        ' Check ob ZIP existiert , Löschen und frage warum
        Dim m_zipinfo As New FileInfo(m_constants.Zippath & DBName & "_" & monat & ".zip")
        If m_zipinfo.Exists Then
            Dim promt = MsgBox("Das Archiv:" & m_constants.Zippath & DBName & "_" & monat & ".zip" & vbNewLine & "existiert bereits, soll es überschrieben werden ?", MsgBoxStyle.YesNo, "Das Feuer hat Hunger")
            If promt = MsgBoxResult.Yes Then
                m_zipinfo.Delete()
            Else
                Exit Sub
            End If
        End If

        Using zip As ZipFile = New ZipFile
            zip.Password = "<ZIP_PASSWORD>"
            zip.Encryption = EncryptionAlgorithm.WinZipAes256

            zip.AddFile(m_constants.reichDBpath & monat & "\" & DBName & ".mdb")
            zip.AddFile(m_constants.Kartenpath)
            zip.AddFile(m_constants.Feindaufklaerungspath)

            zip.Save(m_constants.Zippath & DBName & "_" & monat & ".zip")

        End Using

    End Sub

    ''' <summary>
    ''' Same content as zipData, but the Ruestung_ prefix keeps this archive from colliding with the
    ''' turn archive.
    ''' </summary>
    Public Sub zipRuestung(ByVal monat As Integer, ByVal DBName As String)

        ' Check ob ZIP existiert , Löschen und frage warum
        Dim m_zipinfo As New FileInfo(m_constants.Zippath & "Ruestung_" & DBName & "_" & monat & ".zip")
        If m_zipinfo.Exists Then
            Dim promt = MsgBox("Das Archiv:" & m_constants.Zippath & "Ruestung_" & DBName & "_" & monat & ".zip" & vbNewLine & "existiert bereits, soll es überschrieben werden ?", MsgBoxStyle.YesNo, "Das Feuer hat Hunger")
            If promt = MsgBoxResult.Yes Then
                m_zipinfo.Delete()
            Else
                Exit Sub
            End If
        End If

        Using zip As ZipFile = New ZipFile
            zip.Password = "<ZIP_PASSWORD>"
            zip.Encryption = EncryptionAlgorithm.WinZipAes256

            zip.AddFile(m_constants.reichDBpath & monat & "\" & DBName & ".mdb")

            zip.Save(m_constants.Zippath & "Ruestung_" & DBName & "_" & monat & ".zip")

        End Using

    End Sub

    ''' <summary>
    ''' Restores the current turn's realm file from an archive. An existing file is deleted only
    ''' after a Yes, and a No returns before the archive is opened. Extraction into WELRIVIAPath
    ''' goes through ExtractAllWithinFolder, so entries land at their stored paths below it.
    ''' </summary>
    Public Sub ExtractData(ByVal filename As String)

        ' Check Dir
        If Not Directory.Exists(m_constants.reichDBpath & Start.Monat) Then
            Directory.CreateDirectory(m_constants.reichDBpath & Start.Monat)
        End If

        Dim m_dbinfo As New FileInfo(m_constants.reichDBpath & Start.Monat & Path.DirectorySeparatorChar & Start.DBName & ".mdb")
        If m_dbinfo.Exists Then
            If MessageBox.Show("Die Datenbank für Zug :" & Start.Monat & vbNewLine & "Existiert bereits, soll diese überschrieben werden ?", "Hinweis", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.Yes Then
                File.Delete(m_constants.reichDBpath & Start.Monat & Path.DirectorySeparatorChar & Start.DBName & ".mdb")
            Else
                Exit Sub
            End If
        End If

        ' ZipFile.Read throws for a missing or invalid archive; nothing is extracted then, but an
        ' existing realm file may already have been deleted above.
        Using zip As ZipFile = ZipFile.Read(filename)
            zip.Password = "<ZIP_PASSWORD>"
            zip.Encryption = EncryptionAlgorithm.WinZipAes256
            ExtractAllWithinFolder(zip, m_constants.WELRIVIAPath)

        End Using

    End Sub

    ''' <summary>
    ''' Checks every entry before extracting any. Each name is combined with the base folder,
    ''' normalised by GetFullPath and must still lie below it. Example: with base C:\W\ an entry
    ''' ..\x.mdb resolves to C:\x.mdb and fails. One bad entry throws IOException before extraction;
    ''' otherwise the whole archive is written, replacing existing files without asking.
    ''' </summary>
    Private Shared Sub ExtractAllWithinFolder(ByVal zip As ZipFile, ByVal baseDir As String)
        Dim basePath As String = Path.GetFullPath(baseDir)
        ' The trailing separator keeps a sibling folder from passing the prefix test. Without
        ' it, "C:\WELRIVIA" would also match "C:\WELRIVIA2\x.mdb".
        If Not basePath.EndsWith(Path.DirectorySeparatorChar.ToString()) Then
            basePath &= Path.DirectorySeparatorChar
        End If
        For Each entry As ZipEntry In zip.Entries
            Dim target As String = Path.GetFullPath(Path.Combine(basePath, entry.FileName))
            ' The prefix test ignores case, as Windows file paths do.
            If Not target.StartsWith(basePath, StringComparison.OrdinalIgnoreCase) Then
                Throw New IOException("Ungültiger Pfad im Archiv: " & entry.FileName)
            End If
        Next
        zip.ExtractAll(baseDir, ExtractExistingFileAction.OverwriteSilently)
    End Sub

    ''' <summary>
    ''' Extracts first and asks about overwriting afterwards. Declining leaves the extracted
    ''' files in ZipRueckgabePath, but the realm file is not replaced.
    ''' </summary>
    Public Sub ExtractKorrekturData(ByVal filename As String)

        ' An entry that would leave ZipRueckgabePath aborts here with IOException, before the turn
        ' folder or realm file is touched.
        Using zip As ZipFile = ZipFile.Read(filename)
            zip.Password = "<ZIP_PASSWORD>"
            zip.Encryption = EncryptionAlgorithm.WinZipAes256
            ExtractAllWithinFolder(zip, m_constants.ZipRueckgabePath)

        End Using

        ' The turn folder is created even when the prompt below is declined, because this runs
        ' first.
        If Not Directory.Exists(m_constants.reichDBpath & Start.Monat) Then
            Directory.CreateDirectory(m_constants.reichDBpath & Start.Monat)
        End If

        Dim m_dbinfo As New FileInfo(m_constants.reichDBpath & Start.Monat & Path.DirectorySeparatorChar & Start.DBName & ".mdb")
        If m_dbinfo.Exists Then
            If MessageBox.Show("Die Datenbank für Zug :" & Start.Monat & vbNewLine & "Existiert bereits, soll diese überschrieben werden ?", "Hinweis", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.Yes Then
                File.Delete(m_constants.reichDBpath & Start.Monat & Path.DirectorySeparatorChar & Start.DBName & ".mdb")
            Else
                Exit Sub
            End If
        End If
        ' The source is built from Start.Monat. The archive must contain the realm file at its
        ' reichDBpath location, which is where zipData stores it.
        File.Copy(m_constants.ZipRueckgabePath & m_constants.reichDBpath & Start.Monat & Path.DirectorySeparatorChar & Start.DBName & ".mdb", m_constants.reichDBpath & Start.Monat & Path.DirectorySeparatorChar & Start.DBName & ".mdb")
    End Sub


    ''' <summary>
    ''' Extracts in WELRIVIAPath, so archive entries land at the folder paths they were stored
    ''' under.
    ''' </summary>
    Public Sub ExtractDataBasics(ByVal filename As String)


        ' Same folder check and overwrite prompt as ExtractData; the two differ only in the
        ' closing message box.
        If Not Directory.Exists(m_constants.reichDBpath & Start.Monat) Then
            Directory.CreateDirectory(m_constants.reichDBpath & Start.Monat)
        End If

        Dim m_dbinfo As New FileInfo(m_constants.reichDBpath & Start.Monat & Path.DirectorySeparatorChar & Start.DBName & ".mdb")
        If m_dbinfo.Exists Then
            If MessageBox.Show("Die Datenbank für Zug :" & Start.Monat & vbNewLine & "Existiert bereits, soll diese überschrieben werden ?", "Hinweis", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.Yes Then
                File.Delete(m_constants.reichDBpath & Start.Monat & Path.DirectorySeparatorChar & Start.DBName & ".mdb")
            Else
                Exit Sub
            End If
        End If


        Using zip As ZipFile = ZipFile.Read(filename)
            zip.Password = "<ZIP_PASSWORD>"
            zip.Encryption = EncryptionAlgorithm.WinZipAes256
            ExtractAllWithinFolder(zip, m_constants.WELRIVIAPath)
            ' Shown only after ExtractAllWithinFolder returned, so a rejected entry path skips it.
            MsgBox("Beendet")
        End Using


    End Sub

#Region "Upgrades und Removals der DB"

    ''' <summary>
    ''' Runs the statement on the database chosen for tablename and returns what DbCommand.Execute
    ''' returns; the table name only selects the connection and need not appear in the SQL.
    ''' </summary>
    Public Function ExecuteNonQuery(ByVal sqlcmd As String, ByVal tablename As String) As Integer
        Dim retour As Integer
        Using dbc As DbCommand = New DbCommand(getConstr(tablename), sqlcmd)
            retour = dbc.Execute()
        End Using
        Return retour
    End Function

    ''' <summary>
    ''' Same routing as ExecuteNonQuery, returning the single value produced by DbScalar(Of String).
    ''' </summary>
    Public Function ExecuteScalar(ByVal sqlcmd As String, ByVal tablename As String) As String
        Dim retour As String
        Using dbc As DbScalar(Of String) = New DbScalar(Of String)(getConstr(tablename), sqlcmd)
            retour = dbc.Execute()
        End Using
        Return retour
    End Function

    Public Function GetDBVersion() As String
        ' MigrateTo31 compares this value with 3.0 to decide whether to upgrade.
        Return ExecuteScalar("SELECT dbversion From Settings", "settings")
    End Function

    Public Sub SetDBVersion(ByVal newVersion As String)
        ' Without a WHERE clause every Settings row gets the new version; doubled quotes keep the
        ' value one SQL literal.
        ExecuteNonQuery(String.Format("UPDATE Settings Set dbversion = '{0}'", Replace(newVersion, "'", "''")), "settings")
    End Sub

    ''' <summary>
    ''' Upgrades a 3.0 database to 3.1: x10/y10 to x19/y19 are added as int columns to Schiffe,
    ''' Krieger, Reiter and Kreaturen, then set to 0. Other versions are left alone, so a second run
    ''' after success does nothing. The 160 statements each get a 500 ms pause, about 80 seconds in
    ''' all. 3.1 is written only at the end, so a run that stops partway leaves some columns added
    ''' while Settings still says 3.0.
    ''' </summary>
    Public Sub MigrateTo31()
        If GetDBVersion() = "3.0" Then
            MsgBox("Die Datenbank muss angepasst werden, dies kann einige Minuten dauern" & vbNewLine & "Bitte auf die nächste Box warten !", MsgBoxStyle.Information, "Schwarze Flotten am Horizont")
            ' Tabelle Schiffe anpassen
            ExecuteNonQuery("ALTER TABLE  Schiffe ADD COLUMN x10 int ", "Schiffe")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("ALTER TABLE  Schiffe ADD COLUMN y10 int ", "Schiffe")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("ALTER TABLE  Schiffe ADD COLUMN x11 int ", "Schiffe")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("ALTER TABLE  Schiffe ADD COLUMN y11 int ", "Schiffe")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("ALTER TABLE  Schiffe ADD COLUMN x12 int ", "Schiffe")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("ALTER TABLE  Schiffe ADD COLUMN y12 int ", "Schiffe")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("ALTER TABLE  Schiffe ADD COLUMN x13 int ", "Schiffe")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("ALTER TABLE  Schiffe ADD COLUMN y13 int ", "Schiffe")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("ALTER TABLE  Schiffe ADD COLUMN x14 int ", "Schiffe")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("ALTER TABLE  Schiffe ADD COLUMN y14 int ", "Schiffe")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("ALTER TABLE  Schiffe ADD COLUMN x15 int ", "Schiffe")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("ALTER TABLE  Schiffe ADD COLUMN y15 int ", "Schiffe")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("ALTER TABLE  Schiffe ADD COLUMN x16 int ", "Schiffe")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("ALTER TABLE  Schiffe ADD COLUMN y16 int ", "Schiffe")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("ALTER TABLE  Schiffe ADD COLUMN x17 int ", "Schiffe")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("ALTER TABLE  Schiffe ADD COLUMN y17 int ", "Schiffe")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("ALTER TABLE  Schiffe ADD COLUMN x18 int ", "Schiffe")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("ALTER TABLE  Schiffe ADD COLUMN y18 int ", "Schiffe")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("ALTER TABLE  Schiffe ADD COLUMN x19 int ", "Schiffe")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("ALTER TABLE  Schiffe ADD COLUMN y19 int ", "Schiffe")
            Threading.Thread.Sleep(500)
            ' --- INIT
            ExecuteNonQuery("UPDATE SCHIFFE SET x10 = 0", "Schiffe")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("UPDATE SCHIFFE SET y10 = 0", "Schiffe")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("UPDATE SCHIFFE SET x11 = 0", "Schiffe")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("UPDATE SCHIFFE SET y11 = 0", "Schiffe")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("UPDATE SCHIFFE SET x12 = 0", "Schiffe")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("UPDATE SCHIFFE SET y12 = 0", "Schiffe")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("UPDATE SCHIFFE SET x13 = 0", "Schiffe")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("UPDATE SCHIFFE SET y13 = 0", "Schiffe")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("UPDATE SCHIFFE SET x14 = 0", "Schiffe")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("UPDATE SCHIFFE SET y14 = 0", "Schiffe")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("UPDATE SCHIFFE SET x15 = 0", "Schiffe")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("UPDATE SCHIFFE SET y15 = 0", "Schiffe")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("UPDATE SCHIFFE SET x16 = 0", "Schiffe")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("UPDATE SCHIFFE SET y16 = 0", "Schiffe")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("UPDATE SCHIFFE SET x17 = 0", "Schiffe")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("UPDATE SCHIFFE SET y17 = 0", "Schiffe")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("UPDATE SCHIFFE SET x18 = 0", "Schiffe")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("UPDATE SCHIFFE SET y18 = 0", "Schiffe")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("UPDATE SCHIFFE SET x19 = 0", "Schiffe")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("UPDATE SCHIFFE SET y19 = 0", "Schiffe")
            Threading.Thread.Sleep(500)

            ' Tabelle Krieger anpassen
            ExecuteNonQuery("ALTER TABLE krieger ADD COLUMN x10 int ", "krieger")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("ALTER TABLE krieger ADD COLUMN y10 int ", "krieger")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("ALTER TABLE krieger ADD COLUMN x11 int ", "krieger")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("ALTER TABLE krieger ADD COLUMN y11 int ", "krieger")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("ALTER TABLE krieger ADD COLUMN x12 int ", "krieger")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("ALTER TABLE krieger ADD COLUMN y12 int ", "krieger")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("ALTER TABLE krieger ADD COLUMN x13 int ", "krieger")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("ALTER TABLE krieger ADD COLUMN y13 int ", "krieger")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("ALTER TABLE krieger ADD COLUMN x14 int ", "krieger")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("ALTER TABLE krieger ADD COLUMN y14 int ", "krieger")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("ALTER TABLE krieger ADD COLUMN x15 int ", "krieger")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("ALTER TABLE krieger ADD COLUMN y15 int ", "krieger")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("ALTER TABLE krieger ADD COLUMN x16 int ", "krieger")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("ALTER TABLE krieger ADD COLUMN y16 int ", "krieger")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("ALTER TABLE krieger ADD COLUMN x17 int ", "krieger")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("ALTER TABLE krieger ADD COLUMN y17 int ", "krieger")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("ALTER TABLE krieger ADD COLUMN x18 int ", "krieger")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("ALTER TABLE krieger ADD COLUMN y18 int ", "krieger")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("ALTER TABLE krieger ADD COLUMN x19 int ", "krieger")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("ALTER TABLE krieger ADD COLUMN y19 int ", "krieger")
            Threading.Thread.Sleep(500)

            ' As for Schiffe, the new columns start as NULL in existing rows and are set to 0 one
            ' column at a time, the same value copyAndcleanUnit writes at each turn end.
            ExecuteNonQuery("UPDATE krieger SET x10 = 0", "krieger")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("UPDATE krieger SET y10 = 0", "krieger")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("UPDATE krieger SET x11 = 0", "krieger")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("UPDATE krieger SET y11 = 0", "krieger")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("UPDATE krieger SET x12 = 0", "krieger")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("UPDATE krieger SET y12 = 0", "krieger")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("UPDATE krieger SET x13 = 0", "krieger")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("UPDATE krieger SET y13 = 0", "krieger")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("UPDATE krieger SET x14 = 0", "krieger")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("UPDATE krieger SET y14 = 0", "krieger")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("UPDATE krieger SET x15 = 0", "krieger")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("UPDATE krieger SET y15 = 0", "krieger")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("UPDATE krieger SET x16 = 0", "krieger")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("UPDATE krieger SET y16 = 0", "krieger")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("UPDATE krieger SET x17 = 0", "krieger")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("UPDATE krieger SET y17 = 0", "krieger")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("UPDATE krieger SET x18 = 0", "krieger")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("UPDATE krieger SET y18 = 0", "krieger")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("UPDATE krieger SET x19 = 0", "krieger")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("UPDATE krieger SET y19 = 0", "krieger")
            Threading.Thread.Sleep(500)


            ' Tabelle reiter anpassen
            ExecuteNonQuery("ALTER TABLE reiter ADD COLUMN x10 int ", "reiter")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("ALTER TABLE reiter ADD COLUMN y10 int ", "reiter")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("ALTER TABLE reiter ADD COLUMN x11 int ", "reiter")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("ALTER TABLE reiter ADD COLUMN y11 int ", "reiter")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("ALTER TABLE reiter ADD COLUMN x12 int ", "reiter")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("ALTER TABLE reiter ADD COLUMN y12 int ", "reiter")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("ALTER TABLE reiter ADD COLUMN x13 int ", "reiter")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("ALTER TABLE reiter ADD COLUMN y13 int ", "reiter")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("ALTER TABLE reiter ADD COLUMN x14 int ", "reiter")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("ALTER TABLE reiter ADD COLUMN y14 int ", "reiter")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("ALTER TABLE reiter ADD COLUMN x15 int ", "reiter")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("ALTER TABLE reiter ADD COLUMN y15 int ", "reiter")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("ALTER TABLE reiter ADD COLUMN x16 int ", "reiter")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("ALTER TABLE reiter ADD COLUMN y16 int ", "reiter")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("ALTER TABLE reiter ADD COLUMN x17 int ", "reiter")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("ALTER TABLE reiter ADD COLUMN y17 int ", "reiter")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("ALTER TABLE reiter ADD COLUMN x18 int ", "reiter")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("ALTER TABLE reiter ADD COLUMN y18 int ", "reiter")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("ALTER TABLE reiter ADD COLUMN x19 int ", "reiter")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("ALTER TABLE reiter ADD COLUMN y19 int ", "reiter")
            Threading.Thread.Sleep(500)

            ' Reiter receives the same twenty columns and zero initialisation as Krieger.
            ExecuteNonQuery("UPDATE reiter SET x10 = 0", "reiter")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("UPDATE reiter SET y10 = 0", "reiter")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("UPDATE reiter SET x11 = 0", "reiter")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("UPDATE reiter SET y11 = 0", "reiter")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("UPDATE reiter SET x12 = 0", "reiter")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("UPDATE reiter SET y12 = 0", "reiter")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("UPDATE reiter SET x13 = 0", "reiter")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("UPDATE reiter SET y13 = 0", "reiter")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("UPDATE reiter SET x14 = 0", "reiter")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("UPDATE reiter SET y14 = 0", "reiter")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("UPDATE reiter SET x15 = 0", "reiter")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("UPDATE reiter SET y15 = 0", "reiter")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("UPDATE reiter SET x16 = 0", "reiter")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("UPDATE reiter SET y16 = 0", "reiter")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("UPDATE reiter SET x17 = 0", "reiter")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("UPDATE reiter SET y17 = 0", "reiter")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("UPDATE reiter SET x18 = 0", "reiter")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("UPDATE reiter SET y18 = 0", "reiter")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("UPDATE reiter SET x19 = 0", "reiter")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("UPDATE reiter SET y19 = 0", "reiter")
            Threading.Thread.Sleep(500)


            ' Tabelle kreaturen anpassen
            ExecuteNonQuery("ALTER TABLE kreaturen ADD COLUMN x10 int ", "kreaturen")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("ALTER TABLE kreaturen ADD COLUMN y10 int ", "kreaturen")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("ALTER TABLE kreaturen ADD COLUMN x11 int ", "kreaturen")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("ALTER TABLE kreaturen ADD COLUMN y11 int ", "kreaturen")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("ALTER TABLE kreaturen ADD COLUMN x12 int ", "kreaturen")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("ALTER TABLE kreaturen ADD COLUMN y12 int ", "kreaturen")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("ALTER TABLE kreaturen ADD COLUMN x13 int ", "kreaturen")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("ALTER TABLE kreaturen ADD COLUMN y13 int ", "kreaturen")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("ALTER TABLE kreaturen ADD COLUMN x14 int ", "kreaturen")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("ALTER TABLE kreaturen ADD COLUMN y14 int ", "kreaturen")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("ALTER TABLE kreaturen ADD COLUMN x15 int ", "kreaturen")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("ALTER TABLE kreaturen ADD COLUMN y15 int ", "kreaturen")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("ALTER TABLE kreaturen ADD COLUMN x16 int ", "kreaturen")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("ALTER TABLE kreaturen ADD COLUMN y16 int ", "kreaturen")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("ALTER TABLE kreaturen ADD COLUMN x17 int ", "kreaturen")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("ALTER TABLE kreaturen ADD COLUMN y17 int ", "kreaturen")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("ALTER TABLE kreaturen ADD COLUMN x18 int ", "kreaturen")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("ALTER TABLE kreaturen ADD COLUMN y18 int ", "kreaturen")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("ALTER TABLE kreaturen ADD COLUMN x19 int ", "kreaturen")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("ALTER TABLE kreaturen ADD COLUMN y19 int ", "kreaturen")
            Threading.Thread.Sleep(500)

            ' Kreaturen is the last table; after its twenty updates the version is raised.
            ExecuteNonQuery("UPDATE kreaturen SET x10 = 0", "kreaturen")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("UPDATE kreaturen SET y10 = 0", "kreaturen")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("UPDATE kreaturen SET x11 = 0", "kreaturen")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("UPDATE kreaturen SET y11 = 0", "kreaturen")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("UPDATE kreaturen SET x12 = 0", "kreaturen")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("UPDATE kreaturen SET y12 = 0", "kreaturen")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("UPDATE kreaturen SET x13 = 0", "kreaturen")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("UPDATE kreaturen SET y13 = 0", "kreaturen")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("UPDATE kreaturen SET x14 = 0", "kreaturen")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("UPDATE kreaturen SET y14 = 0", "kreaturen")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("UPDATE kreaturen SET x15 = 0", "kreaturen")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("UPDATE kreaturen SET y15 = 0", "kreaturen")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("UPDATE kreaturen SET x16 = 0", "kreaturen")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("UPDATE kreaturen SET y16 = 0", "kreaturen")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("UPDATE kreaturen SET x17 = 0", "kreaturen")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("UPDATE kreaturen SET y17 = 0", "kreaturen")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("UPDATE kreaturen SET x18 = 0", "kreaturen")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("UPDATE kreaturen SET y18 = 0", "kreaturen")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("UPDATE kreaturen SET x19 = 0", "kreaturen")
            Threading.Thread.Sleep(500)
            ExecuteNonQuery("UPDATE kreaturen SET y19 = 0", "kreaturen")
            Threading.Thread.Sleep(500)

            ' Reached only if no exception escaped any of the 160 statements above; an exception
            ' ends the method with the version still at 3.0.
            SetDBVersion("3.1")
            MsgBox("Upgrade der Datenbank auf Version 3.1 erfolgreich", MsgBoxStyle.OkOnly, "Du darfst nun weiterspielen")

        End If
    End Sub


#End Region
End Class
