''' <summary>
''' A control that draws a map bitmap, with an optional overlay bitmap of the same size, scaled by a
''' zoom factor. It resizes itself to the scaled bitmap and paints only the invalidated region by
''' mapping it back into bitmap coordinates. PointToMap turns control positions back into map
''' positions. Mouse moves use that map position to look up the field under the cursor through
''' MapItemFromPoint and show it in a tooltip, and button releases raise MapMouseClick. The plus,
''' minus and multiply keys change Zoomlevel, which resizes and repaints the control.
''' </summary>
Public Class myGameField
    Implements ComponentModel.ISupportInitialize

    ''' <summary>
    ''' Layout stays suspended between BeginInit and EndInit, while the designer sets properties.
    ''' </summary>
    Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        Me.SuspendLayout()
    End Sub

    Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        Me.ResumeLayout()
    End Sub


    Private _map As Bitmap
    Private _mapOverlay As Bitmap
    Private _zoomlevel As Double = 1
    Private _parentPanel As Panel = Nothing
    Private m_toolTip As ToolTip = New System.Windows.Forms.ToolTip
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        m_toolTip.ShowAlways = True
        ' The tooltip stays up to 5000 ms, appears after 300 ms and reappears 100 ms after moving
        ' between targets; it is disposed in OnMyDisposed.
        m_toolTip.AutoPopDelay = 5000
        m_toolTip.InitialDelay = 300
        m_toolTip.ReshowDelay = 100
    End Sub



    Public Event MapMouseClick(ByVal realMapLocation As Point, ByVal e As MouseEventArgs)


    Public ReadOnly Property ParentPanel() As Panel
        Get
            ' The parent is cached on first use; if the control has no parent yet, Nothing is
            ' returned and the lookup is repeated on the next call.
            If (_parentPanel Is Nothing) Then
                _parentPanel = CType(Me.Parent, Panel)
            End If
            Return _parentPanel
        End Get
    End Property

    Public Property Zoomlevel() As Double
        Get
            Return _zoomlevel
        End Get
        Set(ByVal value As Double)
            _zoomlevel = value
            If Me.Map Is Nothing Then
                Return
            End If
            ' The size is fixed to the scaled bitmap, e.g. a 1000x800 map at zoom 1.5 gives
            ' 1500x1200. If Map is still Nothing, only the value is stored.
            Me.MaximumSize = New Size(CInt(Map.Width * Zoomlevel), CInt(Map.Height * Zoomlevel))
            Me.MinimumSize = Me.MaximumSize
            Me.Size = Me.MaximumSize
            Me.Refresh()
        End Set
    End Property

    Public Property Map() As Bitmap
        Get
            Return _map
        End Get
        Set(ByVal value As Bitmap)
            ' Setting Map does not resize the control, so Zoomlevel must be set afterwards to
            ' apply the size.
            _map = value
        End Set
    End Property

    Public Property MapOverlay() As Bitmap
        Get
            Return _mapOverlay
        End Get
        Set(ByVal value As Bitmap)
            _mapOverlay = value
        End Set
    End Property


    Public Function PointToMap(ByVal p As Point) As Point
        ' Control positions are divided by the zoom and rounded; at zoom 0.5, point (100,40)
        ' becomes map point (200,80).
        Dim mapX As Integer = CInt(p.X / Zoomlevel)
        Dim mapY As Integer = CInt(p.Y / Zoomlevel)
        Return New Point(mapX, mapY)
    End Function

    Public Sub CreateMapOverlay()
        DestroyMapOverlay()
        ' Map must already be set; the overlay gets the map's size, so PaintImage can use one
        ' source rectangle for both bitmaps.
        Me.MapOverlay = New Bitmap(Me.Map.Width, Me.Map.Height)
        For x As Integer = 0 To MapOverlay.Width - 1 Step 1
            For y As Integer = 0 To MapOverlay.Height - 1 Step 1
                Me.MapOverlay.SetPixel(x, y, Color.FromArgb(0, 0, 0, 0))
            Next
        Next
    End Sub

    Public Sub ResetMapOverlay()
        ' Clears the existing overlay in place to fully transparent, and does nothing when there
        ' is no overlay.
        If Not (MapOverlay Is Nothing) Then
            For x As Integer = 0 To MapOverlay.Width - 1 Step 1
                For y As Integer = 0 To MapOverlay.Height - 1 Step 1
                    Me.MapOverlay.SetPixel(x, y, Color.FromArgb(0, 0, 0, 0))
                Next
            Next
        End If
    End Sub


    Public Sub DestroyMapOverlay()
        If Not (Me._mapOverlay Is Nothing) Then
            Me._mapOverlay.Dispose()
        End If
        Me._mapOverlay = Nothing
    End Sub

    Private Sub OnMyDisposed(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Disposed
        m_toolTip.Dispose()
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        Me.PaintImage(e)
    End Sub

    Private Sub PaintImage(ByVal e As PaintEventArgs)
        ' Paints the image, this way is faster than GC.DrawImage
        If Me.DesignMode OrElse Me.Map Is Nothing Then
            Return
        End If
        Dim myZoomlevel As Single = CSng(Me.Zoomlevel)
        Dim clipRectangle As Rectangle = e.ClipRectangle
        ' Is there something to draw?
        If clipRectangle.Width <= 0 OrElse clipRectangle.Height <= 0 Then
            Return
        End If
        ' The rectangle for the area we want to draw from our backbuffer bitmap
        Dim bitmapRectangle As Rectangle = New Rectangle((clipRectangle.X / myZoomlevel), (clipRectangle.Y / myZoomlevel), Math.Ceiling((clipRectangle.Width / myZoomlevel)), Math.Ceiling((clipRectangle.Height / myZoomlevel)))
        'The following code makes sure we do not draw outside the backbuffer bitmap
        If bitmapRectangle.Right > Me.Map.Width Then
            bitmapRectangle.Width = Me.Map.Width - bitmapRectangle.X
        End If
        If bitmapRectangle.Bottom > Me.Map.Height Then
            bitmapRectangle.Height = Me.Map.Height - bitmapRectangle.Y
        End If
        ' Is there something to draw?
        If bitmapRectangle.Width <= 0 OrElse bitmapRectangle.Height <= 0 Then
            Return
        End If
        ' Nearest-neighbor keeps enlarged map pixels as sharp blocks instead of blending them.
        e.Graphics.InterpolationMode = Drawing2D.InterpolationMode.NearestNeighbor
        e.Graphics.PixelOffsetMode = Drawing2D.PixelOffsetMode.HighQuality
        e.Graphics.DrawImage(Me.Map, clipRectangle, bitmapRectangle, GraphicsUnit.Pixel)

        If Not _mapOverlay Is Nothing Then
            ' The overlay is drawn after the map, with the same rectangles, so it lands on top of
            ' the same pixels.
            e.Graphics.DrawImage(Me._mapOverlay, clipRectangle, bitmapRectangle, GraphicsUnit.Pixel)
        End If
    End Sub

    Protected Overrides Sub OnPaintBackground(ByVal e As PaintEventArgs)
        ' do nothing to avoid flickering
    End Sub


    Private Sub MyOnKeyUp(ByVal sender As Object, ByVal e As PreviewKeyDownEventArgs) Handles Me.PreviewKeyDown
        If e.KeyCode = Keys.Oemplus OrElse e.KeyCode = Keys.Add Then
            ' Plus raises the zoom in 0.25 steps until it reaches 3; a zoom below 0.25, such as
            ' 0.1, first jumps to 0.25.
            If Zoomlevel < 3 Then
                If Zoomlevel < 0.25 Then
                    Zoomlevel = 0.25
                Else
                    Zoomlevel += 0.25
                End If
            End If
        ElseIf e.KeyCode = Keys.OemMinus OrElse e.KeyCode = Keys.Subtract Then
            ' Minus lowers the zoom in 0.25 steps, then from 0.25 or less to 0.1, e.g. 0.5 → 0.25
            ' → 0.1; at 0.1 it stays.
            If Zoomlevel > 0.1F Then
                If Zoomlevel > 0.25 Then
                    Zoomlevel -= 0.25
                Else
                    Zoomlevel = 0.1F
                End If
            End If
        ElseIf e.KeyCode = Keys.Multiply Then
            Zoomlevel = 1
        End If
    End Sub

    Public Function MapItemFromPoint(ByVal px As Long, ByVal py As Long) As GFKFHelper.Feld
        'selected x,y
        Dim y As Integer = 0, y_counter As Integer = 0, gf As Double = 0
        Dim x As Integer = 1, x_counter As Integer = 0
        ' Scans rows 0 to 93 and columns 1 to 99, skipping column 99 on even rows, and returns the
        ' first field whose centre is within 32.5 pixels; overlapping fields are settled by this
        ' row-by-row order. Without a hit it returns Nothing, so up to about 9,300 fields are
        ' checked on each call.
        While y <= 93
            While x <= 99
                If Not ((y And 1) = 0 And x = 99) Then
                    Dim obj As Mapitem = maphelper.GetItem(New MapCoord(x, y))
                    Dim entfernung As Double
                    ' The field centre is the item's fx/fy position offset by 27.5 and 31.5
                    ' pixels.
                    entfernung = ((px - (obj.fx + 27.5)) ^ 2 + (py - (obj.fy + 31.5)) ^ 2) ^ 0.5
                    If entfernung < 32.5 Then
                        Return New GFKFHelper.Feld(obj.gf, obj.kf)
                    End If
                    obj = Nothing
                End If
                x += 1
            End While
            x = 1
            y += 1
        End While
        Return Nothing
    End Function

    Protected Overrides Overloads Sub OnMouseMove(ByVal e As MouseEventArgs)
        MyBase.OnMouseMove(e)
        ' selected x,y
        Dim p As Point = Me.PointToMap(e.Location)
        Dim value As GFKFHelper.Feld = Me.MapItemFromPoint(p.X, p.Y)
        If Not (value Is Nothing) Then
            Dim str As String
            str = String.Format("{0} / {1}", value.GF, value.KF)
            If Not str = "" Then
                ' The tooltip shows the field under the cursor, drawn 15 pixels right of and below
                ' the mouse; off the map it is hidden.
                m_toolTip.Show(str, Me, e.Location.X + 15, e.Location.Y + 15)
                Return
            End If
        End If
        m_toolTip.Hide(Me)
    End Sub
    Private Sub OnMyMouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Me.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Left Then
            'Get the real mouse position in the map
            Dim p As Point = Me.PointToMap(e.Location)
            ' A left-button release raises MapMouseClick with the map position and the unchanged
            ' event arguments.
            RaiseEvent MapMouseClick(p, e)
        End If
    End Sub

    Private Sub OnMyMouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Me.MouseUp
        ' This handler is also bound to MouseUp. A right-button release raises MapMouseClick with
        ' the map position, but the arguments it passes carry screen coordinates.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            'Get the real mouse position in the map
            Dim p As Point = Me.PointToMap(e.Location)
            'Recreate the mouseargs with screen position not map position
            Dim p2 As Point = Me.PointToScreen(e.Location)
            Dim e2 As New MouseEventArgs(e.Button, e.Clicks, p2.X, p2.Y, e.Delta)
            RaiseEvent MapMouseClick(p, e2)
        End If
    End Sub

End Class
