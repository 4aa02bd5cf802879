''' <summary>
''' Lists the units that a single undo would reset. The caller resets them only if the user
''' confirms with OK; Abbrechen or closing the window returns Cancel.
''' </summary>
Public Class Undo

    Public Sub New(ByVal items As List(Of WELRIVIA_MAIN.UndoItem))
        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Each public property of UndoItem becomes one read-only column.
        m_grid.DataSource = items
    End Sub
End Class
