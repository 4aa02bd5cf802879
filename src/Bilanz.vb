' Fills a summary form for the current realm and can export its figures to two plain text files.
' Construction calls init, which loads terrain income through the income helper and fills the
' terrain labels. It then totals the unit tables for warriors, riders and ships, and buckets the
' wizard rows, keeping each running total in a label's Text. HF_Ges is computed only after those
' unit totals exist. The export handler reads the same labels back and writes one value per line,
' plus a parallel file of headings in the same order.
Imports System.IO
Public Class Bilanz
    ''' <summary>
    ''' Income helper; init gives it the data set and reads its first item.
    ''' </summary>
    Private einahmelist As New einnahmeHelper
    ''' <summary>
    ''' Data set loaded from the "Bilanz_Einnahmen" source and shared with the helper.
    ''' </summary>
    Private DS As Databoss
    Public Sub New()

        ' Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.

        Me.init()
    End Sub
    ''' <summary>
    ''' The helper gets its data set first, then its list and realm area are built, and only then is
    ''' an item read; keep this order when adding steps.
    ''' </summary>
    Private Sub init()
        DS = DBConnection.getdata("Bilanz_Einnahmen")
        einahmelist.EinnahmeDS = DS
        einahmelist.getlist()
        ' Passes the current realm id and the main window's map data so the helper can work out
        ' this realm's territory.
        einahmelist.getReichsgebiet(WELRIVIA_MAIN.GetInstance.ReichID, WELRIVIA_MAIN.GetInstance.m_DS_Karte)

        ' Only the first item is shown.
        Dim eink As einahmenitems = einahmelist.getitem(0)

        'gelände eintragen 
        Felder_Bergland.Text = eink.bergland
        Felder_Burgen.Text = eink.burgen
        Felder_Festungen.Text = eink.festungen
        Felder_FSHauptstaedte.Text = eink.festungshauptstadt
        Felder_Gebirge.Text = eink.gebirge
        Felder_Haupstadt.Text = eink.hauptstadt
        Felder_Hochland.Text = eink.hochland
        Felder_Staedte.Text = eink.staedte
        Felder_Tiefland.Text = eink.tiefland
        Felder_Tieflandsumpf.Text = eink.tieflandsumpf
        Felder_Tieflandwald.Text = eink.tieflandwald
        Felder_Tieflandwueste.Text = eink.tieflandwueste

        GS_bergland.Text = eink.bergland_summe
        GS_Burgen.Text = eink.burgen_summe
        GS_Festungen.Text = eink.festungen_summe
        GS_FSHauptstaedte.Text = eink.festungshauptstadt_summe
        GS_Gebirge.Text = eink.gebirge_summe
        GS_Haupstadt.Text = eink.hauptstadt_summe
        GS_Hochland.Text = eink.hochland_summe
        GS_Städte.Text = eink.staedte_summe
        GS_Tiefland.Text = eink.tiefland_summe
        GS_Tieflandsumpf.Text = eink.tieflandsumpf_summe
        GS_Tieflandwald.Text = eink.tieflandwald_summe
        GS_Tieflandwueste.Text = eink.tieflandwueste_summe
        ' Overall terrain income, also written last in the export.
        GS_GESAMT.Text = eink.Gelaendeeinnahmen_gesamt

        ' These must run before the HF_Ges line, because that line parses the labels they fill.
        getunitsKrieger()
        getunitsReiter()
        getunitsSchiffe()
        getcharZauberer()

        ' For example, Krieger HF 3, Reiter HF 2 and ship HF 5 give 10.
        HF_Ges.Text = CInt(k_HF.Text) + CInt(R_hf.Text) + CInt(s_hf.Text)

    End Sub
    ''' <summary>
    ''' Sums HF, LKP, Pferde, SKP and Staerke over all rows of the "Krieger" table. Each label is
    ''' reset to "0" and used as the running total, parsed with CInt and written back as text.
    ''' </summary>
    Private Sub getunitsKrieger()
        Dim ds As Databoss = WELRIVIA_MAIN.GetInstance.UnitHelper.UnitDS
        k_HF.Text = "0"
        k_lkp.Text = "0"
        K_Pferde.Text = "0"
        K_skp.Text = "0"
        k_staerke.Text = "0"

        ' With no rows, every label stays "0".
        For Each r1 As DataRow In ds.Tables("Krieger").Rows

            ' Each column has its own Try, so a bad value shows a message and leaves only that
            ' label unchanged for this row. The other columns and later rows are still added.
            Try
                k_HF.Text = CInt(k_HF.Text) + CInt(r1.Item("HF"))
            Catch ex As Exception
                MessageBox.Show("Fehler bei der Umwandlung des Feldes 'HF' in eine Zahl." + vbCrLf + ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

            Try
                k_lkp.Text = CInt(k_lkp.Text) + CInt(r1.Item("LKP"))
            Catch ex As Exception
                MessageBox.Show("Fehler bei der Umwandlung des Feldes 'LKP' in eine Zahl." + vbCrLf + ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

            Try
                K_Pferde.Text = CInt(K_Pferde.Text) + CInt(r1.Item("Pferde"))
            Catch ex As Exception
                MessageBox.Show("Fehler bei der Umwandlung des Feldes 'Pferde' in eine Zahl." + vbCrLf + ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

            Try
                K_skp.Text = CInt(K_skp.Text) + CInt(r1.Item("SKP"))
            Catch ex As Exception
                MessageBox.Show("Fehler bei der Umwandlung des Feldes 'SKP' in eine Zahl." + vbCrLf + ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

            Try
                k_staerke.Text = CInt(k_staerke.Text) + CInt(r1.Item("Staerke"))
            Catch ex As Exception
                MessageBox.Show("Fehler bei der Umwandlung des Feldes 'Staerke' in eine Zahl." + vbCrLf + ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Same scheme as the warrior totals, over the "Reiter" table.
    ''' </summary>
    Private Sub getunitsReiter()
        Dim ds As Databoss = WELRIVIA_MAIN.GetInstance.UnitHelper.UnitDS
        R_hf.Text = "0"
        R_lkp.Text = "0"
        R_pferde.Text = "0"
        R_skp.Text = "0"
        R_staerke.Text = "0"

        For Each r1 As DataRow In ds.Tables("Reiter").Rows

            Try
                R_hf.Text = CInt(R_hf.Text) + CInt(r1.Item("HF"))
            Catch ex As Exception
                MessageBox.Show("Fehler bei der Umwandlung des Feldes 'HF' in eine Zahl." + vbCrLf + ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

            Try
                R_lkp.Text = CInt(R_lkp.Text) + CInt(r1.Item("LKP"))
            Catch ex As Exception
                MessageBox.Show("Fehler bei der Umwandlung des Feldes 'LKP' in eine Zahl." + vbCrLf + ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

            Try
                R_pferde.Text = CInt(R_pferde.Text) + CInt(r1.Item("Pferde"))
            Catch ex As Exception
                MessageBox.Show("Fehler bei der Umwandlung des Feldes 'Pferde' in eine Zahl." + vbCrLf + ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

            Try
                R_skp.Text = CInt(R_skp.Text) + CInt(r1.Item("SKP"))
            Catch ex As Exception
                MessageBox.Show("Fehler bei der Umwandlung des Feldes 'SKP' in eine Zahl." + vbCrLf + ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

            Try
                R_staerke.Text = CInt(R_staerke.Text) + CInt(r1.Item("Staerke"))
            Catch ex As Exception
                MessageBox.Show("Fehler bei der Umwandlung des Feldes 'Staerke' in eine Zahl." + vbCrLf + ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Same scheme over the "Schiffe" table, without a Pferde column.
    ''' </summary>
    Private Sub getunitsSchiffe()
        Dim ds As Databoss = WELRIVIA_MAIN.GetInstance.UnitHelper.UnitDS
        s_hf.Text = "0"
        s_lkp.Text = "0"
        s_skp.Text = "0"
        S_staerke.Text = "0"
        For Each r1 As DataRow In ds.Tables("Schiffe").Rows

            Try
                s_hf.Text = CInt(s_hf.Text) + CInt(r1.Item("HF"))
            Catch ex As Exception
                MessageBox.Show("Fehler bei der Umwandlung des Feldes 'HF' in eine Zahl." + vbCrLf + ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

            Try
                s_lkp.Text = CInt(s_lkp.Text) + CInt(r1.Item("LKP"))
            Catch ex As Exception
                MessageBox.Show("Fehler bei der Umwandlung des Feldes 'LKP' in eine Zahl." + vbCrLf + ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

            Try
                s_skp.Text = CInt(s_skp.Text) + CInt(r1.Item("SKP"))
            Catch ex As Exception
                MessageBox.Show("Fehler bei der Umwandlung des Feldes 'SKP' in eine Zahl." + vbCrLf + ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

            Try
                S_staerke.Text = CInt(S_staerke.Text) + CInt(r1.Item("Staerke"))
            Catch ex As Exception
                MessageBox.Show("Fehler bei der Umwandlung des Feldes 'Staerke' in eine Zahl." + vbCrLf + ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Counts the rows of the "Zauberer" table into six bands by GP_ges.
    ''' </summary>
    Private Sub getcharZauberer()
        Dim ds As Databoss = WELRIVIA_MAIN.GetInstance.CharHelper.CharDS
        za.Text = "0"
        zb.Text = "0"
        zc.Text = "0"
        zd.Text = "0"
        ze.Text = "0"
        zf.Text = "0"


        For Each r1 As DataRow In ds.Tables("Zauberer").Rows


            Try
                ' Bands are za 1–7, zb 8–15, zc 16–31, zd 32–63, ze 64–127 and zf 128–998. For
                ' example, GP_ges 20 lands in zc. Values below 1 or from 999 up are counted
                ' nowhere. A value that cannot be converted shows one message and the row is
                ' skipped.
                If CInt(r1.Item("GP_ges")) >= 1 AndAlso CInt(r1.Item("GP_ges")) < 8 Then
                    za.Text = CInt(za.Text) + 1
                ElseIf CInt(r1.Item("GP_ges")) >= 8 AndAlso CInt(r1.Item("GP_ges")) < 16 Then
                    zb.Text = CInt(zb.Text) + 1
                ElseIf CInt(r1.Item("GP_ges")) >= 16 AndAlso CInt(r1.Item("GP_ges")) < 32 Then
                    zc.Text = CInt(zc.Text) + 1
                ElseIf CInt(r1.Item("GP_ges")) >= 32 AndAlso CInt(r1.Item("GP_ges")) < 64 Then
                    zd.Text = CInt(zd.Text) + 1
                ElseIf CInt(r1.Item("GP_ges")) >= 64 AndAlso CInt(r1.Item("GP_ges")) < 128 Then
                    ze.Text = CInt(ze.Text) + 1
                ElseIf CInt(r1.Item("GP_ges")) >= 128 AndAlso CInt(r1.Item("GP_ges")) < 999 Then
                    zf.Text = CInt(zf.Text) + 1
                End If
            Catch ex As Exception
                MessageBox.Show("Fehler bei der Umwandlung des Feldes 'GP_ges' in eine Zahl." + vbCrLf + ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try


        Next

    End Sub

    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_close.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Writes the realm's figures to "&lt;ReichsName&gt;Bilanz.txt" in the application base
    ''' directory, one value per line.
    ''' </summary>
    Private Sub m_nachExcelkopieren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_nachExcelkopieren.Click
        'löschend der BAlt dateien


        Dim info As New FileInfo(AppDomain.CurrentDomain.BaseDirectory & WELRIVIA_MAIN.GetInstance.ReichsName & "Bilanz.txt")
        ' The old file must go first, because FileMode.CreateNew throws if the file already
        ' exists.
        If info.Exists Then
            info.Delete()
        End If
        Dim fs As FileStream = info.Open(FileMode.CreateNew, FileAccess.Write)
        Dim writer As StreamWriter = New StreamWriter(fs)

        ' The line order here is the file's layout. The headings file below lists one heading per
        ' line in the same order, 23 lines each, so both files must be changed together.
        writer.WriteLine(WELRIVIA_MAIN.GetInstance.ReichsName)
        ' Each unit group starts with its Staerke value, paired with the group-name heading.
        writer.WriteLine(k_staerke.Text)
        writer.WriteLine(k_HF.Text)
        writer.WriteLine(k_lkp.Text)
        writer.WriteLine(K_skp.Text)
        writer.WriteLine(K_Pferde.Text)

        writer.WriteLine(R_staerke.Text)
        writer.WriteLine(R_hf.Text)
        writer.WriteLine(R_lkp.Text)
        writer.WriteLine(R_skp.Text)
        writer.WriteLine(R_pferde.Text)

        writer.WriteLine(S_staerke.Text)
        writer.WriteLine(s_hf.Text)
        writer.WriteLine(s_lkp.Text)
        writer.WriteLine(s_skp.Text)


        ' HF_Ges comes after the ship values, then the six wizard bands za to zf.
        writer.WriteLine(HF_Ges.Text)
        writer.WriteLine(za.Text)
        writer.WriteLine(zb.Text)
        writer.WriteLine(zc.Text)
        writer.WriteLine(zd.Text)
        writer.WriteLine(ze.Text)
        writer.WriteLine(zf.Text)

        writer.WriteLine(GS_GESAMT.Text)

        ' Closing the writer flushes the text and closes the underlying FileStream.
        writer.Close()

        Me.Close()


        'Überschriften der Bilanz speichern 
        info = New FileInfo(AppDomain.CurrentDomain.BaseDirectory & "ÜberschriftenBilanz.txt")
        If info.Exists Then
            info.Delete()
        End If
        fs = info.Open(FileMode.CreateNew, FileAccess.Write)
        writer = New StreamWriter(fs)

        writer.WriteLine("Reich")
        writer.WriteLine("Krieger")
        writer.WriteLine("HF")
        writer.WriteLine("LKP")
        writer.WriteLine("SKP")
        writer.WriteLine("Pferde")

        writer.WriteLine("Reiter")
        writer.WriteLine("HF")
        writer.WriteLine("LKP")
        writer.WriteLine("SKP")
        writer.WriteLine("Pferde")

        writer.WriteLine("Schiffe")
        writer.WriteLine("HF")
        writer.WriteLine("LKP")
        writer.WriteLine("SKP")


        writer.WriteLine("HF_Ges")
        writer.WriteLine("ZA")
        writer.WriteLine("ZB")
        writer.WriteLine("ZC")
        writer.WriteLine("ZD")
        writer.WriteLine("ZE")
        writer.WriteLine("ZF")

        ' Pairs with GS_GESAMT, the last value line.
        writer.WriteLine("Geländeeinahmen")

        writer.Close()

        Me.Close()
    End Sub
End Class
