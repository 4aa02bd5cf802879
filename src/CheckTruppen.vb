''' <summary>
''' Shows a check dialog that totals the old and new values of every unit row in the shared unit
''' data set and colours each old/new pair by whether they match. The load handler resets all
''' eighteen boxes to zero, adds each row's "_alt" column into the left box and the matching column
''' into its "n_" partner, and then calls setcolors. The boxes' text is the only state, so colouring
''' must run after the sums are written.
''' </summary>
Public Class CheckTruppen

    Private Sub btn_close_Click(sender As System.Object, e As System.EventArgs) Handles btn_close.Click
        Me.Close()
    End Sub

    Private Sub CheckTruppen_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The sums below parse each box with CInt before adding to it, so every box needs numeric
        ' text first; "0" gives that start and clears any earlier totals.
        For Each box As TextBox In {k, n_k, r, n_r, s, n_s, hf, n_hf, lk, n_lk, sk, n_sk, p, n_p, gs, n_gs, besgs, n_besGs}
            box.Text = "0"
        Next
        ' Every table from AllTables must carry the hf, LKP, SKP, pferde, gs and kampfeinnahmen
        ' columns and their "_alt" forms with numeric values, since CDbl of a missing column or
        ' DBNull throws.
        For Each tbl As DataTable In WELRIVIA_MAIN.GetInstance().UnitHelper.UnitDS.AllTables()
            For Each row As DataRow In tbl.Rows
                ' Strength is split by table name, so rows from any other table add nothing to the
                ' k, r and s boxes.
                If tbl.TableName = "Krieger" Then
                    Me.k.Text = CInt(Me.k.Text) + CDbl(row("staerke_alt"))
                    Me.n_k.Text = CInt(Me.n_k.Text) + CDbl(row("staerke"))
                End If
                If tbl.TableName = "Reiter" Then
                    Me.r.Text = CInt(Me.r.Text) + CDbl(row("staerke_alt"))
                    Me.n_r.Text = CInt(Me.n_r.Text) + CDbl(row("staerke"))
                End If
                If tbl.TableName = "Schiffe" Then
                    Me.s.Text = CInt(Me.s.Text) + CDbl(row("staerke_alt"))
                    Me.n_s.Text = CInt(Me.n_s.Text) + CDbl(row("staerke"))
                End If
                ' The remaining columns are summed over every row of every table, whatever its
                ' name.
                Me.hf.Text = CInt(Me.hf.Text) + CDbl(row("hf_alt"))
                Me.n_hf.Text = CInt(Me.n_hf.Text) + CDbl(row("hf"))

                Me.lk.Text = CInt(Me.lk.Text) + CDbl(row("LKP_alt"))
                Me.sk.Text = CInt(Me.sk.Text) + CDbl(row("SKP_alt"))
                Me.n_lk.Text = CInt(Me.n_lk.Text) + CDbl(row("LKP"))
                Me.n_sk.Text = CInt(Me.n_sk.Text) + CDbl(row("SKP"))

                Me.p.Text = CInt(Me.p.Text) + CDbl(row("pferde_alt"))
                Me.n_p.Text = CInt(Me.n_p.Text) + CDbl(row("pferde"))

                Me.gs.Text = CInt(Me.gs.Text) + CDbl(row("gs_alt"))
                Me.besgs.Text = CInt(Me.besgs.Text) + CDbl(row("kampfeinnahmen_alt"))
                Me.n_gs.Text = CInt(Me.n_gs.Text) + CDbl(row("gs"))
                Me.n_besGs.Text = CInt(Me.n_besGs.Text) + CDbl(row("kampfeinnahmen"))
            Next
        Next
        ' Colouring reads the finished box texts, so it has to follow both loops.
        setcolors()
    End Sub

    ''' <summary>
    ''' Colours each old/new pair green when equal and coral otherwise, plus one combined check on
    ''' strength.
    ''' </summary>
    Private Sub setcolors()
        ' Warriors, riders and ships are checked as one sum, so units moved between these kinds
        ' still show green.
        If CInt(Me.k.Text) + CInt(Me.r.Text) + CInt(Me.s.Text) = CInt(Me.n_k.Text) + CInt(Me.n_r.Text) + CInt(Me.n_s.Text) Then
            Me.check_staerken.BackColor = Color.LightGreen
        Else
            Me.check_staerken.BackColor = Color.LightCoral
        End If

        ' Per-kind checks still compare one kind at a time. With k=10, r=5, s=0 against n_k=8,
        ' n_r=7, n_s=0, the k and r pairs turn coral while check_staerken is green, because 15
        ' equals 15.
        If Me.k.Text = Me.n_k.Text Then
            Me.k.BackColor = Color.LightGreen
            Me.n_k.BackColor = Color.LightGreen
        Else
            Me.k.BackColor = Color.LightCoral
            Me.n_k.BackColor = Color.LightCoral
        End If
        If Me.r.Text = Me.n_r.Text Then
            Me.r.BackColor = Color.LightGreen
            Me.n_r.BackColor = Color.LightGreen
        Else
            Me.r.BackColor = Color.LightCoral
            Me.n_r.BackColor = Color.LightCoral
        End If
        If Me.s.Text = Me.n_s.Text Then
            Me.s.BackColor = Color.LightGreen
            Me.n_s.BackColor = Color.LightGreen
        Else
            Me.s.BackColor = Color.LightCoral
            Me.n_s.BackColor = Color.LightCoral
        End If

        If Me.hf.Text = Me.n_hf.Text Then
            Me.hf.BackColor = Color.LightGreen
            Me.n_hf.BackColor = Color.LightGreen
        Else
            Me.hf.BackColor = Color.LightCoral
            Me.n_hf.BackColor = Color.LightCoral
        End If
        If Me.lk.Text = Me.n_lk.Text Then
            Me.lk.BackColor = Color.LightGreen
            Me.n_lk.BackColor = Color.LightGreen
        Else
            Me.lk.BackColor = Color.LightCoral
            Me.n_lk.BackColor = Color.LightCoral
        End If
        If Me.sk.Text = Me.n_sk.Text Then
            Me.sk.BackColor = Color.LightGreen
            Me.n_sk.BackColor = Color.LightGreen
        Else
            Me.sk.BackColor = Color.LightCoral
            Me.n_sk.BackColor = Color.LightCoral
        End If

        If Me.p.Text = Me.n_p.Text Then
            Me.p.BackColor = Color.LightGreen
            Me.n_p.BackColor = Color.LightGreen
        Else
            Me.p.BackColor = Color.LightCoral
            Me.n_p.BackColor = Color.LightCoral
        End If

        If Me.gs.Text = Me.n_gs.Text Then
            Me.gs.BackColor = Color.LightGreen
            Me.n_gs.BackColor = Color.LightGreen
        Else
            Me.gs.BackColor = Color.LightCoral
            Me.n_gs.BackColor = Color.LightCoral
        End If
        ' The comparison is on the text, so both boxes must hold the same string form of the
        ' number to count as equal.
        If Me.besgs.Text = Me.n_besGs.Text Then
            Me.besgs.BackColor = Color.LightGreen
            Me.n_besGs.BackColor = Color.LightGreen
        Else
            Me.besgs.BackColor = Color.LightCoral
            Me.n_besGs.BackColor = Color.LightCoral
        End If
    End Sub
End Class
