''' <summary>
''' Moves an HF amount from the source unit (UnitHelper item 0) to another unit at the same
''' position. Load fills the source fields and the target list. Picking a target number shows that
''' unit's values, and the HF count is checked against the source's HF as it is typed. The action
''' button converts the three numbers and passes them to saveHFtransfer, closing the form only if no
''' exception occurs.
''' </summary>
Public Class Unit_transferHF

    ''' <summary>
    ''' Filled in Load and searched by the selection handler for the chosen number.
    ''' </summary>
    Dim trguilist As New List(Of unititem)
    ''' <summary>
    ''' Becomes True only when at least one target unit exists; until then the selection and
    ''' HF-count handlers return at once.
    ''' </summary>
    Dim isinit As Boolean = False


    Private Sub Unit_fusionieren_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim scrunit As New unititem

        scrunit = WELRIVIA_MAIN.GetInstance().UnitHelper.getitem(0) 'Ursprungseinheit abrufen
        src_lk.Text = scrunit.LKP
        src_nummer.Text = scrunit.nummer
        src_sk.Text = scrunit.SKP
        src_staerke.Text = scrunit.staerke
        src_hf.Text = scrunit.hf

        trguilist = WELRIVIA_MAIN.GetInstance().UnitHelper.getAllUnitsOfSamePosition(scrunit.nummer)
        If trguilist.Count > 0 Then
            Dim trgunit As New unititem
            For Each trgunit In trguilist
                trg_nummer.Items.Add(CStr(trgunit.nummer))
            Next
            isinit = True
        End If

    End Sub

    Private Sub trg_nummer_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trg_nummer.SelectedIndexChanged
        If Not isinit Then
            Exit Sub
        End If
        Dim trgunit As New unititem
        For Each trgunit In trguilist
            ' If several units share a number, the last match's values stay shown.
            If trg_nummer.Text = trgunit.nummer Then
                trg_hf.Text = trgunit.hf
                trg_lk.Text = trgunit.LKP
                trg_nummer.Text = trgunit.nummer
                trg_sk.Text = trgunit.SKP
                trg_staerke.Text = trgunit.staerke
            End If
        Next
    End Sub


    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    Private Sub btn_action_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_action.Click


        Dim scrnummer As Integer
        Dim HF_count As Integer
        Dim trgnummer As Integer


        Try
            If trg_nummer.Text = "" Then
                MsgBox("Zuerst eine Einheit als Ziel auswählen", MsgBoxStyle.Information, "Hinweis")
                Exit Sub
            Else
                ' A failed CInt here, or any exception from saveHFtransfer, goes to the Catch and
                ' leaves the form open.
                scrnummer = CInt(src_nummer.Text)
                HF_count = CInt(Me.HF_count.Text)
                trgnummer = CInt(trg_nummer.Text)
            End If

            WELRIVIA_MAIN.GetInstance().UnitHelper.saveHFtransfer(scrnummer, HF_count, trgnummer)

            Me.Close()


        Catch ex As Exception
            MessageBox.Show("Fehler bei der Umwandlung von Eingabefeldern in Zahlen." + vbNewLine + ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub


    Private Sub HF_count_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HF_count.TextChanged
        If Not isinit Then Exit Sub
        ' Val reads only the leading number. With source HF 10, typing 10 resets the box to "0"
        ' but 9 is kept, so the full amount cannot be moved.
        If Val(HF_count.Text) >= Val(src_hf.Text) Then
            MsgBox("Soviele HF können nicht transferiert werden!", MsgBoxStyle.OkOnly, "Hinweis")
            HF_count.Text = "0"
        End If
    End Sub
End Class
