Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            ' Using the Start form's class name yields its default instance, which becomes the
            ' application's main form.
            Me.MainForm = Global.WELRIVIA.NET.Start
        End Sub
    End Class
End Namespace
