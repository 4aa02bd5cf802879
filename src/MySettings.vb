' Binds the "myforms" table from DBConnection to an editable grid and passes edits back through
' the Databoss Update call. Each validated cell triggers an Update, and the action button first
' commits any pending edit so that the last typed value is included.
Imports System.Windows.Forms

Public Class MySettings
    Private m_ds As Databoss
    Private m_databinding As BindingSource

    Public Sub New()

        InitializeComponent()

        init()

    End Sub

    Private Sub init()
        Me.m_ds = DBConnection.getdata("myforms")
        ' Binding by DataSet and table name makes grid edits land in the same table that m_ds
        ' holds.
        Me.m_databinding = New BindingSource(Me.m_ds.Table.DataSet, Me.m_ds.Table.TableName)

        Me.m_grid.DataSource = Nothing
        Me.m_grid.DataSource = Me.m_databinding

    End Sub

    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_close.Click
        Me.Close()
    End Sub

    Private Sub m_grid_CellValidated(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles m_grid.CellValidated
        ' This runs after each validated cell, so changes are sent back without pressing the
        ' action button.
        Me.m_ds.Update()
    End Sub


    Private Sub btn_action_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_action.Click

        For Each r As DataRow In Me.m_ds.Table.Rows

            If CStr(r("formname")) = "Main" Then
                'jetzt noch nicht
            ElseIf CStr(r("formname")) = "Heeresblaetter" Then
                If WELRIVIA_MAIN.GetInstance.UnitGridsWindow Is Nothing Then Continue For
                Dim myChild As GridsWindow = WELRIVIA_MAIN.GetInstance.UnitGridsWindow

            End If

        Next

        ' Without ending the edit here, a value that is still being typed would be missed by
        ' Update.
        Dim bsource As BindingSource = TryCast(Me.m_grid.DataSource, BindingSource)
        If Not (bsource Is Nothing) Then bsource.EndEdit()

        If Not (Me.m_grid.CurrentRow Is Nothing) AndAlso Not (Me.m_grid.CurrentRow.DataBoundItem Is Nothing) Then
            Dim drv As DataRowView = CType(Me.m_grid.CurrentRow.DataBoundItem, DataRowView)
            If Not (drv Is Nothing) Then drv.EndEdit()
        End If


        Me.m_ds.Update()

    End Sub

End Class
