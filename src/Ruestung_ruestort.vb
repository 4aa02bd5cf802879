''' <summary>
''' A Windows form that closes itself when its close button is clicked.
''' </summary>
Friend Class Ruestung_ruestort
	Inherits System.Windows.Forms.Form
	
	Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_close.Click
		Me.Close()
	End Sub
End Class
