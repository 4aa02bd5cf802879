' Runs the unit table of the main window: a DataGridView whose selected row drives the movement
' label, the UnitHelper list and the map view. Any selection change calls RefreshUnitGrid, which
' rebuilds the context menu, copies the row into a unititem, finds its map field, scrolls and
' marks the map, and then recolours every row. SL_FLag switches between an editable layout with
' all columns and a compact one where each GF column shows its right-hand neighbour too. Both
' layouts end in Init, which stores the column indices that CellFormatting reads. ShowZombies and
' DataSourceChanged keep the BindingSource filter for zero-strength rows in step with the menu
' check box.
Imports System.Windows.Forms
Imports System.Linq

Public Class UnitGrid
    ''' <summary>
    ''' Backs SL_FLag; besides the column layout it decides whether CellFormatting merges GF cells
    ''' and whether RefreshUnitGrid saves the row through saveToDS.
    ''' </summary>
    Dim m_slflag As Boolean
    Dim m_isInit As Boolean = False
    ''' <summary>
    ''' Stays -1 until Init runs; CellFormatting indexes Cells with it for the Route column, so Init
    ''' must run before Route cells are drawn.
    ''' </summary>
    Dim GF_nach_Index As Integer = -1
    ''' <summary>
    ''' Also acts as Init's "already done" marker: any value above 0 skips the lookup.
    ''' </summary>
    Dim Nummer_Index As Integer = -1
    ''' <summary>
    ''' Backs ShowZombies; False means the BindingSource filter hides rows whose Staerke is 0.
    ''' </summary>
    Dim m_showallZombies As Boolean = False

    Public Sub New()
        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        EnableDoubleBuffering(m_unit)
    End Sub

    ' We need this for double buffering in windows forms because it isn't working over the designer
    Private Sub EnableDoubleBuffering(ByVal grid As DataGridView)

        ' Looks up the non-public instance property DoubleBuffered on DataGridView through
        ' reflection, since it can't be set from outside the class.
        Dim DoubleBufferPropertyInfo As System.Reflection.PropertyInfo = GetType(DataGridView).GetProperty("DoubleBuffered", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance)

        ' If the property isn't found, the grid is left as it is and no error is raised.
        If (DoubleBufferPropertyInfo Is Nothing = False) Then DoubleBufferPropertyInfo.SetValue(grid, True, Nothing)

    End Sub


    Public Property SL_FLag() As Boolean
        Get
            Return m_slflag
        End Get
        Set(ByVal value As Boolean)
            m_slflag = value
            ' Editable layout: every column is made writable and visible first, then Route is
            ' hidden and the GF columns get narrow, prefixed headers.
            If (value = True) Then
                m_unit.ReadOnly = False
                For Each col As DataGridViewColumn In m_unit.Columns
                    col.ReadOnly = False
                    col.Visible = True
                Next
                m_unit.Columns("Route").Visible = False
                m_unit.Columns("GF_von").HeaderText = "Start GF"
                m_unit.Columns("GF_nach").HeaderText = "Ziel GF"
                m_unit.Columns("GF_von").Width = 35
                m_unit.Columns("GF_nach").Width = 35
            Else
                ' Compact layout: hides the coordinate columns x1..y10 and the KF columns. The KF
                ' information stays on screen only through the GF/next-cell text that
                ' CellFormatting builds while m_slflag is False.
                For i As Integer = 1 To 10 Step 1
                    m_unit.Columns(String.Format("x{0}", i)).Visible = False
                    m_unit.Columns(String.Format("y{0}", i)).Visible = False
                Next
                m_unit.Columns("GF_von").HeaderText = "Start"
                m_unit.Columns("GF_nach").HeaderText = "Ziel"
                m_unit.Columns("GF_von").Width = 60
                m_unit.Columns("GF_nach").Width = 60
                m_unit.Columns("KF_von").Visible = False
                m_unit.Columns("KF_nach").Visible = False
            End If
            ' Runs after every layout switch so the cached column indices exist before the grid
            ' formats any cell.
            Init()
        End Set

    End Property

    Private Sub EndEdit()
    End Sub
    Public Sub Init()
        If (Nummer_Index > 0) Then Exit Sub
        ' Cells ignore case in their name lookup, Columns do not under Mono: "nummer" is the
        ' column's name as the designer gives it.
        Nummer_Index = m_unit.Columns("nummer").Index
        GF_nach_Index = m_unit.Columns("GF_nach").Index
        ' Turns off automatic column sizing so the widths set by SL_FLag stay fixed.
        m_unit.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None

    End Sub

    Private Sub m_unit_SelectionChanged(sender As Object, e As EventArgs) Handles m_unit.SelectionChanged
        ' A change made by the user always counts as grid-triggered, so the map is scrolled and
        ' marked as well.
        RefreshUnitGrid(True)
    End Sub

    Private Sub grid_CellFormatting(sender As Object, ByVal e As DataGridViewCellFormattingEventArgs) Handles m_unit.CellFormatting

        If (m_unit.Columns(e.ColumnIndex).Name = "Route") Then

            ' Rows whose GF_nach is 0 keep their stored Route value unchanged; only rows with a
            ' destination get a generated route text.
            If (CInt(m_unit.Rows(e.RowIndex).Cells(GF_nach_Index).Value) = 0) Then Exit Sub
            e.Value = GridsUserControl.CreateRouteString(m_unit.Rows(e.RowIndex))
            e.FormattingApplied = True
        ElseIf (Not m_slflag AndAlso m_unit.Columns(e.ColumnIndex).Name.Contains("GF")) Then
            With m_unit.Rows(e.RowIndex)
                e.Value = $"{e.Value}/{.Cells(e.ColumnIndex + 1).Value}"
                e.FormattingApplied = True
            End With

        End If


    End Sub

    ''' <summary>
    ''' Turns one stored command or value into a display line, keyed by header. It returns "" for
    ''' Nothing, blank text, or numeric text starting with "0". Most results end in a newline; a
    ''' non-numeric value under an unknown header returns "header: text" without one.
    ''' </summary>
    Public Function AddIfNotEmpty(ByRef cell As Object, header As String) As String
        Dim totext As String = If(cell IsNot Nothing, cell.ToString, "").Trim


        If String.IsNullOrEmpty(totext) Then
            Return ""
        End If

        If (header = "Spalte ab") Then
            ' The first character is dropped before decoding, e.g. "#SCE12#SCA7" becomes
            ' "SCE12#SCA7" and then one line per "#"-separated part.
            totext = totext.Substring(1)
            totext = totext.Replace("#", vbNewLine)
            totext = totext.Replace("ASV", "Abspaltung von ")
            totext = totext.Replace("SA", "Spaltet ab ")
            Return totext & Environment.NewLine
        ElseIf header = "Fusioniere" Then

            totext = totext.Substring(1)
            totext = totext.Replace("#", vbNewLine)
            totext = totext.Replace("FM", "Fusioniere mit ")
            totext = totext.Replace("FZ", "Fusioniere zu ")
            Return totext & Environment.NewLine

        ElseIf header = "Bewege" Then
            totext = totext.Substring(1)
            totext = totext.Replace("#", vbNewLine)
            ' Order matters: SCEA and SCEV must be replaced before SCE, and SCAV before SCA, or
            ' "SCEA4" would turn into "Lade ein: A4". The example above ends as "Lade ein: 12" and
            ' "Lade aus: 7".
            totext = totext.Replace("SCEA", "Gehe an Board von ")
            totext = totext.Replace("SCEV", "Gehe an Land von ")
            totext = totext.Replace("SCE", "Lade ein: ")
            totext = totext.Replace("SCAV", "Gehe von Board: ")
            totext = totext.Replace("SCA", "Lade aus: ")
            Return totext & Environment.NewLine

        ElseIf header = "Angriff" Then
            ' Empty parts are dropped, so "#3#4#1" gives three entries.
            Dim param() = totext.Split(New Char() {"#"c}, StringSplitOptions.RemoveEmptyEntries)
            ' The entries are read in groups of three: only the first two of each group are shown,
            ' so "#3#4#1" gives "schieße mit 3 auf 4". A count that isn't a multiple of 3 falls
            ' through to the plain "Angriff: text" line at the end.
            If (param.Count() Mod 3) = 0 Then
                totext = ""
                For i = 1 To param.Count Step 3
                    totext &= $"schieße mit {param(i - 1)} auf {param(i)}" & vbNewLine
                Next
                Return totext
            End If
        ElseIf header = "Erober" Then

            ' Parts are split on ";" here. A text made only of separators gives no parts and falls
            ' through to the plain "Erober: text" line.
            Dim param() = totext.Split(New Char() {";"c}, StringSplitOptions.RemoveEmptyEntries)
            If param.Count > 0 Then
                totext = ""
                For Each p In param
                    p = p.Replace("E:", "Erobere ")
                    p = p.Replace("P:", "Plündere ")
                    totext &= p & vbNewLine
                Next
                Return totext
            End If
        Else
            ' Numeric values starting with 0 are hidden, e.g. a GS of "0" adds nothing while "120"
            ' gives "Gold: 120" plus a newline. Non-numeric values are returned without a trailing
            ' newline.
            If Char.IsDigit(totext(0)) Then
                If totext(0) = "0" Then Return ""
            Else
                Return header & ": " & totext
            End If

        End If

        Return String.Format("{0}: {1}", header, totext & Environment.NewLine)

    End Function

    ''' <summary>
    ''' Builds the text for the movement label. The movement string from GridsUserControl comes
    ''' first. A "Befehle:" block follows only if at least one of the five command columns produces
    ''' text. Fleet, misc, gold, income and ban lines are appended directly after that.
    ''' </summary>
    Public Function CreateInfoString(ByRef row As DataGridViewRow) As String

        Dim result As String = GridsUserControl.CreateMovementString(row)


        Dim text As String = ""

        text &= AddIfNotEmpty(row.Cells("Befehl_bew").Value, "Bewege")
        text &= AddIfNotEmpty(row.Cells("Befehl_ang").Value, "Angriff")
        text &= AddIfNotEmpty(row.Cells("Befehl_erobert").Value, "Erober")
        text &= AddIfNotEmpty(row.Cells("spaltetab").Value, "Spalte ab")
        text &= AddIfNotEmpty(row.Cells("fusmit").Value, "Fusioniere")

        If Not text = "" Then

            result &= Environment.NewLine + Environment.NewLine + "Befehle:" + Environment.NewLine + text & Environment.NewLine

        End If

        result &= AddIfNotEmpty(row.Cells("auf_Flotte").Value, "Auf Flotte")
        result &= AddIfNotEmpty(row.Cells("sonstiges").Value, "Sonstiges")
        result &= AddIfNotEmpty(row.Cells("GS").Value, "Gold")
        result &= AddIfNotEmpty(row.Cells("Kampfeinnahmen").Value, "Bes.Einnahmen")
        result &= AddIfNotEmpty(row.Cells("isbanned").Value, "Gebannt")
        Return result


    End Function

    ''' <summary>
    ''' triggerByGrid is True when called for a selection change; only then is the map scrolled and
    ''' marked, and, in SL mode, the row saved to the data set.
    ''' </summary>
    Public Sub RefreshUnitGrid(triggerByGrid As Boolean)
        ' The menu is rebuilt before the init check, so it is also built during startup.
        InitGridMenu()
        ' Clears the selection in the other unit grids, so only this grid holds a selected unit.
        WELRIVIA_MAIN.GetInstance().UnitGrids.UnselectAnyButMe(m_unit)
        ' Before startup has finished, only the menu is rebuilt and the rows are not recoloured.
        If Not WELRIVIA_MAIN.GetInstance().m_initcomplete Then Exit Sub
        If m_unit.SelectedRows.Count > 0 Then

            '' Update Movement
            WELRIVIA_MAIN.GetInstance().lblMovement.Text = CreateInfoString(m_unit.SelectedRows.Item(0))

            ' Copies every field of the first selected row into a fresh unititem. The cells read
            ' with ToString must hold values; gs_alt and Kampfeinnahmen_alt are the only cells
            ' mapped from DBNull to 0.
            Dim u As New unititem()

            u.Befehl_spaltetab = m_unit.SelectedRows(0).Cells("spaltetab").Value.ToString()
            u.BP = m_unit.SelectedRows(0).Cells("bp").Value
            u.GF_nach = m_unit.SelectedRows(0).Cells("GF_nach").Value
            u.GF_von = m_unit.SelectedRows(0).Cells("GF_von").Value
            u.GS = m_unit.SelectedRows(0).Cells("gs").Value
            u.hf = m_unit.SelectedRows(0).Cells("hf").Value
            u.HS = m_unit.SelectedRows(0).Cells("hoehenstufen").Value
            u.Kampfeinnahmen = m_unit.SelectedRows(0).Cells("Kampfeinnahmen").Value
            u.KF_nach = m_unit.SelectedRows(0).Cells("KF_nach").Value
            u.KF_von = m_unit.SelectedRows(0).Cells("KF_von").Value
            u.LKP = m_unit.SelectedRows(0).Cells("LKP").Value
            u.nummer = m_unit.SelectedRows(0).Cells("nummer").Value
            u.Pferde = m_unit.SelectedRows(0).Cells("pferde").Value
            u.SKP = m_unit.SelectedRows(0).Cells("SKP").Value
            u.staerke = m_unit.SelectedRows(0).Cells("staerke").Value
            u.BP_Max = m_unit.SelectedRows(0).Cells("bp_max").Value
            u.befehl_erobert = m_unit.SelectedRows(0).Cells("Befehl_erobert").Value.ToString
            u.x1 = m_unit.SelectedRows(0).Cells("x1").Value
            u.y1 = m_unit.SelectedRows(0).Cells("y1").Value
            u.x2 = m_unit.SelectedRows(0).Cells("x2").Value
            u.y2 = m_unit.SelectedRows(0).Cells("y2").Value
            u.x3 = m_unit.SelectedRows(0).Cells("x3").Value
            u.y3 = m_unit.SelectedRows(0).Cells("y3").Value
            u.x4 = m_unit.SelectedRows(0).Cells("x4").Value
            u.y4 = m_unit.SelectedRows(0).Cells("y4").Value
            u.x5 = m_unit.SelectedRows(0).Cells("x5").Value
            u.y5 = m_unit.SelectedRows(0).Cells("y5").Value
            u.x6 = m_unit.SelectedRows(0).Cells("x6").Value
            u.y6 = m_unit.SelectedRows(0).Cells("y6").Value
            u.x7 = m_unit.SelectedRows(0).Cells("x7").Value
            u.y7 = m_unit.SelectedRows(0).Cells("y7").Value
            u.x8 = m_unit.SelectedRows(0).Cells("x8").Value
            u.y8 = m_unit.SelectedRows(0).Cells("y8").Value
            u.x9 = m_unit.SelectedRows(0).Cells("x9").Value
            u.y9 = m_unit.SelectedRows(0).Cells("y9").Value
            u.x10 = m_unit.SelectedRows(0).Cells("x10").Value
            u.y10 = m_unit.SelectedRows(0).Cells("y10").Value
            u.x11 = m_unit.SelectedRows(0).Cells("x11").Value
            u.y11 = m_unit.SelectedRows(0).Cells("y11").Value
            u.x12 = m_unit.SelectedRows(0).Cells("x12").Value
            u.y12 = m_unit.SelectedRows(0).Cells("y12").Value
            u.x13 = m_unit.SelectedRows(0).Cells("x13").Value
            u.y13 = m_unit.SelectedRows(0).Cells("y13").Value
            u.x14 = m_unit.SelectedRows(0).Cells("x14").Value
            u.y14 = m_unit.SelectedRows(0).Cells("y14").Value
            u.x15 = m_unit.SelectedRows(0).Cells("x15").Value
            u.y15 = m_unit.SelectedRows(0).Cells("y15").Value
            u.x16 = m_unit.SelectedRows(0).Cells("x16").Value
            u.y16 = m_unit.SelectedRows(0).Cells("y16").Value
            u.x17 = m_unit.SelectedRows(0).Cells("x17").Value
            u.y17 = m_unit.SelectedRows(0).Cells("y17").Value
            u.x18 = m_unit.SelectedRows(0).Cells("x18").Value
            u.y18 = m_unit.SelectedRows(0).Cells("y18").Value
            u.x19 = m_unit.SelectedRows(0).Cells("x19").Value
            u.y19 = m_unit.SelectedRows(0).Cells("y19").Value
            u.aufFlotte = m_unit.SelectedRows(0).Cells("auf_Flotte").Value.ToString
            u.Befehl_ang = m_unit.SelectedRows(0).Cells("Befehl_ang").Value.ToString
            u.isBanned = m_unit.SelectedRows(0).Cells("isbanned").Value
            u.befehl_bew = m_unit.SelectedRows(0).Cells("befehl_bew").Value.ToString
            u.staerke_alt = m_unit.SelectedRows(0).Cells("staerke_alt").Value
            u.hf_alt = m_unit.SelectedRows(0).Cells("hf_alt").Value
            u.LKP_alt = m_unit.SelectedRows(0).Cells("LKP_alt").Value
            u.SKP_alt = m_unit.SelectedRows(0).Cells("SKP_alt").Value
            u.Pferde_alt = m_unit.SelectedRows(0).Cells("pferde_alt").Value

            If m_unit.SelectedRows(0).Cells("gs_alt").Value Is DBNull.Value Then
                u.GS_alt = 0
            Else
                u.GS_alt = m_unit.SelectedRows(0).Cells("gs_alt").Value
            End If

            If m_unit.SelectedRows(0).Cells("Kampfeinnahmen_alt").Value Is DBNull.Value Then
                u.Kampfeinnahmen_alt = 0
            Else
                u.Kampfeinnahmen_alt = m_unit.SelectedRows(0).Cells("Kampfeinnahmen_alt").Value
            End If

            u.Fusmit = m_unit.SelectedRows(0).Cells("fusmit").Value.ToString
            u.Garde = m_unit.SelectedRows(0).Cells("Garde").Value
            u.chars = m_unit.SelectedRows(0).Cells("chars").Value.ToString

            ' The helper list is emptied and then given this single unit, and actualFigur follows
            ' the selection.
            WELRIVIA_MAIN.GetInstance().UnitHelper.clearList()
            WELRIVIA_MAIN.GetInstance().UnitHelper.additem(u)
            WELRIVIA_MAIN.GetInstance().actualFigur = u.nummer

            If SL_FLag And triggerByGrid = True Then
                WELRIVIA_MAIN.GetInstance().UnitHelper.saveToDS(u)

            End If


            Dim m As New Mapitem()
            Dim gf As Integer
            Dim kf As Integer

            ' A GF_nach of 0 means there is no destination, so the map field comes from
            ' GF_von/KF_von; otherwise the destination is used.
            If (u.GF_nach = 0) Then
                GFKFHelper.GetXY(u.GF_von, u.KF_von, gf, kf)
                ' A GF above 9000 doesn't name a map field: the KF value is passed to getSchiffe,
                ' and the field of that returned unit (its destination if set, else its start) is
                ' used instead.
                If u.GF_von > 9000 Then
                    Dim s As New unititem
                    s = WELRIVIA_MAIN.GetInstance().UnitHelper.getSchiffe(u.KF_von)
                    If s.GF_nach = 0 Then
                        GFKFHelper.GetXY(s.GF_von, s.KF_von, gf, kf)
                    Else
                        GFKFHelper.GetXY(s.GF_nach, s.KF_nach, gf, kf)
                    End If
                End If

            Else
                GFKFHelper.GetXY(u.GF_nach, u.KF_nach, gf, kf)
                If u.GF_nach > 9000 Then
                    Dim s As New unititem
                    s = WELRIVIA_MAIN.GetInstance().UnitHelper.getSchiffe(u.KF_nach)
                    If s.GF_nach = 0 Then
                        GFKFHelper.GetXY(s.GF_von, s.KF_von, gf, kf)
                    Else

                        GFKFHelper.GetXY(s.GF_nach, s.KF_nach, gf, kf)
                    End If
                End If
            End If


            If triggerByGrid Then

                m = WELRIVIA_MAIN.GetInstance().m_mapHelper(gf, kf)
                ' Markiere Karte

                If WELRIVIA_MAIN.GetInstance().m_map.Visible Then
                    ' A resolved field of 0/0 leaves the scroll position untouched.
                    If ((gf = 0) And (kf = 0)) = False Then
                        ' Scrolls so the field sits centred vertically: target = fy * Zoomlevel -
                        ' Height / 2, e.g. fy 400, zoom 2 and height 300 give 650. A target
                        ' outside Minimum..Maximum, including one past the maximum, resets the
                        ' scroll to 0.
                        If (((m.fy * WELRIVIA_MAIN.GetInstance().m_map.Zoomlevel) - (WELRIVIA_MAIN.GetInstance().m_map.ParentPanel.Height / 2)) >= WELRIVIA_MAIN.GetInstance().m_map.ParentPanel.VerticalScroll.Minimum) And (((m.fy * WELRIVIA_MAIN.GetInstance().m_map.Zoomlevel) - (WELRIVIA_MAIN.GetInstance().m_map.ParentPanel.Height / 2)) <= WELRIVIA_MAIN.GetInstance().m_map.ParentPanel.VerticalScroll.Maximum) Then

                            WELRIVIA_MAIN.GetInstance().m_map.ParentPanel.VerticalScroll.Value = CInt((m.fy * WELRIVIA_MAIN.GetInstance().m_map.Zoomlevel) - (WELRIVIA_MAIN.GetInstance().m_map.ParentPanel.Height / 2))
                        Else
                            WELRIVIA_MAIN.GetInstance().m_map.ParentPanel.VerticalScroll.Value = 0
                        End If

                        ' Same centring rule for the horizontal axis, using fx and the panel
                        ' width.
                        If (((m.fx * WELRIVIA_MAIN.GetInstance().m_map.Zoomlevel) - (WELRIVIA_MAIN.GetInstance().m_map.ParentPanel.Width / 2)) >= WELRIVIA_MAIN.GetInstance().m_map.ParentPanel.HorizontalScroll.Minimum) And (((m.fx * WELRIVIA_MAIN.GetInstance().m_map.Zoomlevel) - (WELRIVIA_MAIN.GetInstance().m_map.ParentPanel.Width / 2)) <= WELRIVIA_MAIN.GetInstance().m_map.ParentPanel.HorizontalScroll.Maximum) Then
                            WELRIVIA_MAIN.GetInstance().m_map.ParentPanel.HorizontalScroll.Value = CInt((m.fx * WELRIVIA_MAIN.GetInstance().m_map.Zoomlevel) - (WELRIVIA_MAIN.GetInstance().m_map.ParentPanel.Width / 2))
                        Else
                            WELRIVIA_MAIN.GetInstance().m_map.ParentPanel.HorizontalScroll.Value = 0
                        End If
                    End If
                End If

                If (u.GF_nach > 9000) Or (u.GF_von > 9000) Then

                    ' When either GF is above 9000, the KF belonging to the larger GF is used to
                    ' look up the unit from getSchiffe, and that unit is both marked and clicked
                    ' on the map instead of the selected one.
                    Dim sn As Integer = If(u.GF_nach > u.GF_von, u.KF_nach, u.KF_von)
                    Dim s = WELRIVIA_MAIN.GetInstance().UnitHelper.getSchiffe(sn)

                    If s.GF_nach = 0 Then
                        GFKFHelper.GetXY(s.GF_von, s.KF_von, gf, kf)
                    Else
                        GFKFHelper.GetXY(s.GF_nach, s.KF_nach, gf, kf)
                    End If

                    m = WELRIVIA_MAIN.GetInstance().m_mapHelper(gf, kf)

                    WELRIVIA_MAIN.GetInstance().Zugmarkierung(s)
                    ' Simulates a map click at an offset of 25/30 from the field's fx/fy, so the
                    ' map's own click handling selects what stands there.
                    WELRIVIA_MAIN.GetInstance().MyMapMouseClick(New Point(m.fx + 25, m.fy + 30), Nothing)
                Else ' Now select unit in Map
                    WELRIVIA_MAIN.GetInstance().Zugmarkierung(u)
                    WELRIVIA_MAIN.GetInstance().MyMapMouseClick(New Point(m.fx + 25, m.fy + 30), Nothing)
                End If
            End If
        End If


        ' Runs whether or not a row is selected, and recolours all rows each time.
        SetUnitGridColors()
    End Sub


    ''' <summary>
    ''' Colours only the nummer cell, checked in this order: Kampfeinnahmen &gt; 0 gives YellowGreen
    ''' with a destination (GF_nach &gt; 0) or Yellow without one. Otherwise Staerke 0 gives Gray,
    ''' and the rest are LightGreen with a destination or White.
    ''' </summary>
    Public Sub SetUnitGridColors()
        For Each item As DataGridViewRow In m_unit.Rows
            If CInt(item.Cells("Kampfeinnahmen").Value) > 0 Then

                If CInt(item.Cells("GF_nach").Value) > 0 Then
                    item.Cells("nummer").Style.BackColor = Color.YellowGreen
                Else

                    item.Cells("nummer").Style.BackColor = Color.Yellow
                End If

            Else
                If CInt(item.Cells("staerke").Value) = 0 Then
                    ' mengencheck, achtung ist evtl langsam
                    item.Cells("nummer").Style.BackColor = Color.Gray
                Else

                    If CInt(item.Cells("GF_nach").Value) > 0 Then
                        item.Cells("nummer").Style.BackColor = Color.LightGreen
                    Else

                        item.Cells("nummer").Style.BackColor = Color.White
                    End If
                End If
            End If
        Next
    End Sub

    Private Sub m_unit_RowsAdded(sender As Object, e As DataGridViewRowsAddedEventArgs) Handles m_unit.RowsAdded
        ' Each added batch triggers a full pass over all rows, not just over the new ones.
        SetUnitGridColors()
    End Sub

    Private Sub UnitZombiesAusblenden()
        ' Assumes DataSource is a BindingSource; with no source bound there is nothing to filter
        ' yet.
        If m_unit.DataSource Is Nothing Then Exit Sub
        ' Hides rows with zero strength; both filter modes sort by Staerke descending, so the
        ' strongest units come first.
        CType(m_unit.DataSource, BindingSource).Filter = "Staerke > 0"
        CType(m_unit.DataSource, BindingSource).Sort = "Staerke DESC"
    End Sub
    Private Sub UnitZombiesEnblenden()
        If m_unit.DataSource Is Nothing Then Exit Sub
        CType(m_unit.DataSource, BindingSource).Filter = ""
        CType(m_unit.DataSource, BindingSource).Sort = "Staerke DESC"
    End Sub

    Public Property ShowZombies() As Boolean
        Get
            Return m_showallZombies
        End Get
        Set(value As Boolean)
            ' Returns early when the value doesn't change, which also ends the loop when
            ' InitGridMenu sets the check box to the current value.
            If m_showallZombies = value Then Exit Property
            m_showallZombies = value
            If Not (value) Then
                UnitZombiesAusblenden()
            Else
                UnitZombiesEnblenden()
            End If

        End Set
    End Property


#Region "menues"
    Private WithEvents m_gridMenu As ContextMenuStrip
    Private WithEvents m_showZombies As ToolStripMenuItem
    Private WithEvents m_showDead As ToolStripMenuItem
    Private WithEvents m_showHidden As ToolStripMenuItem

    Private Sub InitGridMenu()
        ' A new menu is built each time, so the fleet entries always match the current selection.
        m_gridMenu = New ContextMenuStrip
        m_showZombies = New ToolStripMenuItem("Show Zombies")
        m_showZombies.CheckOnClick = True
        ' Because m_showZombies is declared WithEvents, its handler is attached when the item is
        ' assigned. The rebuilt menu shows the current setting, so CheckedChanged leaves it as it is.
        m_showZombies.Checked = m_showallZombies
        m_gridMenu.Items.Add(m_showZombies)
        ' With no row selected, the method returns before the new menu is attached, so the grid
        ' keeps whatever ContextMenuStrip it had.
        If (m_unit.SelectedRows.Count = 0) Then Exit Sub
        Dim fleets = m_unit.SelectedRows(0).Cells("auf_Flotte").Value.ToString

        If Not String.IsNullOrEmpty(fleets.Trim) Then

            ' Adds one "Gehe zu" entry per "#"-separated fleet number; each entry must be numeric
            ' for CInt to store it in Tag.
            Dim param() = fleets.Split(New Char() {"#"c}, StringSplitOptions.RemoveEmptyEntries)
            For Each item In param
                Dim m As New ToolStripMenuItem(String.Format("Gehe zu {0}", item))
                m.Tag = CInt(item)
                AddHandler m.Click, AddressOf JumpToFleet_Click
                m_gridMenu.Items.Add(m)
            Next
        End If

        m_unit.ContextMenuStrip = m_gridMenu

    End Sub

    Private Sub JumpToFleet_Click(sender As Object, e As EventArgs)

        Dim m As ToolStripMenuItem = CType(sender, ToolStripMenuItem)
        Dim tag As Integer = m.Tag

        ' Passes the fleet number stored in Tag to the grid collection, which selects that unit.
        WELRIVIA_MAIN.GetInstance().UnitGrids.SelectAny(tag)
    End Sub

    Private Sub OnFilterMenuChanged(ByVal sender As Object, ByVal e As EventArgs) Handles m_showZombies.CheckedChanged
        ' Pressing the check box goes through the ShowZombies setter, which applies the matching
        ' filter.
        ShowZombies = m_showZombies.Checked

    End Sub


#End Region

    Private Sub UnitGrid_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub m_unit_DataSourceChanged(sender As Object, e As EventArgs) Handles m_unit.DataSourceChanged
        ' A newly bound source has no filter of its own yet, so the current zombie setting is
        ' applied to it again.
        If Not (m_showallZombies) Then
            UnitZombiesAusblenden()
        Else
            UnitZombiesEnblenden()
        End If
    End Sub
End Class
