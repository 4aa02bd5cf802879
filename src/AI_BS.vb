''' <summary>
''' Lists unit numbers from the "AI_BS" table; the action copies each listed unit's GF_von and
''' KF_von into GF_nach and KF_nach.
''' </summary>
Public Class AI_BS

    ' Members

    Dim m_ds As Databoss
    Dim m_databinding As BindingSource

    ' constructor

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        init()
    End Sub

    ' methods

    Private Sub init()

        m_ds = DBConnection.getdata("AI_BS")

        m_databinding = New BindingSource(m_ds.Table.DataSet, m_ds.Table.TableName)

        ' Clearing the source first makes the grid drop any earlier binding before the new one is
        ' set.
        m_grid.DataSource = Nothing
        m_grid.DataSource = m_databinding

    End Sub

    Private Sub btn_close_Click(sender As Object, e As EventArgs) Handles btn_close.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs when a cell's edit ends (under Mono CellValidated comes before the cell takes the typed
    ''' value, and EndEdit raises it again). Edits are committed at grid, binding source and row
    ''' level before m_ds.Update, so each edited cell is saved once with the value just typed.
    ''' </summary>
    Private Sub m_grid_CellValidated(sender As Object, e As DataGridViewCellEventArgs) Handles m_grid.CellEndEdit
        m_grid.EndEdit()
        Dim bindingsource As BindingSource = TryCast(m_grid.DataSource, BindingSource)
        If bindingsource IsNot Nothing Then
            ' Under Mono the list would report the added row once more, and the grid would show it twice.
            bindingsource.RaiseListChangedEvents = False
            bindingsource.EndEdit()
            bindingsource.RaiseListChangedEvents = True
        End If
        ' notify current row in datagridview about latest changes
        If m_grid.CurrentRow IsNot Nothing AndAlso m_grid.CurrentRow.DataBoundItem IsNot Nothing Then
            Dim drv As DataRowView = DirectCast(m_grid.CurrentRow.DataBoundItem, DataRowView)
            If drv IsNot Nothing Then
                drv.EndEdit()
            End If
        End If

        m_ds.Update()

    End Sub

    ''' <summary>
    ''' Entering the new row: Mono adds the list's new row here, and again when the current cell leaves the
    ''' grid's placeholder row, which stores a blank row; clearing the current cell leaves one new row.
    ''' </summary>
    Private Sub m_grid_RowEnter(sender As Object, e As DataGridViewCellEventArgs) Handles m_grid.RowEnter
        If m_grid.DataSource IsNot Nothing AndAlso e.RowIndex >= m_databinding.Count Then
            m_grid.CurrentCell = Nothing
        End If
    End Sub

    Private Sub btn_action_Click(sender As Object, e As EventArgs) Handles btn_action.Click

        Dim rowUnit As DataRow
        For Each rowBS As DataRow In m_ds.Table.Rows
            ' Numbers below 500 are looked up in m_unitDS, 500 and above in m_charDS; in both
            ' cases GetTablename picks the table from the number.
            If CInt(rowBS.Item("nummer")) < 500 Then
                For Each rowUnit In WELRIVIA_MAIN.GetInstance.m_unitDS.Tables(WELRIVIA_MAIN.GetInstance.GetTablename(CInt(rowBS.Item("nummer")))).Rows
                    ' Only a row whose GF_nach is still 0 is changed, so a target already set is
                    ' kept; Exit For stops at the first match for the number.
                    If CInt(rowUnit.Item("GF_nach")) = 0 And CInt(rowUnit.Item("nummer")) = CInt(rowBS.Item("nummer")) Then
                        rowUnit.Item("GF_nach") = rowUnit.Item("GF_von")
                        rowUnit.Item("KF_nach") = rowUnit.Item("KF_von")
                        Exit For
                    End If
                Next
            Else
                For Each rowUnit In WELRIVIA_MAIN.GetInstance.m_charDS.Tables(WELRIVIA_MAIN.GetInstance.GetTablename(CInt(rowBS.Item("nummer")))).Rows
                    If CInt(rowUnit.Item("GF_nach")) = 0 And CInt(rowUnit.Item("nummer")) = CInt(rowBS.Item("nummer")) Then
                        rowUnit.Item("GF_nach") = rowUnit.Item("GF_von")
                        rowUnit.Item("KF_nach") = rowUnit.Item("KF_von")
                        Exit For
                    End If
                Next
            End If
        Next

        MsgBox("Einheiten wurden gesetzt", vbOKOnly, "Das Feuer schreit !")
        Me.Close()
    End Sub
End Class
