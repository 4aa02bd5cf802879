''' <summary>
''' A dialog for giving one unit catapult orders, with up to six order rows, each made of a type box
''' (KataartN), a count box (kata_anzN) and a target list (zielN). The constructor stores the unit,
''' and Load shows its light (LKP) and heavy (SKP) totals. Picking a type in a row calls
''' GetFieldvalues, which fills that row's target list from the fields around the unit. btn_action
''' checks the rows in order and appends each valid one to the unit's Befehl_ang string, saving
''' after every row. lk_used and sk_used carry the amounts already spent between rows and across
''' clicks.
''' </summary>
Public Class Unit_katapultieren
    ''' <summary>
    ''' The unit passed in replaces the one created by the field initializer, and every later method
    ''' reads and changes this instance.
    ''' </summary>
    Public Sub New(ByVal iui As unititem)

        ' Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        ui = iui
    End Sub
    ''' <summary>
    ''' Closes without saving anything more, but rows that btn_action accepted on an earlier click
    ''' are already saved and stay saved.
    ''' </summary>
    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_close.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' These totals are the same LKP and SKP values that cap each row in btn_action.
    ''' </summary>
    Private Sub Unit_katapultieren_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LK_ges.Text = ui.LKP
        sk_ges.Text = ui.SKP
    End Sub
    Private ui As New unititem
    ''' <summary>
    ''' Running totals of light and heavy catapults already ordered while this form is open. They
    ''' are not reset between clicks, so a second click is checked against the amount spent on the
    ''' first.
    ''' </summary>
    Private lk_used As Integer
    Private sk_used As Integer
    ''' <summary>
    ''' Builds the target entries for one row as "gf/kf#1KF" for neighbour fields and "gf/kf#2KF"
    ''' for fields one step further out. It starts from the unit's field, turns it into x/y, gets
    ''' the neighbours as "x#y" strings from Bewegung.getFieldfields, and turns each back into
    ''' gf/kf.
    ''' </summary>
    Private Function GetFieldvalues(ByVal art As String) As List(Of String)
        Dim findefelder As New List(Of String)
        Dim x As Integer
        Dim y As Integer

        Dim gf As Integer
        Dim kf As Integer
        ' A GF_nach of 0 is read as "no destination", so the unit's starting field is used.
        ' Otherwise the destination is the centre.
        If ui.GF_nach = 0 Then
            gf = ui.GF_von
            kf = ui.KF_von
        Else
            gf = ui.GF_nach
            kf = ui.KF_nach
        End If

        ' x and y receive the grid coordinates of gf/kf. After this the origin is no longer
        ' needed, so gf and kf are reused below as output variables.
        GFKFHelper.GetXY(gf, kf, x, y)

        Call WELRIVIA_MAIN.GetInstance().Bewegung.getFieldfields(findefelder, x, y)
        Dim tmp() As String
        Dim final As New List(Of String)
        ' Only the exact text "LK" gets the single neighbour ring. Any other type text, even an
        ' empty one, gets both rings.
        If art = "LK" Then
            For Each s As String In findefelder
                tmp = s.Split("#")
                Call GFKFHelper.GetGFKF(CInt(tmp(0)), CInt(tmp(1)), gf, kf)
                final.Add(gf & "/" & kf & "#1KF")
            Next
        Else
            ' The same list is passed to getFieldfields for every first-ring field, and the
            ' Contains check below removes duplicates whatever it holds.
            Dim ergebnis As New List(Of String)
            For Each s As String In findefelder
                tmp = s.Split("#")
                Call GFKFHelper.GetGFKF(CInt(tmp(0)), CInt(tmp(1)), gf, kf)
                final.Add(gf & "/" & kf & "#1KF")
            Next
            'zweites Ring
            For Each s As String In findefelder
                tmp = s.Split("#")
                Call WELRIVIA_MAIN.GetInstance().Bewegung.getFieldfields(ergebnis, CInt(tmp(0)), CInt(tmp(1)))
                For Each e As String In ergebnis
                    tmp = e.Split("#")
                    Call GFKFHelper.GetGFKF(CInt(tmp(0)), CInt(tmp(1)), gf, kf)
                    ' The check looks for both tags, so a field already listed as a neighbour is
                    ' not added again as #2KF. A field reached from two neighbours is also listed
                    ' only once.
                    If Not (final.Contains(gf & "/" & kf & "#2KF") Or final.Contains(gf & "/" & kf & "#1KF")) Then
                        final.Add(gf & "/" & kf & "#2KF")
                    End If
                Next

            Next
        End If

        Return final
    End Function

    ''' <summary>
    ''' Clearing first keeps entries computed for the previously chosen type out of the list. Rows 2
    ''' to 6 below do the same with their own controls.
    ''' </summary>
    Private Sub Kataart1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Kataart1.SelectedIndexChanged
        Dim newRet As List(Of String) = GetFieldvalues(Kataart1.Text)
        ziel1.Items.Clear()
        For Each s As String In newRet
            ziel1.Items.Add(s)
        Next
    End Sub

    Private Sub Kataart2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Kataart2.SelectedIndexChanged
        Dim newRet As List(Of String) = GetFieldvalues(Kataart2.Text)
        ziel2.Items.Clear()
        For Each s As String In newRet
            ziel2.Items.Add(s)
        Next
    End Sub

    Private Sub Kataart3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Kataart3.SelectedIndexChanged
        Dim newRet As List(Of String) = GetFieldvalues(Kataart3.Text)
        ziel3.Items.Clear()
        For Each s As String In newRet
            ziel3.Items.Add(s)
        Next
    End Sub

    Private Sub Kataart4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Kataart4.SelectedIndexChanged
        Dim newRet As List(Of String) = GetFieldvalues(Kataart4.Text)
        ziel4.Items.Clear()
        For Each s As String In newRet
            ziel4.Items.Add(s)
        Next
    End Sub

    Private Sub Kataart5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Kataart5.SelectedIndexChanged
        Dim newRet As List(Of String) = GetFieldvalues(Kataart5.Text)
        ziel5.Items.Clear()
        For Each s As String In newRet
            ziel5.Items.Add(s)
        Next
    End Sub

    Private Sub Kataart6_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Kataart6.SelectedIndexChanged
        Dim newRet As List(Of String) = GetFieldvalues(Kataart6.Text)
        ziel6.Items.Clear()
        For Each s As String In newRet
            ziel6.Items.Add(s)
        Next
    End Sub

    ''' <summary>
    ''' Handles rows 1 to 6 in order. A row counts only if its count is above 0. It needs target
    ''' text of at least 3 characters and a count that fits the remaining budget. For example, with
    ''' LKP = 5, row 1 at 3 LK passes (3 + 0 ≤ 5), is saved, and sets lk_used to 3. Row 2 at 3 LK
    ''' then fails (3 + 3 = 6 &gt; 5), is reset to 0 and ends the handler, while row 1 stays saved.
    ''' </summary>
    Private Sub btn_action_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_action.Click

        ' CInt throws on text that is not a number, such as an empty count box, so the catch below
        ' handles this.
        Try
            If CInt(kata_anz1.Text) > 0 Then
                ' Only the length is checked, so text typed by hand that is not in the list is
                ' accepted as long as it has 3 or more characters.
                If ziel1.Text.Length < 3 Then
                    MsgBox("Bitte ein Zielfeld eingeben !", MsgBoxStyle.OkOnly, "Information")
                    Exit Sub
                End If
                ' Any type other than "LK" is checked against the heavy total SKP.
                If Kataart1.Text = "LK" Then
                    If CInt(kata_anz1.Text) + lk_used > ui.LKP Then
                        MsgBox("Soviele leichte Katapulte habt ihr nicht !", MsgBoxStyle.OkOnly, "Information")
                        kata_anz1.Text = "0"
                        Exit Sub
                    End If
                Else
                    If CInt(kata_anz1.Text) + sk_used > ui.SKP Then
                        MsgBox("Soviele schwere Katapulte habt ihr nicht !", MsgBoxStyle.OkOnly, "Information")
                        kata_anz1.Text = "0"
                        Exit Sub
                    End If
                End If
                WELRIVIA_MAIN.GetInstance()

                ' For example, Befehl_ang "A" with count "2", type "LK" and target "12/3#1KF"
                ' becomes "A#2LK#12/3#1KF".
                ui.Befehl_ang = ui.Befehl_ang & "#" & kata_anz1.Text & Kataart1.Text & "#" & ziel1.Text
                ' Saving after each row means a later row that fails or throws cannot undo rows
                ' already accepted.
                WELRIVIA_MAIN.GetInstance().UnitHelper.saveToDS(ui)
                If Kataart1.Text = "LK" Then lk_used += CInt(kata_anz1.Text) Else sk_used += CInt(kata_anz1.Text)
                ' The count is reset after saving, so clicking again after a later row fails does
                ' not append this row a second time.
                kata_anz1.Text = "0"
            End If
            If CInt(kata_anz2.Text) > 0 Then
                If ziel2.Text.Length < 3 Then
                    MsgBox("Bitte ein Zielfeld eingeben !", MsgBoxStyle.OkOnly, "Information")
                    Exit Sub
                End If
                If Kataart2.Text = "LK" Then
                    If CInt(kata_anz2.Text) + lk_used > ui.LKP Then
                        MsgBox("Soviele leichte Katapulte habt ihr nicht !", MsgBoxStyle.OkOnly, "Information")
                        kata_anz2.Text = "0"
                        Exit Sub
                    End If
                Else
                    If CInt(kata_anz2.Text) + sk_used > ui.SKP Then
                        MsgBox("Soviele schwere Katapulte habt ihr nicht !", MsgBoxStyle.OkOnly, "Information")
                        kata_anz2.Text = "0"
                        Exit Sub
                    End If
                End If
                ui.Befehl_ang = ui.Befehl_ang & "#" & kata_anz2.Text & Kataart2.Text & "#" & ziel2.Text
                WELRIVIA_MAIN.GetInstance().UnitHelper.saveToDS(ui)
                If Kataart2.Text = "LK" Then lk_used += CInt(kata_anz2.Text) Else sk_used += CInt(kata_anz2.Text)
                kata_anz2.Text = "0"
            End If
            If CInt(kata_anz3.Text) > 0 Then
                If ziel3.Text.Length < 3 Then
                    MsgBox("Bitte ein Zielfeld eingeben !", MsgBoxStyle.OkOnly, "Information")
                    Exit Sub
                End If
                If Kataart3.Text = "LK" Then
                    If CInt(kata_anz3.Text) + lk_used > ui.LKP Then
                        MsgBox("Soviele leichte Katapulte habt ihr nicht !", MsgBoxStyle.OkOnly, "Information")
                        kata_anz3.Text = "0"
                        Exit Sub
                    End If
                Else
                    If CInt(kata_anz3.Text) + sk_used > ui.SKP Then
                        MsgBox("Soviele schwere Katapulte habt ihr nicht !", MsgBoxStyle.OkOnly, "Information")
                        kata_anz3.Text = "0"
                        Exit Sub
                    End If
                End If
                ui.Befehl_ang = ui.Befehl_ang & "#" & kata_anz3.Text & Kataart3.Text & "#" & ziel3.Text
                WELRIVIA_MAIN.GetInstance().UnitHelper.saveToDS(ui)
                If Kataart3.Text = "LK" Then lk_used += CInt(kata_anz3.Text) Else sk_used += CInt(kata_anz3.Text)
                kata_anz3.Text = "0"
            End If
            If CInt(kata_anz4.Text) > 0 Then
                If ziel4.Text.Length < 3 Then
                    MsgBox("Bitte ein Zielfeld eingeben !", MsgBoxStyle.OkOnly, "Information")
                    Exit Sub
                End If
                If Kataart4.Text = "LK" Then
                    If CInt(kata_anz4.Text) + lk_used > ui.LKP Then
                        MsgBox("Soviele leichte Katapulte habt ihr nicht !", MsgBoxStyle.OkOnly, "Information")
                        kata_anz4.Text = "0"
                        Exit Sub
                    End If
                Else
                    If CInt(kata_anz4.Text) + sk_used > ui.SKP Then
                        MsgBox("Soviele schwere Katapulte habt ihr nicht !", MsgBoxStyle.OkOnly, "Information")
                        kata_anz4.Text = "0"
                        Exit Sub
                    End If
                End If
                ui.Befehl_ang = ui.Befehl_ang & "#" & kata_anz4.Text & Kataart4.Text & "#" & ziel4.Text
                WELRIVIA_MAIN.GetInstance().UnitHelper.saveToDS(ui)
                If Kataart4.Text = "LK" Then lk_used += CInt(kata_anz4.Text) Else sk_used += CInt(kata_anz4.Text)
                kata_anz4.Text = "0"
            End If
            If CInt(kata_anz5.Text) > 0 Then
                If ziel5.Text.Length < 3 Then
                    MsgBox("Bitte ein Zielfeld eingeben !", MsgBoxStyle.OkOnly, "Information")
                    Exit Sub
                End If
                If Kataart5.Text = "LK" Then
                    If CInt(kata_anz5.Text) + lk_used > ui.LKP Then
                        MsgBox("Soviele leichte Katapulte habt ihr nicht !", MsgBoxStyle.OkOnly, "Information")
                        kata_anz5.Text = "0"
                        Exit Sub
                    End If
                Else
                    If CInt(kata_anz5.Text) + sk_used > ui.SKP Then
                        MsgBox("Soviele schwere Katapulte habt ihr nicht !", MsgBoxStyle.OkOnly, "Information")
                        kata_anz5.Text = "0"
                        Exit Sub
                    End If
                End If
                ui.Befehl_ang = ui.Befehl_ang & "#" & kata_anz5.Text & Kataart5.Text & "#" & ziel5.Text
                WELRIVIA_MAIN.GetInstance().UnitHelper.saveToDS(ui)
                If Kataart5.Text = "LK" Then lk_used += CInt(kata_anz5.Text) Else sk_used += CInt(kata_anz5.Text)
                kata_anz5.Text = "0"
            End If
            ' Row 6 is last, and the form closes right after it, so its count is not added to the
            ' used totals or reset.
            If CInt(kata_anz6.Text) > 0 Then
                If ziel6.Text.Length < 3 Then
                    MsgBox("Bitte ein Zielfeld eingeben !", MsgBoxStyle.OkOnly, "Information")
                    Exit Sub
                End If
                If Kataart6.Text = "LK" Then
                    If CInt(kata_anz6.Text) + lk_used > ui.LKP Then
                        MsgBox("Soviele leichte Katapulte habt ihr nicht !", MsgBoxStyle.OkOnly, "Information")
                        kata_anz6.Text = "0"
                        Exit Sub
                    End If
                Else
                    If CInt(kata_anz6.Text) + sk_used > ui.SKP Then
                        MsgBox("Soviele schwere Katapulte habt ihr nicht !", MsgBoxStyle.OkOnly, "Information")
                        kata_anz6.Text = "0"
                        Exit Sub
                    End If
                End If
                ui.Befehl_ang = ui.Befehl_ang & "#" & kata_anz6.Text & Kataart6.Text & "#" & ziel6.Text
                WELRIVIA_MAIN.GetInstance().UnitHelper.saveToDS(ui)
            End If
            ' The form closes only when every row with a count above 0 has passed. Any early exit
            ' leaves it open for correction.
            Me.Close()
        Catch ex As Exception
            ' The text speaks of number conversion, but any exception in the block ends up here,
            ' including one from saveToDS. Rows saved before the exception are kept.
            MessageBox.Show("Fehler bei der Umwandlung von Eingabefeldern in Zahlen." & vbNewLine & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
