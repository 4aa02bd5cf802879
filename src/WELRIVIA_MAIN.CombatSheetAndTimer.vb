' Fills a spreadsheet through m_excelhelper, writing the ms_ control values into one fixed column
' per slot (defenders 2 and 3, attackers 1 to 3), and hands it to saveandcloseSheet when asked.
' The number in ms_nummer decides which rows get the strength and the LK/SK values. Together with
' actualfield.GelaendeTyp it also decides which flag rows get an "x". The combo handlers copy the
' part of an entry before "#" into text boxes, and FI_einheiten passes the chosen entry to
' SelectUnit, cut down to three characters unless SLFlag is set. Each m_timer tick rereads
' Monatsinfos.log into MyZugInfo and refreshes the turn labels and the colored countdown.
Imports System.Threading
Imports System.IO
Imports System.Xml.Serialization


Partial Public Class WELRIVIA_MAIN
    Inherits Form


#Region "Member Variables"
#End Region

#Region "Controls"
#End Region

#Region "Structures"
    ''' <summary>
    ''' Holds one undo record for a figure: its type, number and reference, plus pairs of current
    ''' values and values to restore for strength, Heerfuehrer and GP.
    ''' </summary>
    Public Class UndoItem
        Public Property figurTyp As String
        Public Property Nummer As Integer
        Public Property Referenz As Integer
        Public Property GF_nach_Undo As Integer
        Public Property KF_nach_Undo As Integer
        Public Property Befehle As String
        Public Property Staerke_aktuell As Integer
        Public Property Staerke_nach_Undo As Integer
        Public Property Heerfuehrer_aktuell As Integer
        Public Property Heerfuehrer_nach_Undo As Integer
        Public Property GP_nach_Undo As Integer
        Public Property GP_gesamt_nach_Undo As Integer
        Public Property GP_Aktuell As Integer
        Public Property GP_gesamt As Integer
    End Class
    ''' <summary>
    ''' Pairs a fleet id with a Fracht value; as a Structure it is copied on assignment, so changing
    ''' a copy does not change the stored item.
    ''' </summary>
    Public Structure Fleetfixitem
        Public Sub New(ByVal fleetid As Integer, ByVal fracht As Integer)
            Me.Fleetid = fleetid
            Me.Fracht = fracht
        End Sub
        Public Property Fleetid As Integer
        Public Property Fracht As Integer
    End Structure
#End Region


