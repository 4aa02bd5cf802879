''' <summary>
''' Clicking the statistics button fetches the "DBhandle" data set and keeps it in a form-level
''' field.
''' </summary>
Public Class SL_Statistik
    Private m_DS As Databoss
    Private Sub btn_statistik_Click(sender As Object, e As EventArgs) Handles btn_statistik.Click
        m_DS = DBConnection.getdata("DBhandle")
    End Sub
End Class
