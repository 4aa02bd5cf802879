''' <summary>
''' Edits the "Lehensvergabe" table in a grid the same way MySettings does. Edits are sent back from
''' the action button, which then closes the form.
''' </summary>
Public Class Personal
    'datasources
    Private m_ds As Databoss
    Private m_databinding As BindingSource

    Public Sub New()

        Me.InitializeComponent()

        Init()

    End Sub


    Private Sub Init()
        Me.m_ds = DBConnection.getdata("Lehensvergabe")
        Me.m_databinding = New BindingSource(Me.m_ds.Table.DataSet, Me.m_ds.Table.TableName)

        Me.m_grid.DataSource = Nothing
        Me.m_grid.DataSource = Me.m_databinding
    End Sub

    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_close.Click
        Me.Close()
    End Sub

    Private Sub btn_action_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_action.Click

        ' The pending edit is committed on both the BindingSource and the current row first, so
        ' the last typed value is not lost before Update.
        Dim bsource As BindingSource = TryCast(Me.m_grid.DataSource, BindingSource)
        If (Not (bsource) Is Nothing) Then bsource.EndEdit()

        If Not (Me.m_grid.CurrentRow Is Nothing) AndAlso Not (Me.m_grid.CurrentRow.DataBoundItem Is Nothing) Then
            Dim drv As DataRowView = CType(Me.m_grid.CurrentRow.DataBoundItem, DataRowView)
            If Not (drv Is Nothing) Then drv.EndEdit()
        End If

        Me.m_ds.Update()

        Me.Close()
    End Sub

End Class