#Region "Skillmanagement"

    ''' <summary>
    ''' Writes the selected unit into column 4. Every branch converts ms_nummer with CInt, which
    ''' throws on empty or non-numeric text, and no handler here catches that. Because And does not
    ''' short-circuit, every comparison is evaluated.
    ''' </summary>
    Private Sub ms_btn_Exceladddefender2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ms_btn_Exceladddefender2.Click
        ' Reich eintragen
        m_excelhelper.SetValue(8, 4, Me.ms_reich.Text)
        ' Nummer eintragen
        m_excelhelper.SetValue(11, 4, Me.ms_nummer.Text)
        ' Garde eintragen
        m_excelhelper.SetValue(12, 4, Me.ms_garde.Text)
        ' Stärke eintragen
        If CInt(Me.ms_nummer.Text) > 100 And CInt(Me.ms_nummer.Text) < 200 Then
            ' Strength goes to row 13, 14 or 15 for numbers 101–199, 201–299 or 301–399. For
            ' example, 150 gives row 13 and 350 gives row 15, while 100, 200, 300 and 400 match no
            ' range and leave no strength at all.
            m_excelhelper.SetValue(13, 4, Me.ms_staerke.Text)
        ElseIf CInt(Me.ms_nummer.Text) > 200 And CInt(Me.ms_nummer.Text) < 300 Then
            m_excelhelper.SetValue(14, 4, Me.ms_staerke.Text)
        ElseIf CInt(Me.ms_nummer.Text) > 300 And CInt(Me.ms_nummer.Text) < 400 Then
            m_excelhelper.SetValue(15, 4, Me.ms_staerke.Text)
        End If
        ' Heerführer
        m_excelhelper.SetValue(16, 4, Me.ms_hf.Text)
        ' Skillmanagement
        If CInt(Me.ms_nummer.Text) > 100 And CInt(Me.ms_nummer.Text) < 300 Then
            ' Numbers 101–299 except 200 write LK/SK into rows 17/18, and everything else uses
            ' rows 19/20. For example, 250 gives rows 17/18 and 300 gives rows 19/20.
            m_excelhelper.SetValue(17, 4, Me.ms_lk.Text)
            m_excelhelper.SetValue(18, 4, Me.ms_sk.Text)
        Else
            m_excelhelper.SetValue(19, 4, Me.ms_lk.Text)
            m_excelhelper.SetValue(20, 4, Me.ms_sk.Text)
        End If
        ' Pferde
        m_excelhelper.SetValue(21, 4, Me.ms_pferde.Text)
        ' Gelaende
        m_excelhelper.SetValue(22, 4, Me.ms_GS.Text)
        ' Kampfeinnahmen
        m_excelhelper.SetValue(23, 4, Me.ms_kampfeinnahmen.Text)
        ' Heimatverteidigung
        If CInt(Me.ms_nummer.Text) > 200 And CInt(Me.ms_nummer.Text) < 300 And (Me.actualfield.GelaendeTyp = 2 Or Me.actualfield.GelaendeTyp = 9 Or Me.actualfield.GelaendeTyp = 3) Then
            ' The flag rows differ per slot (44–46 here, 62–64 for defender 3, and 26–28, 44–46
            ' and 62–64 in column 20 for attackers 1–3). A flag is only ever set to "x" and never
            ' cleared, so an earlier mark in the same cell remains.
            m_excelhelper.SetValue(44, 9, "x")
        End If
        ' Landwehr
        If CInt(Me.ms_nummer.Text) > 100 And CInt(Me.ms_nummer.Text) < 200 And (Me.actualfield.GelaendeTyp = 3 Or Me.actualfield.GelaendeTyp = 5) Then
            m_excelhelper.SetValue(45, 9, "x")
        End If
        ' Garde
        If Me.ms_garde.Checked Then
            m_excelhelper.SetValue(46, 9, "x")
        End If
    End Sub

    ''' <summary>
    ''' Same steps as the defender 2 handler, but in column 6, with the flags in rows 62–64 of
    ''' column 9.
    ''' </summary>
    Private Sub ms_btn_Exceladddefender3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ms_btn_Exceladddefender3.Click
        ' Reich eintragen
        m_excelhelper.SetValue(8, 6, Me.ms_reich.Text)
        ' Nummer eintragen
        m_excelhelper.SetValue(11, 6, Me.ms_nummer.Text)
        ' Garde eintragen
        m_excelhelper.SetValue(12, 6, Me.ms_garde.Text)
        ' Stärke eintragen
        If CInt(Me.ms_nummer.Text) > 100 And CInt(Me.ms_nummer.Text) < 200 Then
            m_excelhelper.SetValue(13, 6, Me.ms_staerke.Text)
        ElseIf CInt(Me.ms_nummer.Text) > 200 And CInt(Me.ms_nummer.Text) < 300 Then
            m_excelhelper.SetValue(14, 6, Me.ms_staerke.Text)
        ElseIf CInt(Me.ms_nummer.Text) > 300 And CInt(Me.ms_nummer.Text) < 400 Then
            m_excelhelper.SetValue(15, 6, Me.ms_staerke.Text)
        End If
        ' Heerführer
        m_excelhelper.SetValue(16, 6, Me.ms_hf.Text)
        ' Skillmanagement
        If CInt(Me.ms_nummer.Text) > 100 And CInt(Me.ms_nummer.Text) < 300 Then
            m_excelhelper.SetValue(17, 6, Me.ms_lk.Text)
            m_excelhelper.SetValue(18, 6, Me.ms_sk.Text)
        Else
            m_excelhelper.SetValue(19, 6, Me.ms_lk.Text)
            m_excelhelper.SetValue(20, 6, Me.ms_sk.Text)
        End If
        ' Pferde
        m_excelhelper.SetValue(21, 6, Me.ms_pferde.Text)
        ' Gelaende
        m_excelhelper.SetValue(22, 6, Me.ms_GS.Text)
        ' Kampfeinnahmen
        m_excelhelper.SetValue(23, 6, Me.ms_kampfeinnahmen.Text)
        ' Heimatverteidigung
        If CInt(Me.ms_nummer.Text) > 200 And CInt(Me.ms_nummer.Text) < 300 And (Me.actualfield.GelaendeTyp = 2 Or Me.actualfield.GelaendeTyp = 9 Or Me.actualfield.GelaendeTyp = 3) Then
            m_excelhelper.SetValue(62, 9, "x")
        End If
        ' Landwehr
        If CInt(Me.ms_nummer.Text) > 100 And CInt(Me.ms_nummer.Text) < 200 And (Me.actualfield.GelaendeTyp = 3 Or Me.actualfield.GelaendeTyp = 5) Then
            m_excelhelper.SetValue(63, 9, "x")
        End If
        ' Garde
        If Me.ms_garde.Checked Then
            m_excelhelper.SetValue(64, 9, "x")
        End If
    End Sub

    ''' <summary>
    ''' Same steps for the first attacker slot in column 13, with the flags in rows 26–28 of column
    ''' 20.
    ''' </summary>
    Private Sub ms_btn_Exceladdattacker1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ms_btn_Exceladdattacker1.Click
        ' Reich eintragen
        m_excelhelper.SetValue(8, 13, Me.ms_reich.Text)
        ' Nummer eintragen
        m_excelhelper.SetValue(11, 13, Me.ms_nummer.Text)
        ' Garde eintragen
        m_excelhelper.SetValue(12, 13, Me.ms_garde.Text)
        ' Stärke eintragen
        If CInt(Me.ms_nummer.Text) > 100 And CInt(Me.ms_nummer.Text) < 200 Then
            m_excelhelper.SetValue(13, 13, Me.ms_staerke.Text)
        ElseIf CInt(Me.ms_nummer.Text) > 200 And CInt(Me.ms_nummer.Text) < 300 Then
            m_excelhelper.SetValue(14, 13, Me.ms_staerke.Text)
        ElseIf CInt(Me.ms_nummer.Text) > 300 And CInt(Me.ms_nummer.Text) < 400 Then
            m_excelhelper.SetValue(15, 13, Me.ms_staerke.Text)
        End If
        ' Heerführer
        m_excelhelper.SetValue(16, 13, Me.ms_hf.Text)
        ' Skillmanagement
        If CInt(Me.ms_nummer.Text) > 100 And CInt(Me.ms_nummer.Text) < 300 Then
            m_excelhelper.SetValue(17, 13, Me.ms_lk.Text)
            m_excelhelper.SetValue(18, 13, Me.ms_sk.Text)
        Else
            m_excelhelper.SetValue(19, 13, Me.ms_lk.Text)
            m_excelhelper.SetValue(20, 13, Me.ms_sk.Text)
        End If
        ' Pferde
        m_excelhelper.SetValue(21, 13, Me.ms_pferde.Text)
        ' Gelaende
        m_excelhelper.SetValue(22, 13, Me.ms_GS.Text)
        ' Kampfeinnahmen
        m_excelhelper.SetValue(23, 13, Me.ms_kampfeinnahmen.Text)
        ' Heimatverteidigung
        If CInt(Me.ms_nummer.Text) > 200 And CInt(Me.ms_nummer.Text) < 300 And (Me.actualfield.GelaendeTyp = 2 Or Me.actualfield.GelaendeTyp = 9 Or Me.actualfield.GelaendeTyp = 3) Then
            m_excelhelper.SetValue(26, 20, "x")
        End If
        ' Landwehr
        If CInt(Me.ms_nummer.Text) > 100 And CInt(Me.ms_nummer.Text) < 200 And (Me.actualfield.GelaendeTyp = 3 Or Me.actualfield.GelaendeTyp = 5) Then
            m_excelhelper.SetValue(27, 20, "x")
        End If
        ' Garde
        If Me.ms_garde.Checked Then
            m_excelhelper.SetValue(28, 20, "x")
        End If
    End Sub

    ''' <summary>
    ''' Same steps in column 15, with the flags in rows 44–46 of column 20, the same rows the
    ''' defender 2 flags use in column 9.
    ''' </summary>
    Private Sub ms_btn_Exceladdattacker2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ms_btn_Exceladdattacker2.Click
        ' Reich eintragen
        m_excelhelper.SetValue(8, 15, Me.ms_reich.Text)
        ' Nummer eintragen
        m_excelhelper.SetValue(11, 15, Me.ms_nummer.Text)
        ' Garde eintragen
        m_excelhelper.SetValue(12, 15, Me.ms_garde.Text)
        ' Stärke eintragen
        If CInt(Me.ms_nummer.Text) > 100 And CInt(Me.ms_nummer.Text) < 200 Then
            m_excelhelper.SetValue(13, 15, Me.ms_staerke.Text)
        ElseIf CInt(Me.ms_nummer.Text) > 200 And CInt(Me.ms_nummer.Text) < 300 Then
            m_excelhelper.SetValue(14, 15, Me.ms_staerke.Text)
        ElseIf CInt(Me.ms_nummer.Text) > 300 And CInt(Me.ms_nummer.Text) < 400 Then
            m_excelhelper.SetValue(15, 15, Me.ms_staerke.Text)
        End If
        ' Heerführer
        m_excelhelper.SetValue(16, 15, Me.ms_hf.Text)
        ' Skillmanagement
        If CInt(Me.ms_nummer.Text) > 100 And CInt(Me.ms_nummer.Text) < 300 Then
            m_excelhelper.SetValue(17, 15, Me.ms_lk.Text)
            m_excelhelper.SetValue(18, 15, Me.ms_sk.Text)
        Else
            m_excelhelper.SetValue(19, 15, Me.ms_lk.Text)
            m_excelhelper.SetValue(20, 15, Me.ms_sk.Text)
        End If
        ' Pferde
        m_excelhelper.SetValue(21, 15, Me.ms_pferde.Text)
        ' Gelaende
        m_excelhelper.SetValue(22, 15, Me.ms_GS.Text)
        ' Kampfeinnahmen
        m_excelhelper.SetValue(23, 15, Me.ms_kampfeinnahmen.Text)
        ' Heimatverteidigung
        If CInt(Me.ms_nummer.Text) > 200 And CInt(Me.ms_nummer.Text) < 300 And (Me.actualfield.GelaendeTyp = 2 Or Me.actualfield.GelaendeTyp = 9 Or Me.actualfield.GelaendeTyp = 3) Then
            m_excelhelper.SetValue(44, 20, "x")
        End If
        ' Landwehr
        If CInt(Me.ms_nummer.Text) > 100 And CInt(Me.ms_nummer.Text) < 200 And (Me.actualfield.GelaendeTyp = 3 Or Me.actualfield.GelaendeTyp = 5) Then
            m_excelhelper.SetValue(45, 20, "x")
        End If
        ' Garde
        If Me.ms_garde.Checked Then
            m_excelhelper.SetValue(46, 20, "x")
        End If
    End Sub

    ''' <summary>
    ''' Same steps in column 17, with the flags in rows 62–64 of column 20.
    ''' </summary>
    Private Sub ms_btn_Exceladdattacker3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ms_btn_Exceladdattacker3.Click
        ' Reich eintragen
        m_excelhelper.SetValue(8, 17, Me.ms_reich.Text)
        ' Nummer eintragen
        m_excelhelper.SetValue(11, 17, Me.ms_nummer.Text)
        ' Garde eintragen
        m_excelhelper.SetValue(12, 17, Me.ms_garde.Text)
        ' Stärke eintragen
        If CInt(Me.ms_nummer.Text) > 100 And CInt(Me.ms_nummer.Text) < 200 Then
            m_excelhelper.SetValue(13, 17, Me.ms_staerke.Text)
        ElseIf CInt(Me.ms_nummer.Text) > 200 And CInt(Me.ms_nummer.Text) < 300 Then
            m_excelhelper.SetValue(14, 17, Me.ms_staerke.Text)
        ElseIf CInt(Me.ms_nummer.Text) > 300 And CInt(Me.ms_nummer.Text) < 400 Then
            m_excelhelper.SetValue(15, 17, Me.ms_staerke.Text)
        End If
        ' Heerführer
        m_excelhelper.SetValue(16, 17, Me.ms_hf.Text)
        ' Skillmanagement
        If CInt(Me.ms_nummer.Text) > 100 And CInt(Me.ms_nummer.Text) < 300 Then
            m_excelhelper.SetValue(17, 17, Me.ms_lk.Text)
            m_excelhelper.SetValue(18, 17, Me.ms_sk.Text)
        Else
            m_excelhelper.SetValue(19, 17, Me.ms_lk.Text)
            m_excelhelper.SetValue(20, 17, Me.ms_sk.Text)
        End If
        ' Pferde
        m_excelhelper.SetValue(21, 17, Me.ms_pferde.Text)
        ' Gelaende
        m_excelhelper.SetValue(22, 17, Me.ms_GS.Text)
        ' Kampfeinnahmen
        m_excelhelper.SetValue(23, 17, Me.ms_kampfeinnahmen.Text)
        ' Heimatverteidigung
        If CInt(Me.ms_nummer.Text) > 200 And CInt(Me.ms_nummer.Text) < 300 And (Me.actualfield.GelaendeTyp = 2 Or Me.actualfield.GelaendeTyp = 9 Or Me.actualfield.GelaendeTyp = 3) Then
            m_excelhelper.SetValue(62, 20, "x")
        End If
        ' Landwehr
        If CInt(Me.ms_nummer.Text) > 100 And CInt(Me.ms_nummer.Text) < 200 And (Me.actualfield.GelaendeTyp = 3 Or Me.actualfield.GelaendeTyp = 5) Then
            m_excelhelper.SetValue(63, 20, "x")
        End If
        ' Garde
        If Me.ms_garde.Checked Then
            m_excelhelper.SetValue(64, 20, "x")
        End If
    End Sub

    ''' <summary>
    ''' Hands the realm name, the current month and the FI_pos text to the helper, which saves and
    ''' closes the sheet filled by the handlers above.
    ''' </summary>
    Private Sub ms_closesheet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ms_closesheet.Click
        m_excelhelper.saveandcloseSheet(ReichsName, monatsinfos.monat, Me.FI_pos.Text)
    End Sub

