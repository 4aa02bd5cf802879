' Closes this window whenever the close button is clicked.
Partial Class Bewegung_teleportzuAP

#Region "observer-CloseButton"
    Private Sub btn_close_Click(sender As Object, e As EventArgs) Handles btn_close.Click
        Me.Close()
    End Sub
#End Region

End Class
