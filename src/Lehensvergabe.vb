''' <summary>
''' Shows the Lehensvergabe data from DBConnection in a grid through a BindingSource; the action
''' button commits pending edits and calls Update on the data object before closing, while the close
''' button closes without saving.
''' </summary>
Public Class Lehensvergabe

#Region "Member"
    Private m_ds As Databoss
    Private m_databinding As BindingSource
#End Region

#Region "Basics"
    Public Sub New()

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.

        init()
    End Sub
    Private Sub init()
        m_ds = DBConnection.getdata("Lehensvergabe")
        m_databinding = New BindingSource(m_ds.Table.DataSet, m_ds.Table.TableName)
        m_grid.DataSource = Nothing
        m_grid.DataSource = m_databinding
    End Sub
#End Region

#Region "Button"
    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_close.Click
        Me.Close()
    End Sub

    Private Sub btn_action_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_action.Click
        ' EndEdit pushes the row still being edited into the table, so Update also receives that
        ' last change.
        m_databinding.EndEdit()
        m_ds.Update()
        Me.Close()
    End Sub
#End Region

    Private Sub Lehensvergabe_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub
End Class