#End Region

    ''' <summary>
    ''' Shortens list entries unless SLFlag is set. For example, "105;abc" becomes "105", an entry
    ''' without ";" comes back whole, and with SLFlag set every entry comes back unchanged.
    ''' </summary>
    Public Function formatFor_ms_liste(ByVal item As String) As String
        If Me.SLFlag = False Then
            ' Only the first ";" counts, so "1;2;3" yields "1".
            Dim nameIndex As Integer = item.IndexOf(";"c)
            If nameIndex >= 0 Then
                Return item.Substring(0, nameIndex)
            Else
                Return item
            End If
        Else
            Return item
        End If
    End Function


    Private Sub KICBO_gelaendetyp_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KICBO_gelaendetyp.SelectedIndexChanged
        Try
            ' Entries are expected as "x#y", and the first segment, the number, is copied.
            ' Further segments are dropped.
            Dim irgendwas() As String = Me.KICBO_gelaendetyp.Text.Split("#"c)
            Me.KI_gelaendetyp.Text = irgendwas(0)
        Catch ex As Exception
            ' Split always returns at least one element, so an empty text yields "" rather than an
            ' error; the Try therefore only reports failures from the text assignment.
            MessageBox.Show(ex.Message, "KICBO_gelaendetyp_SelectedIndexChanged", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same "#" split as the Gelaende combo: the text before the first "#" goes into
    ''' KI_Reich, e.g. "7#Name" gives "7".
    ''' </summary>
    Private Sub KICBO_Reich_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KICBO_Reich.SelectedIndexChanged
        Try
            Dim irgendwas() As String = Me.KICBO_Reich.Text.Split("#"c)
            Me.KI_Reich.Text = irgendwas(0)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "KICBO_Reich_SelectedIndexChanged", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same pattern for KI_Ruestort; an entry without "#" is copied whole.
    ''' </summary>
    Private Sub KICBO_Ruestort_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KICBO_Ruestort.SelectedIndexChanged
        Try
            Dim irgendwas() As String = Me.KICBO_Ruestort.Text.Split("#"c)
            Me.KI_Ruestort.Text = irgendwas(0)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "KICBO_Ruestort_SelectedIndexChanged", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Selection can be cleared (index -1), for example while the list is refilled, so that case
    ''' returns before any item text is read.
    ''' </summary>
    Private Sub FI_einheiten_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FI_einheiten.SelectedIndexChanged
        If FI_einheiten.SelectedIndex < 0 Then
            'Kein Eintrag ausgewählt
            Exit Sub
        End If

        Dim item As String = FI_einheiten.GetItemText(FI_einheiten.SelectedItem)
        ' Without SLFlag, entries whose display text does not contain ReichsName are ignored, so
        ' only units of the own realm can be selected.
        If Me.SLFlag = False And Not (item.Contains(ReichsName)) Then Exit Sub
        ' The text is read again and ", " is turned into ";", so the string passed to SelectUnit
        ' uses ";" as separator.
        item = FI_einheiten.GetItemText(FI_einheiten.SelectedItem).Replace(", ", ";")
        If Me.SLFlag = False Then
            ' Without SLFlag only the first three characters are passed, e.g. "101, x" becomes
            ' "101;x" and then "101". An entry shorter than three characters makes Substring
            ' throw.
            SelectUnit(item.Substring(0, 3))
        Else
            SelectUnit(item)
        End If
    End Sub


#Region "Timer"

    ''' <summary>
    ''' Each tick rereads the whole log file, so changes written by other processes show up in the
    ''' labels at the next tick.
    ''' </summary>
    Private Sub m_timer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles m_timer.Tick
        UpdateZugInfo()
    End Sub

#End Region

    ''' <summary>
    ''' If the log file is missing, MyZugInfo keeps its previous values and the labels show those
    ''' values again.
    ''' </summary>
    Public Sub UpdateZugInfo()

        Dim MonatsinfosPfad As String = Path.Combine(myConstants.Instance.NewsPath, "Monatsinfos.log")
        If File.Exists(MonatsinfosPfad) Then
            ' The file is read line by line in a fixed order: month, realm to move, turn time in
            ' minutes, status, next realm and start time. A missing line reads as Nothing.
            Using sr As New StreamReader(MonatsinfosPfad)
                MyZugInfo.Monat = sr.ReadLine()
                MyZugInfo.ReichAmZug = sr.ReadLine()
                Dim zugzeit As String = sr.ReadLine()
                ' An empty or missing turn-time line falls back to 30 minutes. Non-numeric text
                ' makes CInt throw, and the tick does not catch it.
                If Not String.IsNullOrEmpty(zugzeit) Then MyZugInfo.Zugzeit = CInt(zugzeit) Else MyZugInfo.Zugzeit = 30 'Defaultwert
                MyZugInfo.Status = sr.ReadLine()
                MyZugInfo.NaechstesReich = sr.ReadLine()
                Dim StartZeitStr As String = sr.ReadLine()
                ' StartZeit is only set when the line is present, so a file without it keeps the
                ' earlier start time.
                If Not String.IsNullOrEmpty(StartZeitStr) Then MyZugInfo.StartZeit = DateTime.Parse(StartZeitStr)
            End Using
        End If

        Me.lblCurrent.Text = MyZugInfo.ReichAmZug
        lblNext.Text = MyZugInfo.NaechstesReich
        lblStatus.Text = MyZugInfo.Status

        ' Date.MinValue means no start time has been read yet, so the countdown stays blank.
        If MyZugInfo.StartZeit <> Date.MinValue Then
            Dim NextCallDate As DateTime = MyZugInfo.StartZeit.AddMinutes(MyZugInfo.Zugzeit)
            Dim td As TimeSpan = NextCallDate.Subtract(DateTime.Now)
            ' Partial minutes round up. For example, with a start at 12:00, 30 minutes and the
            ' time now 12:21:30, 8.5 minutes remain and the label shows 9. At 12:30:10 the value
            ' is about -0.17, which rounds up to 0.
            Dim minutesleft As Integer = CInt(Math.Ceiling(td.TotalMinutes))
            ' Below 10 minutes the background turns light yellow. Below 1 minute it turns
            ' orange-red with white bold text, so 9 gives yellow and 0 or any negative value gives
            ' orange-red.
            If minutesleft < 10 Then
                lblCountDown.BackColor = System.Drawing.Color.LightGoldenrodYellow
                If minutesleft < 1 Then
                    lblCountDown.BackColor = System.Drawing.Color.OrangeRed
                    lblCountDown.ForeColor = System.Drawing.Color.White
                    lblCountDown.Font = New Font(lblCountDown.Font, FontStyle.Bold)
                End If
            Else
                lblCountDown.BackColor = System.Drawing.Color.Transparent
                lblCountDown.Font = New Font(lblCountDown.Font, FontStyle.Regular)
            End If

            lblCountDown.Text = minutesleft.ToString & " Minuten"
        Else
            lblCountDown.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' The slider value is divided by 20, so 20 gives zoom 1.0, 40 gives 2.0 and 10 gives 0.5.
    ''' </summary>
    Private Sub m_mapzoom_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles m_mapzoom.Scroll
        m_map.Zoomlevel = (m_mapzoom.Value / 20)
    End Sub

    Private Sub m_mapzoom_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles m_mapzoom.MouseDown
        ' A right click resets both the slider and the map to the neutral zoom of 20 (1.0). The
        ' two are set separately because assigning Value in code does not raise Scroll.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Me.m_mapzoom.Value = 20
            m_map.Zoomlevel = 1.0
        End If
        ' The slider's mouse arguments are also passed to the form's own OnMouseDown, which raises
        ' the form's MouseDown event.
        MyBase.OnMouseDown(e)
    End Sub

    ''' <summary>
    ''' Closes the separate unit grid window, if one was created, when the main form closes.
    ''' </summary>
    Private Sub WELRIVIA_MAIN_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If m_unitGridsWindow IsNot Nothing Then
            m_unitGridsWindow.Close()
        End If
    End Sub

End Class
