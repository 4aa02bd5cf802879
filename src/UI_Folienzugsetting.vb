''' <summary>
''' Dialog that gathers overlay display options (colours, visibility switches, line width, bold
''' text, font size) into one settings object and passes it to the main form's drawing object to
''' redraw. On success it marks the overlay active and closes; on any exception it resets the
''' cursor, shows an error and stays open.
''' </summary>
Public Class UI_Folienzugsetting
    ''' <summary>
    ''' Closes without drawing, leaving FolienzugIsActive unchanged.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    Private Sub btn_setlayer_Click(sender As Object, e As EventArgs) Handles btn_setlayer.Click
        Try

            Dim FolienZug = New Folienzugsettingitem
            FolienZug.FarbeChars = Farbe_Chars.Text
            FolienZug.FarbeKreaturen = Farbe_Kreaturen.Text
            FolienZug.FarbeKrieger = Farbe_Krieger.Text
            FolienZug.FarbeReiter = Farbe_Reiter.Text
            FolienZug.FarbeSchiffe = Farbe_Schiffe.Text
            FolienZug.FarbeZauberer = Farbe_Zauberer.Text
            FolienZug.IsBreiteLinie = cb_linien.Checked
            FolienZug.IsFettschrift = cb_schriftbreite.Checked
            ' CInt throws on empty or non-numeric text, so the Catch fires before anything is
            ' drawn.
            FolienZug.Schriftgroesse = CInt(cb_schriftgroesse.Text)
            FolienZug.ShowChars = cb_chars.Checked
            FolienZug.ShowKreaturen = cb_Kreaturen.Checked
            FolienZug.ShowKrieger = cb_krieger.Checked
            FolienZug.ShowReiter = cb_reiter.Checked
            FolienZug.ShowSchiffe = cb_schiffe.Checked
            FolienZug.ShowStartPos = cb_startpos.Checked
            FolienZug.ShowZauberer = cb_zauberer.Checked

            Cursor = Cursors.WaitCursor
            WELRIVIA_MAIN.GetInstance().m_drawingObject.FolienZug(FolienZug)
            ' Set only after a successful redraw.
            WELRIVIA_MAIN.GetInstance().FolienzugIsActive = True
            Cursor = Cursors.Default
            Me.Close()

        Catch ex As Exception
            ' The failure may come after the wait cursor was set, so it is reset here too.
            Cursor = Cursors.Default
            MessageBox.Show("Fehler bei der Umwandlung von Eingabefeldern in Zahlen." + ControlChars.NewLine + ex.Message, _
                       "Fehler", _
                       MessageBoxButtons.OK, _
                       MessageBoxIcon.Error)
        End Try
    End Sub


End Class
