' Renders the game map into a bitmap and draws unit movement paths on a separate overlay. draw_map
' builds a new bitmap: it fills it near-black, paints the picture of every entry in the helper's
' m_fields at that item's fx/fy, and only then swaps the bitmap into the map. UpdateMapItem and
' draw_GFLines paint onto whatever bitmap the map currently holds, so their output is lost when
' draw_map runs again. FolienZug creates the overlay and, from the unit tables, draws each unit's
' number and a chain of line segments through its waypoints; FolienZugEntfernen destroys that
' overlay. MapCoord is the key type of m_fields, with value equality and a hash built from both
' coordinates.
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Drawing.Text
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports System.Runtime.InteropServices

''' <summary>
''' Draws on the map passed to the constructor and reads every field item from the maphelper
''' instance obtained for the same data set.
''' </summary>
Public Class drawing
    Private m_map As New myGameField
    Private m_map_data As Databoss
    Dim d As Integer = 0
    Dim fx As Integer = 0
    Dim fy As Integer = 0
    Private m_helper As maphelper
    ''' <summary>
    ''' The helper comes from maphelper.Instance with the given data set, so its m_fields is what
    ''' draw_map and draw_GFLines iterate.
    ''' </summary>
    Public Sub New(ByVal map As myGameField, ByVal dsMap As Databoss, ByVal connection As DBConnection)
        m_map = map
        m_map_data = dsMap
        m_helper = maphelper.Instance(m_map_data)
    End Sub
    Public ReadOnly Property mapHelper As maphelper
        Get
            Return m_helper
        End Get
    End Property

    ''' <summary>
    ''' Weighted luminance of the background decides the text color. Pure red (255,0,0) gives 76.2,
    ''' which is below 128, so the result is White. Yellow (255,255,0) gives 225.9, so the result is
    ''' Black. Mid gray (128,128,128) gives exactly 128 and also returns Black, because the test is
    ''' strictly less than.
    ''' </summary>
    Public Shared Function GetContrastColor(bg As Color) As Color
        Dim y As Double = 0.299 * bg.R + 0.587 * bg.G + 0.114 * bg.B
        If y < 128 Then
            Return Color.White
        Else
            Return Color.Black
        End If
    End Function

    ''' <summary>
    ''' Paints one item over the existing bitmap without clearing it first, so pixels under
    ''' transparent parts of the picture keep their old content.
    ''' </summary>
    Public Sub UpdateMapItem(ByVal mi As Mapitem)
        Dim g As Graphics = Graphics.FromImage(m_map.Map)

        g.DrawImage(mi.GetPicture, mi.fx, mi.fy)

        g.Dispose()
    End Sub

    Public Sub draw_map()
        ' Everything is drawn into a fresh bitmap, and m_map.Map is assigned only after all items
        ' are painted, so the map never shows a half-drawn state.
        Dim temp As New Bitmap(m_map.Width, m_map.Height)
        Dim g As Graphics = Graphics.FromImage(temp)
        Dim ocean As New Rectangle(0, 0, m_map.Width, m_map.Height)
        ' Opaque near-black background; any area not covered by an item picture keeps this color.
        Dim blackCoverOcean As New SolidBrush(Color.FromArgb(255, 2, 0, 6))
        Dim tempMapitem As Mapitem
        g.FillRectangle(blackCoverOcean, ocean)
        blackCoverOcean.Dispose()

        ' Items are drawn in the dictionary's enumeration order, so where pictures overlap, the
        ' one enumerated later wins.
        For Each kvp As KeyValuePair(Of MapCoord, Mapitem) In m_helper.m_fields
            tempMapitem = kvp.Value
            g.DrawImage(tempMapitem.GetPicture(), tempMapitem.fx, tempMapitem.fy)
        Next
        g.Dispose()

        m_map.Map = temp

    End Sub
    ''' <summary>
    ''' Draws directly onto the current map bitmap, so it must run after draw_map; a later draw_map
    ''' replaces the bitmap and drops these lines.
    ''' </summary>
    Public Sub draw_GFLines()
        Dim map1 As Bitmap = m_map.Map
        Dim g As Graphics = Graphics.FromImage(map1)
        Dim p As New Pen(Color.Black, 1.0F)
        Dim tempItem As Mapitem
        Dim fromx, tox As Integer
        Dim fromy, toy As Integer
        Dim startx, starty As Integer

        For Each kvp As KeyValuePair(Of MapCoord, Mapitem) In m_helper.m_fields
            startx = kvp.Value.fx
            starty = kvp.Value.fy
            ' Items with kf 1 get two lines, to the items at (X+4, Y) and (X-2, Y+4). For example,
            ' an item at (10,6) connects to (14,6) and (8,10). Both ends of each line sit 13
            ' pixels below the fy of their item. The code expects the helper to return an item for
            ' each target coordinate; a Nothing result would fail when fx is read.
            If kvp.Value.kf = 1 Then
                tempItem = m_helper(kvp.Value.X + 4, kvp.Value.Y + 0)
                tox = tempItem.fx
                toy = tempItem.fy + 13
                fromx = startx
                fromy = starty + 13
                g.DrawLine(p, fromx, fromy, tox, toy)

                tempItem = m_helper(kvp.Value.X - 2, kvp.Value.Y + 4)
                tox = tempItem.fx
                toy = tempItem.fy + 13
                fromx = startx
                fromy = starty + 13
                g.DrawLine(p, fromx, fromy, tox, toy)
            End If
            ' Items with kf 23 get a single line, to the item at (X+2, Y+4).
            If kvp.Value.kf = 23 Then
                tempItem = m_helper(kvp.Value.X + 2, kvp.Value.Y + 4)
                tox = tempItem.fx
                toy = tempItem.fy + 13
                fromx = startx
                fromy = starty + 13
                g.DrawLine(p, fromx, fromy, tox, toy)

            End If

        Next


        p.Dispose()
        ' Hands the same, now modified, bitmap back through the Map property.
        m_map.Map = map1


    End Sub


