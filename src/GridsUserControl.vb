' A tabbed control whose pages hold unit and character grids, and which coordinates them. It
' pushes a display flag down to each grid, clears the selection on every grid but one, maps a
' figure number to its tab and row, and turns a grid row into readable movement text. The movement
' text comes from a shared cache of column indexes, built once per grid name by GetColumnCache and
' then used by CreateRouteString and CreateMovementString. Switching tabs writes the tab index to
' the main instance as its GridModus.
Imports System.Collections.Generic
Imports System.Windows.Forms

Public Class GridsUserControl
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    ''' <summary>
    ''' egal ob DB gesamt oder nur Kämpfer angezeigt werden.
    ''' </summary>
    Private m_slflag As Boolean
    ''' <summary>
    ''' The setter reaches only UnitGrid and CharGrid controls placed directly on a tab page;
    ''' controls nested deeper keep their old flag.
    ''' </summary>
    Public Property SL_FLag() As Boolean
        Get
            Return m_slflag
        End Get
        Set(ByVal value As Boolean)
            m_slflag = value
            For Each tp As TabPage In Me.Tab.TabPages
                For Each uc As Windows.Forms.Control In tp.Controls
                    If TypeOf uc Is UnitGrid Then
                        DirectCast(uc, UnitGrid).SL_FLag = m_slflag
                    ElseIf TypeOf uc Is CharGrid Then
                        DirectCast(uc, CharGrid).SL_FLag = m_slflag
                    End If
                Next
            Next
        End Set
    End Property

    ''' <summary>
    ''' Every grid but the given one loses both its selection and its current cell. A CharGrid is
    ''' skipped when either the control itself or its m_chars matches; a UnitGrid is skipped only
    ''' when its m_unit matches.
    ''' </summary>
    Public Sub UnselectAnyButMe(ByVal grid As DataGridView)
        'hier alles deselektieren bis auf grid
        For Each tp As TabPage In Me.Tab.TabPages
            For Each uc As Windows.Forms.Control In tp.Controls
                If TypeOf uc Is UnitGrid Then
                    With (DirectCast(uc, UnitGrid))
                        If Object.Equals(.m_unit, grid) Then Continue For
                        .m_unit.ClearSelection()
                        .m_unit.CurrentCell = Nothing
                    End With
                ElseIf TypeOf uc Is CharGrid Then
                    With (DirectCast(uc, WELRIVIA.NET.CharGrid))
                        If Object.Equals(CType(uc, CharGrid), grid) Then
                            Continue For
                        End If
                        If Object.Equals(.m_chars, grid) Then
                            Continue For
                        End If
                        .m_chars.ClearSelection()
                        .m_chars.CurrentCell = Nothing
                    End With
                End If
            Next
        Next
    End Sub
    ''' <summary>
    ''' The cache is keyed by grid name, so grids with the same name share one layout. In each
    ''' Point, X is a GF column index and Y the matching KF column index, ordered as start,
    ''' waypoints, then destination.
    ''' </summary>
    Shared _columnCache As New Dictionary(Of String, Point())

    ''' <summary>
    ''' Uses the first selected row; with no row selected, SelectedRows(0) throws.
    ''' </summary>
    Public Shared Function CreateMovementString(ByRef grid As DataGridView) As String
        Dim row As DataGridViewRow = grid.SelectedRows(0)
        Return CreateMovementString(row)
    End Function
    ''' <summary>
    ''' special routine für initialen aufbau des info labels in welrivia
    ''' </summary>
    ''' <param name="x">Navarius x-position der Figur</param>
    ''' <param name="y">Navarius y-position der Figur</param>
    ''' <returns>String </returns>
    Public Shared Function CreateGFKFString(ByVal x As Integer, ByVal y As Integer) As String
        ' For example, x = 12 and y = 7 gives " → 12/7", the same format CreateRouteString uses
        ' for each step.
        Return String.Format(" → {0}/{1}", x, y)
    End Function
    ''' <summary>
    ''' erstellt zu einer Unit die Route aus ihren Koordinaten.
    ''' </summary>
    ''' <param name="row">Datagridviewrow einer units/chars row</param>
    Private Shared Function GetColumnCache(ByRef row As DataGridViewRow) As Point()
        Dim grid As DataGridView = row.DataGridView
        Dim values() As Point = Nothing
        ' On a cache hit the row is not inspected again, so the layout found on the first call
        ' stays fixed for that grid name.
        If Not _columnCache.TryGetValue(grid.Name, values) Then
            Dim list As New List(Of Point)

            Dim curpoint As New Point(row.Cells.Item("GF_von").ColumnIndex, row.Cells.Item("KF_von").ColumnIndex)
            list.Add(curpoint)
            ' Waypoints are read until the first missing xN, at most 30. A grid with x1 to x3
            ' yields five points: start, three waypoints, destination.
            For i As Integer = 1 To 30
                Dim Labelname As String = String.Format("x{0}", i)
                If Not grid.Columns.Contains(Labelname) Then Exit For
                curpoint = New Point(row.Cells.Item(Labelname).ColumnIndex, row.Cells.Item(String.Format("y{0}", i)).ColumnIndex)
                list.Add(curpoint)
            Next

            curpoint = New Point(row.Cells.Item("GF_nach").ColumnIndex, row.Cells.Item("KF_nach").ColumnIndex)
            list.Add(curpoint)
            values = list.ToArray
            _columnCache.Add(grid.Name, values)
        End If
        Return values
    End Function
    Public Shared Function CreateRouteString(ByRef row As DataGridViewRow) As String
        Dim grid As DataGridView = row.DataGridView
        Dim values() As Point = GetColumnCache(row)

        Dim s As String = ""
        ' lastPoint starts as (0,0), and empty points already stop the loop, so the first point is
        ' never cut off as a repeat.
        Dim lastPoint As Point
        For Each point As Point In values
            Dim gfkf As New Point(CType(row.Cells(point.X).Value, Integer), CType(row.Cells(point.Y).Value, Integer))
            ' The route ends at the first empty point or at a repeat of the previous point. For
            ' example, start 5/3, x1 6/3, x2 6/3 gives " → 5/3" and " → 6/3" only, and the
            ' destination is never reached.
            If Not gfkf.IsEmpty And Not gfkf.Equals(lastPoint) Then
                s += String.Format(" → {0}/{1}", gfkf.X, gfkf.Y) + Environment.NewLine
            Else
                Exit For
            End If
            lastPoint = gfkf
        Next
        Return s
    End Function
    Public Shared Function CreateMovementString(ByRef row As DataGridViewRow) As String

        Dim values() As Point = GetColumnCache(row)

        ' The first cached point holds the start columns and the last holds the destination
        ' columns.
        Dim gfvon As Integer = CType(row.Cells.Item(values(0).X).Value, Integer)
        Dim kfvon As Integer = CType(row.Cells.Item(values(0).Y).Value, Integer)
        Dim gfnach As Integer = CType(row.Cells.Item(values(values.Count - 1).X).Value, Integer)
        Dim kfnach As Integer = CType(row.Cells.Item(values(values.Count - 1).Y).Value, Integer)
        Dim grid As DataGridView = row.DataGridView
        Dim nummer As Integer = CType(row.Cells.Item("nummer").Value, Integer)
        Dim tablename As String = DBConnection.getTablename(nummer)
        'Bedingung erfüllt -> bewegt sich nicht sondern steht auf einem Fleck.
        If gfnach = 0 Or (gfvon = gfnach And kfvon = kfnach) Then
            If gfvon > 9000 Then
                'ist auf Schiff
                Return String.Format("{0} {1} ist an Bord von ", tablename, nummer) + Environment.NewLine + _
                      String.Format("{0}", kfvon) + Environment.NewLine
            Else
                'steht auf einem Grid
                Return String.Format("{0} {1} steht auf", tablename, nummer) + Environment.NewLine + _
                      String.Format("{0}/{1}", gfvon, kfvon) + Environment.NewLine

            End If

        End If

        ' Remaining movement points come from bp, and height used comes from hoehenstufen.
        Dim sBP As String = String.Format("{0} BewP übrig {1} {2} Höhe verbraucht", CType(row.Cells("bp").Value, Integer), Environment.NewLine, CType(row.Cells("hoehenstufen").Value, Integer))

        ' Each end of the move is shown either as coordinates or as boarding or leaving, picked by
        ' GF below 9000. The route text is appended after "Route:".
        Dim sMove As String = String.Format("{0} {1} bewegt sich", tablename, nummer) + Environment.NewLine + _
                              If(gfvon < 9000, String.Format("von {0}/{1}", gfvon, kfvon), String.Format("und geht von Bord von {0}", kfvon)) + Environment.NewLine + _
                              If(gfnach < 9000, String.Format("nach {0}/{1}", gfnach, kfnach), String.Format("und ist an Bord von {0}", kfnach)) + Environment.NewLine + _
                              "Route:" + Environment.NewLine + _
                              CreateRouteString(row) + Environment.NewLine + _
                              sBP
        ' The teleport block is added only for grids that have teleport columns.
        If Not grid.Columns.Contains("Teleport_gf_von") Then
            Return sMove
        Else
            gfvon = CType(row.Cells.Item("Teleport_gf_von").Value, Integer)
            kfvon = CType(row.Cells.Item("Teleport_kf_von").Value, Integer)
            gfnach = CType(row.Cells.Item("Teleport_gf_nach").Value, Integer)
            kfnach = CType(row.Cells.Item("Teleport_kf_nach").Value, Integer)
            Dim mytp As Integer = ZaubererHelper.getTP(Val(row.Cells.Item("GP_ges").Value))
            ' Remaining teleport points are the total that getTP derives from GP_ges, minus the tp
            ' cell. For example, 10 minus 4 gives "6 TeleP übrig".
            Dim sTP As String = String.Format("{0} TeleP übrig {1}", mytp - CType(row.Cells.Item("tp").Value, Integer), Environment.NewLine)
            sMove += Environment.NewLine + _
                     "Teleport " + Environment.NewLine + _
                     String.Format("von {0}/{1}", gfvon, kfvon) + Environment.NewLine + _
                     String.Format("nach {0}/{1}", gfnach, kfnach) + Environment.NewLine + _
                     sTP
            Return sMove
        End If
    End Function

    Public Sub ActivateSLControls()
        Throw New NotImplementedException("hier müssen alle Grids auf readly false gesetzt werden und alle Spalten sichtbar gemacht werden")
    End Sub
    ''' <summary>
    ''' Returns the first DataGridView that is a direct child of any UserControl on the selected
    ''' tab, or Nothing when there is none.
    ''' </summary>
    Public ReadOnly Property SelectedGrid() As DataGridView
        Get
            For Each uc As Windows.Forms.Control In Me.Tab.SelectedTab.Controls
                If TypeOf uc Is UserControl Then
                    For Each control As Windows.Forms.Control In uc.Controls
                        If TypeOf control Is DataGridView Then
                            Return DirectCast(control, DataGridView)
                        End If
                    Next
                End If
            Next
            Return Nothing
        End Get
    End Property
    Private Sub SelectNummer(ByVal nummer As Integer)
        ' actualFigur is set even when no grid is found or no row matches.
        WELRIVIA_MAIN.GetInstance.actualFigur = nummer
        If SelectedGrid Is Nothing Then Return
        With SelectedGrid
            For Each row As DataGridViewRow In .Rows
                If CType(row.Cells("nummer").Value, Integer) = nummer Then
                    row.Selected = True
                    ' Scrolls so the matched row becomes the first visible row.
                    .FirstDisplayedScrollingRowIndex = row.Index
                    Exit For
                End If
            Next
        End With
    End Sub

    ''' <summary>
    ''' Matching ignores case; any other name returns Nothing.
    ''' </summary>
    Public Function GetGridByTableName(ByVal tablename As String) As DataGridView
        Select Case tablename.ToLower
            Case "krieger" : Return GridKrieger.m_unit
            Case "reiter" : Return GridReiter.m_unit
            Case "schiffe" : Return GridSchiffe.m_unit
            Case "kreaturen" : Return GridKreaturen.m_unit
            Case "zauberer" : Return GridZauberer.m_chars
            Case "chars" : Return GridChars.m_chars
        End Select
        Return Nothing
    End Function

    ''' <summary>
    ''' The hundreds digit picks the tab: 101–199 gives tab 0, and so on up to 601–699, which gives
    ''' tab 5. For example, 342 opens tab 2. Exact hundreds and numbers outside 101–699 do nothing.
    ''' When the tab actually changes, SelectedIndexChanged updates GridModus before the row is
    ''' searched.
    ''' </summary>
    Public Sub SelectAny(ByVal nummer As Integer)
        If nummer > 100 And nummer < 200 Then
            Tab.SelectedIndex = 0
            SelectNummer(nummer)
        ElseIf nummer > 200 And nummer < 300 Then
            Tab.SelectedIndex = 1
            SelectNummer(nummer)
        ElseIf nummer > 300 And nummer < 400 Then
            Tab.SelectedIndex = 2
            SelectNummer(nummer)
        ElseIf nummer > 400 And nummer < 500 Then
            Tab.SelectedIndex = 3
            SelectNummer(nummer)
        ElseIf nummer > 500 And nummer < 600 Then
            Tab.SelectedIndex = 4
            SelectNummer(nummer)
        ElseIf nummer > 600 And nummer < 700 Then
            Tab.SelectedIndex = 5
            SelectNummer(nummer)
        End If
    End Sub

    Private Sub Tab_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tab.SelectedIndexChanged
        ' The tab index is cast straight to GridModus, so the tab order must match the enum
        ' values.
        WELRIVIA_MAIN.GetInstance.GridModus = CType(Tab.SelectedIndex, GridModus)
    End Sub
End Class
