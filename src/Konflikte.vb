''' <summary>
''' The form loads nine tables through DBConnection.getdata, wraps each in a BindingSource and binds
''' it to its own grid. Picking a row in a grid reads that row's X and Y cells and passes them to
''' jumpTo on the shared WELRIVIA_MAIN instance. The m_init flag is set only at the end of init, so
''' the row handlers do nothing while the grids are still being bound. Button1 gives the selected
''' row of the eroberteGebiete grid to the current realm in the map data set and ticks that row.
''' Button3 closes the form.
''' </summary>
Public Class Konflikte
#Region "members"
    ''' <summary>
    ''' Each Databoss holds one loaded table, and its matching BindingSource below wraps that table
    ''' by DataSet and table name.
    ''' </summary>
    Private m_ds_FK As Databoss
    Private m_ds_Kol As Databoss
    Private m_ds_MW As Databoss
    Private m_ds_ZD As Databoss
    Private m_ds_ZB As Databoss
    Private m_ds_ER As Databoss
    Private m_ds_PL As Databoss
    Private m_ds_zMW As Databoss
    Private m_ds_UZD As Databoss

    Private m_databinding_MW As BindingSource
    Private m_databinding_FK As BindingSource
    Private m_databinding_Kol As BindingSource
    Private m_databinding_ZD As BindingSource
    Private m_databinding_ZB As BindingSource
    Private m_databinding_ER As BindingSource
    Private m_databinding_PL As BindingSource
    Private m_databinding_zMW As BindingSource
    Private m_databinding_UZD As BindingSource

    ''' <summary>
    ''' Stays False until every grid is bound, so assigning DataSource in init cannot trigger jumpTo
    ''' through SelectionChanged.
    ''' </summary>
    Private m_init As Boolean = False
#End Region

