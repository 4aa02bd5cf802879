''' <summary>
''' Closes the window, or ends the turn by calling copyZugende, telling the user a restart is
''' needed, then closing this form, the main form and the Start form.
''' </summary>
Public Class Zugverwaltung

    Private Sub btn_close_Click(sender As Object, e As EventArgs) Handles btn_close.Click
        Me.Close()
    End Sub

    Private Sub btn_zugbeenden_Click(sender As Object, e As EventArgs) Handles btn_zugbeenden.Click
        WELRIVIA_MAIN.GetInstance().m_dbcon.copyZugende()
        MsgBox("Das Programm muss nun neu gestartet werden !", MsgBoxStyle.OkOnly, "Das Feuer lodert:")
        Me.Close()
        WELRIVIA_MAIN.GetInstance().Close()
        My.Forms.Start.Close()
    End Sub
End Class