#Region "FolienZug"
    ''' <summary>
    ''' The overlay is created before any drawing, so every label and line lands on the overlay and
    ''' the base map bitmap stays untouched. Wide lines use pen width 2, otherwise width 1; the font
    ''' is bold or regular at si.Schriftgroesse.
    ''' </summary>
    Public Sub FolienZug(ByVal si As Folienzugsettingitem)
        m_map.CreateMapOverlay()
        Dim g As Graphics = Graphics.FromImage(m_map.MapOverlay)
        Dim p As System.Drawing.Pen
        Dim schriftart As FontStyle
        schriftart = New System.Drawing.FontStyle
        If si.IsFettschrift = True Then
            schriftart = FontStyle.Bold
        Else : schriftart = FontStyle.Regular
        End If
        Dim tempLinestyle As Integer
        If si.IsBreiteLinie = True Then
            tempLinestyle = 2
        Else
            tempLinestyle = 1
        End If
        Dim f As New Font("Arial Teal", si.Schriftgroesse, schriftart)
        Dim d As DataTable
        Dim uoz_von As New Mapitem
        Dim uoz_nach As New Mapitem
        Dim x1, x2, y1, y2 As Integer
        ' Line endpoints sit 28 pixels right of an item's fx and, together with yoff, 32 pixels
        ' plus tripleAdder below its fy.
        Dim xoff As Integer = 28
        Dim biascolor As Color = Color.Black
        Dim zstring As String
        Dim includeThisTable As Boolean
        Dim labelOffset As Integer = 0
        Dim tripleAdder As Integer = 0
        Dim yoff As Integer = 32
        Dim s As Brush = Brushes.Black


        Try
        ' Only tables named Krieger, Reiter, Schiffe or Kreaturen can set includeThisTable to
        ' True; any other table is skipped. For a skipped table, the color, brush and offsets left
        ' over from the previous table are never used.
        For Each d In WELRIVIA_MAIN.GetInstance().m_unitDS.AllTables
            includeThisTable = False
            ' The vertical shift starts at 0 for thin lines or 1 for wide ones. Reiter adds 3 and
            ' Kreaturen adds 6, so wide Kreaturen lines are drawn at fy+32+7. Krieger and Schiffe
            ' share the base shift, so their lines can coincide. Labels are stacked the same way:
            ' 5 pixels down for Krieger and Schiffe, 25 for Reiter, 45 for Kreaturen.
            tripleAdder = tempLinestyle - 1
            If d.TableName = "Krieger" Then biascolor = chooseColor(si.FarbeKrieger) : s = choosebrush(si.FarbeKrieger) : includeThisTable = si.ShowKrieger : labelOffset = 5 : tripleAdder = tripleAdder
            If d.TableName = "Reiter" Then biascolor = chooseColor(si.FarbeReiter) : s = choosebrush(si.FarbeReiter) : includeThisTable = si.ShowReiter : labelOffset = 25 : tripleAdder = tripleAdder + 3
            If d.TableName = "Schiffe" Then biascolor = chooseColor(si.FarbeSchiffe) : s = choosebrush(si.FarbeSchiffe) : includeThisTable = si.ShowSchiffe : labelOffset = 5 : tripleAdder = tripleAdder
            If d.TableName = "Kreaturen" Then biascolor = chooseColor(si.FarbeKreaturen) : s = choosebrush(si.FarbeKreaturen) : includeThisTable = si.ShowKreaturen : labelOffset = 45 : tripleAdder = tripleAdder + 6

            If includeThisTable = True Then
                For Each dr As DataRow In d.Rows

                    ' Resetting both per row keeps one unit's path from connecting to the last
                    ' point of the previous row.
                    uoz_nach = Nothing
                    uoz_von = Nothing

                    ' Rows are drawn only when HF or HF_alt is positive. Because Or evaluates both
                    ' sides, both columns are always read. CInt on a DBNull value throws, which
                    ' ends the whole loop; the Finally block still disposes the resources.
                    If CInt(dr("HF")) > 0 Or CInt(dr("HF_alt")) > 0 Then

                        ' A new pen is built per row with the current table's color; the previous
                        ' row's pen is disposed first.
                        If p IsNot Nothing Then p.Dispose()
                        p = New Pen(biascolor, tempLinestyle)
                        ' A starting field in the range 1 to 8999 is converted with KF_von into
                        ' map coordinates. The unit number is drawn at that item, and the item
                        ' becomes the point the first waypoint connects from.
                        If CInt(dr("gf_von")) > 0 And CInt(dr("gf_von")) < 9000 Then
                            uoz_von = New Mapitem
                            ' Shifts the chain: the previous point becomes the segment start and
                            ' the newly looked-up item becomes the current point. The fresh
                            ' Mapitem assigned just before is overwritten immediately.
                            uoz_von = uoz_nach
                            uoz_nach = New Mapitem
                            GFKFHelper.GetXY(CInt(dr("gf_von")), CInt(dr("KF_von")), x1, y1)

                            uoz_nach = WELRIVIA_MAIN.GetInstance().m_mapHelper(x1, y1)
                            g.DrawString(CStr(dr("nummer")), f, s, uoz_nach.fx + 5, uoz_nach.fy + labelOffset)
                        End If
                        ' Each xN/yN pair counts only if xN lies between 1 and 8999; otherwise the
                        ' pair is skipped without breaking the chain. If x1 and x3 are valid but
                        ' x2 is 0, a single segment joins the x1 point to the x3 point. With no
                        ' valid start, the first valid waypoint has no predecessor, so it draws
                        ' nothing and only becomes the chain's first point.
                        If CInt(dr("x1")) > 0 And CInt(dr("x1")) < 9000 Then
                            uoz_von = New Mapitem
                            uoz_von = uoz_nach
                            uoz_nach = New Mapitem
                            GFKFHelper.GetXY(CInt(dr("x1")), CInt(dr("y1")), x1, y1)
                            uoz_nach = WELRIVIA_MAIN.GetInstance().m_mapHelper(x1, y1)

                            If uoz_von IsNot Nothing Then
                                g.DrawLine(p, (uoz_nach.fx + xoff), (uoz_nach.fy + yoff + tripleAdder), (uoz_von.fx + xoff), (uoz_von.fy + yoff + tripleAdder))

                            End If
                        End If

                        ' The same step is repeated for each of the waypoint columns 2 through 19,
                        ' in order, and each draws a segment from the last valid point.
                        If CInt(dr("x2")) > 0 And CInt(dr("x2")) < 9000 Then
                            uoz_von = New Mapitem
                            uoz_von = uoz_nach
                            uoz_nach = New Mapitem
                            GFKFHelper.GetXY(CInt(dr("x2")), CInt(dr("y2")), x1, y1)
                            uoz_nach = WELRIVIA_MAIN.GetInstance().m_mapHelper(x1, y1)

                            If uoz_von IsNot Nothing Then
                                g.DrawLine(p, (uoz_nach.fx + xoff), (uoz_nach.fy + yoff + tripleAdder), (uoz_von.fx + xoff), (uoz_von.fy + yoff + tripleAdder))

                            End If
                        End If
                        If CInt(dr("x3")) > 0 And CInt(dr("x3")) < 9000 Then
                            uoz_von = New Mapitem
                            uoz_von = uoz_nach
                            uoz_nach = New Mapitem
                            GFKFHelper.GetXY(CInt(dr("x3")), CInt(dr("y3")), x1, y1)
                            uoz_nach = WELRIVIA_MAIN.GetInstance().m_mapHelper(x1, y1)

                            If uoz_von IsNot Nothing Then
                                g.DrawLine(p, (uoz_nach.fx + xoff), (uoz_nach.fy + yoff + tripleAdder), (uoz_von.fx + xoff), (uoz_von.fy + yoff + tripleAdder))

                            End If
                        End If
                        If CInt(dr("x4")) > 0 And CInt(dr("x4")) < 9000 Then
                            uoz_von = New Mapitem
                            uoz_von = uoz_nach
                            uoz_nach = New Mapitem
                            GFKFHelper.GetXY(CInt(dr("x4")), CInt(dr("y4")), x1, y1)
                            uoz_nach = WELRIVIA_MAIN.GetInstance().m_mapHelper(x1, y1)

                            If uoz_von IsNot Nothing Then
                                g.DrawLine(p, (uoz_nach.fx + xoff), (uoz_nach.fy + yoff + tripleAdder), (uoz_von.fx + xoff), (uoz_von.fy + yoff + tripleAdder))

                            End If
                        End If

                        If CInt(dr("x5")) > 0 And CInt(dr("x5")) < 9000 Then
                            uoz_von = New Mapitem
                            uoz_von = uoz_nach
                            uoz_nach = New Mapitem
                            GFKFHelper.GetXY(CInt(dr("x5")), CInt(dr("y5")), x1, y1)
                            uoz_nach = WELRIVIA_MAIN.GetInstance().m_mapHelper(x1, y1)

                            If uoz_von IsNot Nothing Then
                                g.DrawLine(p, (uoz_nach.fx + xoff), (uoz_nach.fy + yoff + tripleAdder), (uoz_von.fx + xoff), (uoz_von.fy + yoff + tripleAdder))

                            End If
                        End If

                        If CInt(dr("x6")) > 0 And CInt(dr("x6")) < 9000 Then
                            uoz_von = New Mapitem
                            uoz_von = uoz_nach
                            uoz_nach = New Mapitem
                            GFKFHelper.GetXY(CInt(dr("x6")), CInt(dr("y6")), x1, y1)
                            uoz_nach = WELRIVIA_MAIN.GetInstance().m_mapHelper(x1, y1)

                            If uoz_von IsNot Nothing Then
                                g.DrawLine(p, (uoz_nach.fx + xoff), (uoz_nach.fy + yoff + tripleAdder), (uoz_von.fx + xoff), (uoz_von.fy + yoff + tripleAdder))

                            End If
                        End If

                        If CInt(dr("x7")) > 0 And CInt(dr("x7")) < 9000 Then
                            uoz_von = New Mapitem
                            uoz_von = uoz_nach
                            uoz_nach = New Mapitem
                            GFKFHelper.GetXY(CInt(dr("x7")), CInt(dr("y7")), x1, y1)
                            uoz_nach = WELRIVIA_MAIN.GetInstance().m_mapHelper(x1, y1)

                            If uoz_von IsNot Nothing Then
                                g.DrawLine(p, (uoz_nach.fx + xoff), (uoz_nach.fy + yoff + tripleAdder), (uoz_von.fx + xoff), (uoz_von.fy + yoff + tripleAdder))

                            End If
                        End If

                        If CInt(dr("x8")) > 0 And CInt(dr("x8")) < 9000 Then
                            uoz_von = New Mapitem
                            uoz_von = uoz_nach
                            uoz_nach = New Mapitem
                            GFKFHelper.GetXY(CInt(dr("x8")), CInt(dr("y8")), x1, y1)
                            uoz_nach = WELRIVIA_MAIN.GetInstance().m_mapHelper(x1, y1)

                            If uoz_von IsNot Nothing Then
                                g.DrawLine(p, (uoz_nach.fx + xoff), (uoz_nach.fy + yoff + tripleAdder), (uoz_von.fx + xoff), (uoz_von.fy + yoff + tripleAdder))

                            End If
                        End If

                        If CInt(dr("x9")) > 0 And CInt(dr("x9")) < 9000 Then
                            uoz_von = New Mapitem
                            uoz_von = uoz_nach
                            uoz_nach = New Mapitem
                            GFKFHelper.GetXY(CInt(dr("x9")), CInt(dr("y9")), x1, y1)
                            uoz_nach = WELRIVIA_MAIN.GetInstance().m_mapHelper(x1, y1)

                            If uoz_von IsNot Nothing Then
                                g.DrawLine(p, (uoz_nach.fx + xoff), (uoz_nach.fy + yoff + tripleAdder), (uoz_von.fx + xoff), (uoz_von.fy + yoff + tripleAdder))

                            End If
                        End If
                        If CInt(dr("x10")) > 0 And CInt(dr("x10")) < 9000 Then
                            uoz_von = New Mapitem
                            uoz_von = uoz_nach
                            uoz_nach = New Mapitem
                            GFKFHelper.GetXY(CInt(dr("x10")), CInt(dr("y10")), x1, y1)
                            uoz_nach = WELRIVIA_MAIN.GetInstance().m_mapHelper(x1, y1)

                            If uoz_von IsNot Nothing Then
                                g.DrawLine(p, (uoz_nach.fx + xoff), (uoz_nach.fy + yoff + tripleAdder), (uoz_von.fx + xoff), (uoz_von.fy + yoff + tripleAdder))

                            End If
                        End If
                        If CInt(dr("x11")) > 0 And CInt(dr("x11")) < 9000 Then
                            uoz_von = New Mapitem
                            uoz_von = uoz_nach
                            uoz_nach = New Mapitem
                            GFKFHelper.GetXY(CInt(dr("x11")), CInt(dr("y11")), x1, y1)
                            uoz_nach = WELRIVIA_MAIN.GetInstance().m_mapHelper(x1, y1)

                            If uoz_von IsNot Nothing Then
                                g.DrawLine(p, (uoz_nach.fx + xoff), (uoz_nach.fy + yoff + tripleAdder), (uoz_von.fx + xoff), (uoz_von.fy + yoff + tripleAdder))

                            End If
                        End If
                        If CInt(dr("x12")) > 0 And CInt(dr("x12")) < 9000 Then
                            uoz_von = New Mapitem
                            uoz_von = uoz_nach
                            uoz_nach = New Mapitem
                            GFKFHelper.GetXY(CInt(dr("x12")), CInt(dr("y12")), x1, y1)
                            uoz_nach = WELRIVIA_MAIN.GetInstance().m_mapHelper(x1, y1)

                            If uoz_von IsNot Nothing Then
                                g.DrawLine(p, (uoz_nach.fx + xoff), (uoz_nach.fy + yoff + tripleAdder), (uoz_von.fx + xoff), (uoz_von.fy + yoff + tripleAdder))

                            End If
                        End If
                        If CInt(dr("x13")) > 0 And CInt(dr("x13")) < 9000 Then
                            uoz_von = New Mapitem
                            uoz_von = uoz_nach
                            uoz_nach = New Mapitem
                            GFKFHelper.GetXY(CInt(dr("x13")), CInt(dr("y13")), x1, y1)
                            uoz_nach = WELRIVIA_MAIN.GetInstance().m_mapHelper(x1, y1)

                            If uoz_von IsNot Nothing Then
                                g.DrawLine(p, (uoz_nach.fx + xoff), (uoz_nach.fy + yoff + tripleAdder), (uoz_von.fx + xoff), (uoz_von.fy + yoff + tripleAdder))

                            End If
                        End If
                        If CInt(dr("x14")) > 0 And CInt(dr("x14")) < 9000 Then
                            uoz_von = New Mapitem
                            uoz_von = uoz_nach
                            uoz_nach = New Mapitem
                            GFKFHelper.GetXY(CInt(dr("x14")), CInt(dr("y14")), x1, y1)
                            uoz_nach = WELRIVIA_MAIN.GetInstance().m_mapHelper(x1, y1)

                            If uoz_von IsNot Nothing Then
                                g.DrawLine(p, (uoz_nach.fx + xoff), (uoz_nach.fy + yoff + tripleAdder), (uoz_von.fx + xoff), (uoz_von.fy + yoff + tripleAdder))

                            End If
                        End If
                        If CInt(dr("x15")) > 0 And CInt(dr("x15")) < 9000 Then
                            uoz_von = New Mapitem
                            uoz_von = uoz_nach
                            uoz_nach = New Mapitem
                            GFKFHelper.GetXY(CInt(dr("x15")), CInt(dr("y15")), x1, y1)
                            uoz_nach = WELRIVIA_MAIN.GetInstance().m_mapHelper(x1, y1)

                            If uoz_von IsNot Nothing Then
                                g.DrawLine(p, (uoz_nach.fx + xoff), (uoz_nach.fy + yoff + tripleAdder), (uoz_von.fx + xoff), (uoz_von.fy + yoff + tripleAdder))

                            End If
                        End If
                        If CInt(dr("x16")) > 0 And CInt(dr("x16")) < 9000 Then
                            uoz_von = New Mapitem
                            uoz_von = uoz_nach
                            uoz_nach = New Mapitem
                            GFKFHelper.GetXY(CInt(dr("x16")), CInt(dr("y16")), x1, y1)
                            uoz_nach = WELRIVIA_MAIN.GetInstance().m_mapHelper(x1, y1)

                            If uoz_von IsNot Nothing Then
                                g.DrawLine(p, (uoz_nach.fx + xoff), (uoz_nach.fy + yoff + tripleAdder), (uoz_von.fx + xoff), (uoz_von.fy + yoff + tripleAdder))

                            End If
                        End If
                        If CInt(dr("x17")) > 0 And CInt(dr("x17")) < 9000 Then
                            uoz_von = New Mapitem
                            uoz_von = uoz_nach
                            uoz_nach = New Mapitem
                            GFKFHelper.GetXY(CInt(dr("x17")), CInt(dr("y17")), x1, y1)
                            uoz_nach = WELRIVIA_MAIN.GetInstance().m_mapHelper(x1, y1)

                            If uoz_von IsNot Nothing Then
                                g.DrawLine(p, (uoz_nach.fx + xoff), (uoz_nach.fy + yoff + tripleAdder), (uoz_von.fx + xoff), (uoz_von.fy + yoff + tripleAdder))

                            End If
                        End If
                        If CInt(dr("x18")) > 0 And CInt(dr("x18")) < 9000 Then
                            uoz_von = New Mapitem
                            uoz_von = uoz_nach
                            uoz_nach = New Mapitem
                            GFKFHelper.GetXY(CInt(dr("x18")), CInt(dr("y18")), x1, y1)
                            uoz_nach = WELRIVIA_MAIN.GetInstance().m_mapHelper(x1, y1)

                            If uoz_von IsNot Nothing Then
                                g.DrawLine(p, (uoz_nach.fx + xoff), (uoz_nach.fy + yoff + tripleAdder), (uoz_von.fx + xoff), (uoz_von.fy + yoff + tripleAdder))

                            End If
                        End If
                        ' The last waypoint column read; a path can therefore have at most
                        ' nineteen segments after its start.
                        If CInt(dr("x19")) > 0 And CInt(dr("x19")) < 9000 Then
                            uoz_von = New Mapitem
                            uoz_von = uoz_nach
                            uoz_nach = New Mapitem
                            GFKFHelper.GetXY(CInt(dr("x19")), CInt(dr("y19")), x1, y1)
                            uoz_nach = WELRIVIA_MAIN.GetInstance().m_mapHelper(x1, y1)

                            If uoz_von IsNot Nothing Then
                                g.DrawLine(p, (uoz_nach.fx + xoff), (uoz_nach.fy + yoff + tripleAdder), (uoz_von.fx + xoff), (uoz_von.fy + yoff + tripleAdder))

                            End If
                        End If

                    End If
                Next
            End If
        Next


        Finally
            g.Dispose()
            f.Dispose()
            If p IsNot Nothing Then p.Dispose()
        End Try
        ' Runs only when the loop finished without an exception, because it sits after the Try
        ' block.
        m_map.Refresh()

    End Sub
    Private Sub drawZugLine(ByRef g As Graphics, ByVal xpos As String, _
                    ByVal ypos As String, ByVal x_off As Integer, _
                    ByVal y_off As Integer, ByVal pen As Pen)

    End Sub
    ''' <summary>
    ''' Maps a color name from the settings to a brush for the number labels; unknown names fall
    ''' back to black. Orange gives DarkOrange here, while chooseColor gives Orange, so labels and
    ''' lines differ in shade for that setting.
    ''' </summary>
    Private Function choosebrush(colorstring As String) As Brush
        Select Case colorstring
            Case "schwarz"
                Return Brushes.Black
            Case "weiss"
                Return Brushes.White
            Case "blau"
                Return Brushes.DarkBlue
            Case "orange"
                Return Brushes.DarkOrange
            Case "rot"
                Return Brushes.Red
            Case "gelb"
                Return Brushes.Yellow
            Case "gruen"
                Return Brushes.Green
            Case "lila"
                Return Brushes.Pink
            Case Else
                Return Brushes.Black
        End Select
    End Function
    ''' <summary>
    ''' Same keys as choosebrush, producing the pen color for path lines; unknown names fall back to
    ''' Black.
    ''' </summary>
    Private Function chooseColor(colorstring As String) As Color
        Select Case colorstring
            Case "schwarz"
                Return Color.Black
            Case "weiss"
                Return Color.White
            Case "blau"
                Return Color.DarkBlue
            Case "orange"
                Return Color.Orange
            Case "rot"
                Return Color.Red
            Case "gelb"
                Return Color.Yellow
            Case "gruen"
                Return Color.Green
            Case "lila"
                Return Color.Pink
            Case Else
                Return Color.Black
        End Select
    End Function


    ''' <summary>
    ''' Removes only the overlay drawn by FolienZug; the base map bitmap is left as it is.
    ''' </summary>
    Public Sub FolienZugEntfernen()
        m_map.DestroyMapOverlay()
        m_map.Refresh()
    End Sub

#End Region

End Class
''' <summary>
''' Key type of the helper's m_fields dictionary. Lookups depend on Equals and GetHashCode agreeing
''' on X and Y.
''' </summary>
<Serializable()> _
Public Structure MapCoord
    Public X As Integer
    Public Y As Integer

    Public Sub New(ByVal px As Integer, ByVal py As Integer)
        X = px
        Y = py
    End Sub

    Public Sub New(ByVal key As String)
        X = 0
        Y = 0
    End Sub

    Public Sub New(ByVal coord As MapCoord)
        X = coord.X
        Y = coord.Y
    End Sub

    ''' <summary>
    ''' Puts Y in the upper 16 bits and X in the lower 16 bits. For example, X=3 and Y=2 gives 3 Xor
    ''' 131072 = 131075. Coordinates from 0 to 65535 always give distinct hashes; negative or larger
    ''' values can collide.
    ''' </summary>
    Public Overrides Function GetHashCode() As Integer
        Return X Xor (Y << 16)
    End Function

    ''' <summary>
    ''' Changes the value in place; because MapCoord is a structure, calling this on a copy, such as
    ''' a dictionary key read out, leaves the original unchanged.
    ''' </summary>
    Public Sub Offset(ByVal dg As Integer, ByVal dy As Integer)
        X += dg
        Y += dy
    End Sub
    Public Sub Offset(ByVal p As MapCoord)
        Offset(p.X, p.Y)
    End Sub

    Public Shared Operator =(ByVal left As MapCoord, ByVal right As MapCoord) As Boolean
        ' find out if two MapCoords are equal   
        Return ((left.X = right.X) AndAlso _
                (left.Y = right.Y))
    End Operator

    Public Shared Operator <>(ByVal left As MapCoord, ByVal right As MapCoord) As Boolean
        ' find out if two MapCoords are not equal   
        Return Not (left = right)
    End Operator

    ''' <summary>
    ''' Anything that is not a boxed MapCoord, including Nothing, compares as unequal.
    ''' </summary>
    Public Overrides Function Equals(ByVal obj As Object) As Boolean
        If TypeOf obj Is MapCoord Then
            Dim mc As MapCoord = CType(obj, MapCoord)
            Return ((X = mc.X) AndAlso _
                   (Y = mc.Y))
        End If
        Return False
    End Function

End Structure
