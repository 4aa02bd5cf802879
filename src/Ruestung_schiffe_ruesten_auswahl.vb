' Closes this form when btn_close is clicked, through its Click handler.
Partial Friend Class Ruestung_schiffe_ruesten_auswahl


    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_close.Click
        Me.Close()
    End Sub

End Class
