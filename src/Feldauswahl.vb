Imports System.Drawing.Drawing2D

''' <summary>
''' Field picker of the Zauber_* dialogs. It draws the centre field and its hex neighbourhood up
''' to a distance, each field labelled gf/kf, and lets the user click one. The fields lie where
''' the map draws them (fx/fy, set by maphelper.Init); columns are 58 map pixels apart.
''' </summary>
Public Class Feldauswahl

    Public Class FeldauswahlEventArgs
        Inherits EventArgs
        ''' <summary>
        ''' The clicked field. Its destination is compared by X/Y with the caller's own list.
        ''' </summary>
        Public Property SelectedNachbar As Nachbar

        Public Sub New(ByVal n As Nachbar)
            SelectedNachbar = n
        End Sub
    End Class

    ''' <summary>
    ''' Raised only by a click of the user, never by SelectNachbar, because the callers answer it by
    ''' selecting the field in their list, which calls SelectNachbar again.
    ''' </summary>
    Public Event SelectedChange(ByVal sender As Object, ByVal e As FeldauswahlEventArgs)

    ' Map radius of one hex; the hex is 57 map pixels wide, so neighbours keep a thin gap.
    Private Const HexRadius As Single = 33.0!

    Private m_zentrum As Nachbar
    Private m_felder As New List(Of Nachbar)
    Private m_selected As Nachbar

    Public Sub New()
        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        Me.ResizeRedraw = True
    End Sub

    ''' <summary>
    ''' Shows center and all fields up to distance. The distance must be the one the caller uses
    ''' for its own list, so every clicked field has a list entry. The flag is not used: all
    ''' callers pass False and nothing in them tells what it stands for.
    ''' </summary>
    Public Sub Init(ByVal center As GFKFHelper.Feld, ByVal distance As Integer, ByVal flag As Boolean)
        Dim xy As MapCoord = GFKFHelper.GetXY(center)
        Dim mi As Mapitem = maphelper.GetItem(xy)
        m_zentrum = New Nachbar(mi, mi, 0, Direction.NW)
        m_felder = DirectionConverter.GetAllNeighboursUpToDistance(xy, distance)
        m_selected = Nothing
        Invalidate()
    End Sub

    ''' <summary>
    ''' Highlights the field with the destination's X/Y; Nothing or an unknown field clears the
    ''' highlight. No event is raised.
    ''' </summary>
    Public Sub SelectNachbar(ByVal n As Nachbar)
        m_selected = Nothing
        If n IsNot Nothing Then
            m_selected = AlleFelder().FirstOrDefault(Function(f) f.destination.X = n.destination.X AndAlso f.destination.Y = n.destination.Y)
        End If
        Invalidate()
    End Sub

    ''' <summary>
    ''' The centre first, then the neighbours ring by ring.
    ''' </summary>
    Private Function AlleFelder() As List(Of Nachbar)
        Dim result As New List(Of Nachbar)
        If m_zentrum Is Nothing Then Return result
        result.Add(m_zentrum)
        result.AddRange(m_felder)
        Return result
    End Function

    ''' <summary>
    ''' Screen centre of each field and the scale from map to screen pixels, chosen so that the
    ''' whole neighbourhood fits the control.
    ''' </summary>
    Private Function Anordnung(ByRef scale As Single) As Dictionary(Of Nachbar, PointF)
        Dim result As New Dictionary(Of Nachbar, PointF)
        Dim felder As List(Of Nachbar) = AlleFelder()
        scale = 1.0!
        If felder.Count = 0 Then Return result

        Dim mx As Single = m_zentrum.destination.fx
        Dim my As Single = m_zentrum.destination.fy
        Dim maxX As Single = 0, maxY As Single = 0
        For Each f As Nachbar In felder
            maxX = Math.Max(maxX, Math.Abs(f.destination.fx - mx))
            maxY = Math.Max(maxY, Math.Abs(f.destination.fy - my))
        Next
        maxX += 29.0!
        maxY += HexRadius

        Dim rect As Rectangle = Me.ClientRectangle
        scale = Math.Min((rect.Width - 4) / (2 * maxX), (rect.Height - 4) / (2 * maxY))
        If scale <= 0 Then scale = 0.01!
        Dim cx As Single = rect.Left + rect.Width / 2.0!
        Dim cy As Single = rect.Top + rect.Height / 2.0!
        For Each f As Nachbar In felder
            result(f) = New PointF(cx + (f.destination.fx - mx) * scale, cy + (f.destination.fy - my) * scale)
        Next
        Return result
    End Function

    ''' <summary>
    ''' Pointy-top hexagon like the map tiles.
    ''' </summary>
    Private Shared Function HexPfad(ByVal mitte As PointF, ByVal radius As Single) As GraphicsPath
        Dim punkte(5) As PointF
        For i As Integer = 0 To 5
            Dim winkel As Double = Math.PI / 180.0 * (60 * i - 90)
            punkte(i) = New PointF(CSng(mitte.X + radius * Math.Cos(winkel)), CSng(mitte.Y + radius * Math.Sin(winkel)))
        Next
        Dim pfad As New GraphicsPath()
        pfad.AddPolygon(punkte)
        Return pfad
    End Function

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        Dim scale As Single
        Dim lage As Dictionary(Of Nachbar, PointF) = Anordnung(scale)
        If lage.Count = 0 Then Return

        Dim g As Graphics = e.Graphics
        g.SmoothingMode = SmoothingMode.AntiAlias
        Using schrift As New Font(Me.Font.FontFamily, Math.Max(6.0!, 12.0! * scale), FontStyle.Regular, GraphicsUnit.Pixel),
              format As New StringFormat() With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center}
            For Each eintrag As KeyValuePair(Of Nachbar, PointF) In lage
                Dim f As Nachbar = eintrag.Key
                ' Selected field gold, own field (centre) grey, all others light.
                Dim farbe As Color = Color.Beige
                If f Is m_selected Then
                    farbe = Color.Gold
                ElseIf f Is m_zentrum Then
                    farbe = Color.LightGray
                End If
                Using pfad As GraphicsPath = HexPfad(eintrag.Value, HexRadius * scale),
                      pinsel As New SolidBrush(farbe)
                    g.FillPath(pinsel, pfad)
                    g.DrawPath(If(f Is m_selected, Pens.DarkRed, Pens.DimGray), pfad)
                End Using
                g.DrawString(String.Format("{0}/{1}", f.destination.gf, f.destination.kf), schrift, Brushes.Black, eintrag.Value, format)
            Next
        End Using
    End Sub

    ''' <summary>
    ''' A click on a field selects it and raises SelectedChange; a click beside all fields does
    ''' nothing.
    ''' </summary>
    Protected Overrides Sub OnMouseClick(ByVal e As MouseEventArgs)
        MyBase.OnMouseClick(e)
        If e.Button <> Windows.Forms.MouseButtons.Left Then Return

        Dim scale As Single
        For Each eintrag As KeyValuePair(Of Nachbar, PointF) In Anordnung(scale)
            Using pfad As GraphicsPath = HexPfad(eintrag.Value, HexRadius * scale)
                If pfad.IsVisible(e.Location) Then
                    m_selected = eintrag.Key
                    Invalidate()
                    RaiseEvent SelectedChange(Me, New FeldauswahlEventArgs(eintrag.Key))
                    Return
                End If
            End Using
        Next
    End Sub
End Class
