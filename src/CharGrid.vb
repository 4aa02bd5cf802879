''' <summary>
''' A user control around the grid m_chars that lists character rows, switches its column layout
''' between an editable full view and a compact view, and pushes the selected row to the main form
''' and its map. Setting SL_FLag rebuilds the layout and then calls Init, which caches column
''' indices once and decides from the parent TabPage's caption whether the wizard columns appear;
''' the flags m_slflag and isZauberer then steer CellFormatting. Each selection change runs
''' refreshChargrid, which fills the movement label, replaces the CharHelper contents with the
''' selected charitem, scrolls the map so the character's field is centred and simulates a click
''' there. A context menu item drives ShowZombies, which filters the bound BindingSource on GP_ges
''' and keeps it sorted by GP_ges descending.
''' </summary>
Public Class CharGrid
    Private m_slflag As Boolean
    Private m_isInit As Boolean = False
    Private GF_nach_Index As Integer = -1
    Private Nummer_Index As Integer = -1
    Private GP_ges_Index As Integer = -1
    ''' <summary>
    ''' DoubleBuffered is not public on DataGridView, so it is set through reflection to reduce
    ''' flicker while scrolling and repainting; if the property is not found, the grid stays as it
    ''' is.
    ''' </summary>
    Private Sub EnableDoubleBuffering(ByVal grid As DataGridView)
        Dim doubleBufferPropertyInfo As System.Reflection.PropertyInfo = GetType(DataGridView).GetProperty("DoubleBuffered", _
                System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic)
        If doubleBufferPropertyInfo IsNot Nothing Then
            doubleBufferPropertyInfo.SetValue(grid, True, Nothing)
        End If
    End Sub


    Public Sub New()
        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()
        ' Must follow InitializeComponent, because m_chars is created there.
        EnableDoubleBuffering(Me.m_chars)
        ' Initialisierungen nach dem InitializeComponent()-Aufruf hinzufügen.
    End Sub


    ''' <summary>
    ''' True makes every column visible and editable except Route. False hides the coordinate and KF
    ''' columns, because CellFormatting then shows each KF value inside its GF cell. Every named
    ''' column must exist, or the lookup yields Nothing and the access throws.
    ''' </summary>
    Public Property SL_FLag() As Boolean
        Get
            Return m_slflag
        End Get
        Set(ByVal value As Boolean)
            m_slflag = value
            If (value) Then
                m_chars.ReadOnly = False
                For Each column As DataGridViewColumn In m_chars.Columns
                    column.ReadOnly = False
                    column.Visible = True
                Next

                m_chars.Columns("Route").Visible = False

                m_chars.Columns("GF_von").HeaderText = "Start GF"
                m_chars.Columns("GF_nach").HeaderText = "Ziel GF"
                m_chars.Columns("GF_von").Width = 35
                m_chars.Columns("GF_nach").Width = 35


                m_chars.Columns("Teleport_gf_von").HeaderText = "Start GF Teleport"
                m_chars.Columns("Teleport_gf_nach").HeaderText = "Ziel GF Teleport"
                m_chars.Columns("Teleport_gf_von").Width = 35
                m_chars.Columns("Teleport_gf_nach").Width = 35

            Else

                ' Hides the columns x1 to x9 and y1 to y9 in pairs.
                For i As Integer = 1 To 9
                    m_chars.Columns.Item(String.Format("x{0}", i)).Visible = False
                    m_chars.Columns.Item(String.Format("y{0}", i)).Visible = False
                Next


                m_chars.Columns("Route").Visible = True

                m_chars.Columns("GF_von").HeaderText = "Start"
                m_chars.Columns("GF_nach").HeaderText = "Ziel"

                m_chars.Columns("GF_von").Width = 60
                m_chars.Columns("GF_nach").Width = 60
                ' The KF values stay reachable because CellFormatting reads the cell at
                ' ColumnIndex + 1, so each KF column must sit directly after its GF column.
                m_chars.Columns("KF_von").Visible = False
                m_chars.Columns("KF_nach").Visible = False

                m_chars.Columns("Teleport_gf_von").HeaderText = "Start Teleport"
                m_chars.Columns("Teleport_gf_nach").HeaderText = "Ziel Teleport"

                m_chars.Columns("Teleport_gf_von").Width = 60
                m_chars.Columns("Teleport_gf_nach").Width = 60
                m_chars.Columns("Teleport_kf_von").Visible = False
                m_chars.Columns("Teleport_kf_nach").Visible = False

            End If
            ' Runs after the layout change so that the wizard column visibility set in Init is
            ' applied on top of it.
            Init()

        End Set

    End Property


    ''' <summary>
    ''' Set only in Init and read in CellFormatting, so formatting behaves as for a non-wizard tab
    ''' until Init has seen a "Zauberer" parent tab.
    ''' </summary>
    Dim isZauberer As Boolean = False

    Public Sub Init()

        ' Nummer_Index starts at -1, so the first call caches the indices and later calls exit at
        ' once. If "nummer" were column 0, the index would stay 0, the guard would never trigger
        ' and the body would rerun on every call.
        If (Nummer_Index > 0) Then Exit Sub
        Nummer_Index = m_chars.Columns("nummer").Index
        GF_nach_Index = m_chars.Columns("GF_nach").Index
        GP_ges_Index = m_chars.Columns("GP_ges").Index
        m_chars.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None


        ' If the control does not sit on a TabPage, the wizard and teleport visibility is left
        ' untouched and isZauberer stays False.
        Dim tab = TryCast(Me.Parent, TabPage)

        If Not tab Is Nothing Then
            If (tab.Text = "Zauberer") Then
                isZauberer = True
                m_chars.Columns("Befehl_magie").Visible = True
                m_chars.Columns("Befehl_Teleport").Visible = True
                m_chars.Columns("Befehl_bannt").Visible = True
                m_chars.Columns("tp").Visible = True

                m_chars.Columns("tp_alt").Visible = True


                m_chars.Columns("Teleport_gf_von").Visible = True
                m_chars.Columns("Teleport_kf_von").Visible = True
                m_chars.Columns("Teleport_gf_nach").Visible = True
            Else
                m_chars.Columns("Befehl_magie").Visible = False
                m_chars.Columns("Befehl_Teleport").Visible = False
                m_chars.Columns("Befehl_bannt").Visible = False
                m_chars.Columns("tp").Visible = False
                m_chars.Columns("tp_alt").Visible = False

                m_chars.Columns("Teleport_gf_von").Visible = False
                m_chars.Columns("Teleport_kf_von").Visible = False
                m_chars.Columns("Teleport_gf_nach").Visible = False
                m_chars.Columns("Teleport_kf_nach").Visible = False
            End If


        End If


    End Sub

    Private Sub m_chars_SelectionChanged(sender As Object, e As EventArgs) Handles m_chars.SelectionChanged
        refreshChargrid(True)
    End Sub

    Private Sub grid_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles m_chars.CellFormatting

        ' Route text is only built when the row has a target field; with GF_nach 0 the raw cell
        ' value is shown.
        If (m_chars.Columns(e.ColumnIndex).Name = "Route") Then
            If CInt(m_chars.Rows(e.RowIndex).Cells(GF_nach_Index).Value) = 0 Then Exit Sub

            e.Value = GridsUserControl.CreateRouteString(m_chars.Rows(e.RowIndex))
            e.FormattingApplied = True
        End If

        ' In the compact view both GF_von and GF_nach show their value joined with the next
        ' column, e.g. GF_von 12 and KF_von 7 give "12/7". Because this is an ElseIf chain, the
        ' wizard formatting below only runs for columns that do not match here.
        If (Not m_slflag AndAlso m_chars.Columns(e.ColumnIndex).Name.StartsWith("GF_")) Then

            e.Value = String.Format("{0}/{1}", e.Value, m_chars.Rows(e.RowIndex).Cells(e.ColumnIndex + 1).Value)
            e.FormattingApplied = True




        ElseIf (isZauberer) Then
            If (m_chars.Columns(e.ColumnIndex).Name.StartsWith("Teleport_gf_")) Then
                e.Value = String.Format("{0}/{1}", e.Value, m_chars.Rows(e.RowIndex).Cells(e.ColumnIndex + 1).Value)
                e.FormattingApplied = True
            ElseIf (m_chars.Columns(e.ColumnIndex).Name.Equals("tp_alt")) Then
                Dim row = m_chars.Rows(e.RowIndex)
                ' Val turns an empty or non-numeric GP_ges into 0, which is shown as "0" without
                ' calling getTP.
                Dim gp_max = Val(row.Cells("GP_ges").Value)

                If (gp_max = 0) Then
                    e.Value = "0"
                Else
                    Dim tp = ZaubererHelper.getTP(gp_max)
                    e.Value = String.Format("{0}", tp)
                End If
                e.FormattingApplied = True
            Else


            End If

        Else
            'Player Ansicht 

        End If

    End Sub


    ''' <summary>
    ''' Nothing becomes an empty string. For "Zauber" the text is split on '#' and each entry gets
    ''' its own line without a header, e.g. "EW:12#ZW:3" becomes "Errichte Wand 12" and "Zerstöre
    ''' Wand 3". Other headers produce "Header: text" plus a newline. Empty input gives "".
    ''' </summary>
    Public Function AddIfNotEmpty(ByRef cell As Object, ByVal header As String) As String
        Dim text As String = If((Not cell Is Nothing), cell.ToString(), "").Trim()

        If header = "Zauber" Then
            Dim spells = text.Split(New Char() {"#"c}, StringSplitOptions.RemoveEmptyEntries)

            If spells.Count > 0 Then
                text = ""
                For Each spell As String In spells
                    spell = spell.Replace("EW:", "Errichte Wand ")
                    spell = spell.Replace("ZW:", "Zerstöre Wand ")
                    text = text + spell + vbNewLine
                Next
                Return text
            End If

        Else

            If text <> "" Then
                Return String.Format("{0}: {1}", header, text) + Environment.NewLine
            End If


        End If

        Return ""
    End Function


    ''' <summary>
    ''' The "Befehle:" block is added only when at least one of the three command cells has text.
    ''' Sonstiges and Einheit follow, each on its own line, only when they are filled.
    ''' </summary>
    Public Function CreateInfoString(ByRef row As DataGridViewRow) As String
        Dim moveString = GridsUserControl.CreateMovementString(row)
        Dim befehlString = ""

        befehlString += AddIfNotEmpty(row.Cells("Befehl_magie").Value, "Zauber")
        befehlString += AddIfNotEmpty(row.Cells("Befehl_Teleport").Value, "Teleport")
        befehlString += AddIfNotEmpty(row.Cells("Befehl_bannt").Value, "Bannt")

        If befehlString <> "" Then
            moveString += Environment.NewLine + "Befehle:" + Environment.NewLine + befehlString + Environment.NewLine
        End If


        moveString += AddIfNotEmpty(row.Cells("sonstiges").Value, "Sonstiges")
        moveString += AddIfNotEmpty(row.Cells("Einheit").Value, "Einheit")

        Return moveString
    End Function

    ''' <summary>
    ''' triggerByGrid is True when called from SelectionChanged. Saving back to the data set
    ''' additionally needs SL mode, and map scrolling and clicking only happen for grid-triggered
    ''' calls. Nothing runs until the main form reports m_initcomplete.
    ''' </summary>
    Public Sub refreshChargrid(ByVal triggerByGrid As Boolean)
        If (Not WELRIVIA_MAIN.GetInstance().m_initcomplete) Then Exit Sub
        If m_chars.SelectedRows.Count > 0 Then

            WELRIVIA_MAIN.GetInstance().lblMovement.Text = CreateInfoString(m_chars.SelectedRows(0))

            Dim charr = DataGridHelper.CopyRowToObject(Of charitem)(m_chars.SelectedRows(0))


            WELRIVIA_MAIN.GetInstance().actualFigur = charr.nummer

            ' CharHelper is cleared first, so afterwards it holds only the selected character.
            WELRIVIA_MAIN.GetInstance().CharHelper.clearList()
            WELRIVIA_MAIN.GetInstance().CharHelper.additem(charr)
            If (triggerByGrid And Me.SL_FLag) Then WELRIVIA_MAIN.GetInstance().CharHelper.saveToDS(charr)

            Dim r As New Mapitem

            Dim gf As Integer
            Dim kf As Integer
            ' A character without a target (gf_nach 0) is located at its start field, otherwise at
            ' its target field. GetXY returns the coordinates through its two ByRef arguments.
            If charr.gf_nach = 0 Then
                GFKFHelper.GetXY(charr.gf_von, charr.kf_von, gf, kf)
            Else
                GFKFHelper.GetXY(charr.gf_nach, charr.kf_nach, gf, kf)
            End If

            If (triggerByGrid) Then

                ' The map helper yields the Mapitem for the field, whose fx and fy are the pixel
                ' positions used for scrolling and clicking below.
                r = WELRIVIA_MAIN.GetInstance().m_mapHelper(gf, kf)
                'Bei Selection select Point 
                If (WELRIVIA_MAIN.GetInstance().m_map.Visible) Then

                    'Scroll
                    If (Not gf = 0 And Not kf = 0) Then
                        ' Scrolling is skipped when gf or kf is 0. The scroll target centres the
                        ' field: fy times Zoomlevel minus half the panel height, e.g. fy 400, zoom
                        ' 2, height 300 gives 650. It is used if it lies between the scrollbar's
                        ' Minimum and Maximum, otherwise the scroll is set to 0.
                        If (r.fy * WELRIVIA_MAIN.GetInstance().m_map.Zoomlevel - (WELRIVIA_MAIN.GetInstance().m_map.ParentPanel.Height / 2) >= WELRIVIA_MAIN.GetInstance().m_map.ParentPanel.VerticalScroll.Minimum And r.fy * WELRIVIA_MAIN.GetInstance().m_map.Zoomlevel - (WELRIVIA_MAIN.GetInstance().m_map.ParentPanel.Height / 2) <= WELRIVIA_MAIN.GetInstance().m_map.ParentPanel.VerticalScroll.Maximum) Then
                            WELRIVIA_MAIN.GetInstance().m_map.ParentPanel.VerticalScroll.Value = CInt(r.fy * WELRIVIA_MAIN.GetInstance().m_map.Zoomlevel - (WELRIVIA_MAIN.GetInstance().m_map.ParentPanel.Height / 2))
                        Else
                            WELRIVIA_MAIN.GetInstance().m_map.ParentPanel.VerticalScroll.Value = 0
                        End If

                        ' The same centring as above, done horizontally with fx and the panel
                        ' width.
                        If (r.fx * WELRIVIA_MAIN.GetInstance().m_map.Zoomlevel - (WELRIVIA_MAIN.GetInstance().m_map.ParentPanel.Width / 2) >= WELRIVIA_MAIN.GetInstance().m_map.ParentPanel.HorizontalScroll.Minimum And r.fx * WELRIVIA_MAIN.GetInstance().m_map.Zoomlevel - (WELRIVIA_MAIN.GetInstance().m_map.ParentPanel.Width / 2) <= WELRIVIA_MAIN.GetInstance().m_map.ParentPanel.HorizontalScroll.Maximum) Then
                            WELRIVIA_MAIN.GetInstance().m_map.ParentPanel.HorizontalScroll.Value = CInt(r.fx * WELRIVIA_MAIN.GetInstance().m_map.Zoomlevel - (WELRIVIA_MAIN.GetInstance().m_map.ParentPanel.Width / 2))
                        Else
                            WELRIVIA_MAIN.GetInstance().m_map.ParentPanel.HorizontalScroll.Value = 0
                        End If
                    End If

                    ' Zugmarkierung
                    WELRIVIA_MAIN.GetInstance().ZugmarkierungChar(charr)

                    ' Simulates a map click at a point offset 25 and 30 pixels from the field's
                    ' fx/fy position, so the map's own click handling selects the field.
                    Dim p = New Point(r.fx + 25, r.fy + 30)
                    WELRIVIA_MAIN.GetInstance().MyMapMouseClick(p, Nothing)

                End If
            End If


        End If

        ' Runs for every call, even when nothing is selected, so the row colours always match the
        ' current data.
        Me.SetCharGridColors()

    End Sub


    ''' <summary>
    ''' The nummer cell is gray when GP_akt is 0, light green when the row has a target field
    ''' (GF_nach &gt; 0) and white otherwise. A hidden grid is skipped and is recoloured on a later
    ''' refresh.
    ''' </summary>
    Public Sub SetCharGridColors()
        If (Not m_chars.Visible) Then Exit Sub
        For Each row As DataGridViewRow In m_chars.Rows
            If CInt(row.Cells("GP_akt").Value) = 0 Then
                row.Cells("nummer").Style.BackColor = Color.Gray
            Else
                If CInt(row.Cells("GF_nach").Value) > 0 Then
                    row.Cells("nummer").Style.BackColor = Color.LightGreen
                Else
                    row.Cells("nummer").Style.BackColor = Color.White
                End If
            End If
        Next
    End Sub

    Private Sub m_chars_RowsAdded(sender As Object, e As DataGridViewRowsAddedEventArgs) Handles m_chars.RowsAdded

        Me.SetCharGridColors()
    End Sub

    ''' <summary>
    ''' Keeps only rows with GP_ges above 0. The data source must be a BindingSource, or CType
    ''' throws.
    ''' </summary>
    Private Sub CharsZombiesAusblenden()
        If (m_chars.DataSource Is Nothing) Then Exit Sub
        CType(m_chars.DataSource, BindingSource).Filter = "GP_ges > 0"
        CType(m_chars.DataSource, BindingSource).Sort = "GP_ges DESC"
        m_chars.Refresh()
    End Sub

    Private Sub CharsZombiesEnblenden()
        If (m_chars.DataSource Is Nothing) Then Exit Sub
        CType(m_chars.DataSource, BindingSource).Filter = ""
        CType(m_chars.DataSource, BindingSource).Sort = "GP_ges DESC"
        m_chars.Refresh()
    End Sub

    ''' <summary>
    ''' Starts False, so a newly bound data source is filtered unless the menu has switched it on.
    ''' </summary>
    Private m_showallZombies As Boolean = False
    Public Property ShowZombies() As Boolean
        Get
            Return m_showallZombies
        End Get
        Set(ByVal value As Boolean)
            ' Returns early when the value is unchanged, so the filter is not reapplied.
            If m_showallZombies = value Then Exit Property
            m_showallZombies = value
            If (Not value) Then
                CharsZombiesAusblenden()
            Else

                CharsZombiesEnblenden()
            End If
        End Set
    End Property

    ''' <summary>
    ''' The filter and sort live on the BindingSource, so they are applied again whenever the data
    ''' source is replaced.
    ''' </summary>
    Private Sub m_chars_DataSourceChanged(sender As Object, e As EventArgs) Handles m_chars.DataSourceChanged
        If (Not m_showallZombies) Then
            CharsZombiesAusblenden()
        Else
            CharsZombiesEnblenden()
        End If
    End Sub
#Region "Menu"
    Private WithEvents m_gridMenu As ContextMenuStrip

    Private WithEvents m_showZombies As ToolStripMenuItem

    Private WithEvents m_showDead As ToolStripMenuItem
    Private WithEvents m_showHidden As ToolStripMenuItem

    Private Sub InitGridMenu()

        m_gridMenu = New ContextMenuStrip()
        m_showZombies = New ToolStripMenuItem("Show Zombies")
        m_showZombies.CheckOnClick = True
        ' Because m_showZombies is WithEvents, setting Checked here raises CheckedChanged. That
        ' sets ShowZombies to True, so after Load all rows are shown, including those with GP_ges
        ' 0.
        m_showZombies.Checked = True

        m_gridMenu.Items.Add(m_showZombies)

        m_chars.ContextMenuStrip = m_gridMenu


    End Sub

    Private Sub OnFilterMenuChanged(ByVal sender As Object, ByVal e As EventArgs) Handles m_showZombies.CheckedChanged
        Me.ShowZombies = m_showZombies.Checked
    End Sub

#End Region

    ''' <summary>
    ''' The context menu is built at Load, after the designer has created m_chars.
    ''' </summary>
    Private Sub CharGrid_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.InitGridMenu()
    End Sub
End Class
