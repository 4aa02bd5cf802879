Option Infer Off
Option Strict On

''' <summary>
''' Shows the realm cross-reference table read-only and the player's own treaties as editable rows.
''' Both are filtered by the realm chosen in the combo box.
''' </summary>
Public Class Diplomatie
    Private m_ds As Databoss
    Private m_dsmydiplomacy As Databoss
    Private m_databinding As BindingSource
    Private m_databindingMyd As BindingSource
    Private m_CrossrefDataview As New DataView
    Private m_ChangeDataview As New DataView
    Private m_Reiche As New Reiche
    Private db2view As New Dictionary(Of String, String)
    Private view2db As New Dictionary(Of String, String)
    REM == im constructor wird die Datenbankverbindung hergestellt
    REM == und die Gamecontrols mit den Daten gefüllt
    Public Sub New()
        InitializeComponent()
        ' The grids are bound here, before Load fills the name dictionaries.
        init()
    End Sub
    REM == laden der Daten
    Private Sub init()
        m_ds = DBConnection.getdata("Reich_crossref")
        m_dsmydiplomacy = DBConnection.getdata("Diplomatiechange")
        ' The rights are stored as 0/1, but a check box cell under Mono ticks only a Boolean value,
        ' so both tables hold them as Boolean in memory; the adapter still writes 0/1.
        For Each tabelle As DataTable In {m_ds.Table, m_dsmydiplomacy.Table}
            Dim rechte As DataTable = tabelle.Clone()
            For Each spalte As String In {"Wegerecht", "Wegerecht_von", "Kuestenrecht", "Kuestenrecht_von"}
                rechte.Columns(spalte).DataType = GetType(Boolean)
            Next
            rechte.Load(tabelle.CreateDataReader())
            Dim daten As DataSet = tabelle.DataSet
            daten.Tables.Remove(tabelle)
            daten.Tables.Add(rechte)
        Next
        m_databinding = New BindingSource(m_ds.Table.DataSet, m_ds.Table.TableName)
        REM binding aufbauen
        m_databindingMyd = New BindingSource(m_dsmydiplomacy.Table.DataSet, m_dsmydiplomacy.Table.TableName)
        m_CrossrefDataview = New DataView(m_ds.Table)
        m_ChangeDataview = New DataView(m_dsmydiplomacy.Table)
        m_grid.DataSource = m_CrossrefDataview
        m_gridmydiplomacy.DataSource = m_ChangeDataview
    End Sub

    Private Sub Diplomatie_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        REM == Eine Selection Box erstellen in der nach Reichen gefiltert werden kann
        m_cb_reichauswahl.Items.Add("<nix>")
        ' Dictionary.Add throws on a duplicate key, so every DBName and every Reichsname from the
        ' list must be unique.
        For Each item As DBHandleitem In DBhandleHelper.getlist()
            REM Formular füllen mit Reichen
            REM ein Dictionary bauen mit Db und Viewnamen
            db2view.Add(item.DBName, item.Reichsname)
            ' Variedat is not added to view2db, because it would need the key Oernsgard a second
            ' time.
            view2db.Add(item.Reichsname, item.DBName)
            m_cb_reichauswahl.Items.Add(item.Reichsname)
        Next
        REM wir müssen variedat behandeln
        db2view.Add("Variedat", "Oernsgard")
        REM Variedat können wir nicht hinzufügen, weil variedat auf Oernsgard spielt

    End Sub

    Private Sub m_grid_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles m_grid.CellFormatting
        If m_grid.Columns(e.ColumnIndex).Name = "m_GC_Reich" Then
            If e.Value IsNot Nothing Then
                Dim row As DataGridViewRow = m_grid.Rows(e.RowIndex)
                ' Index 5 is the hidden DBName column in the column order set by the designer.
                ' Reordering the grid columns breaks this lookup. The Reich cell shows a name
                ' derived from DBName, not its own value.
                Dim dbname As Object = row.Cells.Item(5).Value
                Dim viewname As String = Nothing
                If db2view.TryGetValue(dbname.ToString, viewname) Then
                    e.Value = viewname.ToString
                Else
                    e.Value = dbname.ToString
                End If
                e.FormattingApplied = True
                Return
            End If
        End If
        If m_grid.Columns(e.ColumnIndex).Name = "m_GC_Referenzreich" Then
            REM Namen anzeigen
            If e.Value IsNot Nothing Then
                Dim ViewName As String = Nothing
                ' Referenzreich holds DB names. A name not in db2view is shown unchanged.
                If db2view.TryGetValue(e.Value.ToString, ViewName) Then
                    e.Value = ViewName.ToString
                End If
                e.FormattingApplied = True
            Else
            End If
        Else
        End If
    End Sub

    Private Sub m_gridmydiplomacy_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles m_gridmydiplomacy.CellFormatting
        ' Column names are read from m_grid, not from this grid. This works only while both grids
        ' keep the same column order, with Reich at index 2 and Referenzreich at index 1.
        If m_grid.Columns(e.ColumnIndex).Name = "m_GC_Reich" Then
            If e.Value IsNot Nothing Then
                Dim row As DataGridViewRow = m_gridmydiplomacy.Rows(e.RowIndex)
                ' Index 5 must stay the hidden DBName column here too, as in m_grid.
                Dim dbname As Object = row.Cells.Item(5).Value
                Dim viewname As String = Nothing
                If db2view.TryGetValue(dbname.ToString, viewname) Then
                    e.Value = viewname.ToString
                Else
                    e.Value = dbname.ToString
                End If
                e.FormattingApplied = True
                Return
            End If
        End If
        If m_grid.Columns(e.ColumnIndex).Name = "m_GC_Referenzreich" Then
            REM Namen anzeigen
            If e.Value IsNot Nothing Then
                Dim ViewName As String = Nothing
                If db2view.TryGetValue(e.Value.ToString, ViewName) Then
                    e.Value = ViewName.ToString
                End If
                e.FormattingApplied = True
            Else
            End If
        Else
        End If
    End Sub

    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_close.Click
        Me.Close()
    End Sub

    Private Sub btn_action_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_action.Click
        REM == Alle Changes tracken und der Datenbank hinzufügen
        REM das Grid (Tabelle) denken im Control hängt neuer Text
        m_grid.EndEdit()
        Dim bindingsource As BindingSource = TryCast(m_grid.DataSource, BindingSource)
        If bindingsource IsNot Nothing Then
            bindingsource.EndEdit()
        End If
        If m_grid.CurrentRow IsNot Nothing AndAlso m_grid.CurrentRow.DataBoundItem IsNot Nothing Then
            Dim DRV As DataRowView = CType(m_grid.CurrentRow.DataBoundItem, DataRowView)
            If DRV IsNot Nothing Then
                DRV.EndEdit()
            End If
        End If
        REM == das GridMyDiplomacy (Tabelle) denken im Control hängt neuer Text
        m_gridmydiplomacy.EndEdit()
        bindingsource = TryCast(m_gridmydiplomacy.DataSource, BindingSource)
        If bindingsource IsNot Nothing Then
            bindingsource.EndEdit()
        End If
        If m_gridmydiplomacy.CurrentRow IsNot Nothing AndAlso m_gridmydiplomacy.CurrentRow.DataBoundItem IsNot Nothing Then
            Dim DRV As DataRowView = CType(m_gridmydiplomacy.CurrentRow.DataBoundItem, DataRowView)
            If DRV IsNot Nothing Then
                DRV.EndEdit()
            End If
        End If
        REM == Datenbank speichern
        m_dsmydiplomacy.Update()
        REM == Form beenden
        Me.Close()
    End Sub

    Private Sub m_cb_reichauswahl_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_cb_reichauswahl.SelectedIndexChanged
        REM==die cb_reichauswahl ist gefüllt mit Reichsnamen keine internen Datenbank-Namen
        REM== nun suchen wir auf dem crossrefGrid nach dem passenden Referenzreich.
        REM== da wir über den DBnamen suchen, benötigen wir ein Dictionary mit predefinierten
        REM== Namen
        REM== Wir wollen auch das ganze Reich sehen
        Dim viewname As String = Nothing
        ' This text must match the first combo box entry added in Diplomatie_Load. Choosing it
        ' clears both filters.
        If m_cb_reichauswahl.Text = "<nix>" Then
            m_CrossrefDataview.RowFilter = ""
            m_ChangeDataview.RowFilter = ""
        Else
            If view2db.TryGetValue(m_cb_reichauswahl.Text, viewname) Then
                ' Single quotes are doubled so a name containing one cannot break the filter
                ' expression. For example, O'x becomes 'O''x'.
                m_CrossrefDataview.RowFilter = "Referenzreich = '" & viewname.Replace("'", "''") & "'"
                m_CrossrefDataview.Sort = "DBname"
            End If
            REM == wir haben aber noch ein Reich Variedat, dessen Reichname auch Oernsgard ist...
            If (m_CrossrefDataview.Count = 0 And m_cb_reichauswahl.Text = "Oernsgard") Then
                m_CrossrefDataview.RowFilter = "Referenzreich = 'Variedat'"
                m_CrossrefDataview.Sort = "DBname"
            End If
            If view2db.TryGetValue(m_cb_reichauswahl.Text, viewname) Then
                m_ChangeDataview.RowFilter = "Referenzreich = '" & viewname.Replace("'", "''") & "'"
                m_ChangeDataview.Sort = "DBname"
            End If
            REM == wir haben aber noch ein Reich Variedat, dessen Reichname auch Oernsgard ist...
            If (m_ChangeDataview.Count = 0 And m_cb_reichauswahl.Text = "Oernsgard") Then
                m_ChangeDataview.RowFilter = "Referenzreich = 'Variedat'"
                m_ChangeDataview.Sort = "DBname"
            End If
        End If
    End Sub
REM Class Diplomatie
End Class
