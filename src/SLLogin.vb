Public Class SLLogin

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Any mismatch resets SLFlag and keeps the dialog open; only a match closes it.
        If xy.Text = "<PASSWORD_PLACEHOLDER>" Then
            WELRIVIA_MAIN.GetInstance().SLFlag = True
            Me.Close()
        Else
            WELRIVIA_MAIN.GetInstance().SLFlag = False
        End If

    End Sub
End Class
