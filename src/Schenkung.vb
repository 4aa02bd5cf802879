''' <summary>
''' Sends an amount from the current realm's treasury to another realm as a gift. Loading fetches
''' all gift rows and the current month's treasury row, binds the grid and the realm list, and shows
''' the balance. The send handler checks the entered amount against that balance, adds a gift row,
''' then debits the treasury and raises its gift total before closing.
''' </summary>
Class Schenkung

    Dim m_ds As Databoss
    Dim m_ds_schatzkammer As Databoss

    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub


    Private Sub btn_schenkungmachen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Schenkung_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        m_ds = DBConnection.getdata("Schenkungen")
        ' The treasury query is limited to the current month, and only its first row is read here
        ' and when sending.
        m_ds_schatzkammer = DBConnection.getdataWithFilter("Schatzkammer", "WHERE Monat = " & WELRIVIA_MAIN.GetInstance().monatsinfos.monat)


        m_dg.DataSource = m_ds.Table
        m_dg.DataSource = m_ds.Table

        cbo_reich.DataSource = WELRIVIA_MAIN.GetInstance().ReichHelper.Reiche

        Reichsschatz.Text = m_ds_schatzkammer.Table.Rows(0).Item("Reichschatz").ToString
    End Sub

    Private Sub btn_sendGStoothers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_sendGStoothers.Click

        Try

            ' Input that is not a number makes CInt throw, which the Catch block reports. With a
            ' balance of 500, an amount of 600 is rejected and reset to 0.
            If (CInt(summe.Text) < 0 OrElse CInt(summe.Text) > CInt(Reichsschatz.Text)) Then

                MsgBox("Dieser Betrag ist zu gross für eure Schatzkammer", vbOKOnly, "Das Feuer schmunzelt")
                summe.Text = "0"
            Else

                Dim nz As DataRow
                nz = m_ds.Table.NewRow
                nz.Item("Schenkung_bekommen") = 0
                nz.Item("Schenkung_bekommenID") = WELRIVIA_MAIN.GetInstance().ReichsName
                ' The amount goes into Schenkung_an and the chosen realm's name into
                ' Schenkung_anID, while the sender's realm name fills Schenkung_bekommenID.
                nz.Item("Schenkung_an") = summe.Text
                nz.Item("Schenkung_anID") = cbo_reich.Text
                nz.Item("monat") = WELRIVIA_MAIN.GetInstance().monatsinfos.monat
                m_ds.Table.Rows.Add(nz)

                ' The gift row is saved before the treasury row is changed.
                m_ds.Update()

                ' The new balance comes from the displayed text, so 500 minus 200 stores 300.
                m_ds_schatzkammer.Table.Rows(0).Item("Reichschatz") = CInt(Reichsschatz.Text) - CInt(summe.Text)
                m_ds_schatzkammer.Table.Rows(0).Item("schenkung_getaetigt") = CInt(m_ds_schatzkammer.Table.Rows(0).Item("schenkung_getaetigt")) + CInt(summe.Text)
                m_ds_schatzkammer.Update()

                Me.Close()

            End If
        Catch ex As Exception

            MessageBox.Show("Fehler bei der Umwandlung von Eingabefeldern in Zahlen." & vbCrLf & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try



    End Sub

    Private Sub btn_close_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_close.Click
        Me.Close()
    End Sub
End Class
