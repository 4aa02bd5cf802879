''' <summary>
''' Shows the table held by the main instance's Schatzkammerlist in a grid and opens the Schenkung
''' and Bilanz forms as modal dialogs; init, called once from the constructor, does the binding.
''' </summary>
Public Class Schatzkammer

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        init()

    End Sub

    Private m_ds As Databoss
    Private m_databinding As BindingSource

    Private Sub init()
        m_ds = WELRIVIA_MAIN.GetInstance().Schatzkammerlist.schatzkammerDS
        ' The binding names the table inside its DataSet, so the grid shows that table's rows.
        m_databinding = New BindingSource(m_ds.Table.DataSet, m_ds.Table.TableName)
        m_Grid.DataSource = Nothing
        m_Grid.DataSource = m_databinding

    End Sub

    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_close.Click
        Me.Close()
    End Sub

    Private Sub btn_sendGStoothers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_sendGStoothers.Click
        ' The Using block disposes the dialog once it closes.
        Using frm As New Schenkung
            frm.ShowDialog()
        End Using
    End Sub

    Private Sub btn_bilanzaufrufen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_bilanzaufrufen.Click
        Dim frm As New Bilanz
        frm.ShowDialog()
    End Sub
End Class