#Region "constructor"
    ''' <summary>
    ''' init must follow InitializeComponent because it assigns DataSource on grids that
    ''' InitializeComponent creates. If it ran earlier, those grid references would still be
    ''' Nothing.
    ''' </summary>
    Public Sub New()

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        init()
    End Sub
#End Region

#Region "methods"
    ''' <summary>
    ''' Every block repeats one pattern: load the table, build a BindingSource from the table's
    ''' DataSet and TableName, then bind the grid. Setting DataSource to Nothing first drops any
    ''' binding the grid already has before the new source is attached.
    ''' </summary>
    Private Sub init()
        m_ds_FK = DBConnection.getdata("tmp_fk")
        m_databinding_FK = New Windows.Forms.BindingSource(m_ds_FK.Table.DataSet, m_ds_FK.Table.TableName)
        m_FK_Grid.DataSource = Nothing
        m_FK_Grid.DataSource = m_databinding_FK

        m_ds_Kol = DBConnection.getdata("tmp_kollisionen")
        m_databinding_Kol = New Windows.Forms.BindingSource(m_ds_Kol.Table.DataSet, m_ds_Kol.Table.TableName)
        m_kol_grid.DataSource = Nothing
        m_kol_grid.DataSource = m_databinding_Kol

        m_ds_MW = DBConnection.getdata("magischeWaende")
        m_databinding_MW = New Windows.Forms.BindingSource(m_ds_MW.Table.DataSet, m_ds_MW.Table.TableName)
        m_MWGrid.DataSource = Nothing
        m_MWGrid.DataSource = m_databinding_MW

        m_ds_ZD = DBConnection.getdata("tmp_ZD")
        m_databinding_ZD = New Windows.Forms.BindingSource(m_ds_ZD.Table.DataSet, m_ds_ZD.Table.TableName)
        m_ZDGrid.DataSource = Nothing
        m_ZDGrid.DataSource = m_databinding_ZD
        m_ds_ZB = DBConnection.getdata("tmp_Bannen")
        m_databinding_ZB = New Windows.Forms.BindingSource(m_ds_ZB.Table.DataSet, m_ds_ZB.Table.TableName)
        m_GridBannen.DataSource = Nothing
        m_GridBannen.DataSource = m_databinding_ZB

        m_ds_ER = DBConnection.getdata("eroberteGebiete")
        m_databinding_ER = New Windows.Forms.BindingSource(m_ds_ER.Table.DataSet, m_ds_ER.Table.TableName)
        m_gridErobert.DataSource = Nothing
        m_gridErobert.DataSource = m_databinding_ER

        ' The column that Button1 writes to is shown only when SLFlag on the main instance is
        ' True.
        Me.ERGC_SetReichsgebiet.Visible = WELRIVIA_MAIN.GetInstance.SLFlag

        m_ds_PL = DBConnection.getdata("gepluenderteGebiete")
        m_databinding_PL = New Windows.Forms.BindingSource(m_ds_PL.Table.DataSet, m_ds_PL.Table.TableName)
        m_gridPluendert.DataSource = Nothing
        m_gridPluendert.DataSource = m_databinding_PL

        m_ds_zMW = DBConnection.getdata("zmagischeWaende")
        m_databinding_zMW = New Windows.Forms.BindingSource(m_ds_zMW.Table.DataSet, m_ds_zMW.Table.TableName)
        m_gridzMW.DataSource = Nothing
        m_gridzMW.DataSource = m_databinding_zMW

        m_ds_UZD = DBConnection.getdata("tmp_uZD")
        m_databinding_UZD = New Windows.Forms.BindingSource(m_ds_UZD.Table.DataSet, m_ds_UZD.Table.TableName)
        m_griduZD.DataSource = Nothing
        m_griduZD.DataSource = m_databinding_UZD

        ' Set last, after all nine grids are bound, so selection events raised during binding are
        ' ignored.
        m_init = True
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Only the first selected row is used. Its FKGC_X and FKGC_Y cells must hold values that CInt
    ''' can turn into Integer map coordinates. The other grid handlers below follow the same shape,
    ''' each with its own column names.
    ''' </summary>
    Private Sub m_FK_Grid_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_FK_Grid.SelectionChanged
        If Not m_init Then Return
        If m_FK_Grid.SelectedRows.Count > 0 Then
            WELRIVIA_MAIN.GetInstance.jumpTo(CInt(m_FK_Grid.SelectedRows(0).Cells("FKGC_X").Value), CInt(m_FK_Grid.SelectedRows(0).Cells("FKGC_Y").Value))
        End If
    End Sub

    Private Sub m_kol_grid_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_kol_grid.SelectionChanged
        If Not m_init Then Return
        If m_kol_grid.SelectedRows.Count > 0 Then
            WELRIVIA_MAIN.GetInstance.jumpTo(CInt(m_kol_grid.SelectedRows(0).Cells("KOLGC_x").Value), CInt(m_kol_grid.SelectedRows(0).Cells("KOLGC_y").Value))
        End If
    End Sub

    ''' <summary>
    ''' This grid reacts to CellContentClick instead of SelectionChanged, so it jumps only when a
    ''' cell's content is clicked. It still reads the selected row rather than e.RowIndex.
    ''' </summary>
    Private Sub m_MWGrid_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles m_MWGrid.CellContentClick
        If Not m_init Then Return
        If m_MWGrid.SelectedRows.Count > 0 Then
            WELRIVIA_MAIN.GetInstance.jumpTo(CInt(m_MWGrid.SelectedRows(0).Cells("MGGC_x").Value), CInt(m_MWGrid.SelectedRows(0).Cells("MGGC_y").Value))
        End If
    End Sub
    Private Sub m_ZDGrid_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_ZDGrid.SelectionChanged
        If Not m_init Then Return
        If m_ZDGrid.SelectedRows.Count > 0 Then
            WELRIVIA_MAIN.GetInstance.jumpTo(CInt(m_ZDGrid.SelectedRows(0).Cells("ZDGC_X").Value), CInt(m_ZDGrid.SelectedRows(0).Cells("ZDGC_Y").Value))
        End If
    End Sub
    Private Sub m_GridBannen_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_GridBannen.SelectionChanged
        If Not m_init Then Return
        If m_GridBannen.SelectedRows.Count > 0 Then
            WELRIVIA_MAIN.GetInstance.jumpTo(CInt(m_GridBannen.SelectedRows(0).Cells("ZBGC_X").Value), CInt(m_GridBannen.SelectedRows(0).Cells("ZBGC_Y").Value))
        End If
    End Sub
    Private Sub m_gridErobert_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_gridErobert.SelectionChanged
        If Not m_init Then Return
        If m_gridErobert.SelectedRows.Count > 0 Then
            WELRIVIA_MAIN.GetInstance.jumpTo(CInt(m_gridErobert.SelectedRows(0).Cells("ERGC_X").Value), CInt(m_gridErobert.SelectedRows(0).Cells("ERGC_Y").Value))
        End If
    End Sub
    Private Sub m_gridPluendert_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_gridPluendert.SelectionChanged
        If Not m_init Then Return
        If m_gridPluendert.SelectedRows.Count > 0 Then
            WELRIVIA_MAIN.GetInstance.jumpTo(CInt(m_gridPluendert.SelectedRows(0).Cells("PLGC_X").Value), CInt(m_gridPluendert.SelectedRows(0).Cells("PLGC_Y").Value))
        End If
    End Sub
    Private Sub m_gridzMW_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_gridzMW.SelectionChanged
        If Not m_init Then Return
        If m_gridzMW.SelectedRows.Count > 0 Then
            WELRIVIA_MAIN.GetInstance.jumpTo(CInt(m_gridzMW.SelectedRows(0).Cells("ZMWGC_X").Value), CInt(m_gridzMW.SelectedRows(0).Cells("ZMWGC_Y").Value))
        End If
    End Sub
    Private Sub m_griduZD_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_griduZD.SelectionChanged
        If Not m_init Then Return
        If m_griduZD.SelectedRows.Count > 0 Then
            WELRIVIA_MAIN.GetInstance.jumpTo(CInt(m_griduZD.SelectedRows(0).Cells("uZDGC_X").Value), CInt(m_griduZD.SelectedRows(0).Cells("uZDGC_Y").Value))
        End If
    End Sub
    ''' <summary>
    ''' Reloads eroberteGebiete into m_ds_ER before anything else. The grid stays bound to the
    ''' BindingSource that init built.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        m_ds_ER = DBConnection.getdata("eroberteGebiete")
        ' With no row selected, nothing on the map changes.
        If Me.m_gridErobert.SelectedRows.Count = 0 Then Return

        Dim m As New Mapitem
        ' Looks up the map item through the m_mapHelper indexer, using the selected row's ERGC_X
        ' and ERGC_Y values. For example, a row with X 4 and Y 7 fetches the item at (4, 7).
        m = WELRIVIA_MAIN.GetInstance.m_mapHelper(CInt(Me.m_gridErobert.Item("ERGC_X", Me.m_gridErobert.SelectedRows(0).Index).Value), CInt(Me.m_gridErobert.Item("ERGC_Y", Me.m_gridErobert.SelectedRows(0).Index).Value))
        ' The looked-up item now belongs to the realm given by the main instance's ReichID.
        m.Reich = WELRIVIA_MAIN.GetInstance.ReichID
        ' The change becomes part of the map data only once saveIteminDS writes the item into
        ' m_DS_Karte.
        WELRIVIA_MAIN.GetInstance.m_mapHelper.saveIteminDS(m, WELRIVIA_MAIN.GetInstance.m_DS_Karte)

        ' Writes True into the selected row's ERGC_SetReichsgebiet cell, so the grid shows the
        ' assignment. That column is visible only when SLFlag was True in init.
        Me.m_gridErobert.Item("ERGC_SetReichsgebiet", Me.m_gridErobert.SelectedRows(0).Index).Value = True

    End Sub

#End Region
End Class
