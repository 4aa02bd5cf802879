' Holds the event handlers of one form: each reads tables through DBConnection, compares or
' rewrites them, and feeds the results into the map owned by the WELRIVIA_MAIN singleton. The
' strength check walks four unit tables, matches each current row to its previous-month row by
' number, and lists mismatches in m_checkgrid; clicking a grid row jumps the map to that unit's
' old position. The building handler applies construction and repair points to map items and their
' neighbours, advances settlement codes and saves each item into m_DS_Karte, while setBauwerktypen
' applies the same code chain directly to the Karte table. The magic-wall handlers rebuild the
' realm's own walls, list walls that touch unit positions, and mark other realms' walls on the
' map. Choosing a month in cboZug fills the turn-order list and then looks up the next realm, and
' those values can be written to Monatsinfos.log.
Imports System.IO
Public Class SL_Main
    ''' <summary>
    ''' One row of the Zugreihenfolge table: month, realm name (already resolved through
    ''' ReichsnamenHelper) and position within that month. Instances are the items of
    ''' cbAktuellesReich, and their ToString text doubles as the matching key in setNextReich.
    ''' </summary>
    Private Class Reihenfolge
        Public Property Monat As Integer
        Public Property Reich As String
        Public Property Reihenfolge As Integer
        ''' <summary>
        ''' The first parameter is stored as Monat; Reich and Reihenfolge need Me because the
        ''' parameters have the same names as the properties.
        ''' </summary>
        Public Sub New(zug As Integer, reich As String, reihenfolge As Integer)
            Monat = zug
            Me.Reich = reich
            Me.Reihenfolge = reihenfolge
        End Sub
        ''' <summary>
        ''' Formats as "Monat-Reihenfolge Reich". For example, Monat 12, Reihenfolge 3, Reich "A"
        ''' gives "12-3 A". setAktuellesReich writes this text into the combo box and setNextReich
        ''' compares rows against it, so changing the format changes both places at once.
        ''' </summary>
        Public Overrides Function ToString() As String
            Return Monat & "-" & Reihenfolge & " " & Reich
        End Function
    End Class


    ''' <summary>
    ''' Builds the enemy-reconnaissance data from the Feindaufklaerung table and can then copy the
    ''' map database and the reconnaissance file to the server share. The helper gets its dataset
    ''' first, getlist runs on it, and writeDat runs last.
    ''' </summary>
    Private Sub btn_erstelleFFListe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_erstelleFFListe.Click
        ' The helper object lives only for this click; nothing from it is kept on the form.
        Dim ff_helper As New feindaufklaerungsHelper
        ff_helper.feindaufklaerungsDS = DBConnection.getdata("Feindaufklaerung")
        ff_helper.getlist()
        ff_helper.writeDat()
        'die FF aufs Laufwerk kopieren
        Dim mRes As Microsoft.VisualBasic.MsgBoxResult
        ' The upload happens only on Yes. On No the method goes straight to the progress bar, so
        ' local files are written but the server is not touched.
        mRes = MsgBox("Feindaufklaerunge auf den Server laden ?", vbYesNo, "Hinweis")
        ' The Try covers only the two copies. Exceptions from getdata, getlist or writeDat above
        ' are not caught here.
        Try
            If mRes = vbYes Then
                ' The target is the UNC path "\\" + ServerIP +
                ' "\WELRIVIAData\Kartendaten\Erkenfarakarte.mdb". The final True overwrites an
                ' existing file instead of throwing.
                File.Copy(myConstants.Instance.Kartenpath, "\\" & myConstants.Instance.ServerIP & "\" & "WELRIVIAData\Kartendaten\Erkenfarakarte.mdb", True)
                ' The second copy starts only after this one-second pause. If the first copy
                ' throws, control jumps to the Catch and the reconnaissance file is not copied at
                ' all.
                Threading.Thread.Sleep(1000)
                ' Copies the reconnaissance file into the Feindaufklaerung folder of the same
                ' share, again overwriting.
                File.Copy(myConstants.Instance.Feindaufklaerungspath, "\\" & myConstants.Instance.ServerIP & "\" & "WELRIVIAData\Feindaufklaerung\Feindaufklaerung.dat", True)
            End If
        Catch ex As Exception
            ' The exception text is shown, and the method then still sets the progress bar below.
            MsgBox("Fehler beim Kopieren der Dateien: " & ex.Message, vbCritical, "Fehler")
        End Try

        ' Reaches 100 whether the user declined, the copy succeeded, or the copy failed.
        m_progressFreundFeind.Value = 100
    End Sub

    ''' <summary>
    ''' Compares, for Krieger, Reiter, Schiffe and Kreaturen in turn, each current-month unit's
    ''' starting values with the final values that unit had in the previous month. Every mismatch
    ''' appends one row to m_checkgrid. The grid is never cleared here, so a second click appends
    ''' the same rows again.
    ''' </summary>
    Private Sub btn_checkStaerkenvormonat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_checkStaerkenvormonat.Click
        'Krieger
        Using monatsstaerke As Databoss = DBConnection.getdata("Krieger")

            'erst die Krieger
            Using vormonatsstaerke As Databoss = DBConnection.getdataVormonat("Krieger")

                ' Nested scan: every current row is compared against the previous-month rows until
                ' a number matches. The cost grows with the product of both row counts.
                For Each aktkrieger As DataRow In monatsstaerke.Table.Rows
                    ' Only units whose hf_alt is above zero are checked; rows with zero or a
                    ' negative value are skipped entirely. CInt on a DBNull value throws
                    ' InvalidCastException, which is not caught, so one empty cell ends the whole
                    ' check.
                    If CInt(aktkrieger.Item("hf_alt")) > 0 Then
                        'mal checken ob im vormonat der die daten normal hat
                        For Each vormonatskrieger As DataRow In vormonatsstaerke.Table.Rows
                            ' Units are paired by the nummer column alone. A current unit with no
                            ' previous-month row with the same number is never reported.
                            If CInt(vormonatskrieger.Item("nummer")) = CInt(aktkrieger.Item("nummer")) Then
                                ' Column pairs compared: staerke_alt/staerke, HF_alt/hf,
                                ' LKP_alt/LKP, SKP_alt/SKP, Pferde_alt/Pferde, GF_von/GF_nach,
                                ' KF_von/KF_nach. VB's And does not short-circuit, so all seven
                                ' comparisons are evaluated every time. For example, staerke_alt
                                ' 120 against a previous staerke of 100 makes the inner test
                                ' False, Not turns it True, and a row is added.
                                If Not (CInt(aktkrieger.Item("staerke_alt")) = CInt(vormonatskrieger.Item("staerke")) And CInt(aktkrieger.Item("HF_alt")) = CInt(vormonatskrieger.Item("hf")) And _
                                            CInt(aktkrieger.Item("LKP_alt")) = CInt(vormonatskrieger.Item("LKP")) And CInt(aktkrieger.Item("SKP_alt")) = CInt(vormonatskrieger.Item("SKP")) And _
                                            CInt(aktkrieger.Item("Pferde_alt")) = CInt(vormonatskrieger.Item("Pferde")) And CInt(aktkrieger.Item("GF_von")) = CInt(vormonatskrieger.Item("GF_nach")) And _
                                            CInt(aktkrieger.Item("KF_von")) = CInt(vormonatskrieger.Item("KF_nach"))) Then
                                    ' An empty row is added first; the cells are then addressed
                                    ' through the last index, Rows.Count - 1, which is the row
                                    ' just added.
                                    Dim gwert As New DataGridViewRow()
                                    m_checkgrid.Rows.Add(gwert)
                                    m_checkgrid.Rows.Item(m_checkgrid.Rows.Count - 1).Cells("GC_Nummer").Value = aktkrieger.Item("nummer")
                                    m_checkgrid.Rows.Item(m_checkgrid.Rows.Count - 1).Cells("GC_staerke").Value = aktkrieger.Item("staerke_alt")
                                    m_checkgrid.Rows.Item(m_checkgrid.Rows.Count - 1).Cells("GC_staerke_alt").Value = vormonatskrieger.Item("staerke")
                                    m_checkgrid.Rows.Item(m_checkgrid.Rows.Count - 1).Cells("GC_HF").Value = aktkrieger.Item("hf_alt")
                                    m_checkgrid.Rows.Item(m_checkgrid.Rows.Count - 1).Cells("GC_hf_alt").Value = vormonatskrieger.Item("hf")
                                    m_checkgrid.Rows.Item(m_checkgrid.Rows.Count - 1).Cells("GC_LK").Value = aktkrieger.Item("LKP_alt")
                                    m_checkgrid.Rows.Item(m_checkgrid.Rows.Count - 1).Cells("GC_LK_alt").Value = vormonatskrieger.Item("LKP")
                                    m_checkgrid.Rows.Item(m_checkgrid.Rows.Count - 1).Cells("GC_SK").Value = aktkrieger.Item("SKP_alt")
                                    m_checkgrid.Rows.Item(m_checkgrid.Rows.Count - 1).Cells("GC_SK_alt").Value = vormonatskrieger.Item("SKP")
                                    m_checkgrid.Rows.Item(m_checkgrid.Rows.Count - 1).Cells("GC_pferde").Value = aktkrieger.Item("Pferde_alt")
                                    m_checkgrid.Rows.Item(m_checkgrid.Rows.Count - 1).Cells("GC_Pferde_alt").Value = vormonatskrieger.Item("pferde")
                                    ' GC_GF and GC_KF show where the unit started this month;
                                    ' GC_GF_alt and GC_KF_alt hold where it ended last month, and
                                    ' m_checkgrid_CellContentClick jumps to those.
                                    m_checkgrid.Rows.Item(m_checkgrid.Rows.Count - 1).Cells("GC_GF").Value = aktkrieger.Item("GF_von")
                                    m_checkgrid.Rows.Item(m_checkgrid.Rows.Count - 1).Cells("GC_GF_alt").Value = vormonatskrieger.Item("GF_nach")
                                    m_checkgrid.Rows.Item(m_checkgrid.Rows.Count - 1).Cells("GC_KF").Value = aktkrieger.Item("KF_von")
                                    m_checkgrid.Rows.Item(m_checkgrid.Rows.Count - 1).Cells("GC_KF_alt").Value = vormonatskrieger.Item("KF_nach")
                                End If
                                ' Leaves the inner loop at the first previous-month row with the
                                ' same number; later rows with a duplicate number are never
                                ' examined.
                                Exit For
                            End If

                        Next
                    End If

                Next


            End Using
        End Using

        'jetzt Reiter
        Using monatsstaerke As Databoss = DBConnection.getdata("Reiter")

            ' Same comparison for the Reiter table, with the same column names. Its rows go into
            ' the same grid, with nothing marking which table they came from.
            Using vormonatsstaerke As Databoss = DBConnection.getdataVormonat("Reiter")


                For Each aktkrieger As DataRow In monatsstaerke.Table.Rows
                    If CInt(aktkrieger.Item("hf_alt")) > 0 Then
                        'mal checken ob im vormonat der die daten normal hat
                        For Each vormonatskrieger As DataRow In vormonatsstaerke.Table.Rows
                            If CInt(vormonatskrieger.Item("nummer")) = CInt(aktkrieger.Item("nummer")) Then
                                If Not (CInt(aktkrieger.Item("staerke_alt")) = CInt(vormonatskrieger.Item("staerke")) And CInt(aktkrieger.Item("HF_alt")) = CInt(vormonatskrieger.Item("hf")) And _
                                            CInt(aktkrieger.Item("LKP_alt")) = CInt(vormonatskrieger.Item("LKP")) And CInt(aktkrieger.Item("SKP_alt")) = CInt(vormonatskrieger.Item("SKP")) And _
                                            CInt(aktkrieger.Item("Pferde_alt")) = CInt(vormonatskrieger.Item("Pferde")) And CInt(aktkrieger.Item("GF_von")) = CInt(vormonatskrieger.Item("GF_nach")) And _
                                            CInt(aktkrieger.Item("KF_von")) = CInt(vormonatskrieger.Item("KF_nach"))) Then
                                    Dim gwert As New DataGridViewRow()
                                    m_checkgrid.Rows.Add(gwert)
                                    ' Krieger and Reiter rows store the raw cell objects, while
                                    ' the Schiffe and Kreaturen blocks below convert each value
                                    ' with CInt first.
                                    m_checkgrid.Rows.Item(m_checkgrid.Rows.Count - 1).Cells("GC_Nummer").Value = aktkrieger.Item("nummer")
                                    m_checkgrid.Rows.Item(m_checkgrid.Rows.Count - 1).Cells("GC_staerke").Value = aktkrieger.Item("staerke_alt")
                                    m_checkgrid.Rows.Item(m_checkgrid.Rows.Count - 1).Cells("GC_staerke_alt").Value = vormonatskrieger.Item("staerke")
                                    m_checkgrid.Rows.Item(m_checkgrid.Rows.Count - 1).Cells("GC_HF").Value = aktkrieger.Item("hf_alt")
                                    m_checkgrid.Rows.Item(m_checkgrid.Rows.Count - 1).Cells("GC_hf_alt").Value = vormonatskrieger.Item("hf")
                                    m_checkgrid.Rows.Item(m_checkgrid.Rows.Count - 1).Cells("GC_LK").Value = aktkrieger.Item("LKP_alt")
                                    m_checkgrid.Rows.Item(m_checkgrid.Rows.Count - 1).Cells("GC_LK_alt").Value = vormonatskrieger.Item("LKP")
                                    m_checkgrid.Rows.Item(m_checkgrid.Rows.Count - 1).Cells("GC_SK").Value = aktkrieger.Item("SKP_alt")
                                    m_checkgrid.Rows.Item(m_checkgrid.Rows.Count - 1).Cells("GC_SK_alt").Value = vormonatskrieger.Item("SKP")
                                    m_checkgrid.Rows.Item(m_checkgrid.Rows.Count - 1).Cells("GC_pferde").Value = aktkrieger.Item("Pferde_alt")
                                    m_checkgrid.Rows.Item(m_checkgrid.Rows.Count - 1).Cells("GC_Pferde_alt").Value = vormonatskrieger.Item("pferde")
                                    m_checkgrid.Rows.Item(m_checkgrid.Rows.Count - 1).Cells("GC_GF").Value = aktkrieger.Item("GF_von")
                                    m_checkgrid.Rows.Item(m_checkgrid.Rows.Count - 1).Cells("GC_GF_alt").Value = vormonatskrieger.Item("GF_nach")
                                    m_checkgrid.Rows.Item(m_checkgrid.Rows.Count - 1).Cells("GC_KF").Value = aktkrieger.Item("KF_von")
                                    m_checkgrid.Rows.Item(m_checkgrid.Rows.Count - 1).Cells("GC_KF_alt").Value = vormonatskrieger.Item("KF_nach")
                                End If
                                Exit For
                            End If

                        Next
                    End If

                Next
            End Using
        End Using

        'jetzt die Schiffe
        Using monatsstaerke As Databoss = DBConnection.getdata("Schiffe")

            ' Same comparison for the Schiffe table. The cells receive Integer values because
            ' every value passes through CInt.
            Using vormonatsstaerke As Databoss = DBConnection.getdataVormonat("Schiffe")


                For Each aktkrieger As DataRow In monatsstaerke.Table.Rows
                    If CInt(aktkrieger.Item("hf_alt")) > 0 Then
                        'mal checken ob im vormonat der die daten normal hat
                        For Each vormonatskrieger As DataRow In vormonatsstaerke.Table.Rows
                            If CInt(vormonatskrieger.Item("nummer")) = CInt(aktkrieger.Item("nummer")) Then
                                If Not (CInt(aktkrieger.Item("staerke_alt")) = CInt(vormonatskrieger.Item("staerke")) And CInt(aktkrieger.Item("HF_alt")) = CInt(vormonatskrieger.Item("hf")) And _
                                            CInt(aktkrieger.Item("LKP_alt")) = CInt(vormonatskrieger.Item("LKP")) And CInt(aktkrieger.Item("SKP_alt")) = CInt(vormonatskrieger.Item("SKP")) And _
                                            CInt(aktkrieger.Item("Pferde_alt")) = CInt(vormonatskrieger.Item("Pferde")) And CInt(aktkrieger.Item("GF_von")) = CInt(vormonatskrieger.Item("GF_nach")) And _
                                            CInt(aktkrieger.Item("KF_von")) = CInt(vormonatskrieger.Item("KF_nach"))) Then
                                    Dim gwert As New DataGridViewRow()
                                    m_checkgrid.Rows.Add(gwert)
                                    ' The CInt here throws on DBNull just as the comparison above
                                    ' does, but it is only reached for rows that already passed
                                    ' that comparison.
                                    m_checkgrid.Rows.Item(m_checkgrid.Rows.Count - 1).Cells("GC_Nummer").Value = CInt(aktkrieger.Item("nummer"))
                                    m_checkgrid.Rows.Item(m_checkgrid.Rows.Count - 1).Cells("GC_staerke").Value = CInt(aktkrieger.Item("staerke_alt"))
                                    m_checkgrid.Rows.Item(m_checkgrid.Rows.Count - 1).Cells("GC_staerke_alt").Value = CInt(vormonatskrieger.Item("staerke"))
                                    m_checkgrid.Rows.Item(m_checkgrid.Rows.Count - 1).Cells("GC_HF").Value = CInt(aktkrieger.Item("hf_alt"))
                                    m_checkgrid.Rows.Item(m_checkgrid.Rows.Count - 1).Cells("GC_hf_alt").Value = CInt(vormonatskrieger.Item("hf"))
                                    m_checkgrid.Rows.Item(m_checkgrid.Rows.Count - 1).Cells("GC_LK").Value = CInt(aktkrieger.Item("LKP_alt"))
                                    m_checkgrid.Rows.Item(m_checkgrid.Rows.Count - 1).Cells("GC_LK_alt").Value = CInt(vormonatskrieger.Item("LKP"))
                                    m_checkgrid.Rows.Item(m_checkgrid.Rows.Count - 1).Cells("GC_SK").Value = CInt(aktkrieger.Item("SKP_alt"))
                                    m_checkgrid.Rows.Item(m_checkgrid.Rows.Count - 1).Cells("GC_SK_alt").Value = CInt(vormonatskrieger.Item("SKP"))
                                    m_checkgrid.Rows.Item(m_checkgrid.Rows.Count - 1).Cells("GC_pferde").Value = CInt(aktkrieger.Item("Pferde_alt"))
                                    m_checkgrid.Rows.Item(m_checkgrid.Rows.Count - 1).Cells("GC_Pferde_alt").Value = CInt(vormonatskrieger.Item("pferde"))
                                    m_checkgrid.Rows.Item(m_checkgrid.Rows.Count - 1).Cells("GC_GF").Value = CInt(aktkrieger.Item("GF_von"))
                                    m_checkgrid.Rows.Item(m_checkgrid.Rows.Count - 1).Cells("GC_GF_alt").Value = CInt(vormonatskrieger.Item("GF_nach"))
                                    m_checkgrid.Rows.Item(m_checkgrid.Rows.Count - 1).Cells("GC_KF").Value = CInt(aktkrieger.Item("KF_von"))
                                    m_checkgrid.Rows.Item(m_checkgrid.Rows.Count - 1).Cells("GC_KF_alt").Value = CInt(vormonatskrieger.Item("KF_nach"))
                                End If
                                Exit For
                            End If

                        Next
                    End If

                Next
            End Using
        End Using

        'jetzt die Kreaturen
        Using monatsstaerke As Databoss = DBConnection.getdata("Kreaturen")

            ' Same comparison for the Kreaturen table, the last of the four.
            Using vormonatsstaerke As Databoss = DBConnection.getdataVormonat("Kreaturen")


                For Each aktkrieger As DataRow In monatsstaerke.Table.Rows
                    If CInt(aktkrieger.Item("hf_alt")) > 0 Then
                        'mal checken ob im vormonat der die daten normal hat
                        For Each vormonatskrieger As DataRow In vormonatsstaerke.Table.Rows
                            If CInt(vormonatskrieger.Item("nummer")) = CInt(aktkrieger.Item("nummer")) Then
                                'kriegerstärke_alt,HF_alt,LKP_alt,SKP_alt
                                '         Pferde_alt,GF_von,KF_von
                                If Not (CInt(aktkrieger.Item("staerke_alt")) = CInt(vormonatskrieger.Item("staerke")) And CInt(aktkrieger.Item("HF_alt")) = CInt(vormonatskrieger.Item("hf")) And _
                                            CInt(aktkrieger.Item("LKP_alt")) = CInt(vormonatskrieger.Item("LKP")) And CInt(aktkrieger.Item("SKP_alt")) = CInt(vormonatskrieger.Item("SKP")) And _
                                            CInt(aktkrieger.Item("Pferde_alt")) = CInt(vormonatskrieger.Item("Pferde")) And CInt(aktkrieger.Item("GF_von")) = CInt(vormonatskrieger.Item("GF_nach")) And _
                                            CInt(aktkrieger.Item("KF_von")) = CInt(vormonatskrieger.Item("KF_nach"))) Then
                                    Dim gwert As New DataGridViewRow()
                                    m_checkgrid.Rows.Add(gwert)
                                    m_checkgrid.Rows.Item(m_checkgrid.Rows.Count - 1).Cells("GC_Nummer").Value = CInt(aktkrieger.Item("nummer"))
                                    m_checkgrid.Rows.Item(m_checkgrid.Rows.Count - 1).Cells("GC_staerke").Value = CInt(aktkrieger.Item("staerke_alt"))
                                    m_checkgrid.Rows.Item(m_checkgrid.Rows.Count - 1).Cells("GC_staerke_alt").Value = CInt(vormonatskrieger.Item("staerke"))
                                    m_checkgrid.Rows.Item(m_checkgrid.Rows.Count - 1).Cells("GC_HF").Value = CInt(aktkrieger.Item("hf_alt"))
                                    m_checkgrid.Rows.Item(m_checkgrid.Rows.Count - 1).Cells("GC_hf_alt").Value = CInt(vormonatskrieger.Item("hf"))
                                    m_checkgrid.Rows.Item(m_checkgrid.Rows.Count - 1).Cells("GC_LK").Value = CInt(aktkrieger.Item("LKP_alt"))
                                    m_checkgrid.Rows.Item(m_checkgrid.Rows.Count - 1).Cells("GC_LK_alt").Value = CInt(vormonatskrieger.Item("LKP"))
                                    m_checkgrid.Rows.Item(m_checkgrid.Rows.Count - 1).Cells("GC_SK").Value = CInt(aktkrieger.Item("SKP_alt"))
                                    m_checkgrid.Rows.Item(m_checkgrid.Rows.Count - 1).Cells("GC_SK_alt").Value = CInt(vormonatskrieger.Item("SKP"))
                                    m_checkgrid.Rows.Item(m_checkgrid.Rows.Count - 1).Cells("GC_pferde").Value = CInt(aktkrieger.Item("Pferde_alt"))
                                    m_checkgrid.Rows.Item(m_checkgrid.Rows.Count - 1).Cells("GC_Pferde_alt").Value = CInt(vormonatskrieger.Item("pferde"))
                                    m_checkgrid.Rows.Item(m_checkgrid.Rows.Count - 1).Cells("GC_GF").Value = CInt(aktkrieger.Item("GF_von"))
                                    m_checkgrid.Rows.Item(m_checkgrid.Rows.Count - 1).Cells("GC_GF_alt").Value = CInt(vormonatskrieger.Item("GF_nach"))
                                    m_checkgrid.Rows.Item(m_checkgrid.Rows.Count - 1).Cells("GC_KF").Value = CInt(aktkrieger.Item("KF_von"))
                                    m_checkgrid.Rows.Item(m_checkgrid.Rows.Count - 1).Cells("GC_KF_alt").Value = CInt(vormonatskrieger.Item("KF_nach"))
                                End If
                                Exit For
                            End If

                        Next
                    End If

                Next
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Jumps the main map to the previous-month position of the selected grid row. It reads
    ''' SelectedRows rather than e.RowIndex, so nothing happens if the click did not select a row.
    ''' </summary>
    Private Sub m_checkgrid_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles m_checkgrid.CellContentClick
        'anspringen
        If m_checkgrid.SelectedRows.Count > 0 Then
            Dim X, Y As Integer
            ' GetXY turns the GF/KF pair from the *_alt cells into map coordinates and returns
            ' them through X and Y. Empty cells make CInt throw.
            GFKFHelper.GetXY(CInt(m_checkgrid.SelectedRows(0).Cells("GC_GF_alt").Value), CInt(m_checkgrid.SelectedRows(0).Cells("GC_KF_alt").Value), X, Y)
            ' jumpTo is reached only through the singleton, so the main window must already exist
            ' when this grid is clicked.
            WELRIVIA_MAIN.GetInstance.jumpTo(X, Y)

        End If
    End Sub

    ''' <summary>
    ''' Transfers the built and repaired structures from ruestung_bauwerke onto the map and then
    ''' processes ruestung_ruestorte. Each map item is changed in place on the object returned by
    ''' m_mapHelper and then written to m_DS_Karte with saveIteminDS.
    ''' </summary>
    Private Sub btn_setBauwerke_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_setBauwerke.Click
        Dim s_rbh As New ruestung_bauwerkHelper
        Dim rbi As New ruestungsbauwerkitem

        Dim mRes As Microsoft.VisualBasic.MsgBoxResult

        mRes = Nothing

        ' The table is loaded and listed before the question is asked, so a No still reads the
        ' data but changes nothing.
        s_rbh.ruestung_bauwerkDS = DBConnection.getdata("ruestung_bauwerke")
        s_rbh.getlist()

        mRes = MsgBox("Gerüstete Bauwerke in Karte übernehmen ?", vbYesNo, "Das Wasser schimpft")

        ' No leaves before any map item is touched; any other answer continues.
        If mRes = vbNo Then Exit Sub

        ''übernehmen der gerüsteten Bauwerke
        'für jeden Eintrag (in sRBH einlesen)
        Dim X As Integer
        Dim Y As Integer
        ' rbi is reused as the loop variable, so the instance created at its declaration is
        ' replaced on the first pass.
        For Each rbi In s_rbh.list
            ' The new Mapitem is replaced a few lines down by the item from the map helper; only
            ' that returned item is edited and saved.
            Dim itm As Mapitem = New Mapitem
            ' Reset to Nothing on every pass, so only kinds that look up a neighbour cause the
            ' neighbour save at the end of the loop.
            Dim itm2 As Mapitem = Nothing

            ' Converts the entry's gf/kf pair into the map's X/Y indices; both come back through
            ' the ByRef arguments.
            GFKFHelper.GetXY(rbi.gf, rbi.kf, X, Y)
            ' nx and ny start as copies of X and Y. GetField receives them and the neighbour is
            ' then read at nx, ny, so GetField moves them to the adjacent field while X and Y keep
            ' the original.
            Dim nx As Integer = X
            Dim ny As Integer = Y
            itm = WELRIVIA_MAIN.GetInstance.m_mapHelper(X, Y)
            ' A positive BP_neu counts as new construction and sets fixed point values. Everything
            ' else, including zero or negative BP_neu, falls to the Else branch, which adds BP_rep
            ' to the existing values.
            If rbi.BP_neu > 0 Then

                'nachsehen ob KAI oder Brücke oder Mauer oder Straße , bei allen das bauwerk auf wall, bzw. brücke setzen
                '60 Bp oder 100 BP
                Select Case rbi.art
                    ' A new Dorf sets code 8 and overwrites Baupunkte with 250, discarding any
                    ' earlier points on that field.
                    Case "Dorf"
                        itm.Ruestort = 8
                        itm.Bauwerknamen = "Dorf"
                        itm.Baupunkte = 250
                    ' A bridge is stored on both fields. This field gets 60 on its NO side, and
                    ' the neighbour in that direction gets 60 on the opposite side, SW. The pairs
                    ' NO/SW, NW/SO and W/O recur in every two-sided case below.
                    Case "Bruecke_NO"
                        itm.Bruecke("NO") = 60
                        '2. Brücke hinsetzen
                        WELRIVIA_MAIN.GetInstance.Bewegung.GetField("NO", nx, ny)
                        itm2 = WELRIVIA_MAIN.GetInstance.m_mapHelper(nx, ny)
                        itm2.Bruecke("SW") = 60
                    Case "Bruecke_NW"
                        itm.Bruecke("NW") = 60
                        '2. Brücke hinsetzen
                        WELRIVIA_MAIN.GetInstance.Bewegung.GetField("NW", nx, ny)
                        itm2 = WELRIVIA_MAIN.GetInstance.m_mapHelper(nx, ny)
                        itm2.Bruecke("SO") = 60
                    Case "Bruecke_W"
                        itm.Bruecke("W") = 60
                        '2. Brücke hinsetzen
                        WELRIVIA_MAIN.GetInstance.Bewegung.GetField("W", nx, ny)
                        itm2 = WELRIVIA_MAIN.GetInstance.m_mapHelper(nx, ny)
                        itm2.Bruecke("O") = 60
                    Case "Bruecke_SW"
                        itm.Bruecke("SW") = 60
                        '2. Brücke hinsetzen
                        WELRIVIA_MAIN.GetInstance.Bewegung.GetField("SW", nx, ny)
                        itm2 = WELRIVIA_MAIN.GetInstance.m_mapHelper(nx, ny)
                        itm2.Bruecke("NO") = 60
                    Case "Bruecke_SO"
                        itm.Bruecke("SO") = 60
                        '2. Brücke hinsetzen
                        WELRIVIA_MAIN.GetInstance.Bewegung.GetField("SO", nx, ny)
                        itm2 = WELRIVIA_MAIN.GetInstance.m_mapHelper(nx, ny)
                        itm2.Bruecke("NW") = 60
                    Case "Bruecke_O"
                        itm.Bruecke("O") = 60
                        '2. Brücke hinsetzen
                        WELRIVIA_MAIN.GetInstance.Bewegung.GetField("O", nx, ny)
                        itm2 = WELRIVIA_MAIN.GetInstance.m_mapHelper(nx, ny)
                        itm2.Bruecke("W") = 60
                    ' Roads use the Mapitem default indexer, itm("NO"), instead of Bruecke, but
                    ' they are mirrored onto the neighbour the same way.
                    Case "Strasse_NO"
                        itm("NO") = 60
                        '2. Brücke hinsetzen
                        WELRIVIA_MAIN.GetInstance.Bewegung.GetField("NO", nx, ny)
                        itm2 = WELRIVIA_MAIN.GetInstance.m_mapHelper(nx, ny)
                        itm2("SW") = 60
                    Case "Strasse_NW"
                        itm("NW") = 60
                        '2. Brücke hinsetzen
                        WELRIVIA_MAIN.GetInstance.Bewegung.GetField("NW", nx, ny)
                        itm2 = WELRIVIA_MAIN.GetInstance.m_mapHelper(nx, ny)
                        itm2("SO") = 60
                    Case "Strasse_W"
                        itm("W") = 60
                        '2. Brücke hinsetzen
                        WELRIVIA_MAIN.GetInstance.Bewegung.GetField("W", nx, ny)
                        itm2 = WELRIVIA_MAIN.GetInstance.m_mapHelper(nx, ny)
                        itm2("O") = 60
                    Case "Strasse_SW"
                        itm("SW") = 60
                        '2. Brücke hinsetzen
                        WELRIVIA_MAIN.GetInstance.Bewegung.GetField("SW", nx, ny)
                        itm2 = WELRIVIA_MAIN.GetInstance.m_mapHelper(nx, ny)
                        itm2("NO") = 60
                    Case "Strasse_SO"
                        itm("SO") = 60
                        '2. Brücke hinsetzen
                        WELRIVIA_MAIN.GetInstance.Bewegung.GetField("SO", nx, ny)
                        itm2 = WELRIVIA_MAIN.GetInstance.m_mapHelper(nx, ny)
                        itm2("NW") = 60
                    Case "Strasse_O"
                        itm("O") = 60
                        '2. Brücke hinsetzen
                        WELRIVIA_MAIN.GetInstance.Bewegung.GetField("O", nx, ny)
                        itm2 = WELRIVIA_MAIN.GetInstance.m_mapHelper(nx, ny)
                        itm2("W") = 60
                    ' Kai values are set only on this field in the new-build branch; the neighbour
                    ' stays untouched and itm2 stays Nothing.
                    Case "Kai_NO"
                        itm.Kai("NO") = 60
                    Case "Kai_NW"
                        itm.Kai("NW") = 60
                    Case "Kai_W"
                        itm.Kai("W") = 60
                    Case "Kai_SW"
                        itm.Kai("SW") = 60
                    Case "Kai_SO"
                        itm.Kai("SO") = 60
                    Case "Kai_O"
                        itm.Kai("O") = 60
                    ' New walls get 100 points instead of 60, again only on this field's side.
                    Case "Wall_NO"
                        itm.Wall("NO") = 100
                    Case "Wall_NW"
                        itm.Wall("NW") = 100
                    Case "Wall_W"
                        itm.Wall("W") = 100
                    Case "Wall_SW"
                        itm.Wall("SW") = 100
                    Case "Wall_SO"
                        itm.Wall("SO") = 100
                    Case "Wall_O"
                        itm.Wall("O") = 100
                End Select
            Else
                'nachsehen ob KAI oder Brücke oder Mauer oder Straße , bei allen das bauwerk auf wall, bzw. brücke setzen
                '60 Bp oder 100 BP
                Select Case rbi.art
                    ' A repaired Dorf is set to code 8 again, and BP_rep is added to Baupunkte
                    ' instead of replacing them.
                    Case "Dorf"
                        itm.Ruestort = 8
                        itm.Bauwerknamen = "Dorf"
                        itm.Baupunkte += rbi.BP_rep
                    ' Repair points go onto both sides of the bridge. For example, BP_rep 15 on
                    ' Bruecke_NO raises this field's NO value and the neighbour's SW value by 15
                    ' each.
                    Case "Bruecke_NO"
                        itm.Bruecke("NO") += rbi.BP_rep
                        '2. Brücke hinsetzen
                        WELRIVIA_MAIN.GetInstance.Bewegung.GetField("NO", nx, ny)
                        itm2 = WELRIVIA_MAIN.GetInstance.m_mapHelper(nx, ny)
                        itm2.Bruecke("SW") += rbi.BP_rep
                    Case "Bruecke_NW"
                        itm.Bruecke("NW") += rbi.BP_rep
                        '2. Brücke hinsetzen
                        WELRIVIA_MAIN.GetInstance.Bewegung.GetField("NW", nx, ny)
                        itm2 = WELRIVIA_MAIN.GetInstance.m_mapHelper(nx, ny)
                        itm2.Bruecke("SO") += rbi.BP_rep
                    Case "Bruecke_W"
                        itm.Bruecke("W") += rbi.BP_rep
                        '2. Brücke hinsetzen
                        WELRIVIA_MAIN.GetInstance.Bewegung.GetField("W", nx, ny)
                        itm2 = WELRIVIA_MAIN.GetInstance.m_mapHelper(nx, ny)
                        itm2.Bruecke("O") += rbi.BP_rep
                    Case "Bruecke_SW"
                        itm.Bruecke("SW") += rbi.BP_rep
                        '2. Brücke hinsetzen
                        WELRIVIA_MAIN.GetInstance.Bewegung.GetField("SW", nx, ny)
                        itm2 = WELRIVIA_MAIN.GetInstance.m_mapHelper(nx, ny)
                        itm2.Bruecke("NO") += rbi.BP_rep
                    Case "Bruecke_SO"
                        itm.Bruecke("SO") += rbi.BP_rep
                        '2. Brücke hinsetzen
                        WELRIVIA_MAIN.GetInstance.Bewegung.GetField("SO", nx, ny)
                        itm2 = WELRIVIA_MAIN.GetInstance.m_mapHelper(nx, ny)
                        itm2.Bruecke("NW") += rbi.BP_rep
                    Case "Bruecke_O"
                        itm.Bruecke("O") += rbi.BP_rep
                        '2. Brücke hinsetzen
                        WELRIVIA_MAIN.GetInstance.Bewegung.GetField("O", nx, ny)
                        itm2 = WELRIVIA_MAIN.GetInstance.m_mapHelper(nx, ny)
                        itm2.Bruecke("W") += rbi.BP_rep
                    Case "Strasse_NO"
                        itm("NO") += rbi.BP_rep
                        '2. Brücke hinsetzen
                        WELRIVIA_MAIN.GetInstance.Bewegung.GetField("NO", nx, ny)
                        itm2 = WELRIVIA_MAIN.GetInstance.m_mapHelper(nx, ny)
                        itm2("SW") += rbi.BP_rep
                    Case "Strasse_NW"
                        itm("NW") += rbi.BP_rep
                        '2. Brücke hinsetzen
                        WELRIVIA_MAIN.GetInstance.Bewegung.GetField("NW", nx, ny)
                        itm2 = WELRIVIA_MAIN.GetInstance.m_mapHelper(nx, ny)
                        itm2("SO") += rbi.BP_rep
                    Case "Strasse_W"
                        itm("W") += rbi.BP_rep
                        '2. Brücke hinsetzen
                        WELRIVIA_MAIN.GetInstance.Bewegung.GetField("W", nx, ny)
                        itm2 = WELRIVIA_MAIN.GetInstance.m_mapHelper(nx, ny)
                        itm2("O") += rbi.BP_rep
                    Case "Strasse_SW"
                        itm("SW") += rbi.BP_rep
                        '2. Brücke hinsetzen
                        WELRIVIA_MAIN.GetInstance.Bewegung.GetField("SW", nx, ny)
                        itm2 = WELRIVIA_MAIN.GetInstance.m_mapHelper(nx, ny)
                        itm2("NO") += rbi.BP_rep
                    Case "Strasse_SO"
                        itm("SO") += rbi.BP_rep
                        '2. Brücke hinsetzen
                        WELRIVIA_MAIN.GetInstance.Bewegung.GetField("SO", nx, ny)
                        itm2 = WELRIVIA_MAIN.GetInstance.m_mapHelper(nx, ny)
                        itm2("NW") += rbi.BP_rep
                    Case "Strasse_O"
                        itm("O") += rbi.BP_rep
                        '2. Brücke hinsetzen
                        WELRIVIA_MAIN.GetInstance.Bewegung.GetField("O", nx, ny)
                        itm2 = WELRIVIA_MAIN.GetInstance.m_mapHelper(nx, ny)
                        itm2("W") += rbi.BP_rep
                    ' In the repair branch Kai entries are also mirrored onto the neighbour's
                    ' opposite side, which the new-build branch does not do.
                    Case "Kai_NO"
                        itm.Kai("NO") += rbi.BP_rep

                        '2. Brücke hinsetzen
                        WELRIVIA_MAIN.GetInstance.Bewegung.GetField("NO", nx, ny)
                        itm2 = WELRIVIA_MAIN.GetInstance.m_mapHelper(nx, ny)
                        itm2.Kai("SW") += rbi.BP_rep
                    Case "Kai_NW"
                        itm.Kai("NW") += rbi.BP_rep

                        '2. Brücke hinsetzen
                        WELRIVIA_MAIN.GetInstance.Bewegung.GetField("NW", nx, ny)
                        itm2 = WELRIVIA_MAIN.GetInstance.m_mapHelper(nx, ny)
                        itm2.Kai("SO") += rbi.BP_rep
                    Case "Kai_W"
                        itm.Kai("W") += rbi.BP_rep

                        '2. Brücke hinsetzen
                        WELRIVIA_MAIN.GetInstance.Bewegung.GetField("W", nx, ny)
                        itm2 = WELRIVIA_MAIN.GetInstance.m_mapHelper(nx, ny)
                        itm2.Kai("O") += rbi.BP_rep
                    Case "Kai_SW"
                        itm.Kai("SW") += rbi.BP_rep

                        '2. Brücke hinsetzen
                        WELRIVIA_MAIN.GetInstance.Bewegung.GetField("SW", nx, ny)
                        itm2 = WELRIVIA_MAIN.GetInstance.m_mapHelper(nx, ny)
                        itm2.Kai("NO") += rbi.BP_rep
                    Case "Kai_SO"
                        itm.Kai("SO") += rbi.BP_rep

                        '2. Brücke hinsetzen
                        WELRIVIA_MAIN.GetInstance.Bewegung.GetField("SO", nx, ny)
                        itm2 = WELRIVIA_MAIN.GetInstance.m_mapHelper(nx, ny)
                        itm2.Kai("NW") += rbi.BP_rep
                    Case "Kai_O"
                        itm.Kai("O") += rbi.BP_rep

                        '2. Brücke hinsetzen
                        WELRIVIA_MAIN.GetInstance.Bewegung.GetField("O", nx, ny)
                        itm2 = WELRIVIA_MAIN.GetInstance.m_mapHelper(nx, ny)
                        itm2.Kai("W") += rbi.BP_rep
                    ' Wall repairs likewise add BP_rep to both this field and the opposite side of
                    ' the neighbour.
                    Case "Wall_NO"
                        itm.Wall("NO") += rbi.BP_rep

                        '2. Brücke hinsetzen
                        WELRIVIA_MAIN.GetInstance.Bewegung.GetField("NO", nx, ny)
                        itm2 = WELRIVIA_MAIN.GetInstance.m_mapHelper(nx, ny)
                        itm2.Wall("SW") += rbi.BP_rep
                    Case "Wall_NW"
                        itm.Wall("NW") += rbi.BP_rep

                        '2. Brücke hinsetzen
                        WELRIVIA_MAIN.GetInstance.Bewegung.GetField("NW", nx, ny)
                        itm2 = WELRIVIA_MAIN.GetInstance.m_mapHelper(nx, ny)
                        itm2.Wall("SO") += rbi.BP_rep
                    Case "Wall_W"
                        itm.Wall("W") += rbi.BP_rep

                        '2. Brücke hinsetzen
                        WELRIVIA_MAIN.GetInstance.Bewegung.GetField("W", nx, ny)
                        itm2 = WELRIVIA_MAIN.GetInstance.m_mapHelper(nx, ny)
                        itm2.Wall("O") += rbi.BP_rep
                    Case "Wall_SW"
                        itm.Wall("SW") += rbi.BP_rep

                        '2. Brücke hinsetzen
                        WELRIVIA_MAIN.GetInstance.Bewegung.GetField("SW", nx, ny)
                        itm2 = WELRIVIA_MAIN.GetInstance.m_mapHelper(nx, ny)
                        itm2.Wall("NO") += rbi.BP_rep
                    Case "Wall_SO"
                        itm.Wall("SO") += rbi.BP_rep

                        '2. Brücke hinsetzen
                        WELRIVIA_MAIN.GetInstance.Bewegung.GetField("SO", nx, ny)
                        itm2 = WELRIVIA_MAIN.GetInstance.m_mapHelper(nx, ny)
                        itm2.Wall("NW") += rbi.BP_rep
                    Case "Wall_O"
                        itm.Wall("O") += rbi.BP_rep

                        '2. Brücke hinsetzen
                        WELRIVIA_MAIN.GetInstance.Bewegung.GetField("O", nx, ny)
                        itm2 = WELRIVIA_MAIN.GetInstance.m_mapHelper(nx, ny)
                        itm2.Wall("W") += rbi.BP_rep

                End Select
            End If
            ' itm2 (the neighbour) is saved as well as itm. For kinds without a neighbour it stays Nothing.
            If itm2 IsNot Nothing Then
                ' The neighbour is saved before the main item. Without this save only the main
                ' field's change would reach m_DS_Karte.
                WELRIVIA_MAIN.GetInstance.m_mapHelper.saveIteminDS(itm2, WELRIVIA_MAIN.GetInstance.m_DS_Karte)
            End If

            ' Every entry's field is saved, even when rbi.art matched none of the cases and
            ' nothing was changed.
            WELRIVIA_MAIN.GetInstance.m_mapHelper.saveIteminDS(itm, WELRIVIA_MAIN.GetInstance.m_DS_Karte)
        Next

        ' zug-1 übernehmen der Rüstungsorte in Karte
        Dim r_ruestortH As New ruestung_ruestortHelper
        ' Replaced by the For Each loop variable on its first pass, like rbi above.
        Dim r_ruestort As New ruestungsitemruestort

        r_ruestortH.ruestung_ruestortDS = DBConnection.getdata("ruestung_ruestorte")
        r_ruestortH.getlist()
        For Each r_ruestort In r_ruestortH.list
            Dim itm As Mapitem = New Mapitem
            GFKFHelper.GetXY(r_ruestort.gf, r_ruestort.kf, X, Y)
            ' X and Y are reused from the first phase and overwritten by GetXY before this lookup.
            itm = WELRIVIA_MAIN.GetInstance.m_mapHelper(X, Y)
            ' A positive bp_rep is treated as a repair only; the settlement code stays the same.
            If r_ruestort.bp_rep > 0 Then
                itm.Baupunkte += r_ruestort.bp_rep
            Else
                'jetzt müssen gerüstete Orte in Karte gesetzt werden
                'Zugsteinzug
                'gerst = Ort/ hopfen = Dorf
                'steinzug + 250
                If itm.Ruestort = 7 Then
                    itm.Ruestort = 8
                    itm.Baupunkte = itm.Baupunkte + 250
                ElseIf itm.Ruestort = 8 Then
                    itm.Ruestort = 9 'huettenscheune muss steinhütte draufstehen
                    itm.Baupunkte = itm.Baupunkte + 250
                ElseIf itm.Ruestort = 9 Then
                    itm.Ruestort = 10 'hopfen auf Bierbrauerei = steinhütte
                    itm.Baupunkte = itm.Baupunkte + 250
                ElseIf itm.Ruestort = 10 Then
                    itm.Ruestort = 5 'gerst auf steinzug wieder, und dorf
                    itm.Baupunkte = itm.Baupunkte + 250
                ElseIf itm.Ruestort = 11 Then
                    itm.Ruestort = 12
                    itm.Baupunkte = itm.Baupunkte + 250
                ElseIf itm.Ruestort = 12 Then
                    itm.Ruestort = 13
                    itm.Baupunkte = itm.Baupunkte + 250
                ElseIf itm.Ruestort = 13 Then
                    itm.Ruestort = 4 'gerst auf holzzug wieder, und dorf
                    itm.Baupunkte = itm.Baupunkte + 250
                ElseIf itm.Ruestort = 14 Then
                    itm.Ruestort = 15
                    itm.Baupunkte = itm.Baupunkte + 250
                ElseIf itm.Ruestort = 15 Then
                    itm.Ruestort = 16
                    itm.Baupunkte = itm.Baupunkte + 250
                ElseIf itm.Ruestort = 16 Then
                    itm.Ruestort = 3 'gerst auf eisenzug wieder, und dorf
                    itm.Baupunkte = itm.Baupunkte + 250
                End If
                ' scheunmatrialzug + 250
                ' lehm auf eisenzug, scheunenmaterial auf eisenraffinerie
                ' hopfen auf linse ; gerst auf eisenzug wieder und dorf
                ' galgen birne bleibt
            End If
            ' Saved on both paths, including entries whose code was outside the chain and
            ' therefore unchanged.
            WELRIVIA_MAIN.GetInstance.m_mapHelper.saveIteminDS(itm, WELRIVIA_MAIN.GetInstance.m_DS_Karte)
        Next
        m_progressuebernehmenBauwerke.Value = 100
    End Sub

    ''' <summary>
    ''' Applies the same code chain as the second phase above, but straight to the Karte table
    ''' rather than to map items. Only rows with ruestort above zero that belong to the current
    ''' ReichID are changed, and each click advances them one more step.
    ''' </summary>
    Private Sub setBauwerktypen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles setBauwerktypen.Click
        'im Monat 1 alle gekündigten Bauwerke suchen und den Artetyp  Ruestort im Monat 2 ändern
        Using karte As Databoss = DBConnection.getdata("Karte")


            For Each karteneintrag As DataRow In karte.Table.Rows
                ' And does not short-circuit, so both CInt conversions run for every row. A DBNull
                ' in ruestort or reich throws and aborts the loop before Update.
                If CInt(karteneintrag.Item("ruestort")) > 0 And CInt(karteneintrag.Item("reich")) = WELRIVIA_MAIN.GetInstance.ReichID Then
                    ' Example: ruestort 7 with 100 Baupunkte becomes ruestort 8 with 350. The
                    ' order of the two assignments within a branch does not matter, since each
                    ' reads only Baupunkte.
                    If CInt(karteneintrag.Item("ruestort")) = 7 Then
                        karteneintrag.Item("ruestort") = 8
                        karteneintrag.Item("Baupunkte") = CInt(karteneintrag.Item("Baupunkte")) + 250
                    ElseIf CInt(karteneintrag.Item("ruestort")) = 8 Then
                        karteneintrag.Item("Baupunkte") = CInt(karteneintrag.Item("Baupunkte")) + 250
                        karteneintrag.Item("ruestort") = 9 'huettenscheune muss steinhütte draufstehen
                    ElseIf CInt(karteneintrag.Item("ruestort")) = 9 Then
                        karteneintrag.Item("Baupunkte") = CInt(karteneintrag.Item("Baupunkte")) + 250
                        karteneintrag.Item("ruestort") = 10 'hopfen auf Bierbrauerei = steinhütte
                    ElseIf CInt(karteneintrag.Item("ruestort")) = 10 Then
                        karteneintrag.Item("ruestort") = 5 'gerst auf steinzug wieder, und dorf
                        karteneintrag.Item("Baupunkte") = CInt(karteneintrag.Item("Baupunkte")) + 250
                    ElseIf CInt(karteneintrag.Item("ruestort")) = 11 Then
                        karteneintrag.Item("Baupunkte") = CInt(karteneintrag.Item("Baupunkte")) + 250
                        karteneintrag.Item("ruestort") = 12
                    ElseIf CInt(karteneintrag.Item("ruestort")) = 12 Then
                        karteneintrag.Item("Baupunkte") = CInt(karteneintrag.Item("Baupunkte")) + 250
                        karteneintrag.Item("ruestort") = 13
                    ElseIf CInt(karteneintrag.Item("ruestort")) = 13 Then
                        karteneintrag.Item("ruestort") = 4 'gerst auf holzzug wieder, und dorf
                        karteneintrag.Item("Baupunkte") = CInt(karteneintrag.Item("Baupunkte")) + 250
                    ElseIf CInt(karteneintrag.Item("ruestort")) = 14 Then
                        karteneintrag.Item("Baupunkte") = CInt(karteneintrag.Item("Baupunkte")) + 250
                        karteneintrag.Item("ruestort") = 15
                    ElseIf CInt(karteneintrag.Item("ruestort")) = 15 Then
                        karteneintrag.Item("Baupunkte") = CInt(karteneintrag.Item("Baupunkte")) + 250
                        karteneintrag.Item("ruestort") = 16
                    ElseIf CInt(karteneintrag.Item("ruestort")) = 16 Then
                        karteneintrag.Item("Baupunkte") = CInt(karteneintrag.Item("Baupunkte")) + 250
                        karteneintrag.Item("ruestort") = 3 'gerst auf eisenzug wieder, und dorf
                    End If

                End If
            Next
            ' Writes all changed rows back in one call. Without it the changes would be lost when
            ' the Using block disposes the table.
            karte.Update()
        End Using
        ' Reached only if Update does not throw.
        m_progressBauwerkupgrade.Value = 100
    End Sub

    ''' <summary>
    ''' Passes the month and database name held by Start to ZipKorrekturData on the main instance's
    ''' connection; what gets packed is decided there.
    ''' </summary>
    Private Sub btn_createReichsDB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_createReichsDB.Click
        WELRIVIA_MAIN.GetInstance.m_dbcon.ZipKorrekturData(Start.Monat, Start.DBName)
        m_progressReichsrueckgabe.Value = 100
    End Sub

    ''' <summary>
    ''' Replaces the current realm's entries in mag_waende with the entries from the magischeWaende
    ''' table. The realm's old entries are cleared first, so the freshly saved ones are not removed
    ''' by the clear.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        '1. alle magische Wände des spielers löschen
        Dim magwH As New magwandHelper
        Dim temp_mag As New temp_magischeWandHelper
        magwH.magwandDS = DBConnection.getdata("mag_waende")
        magwH.getlist()
        temp_mag.DS = DBConnection.getdata("magischeWaende")
        temp_mag.getlist()
        magwH.clearReichsWaende(WELRIVIA_MAIN.GetInstance.ReichsName)
        ' Reassigned on every pass, so the instance created here is not used itself.
        Dim tIMagwand As tempitem_magWand = New tempitem_magWand

        For Each itm As tempitem_magWand In temp_mag.list
            tIMagwand = itm
            ' Each entry from the magischeWaende table is tagged with the current realm's name
            ' before it is saved, whatever realm it had before.
            tIMagwand.reich = WELRIVIA_MAIN.GetInstance.ReichsName
            magwH.saveToDS(tIMagwand)
        Next
        m_setmagwaendeicon.Value = 100
    End Sub

    ''' <summary>
    ''' Lists every magic wall in mag_waende that lies on a position used by any row of any table in
    ''' m_unitDS. It checks the start and end fields and the nineteen x/y pairs. Each hit appears as
    ''' "GF/kf/Richtung/reich/Nummer".
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        '1. alle magische Wände checken, die bereits auf dem eigenen Reich sind
        '2. alle magische Wände rein, die benötigt werden
        '3. temp holen, und die anderen raus
        m_listmagwandconflict.Items.Clear()
        Dim magwH As New magwandHelper
        magwH.magwandDS = DBConnection.getdata("mag_waende")
        magwH.getlist()
        Dim itmag As New tempitem_magWand
        ' Every table in AllTables must have GF_von, KF_von, GF_nach, KF_nach, x1 to x19 and y1 to
        ' y19. A missing column makes Item throw and ends the check.
        For Each tbl As System.Data.DataTable In WELRIVIA_MAIN.GetInstance.m_unitDS.AllTables
            For Each wand As DataRow In tbl.Rows
                'gibt es den eintrag in der magwand liste ?
                'existiert der punkt 
                'fall x1 or y1 soll = mit x1 und y1 sein
                'fall x2 or y2 soll = mit x2 und y2 sein
                '....
                itmag = New tempitem_magWand
                ' Each wand row is tested against the whole wall list; itmag just names the
                ' current wall.
                For Each itm As tempitem_magWand In magwH.list
                    itmag = itm
                    ' Or does not short-circuit, so all 21 position tests run. A row that matches
                    ' one wall at several points still adds that wall only once. Example: x3 = 12
                    ' and y3 = 7 against a wall with GF 12 and kf 7 adds
                    ' "12/7/<Richtung>/<reich>/<Nummer>".
                    If (CInt(wand.Item("GF_von")) = itmag.GF And CInt(wand.Item("KF_von")) = itmag.kf) Or _
                    (CInt(wand.Item("GF_nach")) = itmag.GF And CInt(wand.Item("KF_nach")) = itmag.kf) Or _
                    (CInt(wand.Item("x1")) = itmag.GF And CInt(wand.Item("y1")) = itmag.kf) Or _
                    (CInt(wand.Item("x2")) = itmag.GF And CInt(wand.Item("y2")) = itmag.kf) Or _
                    (CInt(wand.Item("x3")) = itmag.GF And CInt(wand.Item("y3")) = itmag.kf) Or _
                    (CInt(wand.Item("x4")) = itmag.GF And CInt(wand.Item("y4")) = itmag.kf) Or _
                    (CInt(wand.Item("x5")) = itmag.GF And CInt(wand.Item("y5")) = itmag.kf) Or _
                    (CInt(wand.Item("x6")) = itmag.GF And CInt(wand.Item("y6")) = itmag.kf) Or _
                    (CInt(wand.Item("x7")) = itmag.GF And CInt(wand.Item("y7")) = itmag.kf) Or _
                    (CInt(wand.Item("x8")) = itmag.GF And CInt(wand.Item("y8")) = itmag.kf) Or _
                    (CInt(wand.Item("x9")) = itmag.GF And CInt(wand.Item("y9")) = itmag.kf) Or _
                    (CInt(wand.Item("x10")) = itmag.GF And CInt(wand.Item("y10")) = itmag.kf) Or _
                    (CInt(wand.Item("x11")) = itmag.GF And CInt(wand.Item("y11")) = itmag.kf) Or _
                    (CInt(wand.Item("x12")) = itmag.GF And CInt(wand.Item("y12")) = itmag.kf) Or _
                    (CInt(wand.Item("x13")) = itmag.GF And CInt(wand.Item("y13")) = itmag.kf) Or _
                    (CInt(wand.Item("x14")) = itmag.GF And CInt(wand.Item("y14")) = itmag.kf) Or _
                    (CInt(wand.Item("x15")) = itmag.GF And CInt(wand.Item("y15")) = itmag.kf) Or _
                    (CInt(wand.Item("x16")) = itmag.GF And CInt(wand.Item("y16")) = itmag.kf) Or _
                    (CInt(wand.Item("x17")) = itmag.GF And CInt(wand.Item("y17")) = itmag.kf) Or _
                    (CInt(wand.Item("x18")) = itmag.GF And CInt(wand.Item("y18")) = itmag.kf) Or _
                    (CInt(wand.Item("x19")) = itmag.GF And CInt(wand.Item("y19")) = itmag.kf) Then
                        ' Nummer comes from the row of the unit table, so the entry names both the
                        ' wall and the row it collides with.
                        m_listmagwandconflict.Items.Add(itmag.GF & "/" & itmag.kf & "/" & itmag.Richtung & "/" & itmag.reich & "/" & CStr(wand.Item("Nummer")))
                    End If
                Next
            Next
        Next
        ' Set only after all tables were scanned; an exception above leaves the bar where it was.
        m_setmagwandcheck.Value = 100
    End Sub

    ''' <summary>
    ''' Fills cboZug with the zug value of every row in the monat table, preselects the month from
    ''' monatsinfos, and sets the default turn time of 30.
    ''' </summary>
    Private Sub SL_Main_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Monat einlesen
        For Each ro As DataRow In DBConnection.getdata("monat").Table.Rows
            cboZug.Items.Add(CStr(ro.Item("zug")))
        Next
        ' The text is set only after all entries are in the list.
        cboZug.Text = CStr(WELRIVIA_MAIN.GetInstance.monatsinfos.monat)
        txtZugzeit.Text = "30"
    End Sub
    ''' <summary>
    ''' Fills cbAktuellesReich with the turn order of the month in cboZug. It preselects the entry
    ''' whose resolved realm name equals the current realm, if there is one.
    ''' </summary>
    Private Sub setAktuellesReich()
        Dim akt As Reihenfolge = Nothing
        cbAktuellesReich.Items.Clear()
        Dim akReich As String = WELRIVIA_MAIN.GetInstance.ReichsName
        ' Doubling any single quote keeps the month text inside the SQL string literal. The ORDER
        ' BY gives the list the same sequence that setNextReich walks.
        With DBConnection.getdataSql("Zugreihenfolge", String.Format("Select * from Zugreihenfolge where Monat='{0}' order by Monat, Reihenfolge", cboZug.Text.Replace("'", "''")))

            For Each ro As DataRow In .Table.Rows
                Dim tmp As New Reihenfolge(CInt(ro("Monat")), ReichsnamenHelper.GetReichsname(CStr(ro("Reich"))), CInt(ro("Reihenfolge")))
                ' If the current realm appears more than once in that month, the last matching row
                ' wins.
                If tmp.Reich = akReich Then akt = tmp
                cbAktuellesReich.Items.Add(tmp)
            Next
        End With
        If akt IsNot Nothing Then
            ' The preselection is made by setting Text to the ToString form, which is the text
            ' setNextReich later compares against. If the realm is not listed, the box keeps no
            ' selection after Clear.
            cbAktuellesReich.Text = akt.ToString
        End If
    End Sub

    ''' <summary>
    ''' Shows in lblNext the realm that comes after the selected entry. It loads the rows for the
    ''' chosen month and the following one in order, walks to the row whose ToString equals the box
    ''' text, and takes the row after it, so the last realm of a month is followed by the first
    ''' realm of the next month.
    ''' </summary>
    Private Sub setNextReich()
        Dim bWeiter As Boolean
        With cbAktuellesReich
            Try
                ' Nothing selected means nothing to look up, so lblNext is left as it was.
                If .SelectedItem Is Nothing Then Exit Sub
                Dim aKT As Reihenfolge = TryCast(.SelectedItem, Reihenfolge)
                ' A month text that is not a number makes CInt throw, which the Catch below
                ' reports.
                Dim naechsterZug As Integer = CInt(cboZug.Text) + 1
                ' The month condition uses LIKE with a trailing %, which matches every Monat whose
                ' text begins with that number.
                Dim ds As Databoss = DBConnection.getdataSql("Zugreihenfolge", String.Format("Select * from Zugreihenfolge where Monat like '{0}%' or Monat like '{1}%' order by Monat, Reihenfolge", cboZug.Text, naechsterZug))
                For Each ro As DataRow In ds.Table.Rows
                    ' bWeiter turns True on the matching row, so the next iteration takes the
                    ' following row and ends the loop.
                    If bWeiter Then
                        Dim tmp As New Reihenfolge(CInt(ro("Monat")), ReichsnamenHelper.GetReichsname(CStr(ro("Reich"))), CInt(ro("Reihenfolge")))
                        Me.lblNext.Text = tmp.ToString
                        Exit For
                    Else
                        Dim tmp As New Reihenfolge(CInt(ro("Monat")), ReichsnamenHelper.GetReichsname(CStr(ro("Reich"))), CInt(ro("Reihenfolge")))
                        ' Matching is done on display text. Two entries with the same month,
                        ' position and realm name are indistinguishable.
                        If tmp.ToString = .Text Then bWeiter = True
                    End If
                Next
                ' Shown only when no row matched. If the match was the final row, bWeiter is True,
                ' no message appears, and lblNext keeps its old text.
                If Not bWeiter Then
                    MessageBox.Show("Fehler bei der Ermittlung des Reichsnamens aus einem Alias.", "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If

            Catch ex As Exception
                MessageBox.Show("Schwrerer Fehler bei der Ermittlung des Reichsnamens aus einem Alias." & vbNewLine & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End With
    End Sub

    ''' <summary>
    ''' Copies Wegerecht and Kuestenrecht from Diplomatiechange into each reich_crossref row whose
    ''' Referenzreich is the current realm, matched by Nummer. It then warns if Schenkungen rows
    ''' exist for the current month.
    ''' </summary>
    Private Sub m_diverses_Click(sender As Object, e As EventArgs) Handles m_diverses.Click
        m_progressDiverses.Value = 0
        ' The realm name's quotes are doubled so it stays inside the SQL literal of the filter.
        Using dbh As Databoss = DBConnection.getdataWithFilter("reich_crossref", "WHERE Referenzreich = '" & WELRIVIA_MAIN.GetInstance.ReichsName.Replace("'", "''") & "'")
            For Each ro As DataRow In dbh.Table.Rows
                Dim da As Databoss = DBConnection.getdataWithFilter("Diplomatiechange", "WHERE Nummer = " & CInt(ro("Nummer")))
                ' Rows(0) expects at least one Diplomatiechange row with this Nummer. An empty
                ' result throws, leaving the method before dbh.Update, so no row is saved.
                ro("wegerecht") = da.Table.Rows(0)("Wegerecht")
                ' DBNull from the source is stored as 0, so the target never keeps an empty value
                ' for either right.
                If ro("wegerecht") Is DBNull.Value Then ro("wegerecht") = 0
                ro("Kuestenrecht") = da.Table.Rows(0)("Kuestenrecht")
                If ro("Kuestenrecht") Is DBNull.Value Then ro("Kuestenrecht") = 0
                da.AcceptChanges()
            Next
            ' Saves all copied values in one call, after every row has been processed.
            dbh.Update()
        End Using
        ' Only reports that gifts exist for this month; nothing is changed.
        Using dbd As Databoss = DBConnection.getdataWithFilter("Schenkungen", "WHERE monat = " & WELRIVIA_MAIN.GetInstance.monatsinfos.monat)
            If dbd.Table.Rows.Count > 0 Then
                MsgBox("Schenkung liegt vor", vbOKOnly, "Hinweis")
            End If
        End Using
        ' The bar is reset to 0 at the start, so it shows 100 only after both blocks finished.
        m_progressDiverses.Value = 100
    End Sub

    ''' <summary>
    ''' Marks on the map every magic wall from mag_waende that belongs to another realm. It sets the
    ''' flag for the wall's direction on the map item at the wall's x/y, then redraws that item.
    ''' </summary>
    Private Sub m_sl_drawwallsenemy_Click(sender As Object, e As EventArgs) Handles m_sl_drawwallsenemy.Click
        '1. alle magische Wände checken, die bereits auf dem eigenen Reich sind
        '2. alle magische Wände rein, die benötigt werden
        '3. temp holen, und die anderen raus
        Dim magwH As New magwandHelper
        magwH.magwandDS = DBConnection.getdata("mag_waende")
        magwH.getlist()
        Dim itm As New Mapitem

        'und jetzt eintragen
        Dim itmag As New tempitem_magWand
        For Each itmag In magwH.list
            ' Walls whose reich equals the current realm's name are skipped, so only other realms'
            ' walls are drawn.
            If itmag.reich = WELRIVIA_MAIN.GetInstance.ReichsName Then Continue For

            ' The map item is fetched by the wall's x and y, not by its GF/kf values.
            itm = WELRIVIA_MAIN.GetInstance.m_mapHelper(itmag.x, itmag.y)

            'die Fig in assignen
            Select Case itmag.Richtung
                Case "NO"
                    itm.FMagWand_NO = 1
                Case "NW"
                    itm.FMagWand_NW = 1
                Case "W"
                    itm.FMagWand_W = 1
                Case "SW"
                    itm.FMagWand_SW = 1
                Case "SO"
                    itm.FMagWand_SO = 1
                Case "O"
                    itm.FMagWand_O = 1
            End Select
            WELRIVIA_MAIN.GetInstance.m_drawingObject.UpdateMapItem(itm)
            ' The whole map is refreshed once per wall, so the repaint cost grows with the number
            ' of walls.
            WELRIVIA_MAIN.GetInstance.m_map.Refresh()
        Next
    End Sub

    ''' <summary>
    ''' Same drawing as m_sl_drawwallsenemy_Click; only the skip test differs, comparing the text of
    ''' GF with the realm name.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles m_tragezwaendeaus.Click
        '1. alle magische Wände checken, die bereits auf dem eigenen Reich sind
        '2. alle magische Wände rein, die benötigt werden
        '3. temp holen, und die anderen raus
        Dim magwH As New magwandHelper
        magwH.magwandDS = DBConnection.getdata("mag_waende")
        magwH.getlist()
        Dim itm As New Mapitem

        'und jetzt eintragen
        Dim itmag As New tempitem_magWand
        For Each itmag In magwH.list
            If itmag.GF.ToString = WELRIVIA_MAIN.GetInstance.ReichsName Then Continue For

            itm = WELRIVIA_MAIN.GetInstance.m_mapHelper(itmag.x, itmag.y)

            'die Fig in assignen
            Select Case itmag.Richtung
                Case "NO"
                    itm.FMagWand_NO = 1
                Case "NW"
                    itm.FMagWand_NW = 1
                Case "W"
                    itm.FMagWand_W = 1
                Case "SW"
                    itm.FMagWand_SW = 1
                Case "SO"
                    itm.FMagWand_SO = 1
                Case "O"
                    itm.FMagWand_O = 1
            End Select
            WELRIVIA_MAIN.GetInstance.m_drawingObject.UpdateMapItem(itm)
            WELRIVIA_MAIN.GetInstance.m_map.Refresh()
        Next
    End Sub

    ''' <summary>
    ''' Overwrites Monatsinfos.log in the news folder with six lines in fixed order: month, current
    ''' realm, turn time, status, next realm, and a final time line. Any exception, such as a
    ''' missing folder or a locked file, is shown in a message box instead of being raised.
    ''' </summary>
    Private Sub write_MontasInfo(withStartTime As Boolean)
        Try
            ' Specify a "currently active folder"
            Dim targetFileName As String = IO.Path.Combine(myConstants.Instance.NewsPath, "Monatsinfos.log")

            ' Write to the file
            Using myOutputStream As New FileStream(targetFileName, FileMode.Create, FileAccess.Write)
                Using myStreamWriter As New StreamWriter(myOutputStream)
                    myStreamWriter.WriteLine(cboZug.Text)
                    myStreamWriter.WriteLine(cbAktuellesReich.Text)
                    myStreamWriter.WriteLine(txtZugzeit.Text)
                    myStreamWriter.WriteLine(txtStatus.Text)
                    myStreamWriter.WriteLine(lblNext.Text)
                    If withStartTime Then
                        ' With withStartTime the last line carries the current time in the
                        ' day.month.year hours:minutes:seconds pattern.
                        myStreamWriter.WriteLine(Date.Now.ToString("dd.MM.yyyy HH:mm:ss"))
                    Else
                        myStreamWriter.WriteLine(Date.Now.ToString(""))
                    End If
                End Using
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    Private Sub btnInfo_Click(sender As Object, e As EventArgs) Handles btnInfo.Click
        ' Writes the log without the start-time format.
        write_MontasInfo(False)
    End Sub

    ''' <summary>
    ''' setAktuellesReich runs first because setNextReich reads the selection it makes.
    ''' </summary>
    Private Sub cbZug_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboZug.SelectedIndexChanged
        setAktuellesReich()
        setNextReich()
    End Sub

    ''' <summary>
    ''' Choosing another realm by hand recomputes only the next realm; the month list stays as it
    ''' is.
    ''' </summary>
    Private Sub cbAktuellesReich_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbAktuellesReich.SelectedIndexChanged
        setNextReich()
    End Sub

    Private Sub btnWriteMonatsInfoWithStartTime_Click(sender As Object, e As EventArgs) Handles btnWriteMonatsInfoWithStartTime.Click
        ' Same log as btnInfo, but with the formatted start time on the last line.
        write_MontasInfo(True)
    End Sub
End Class
