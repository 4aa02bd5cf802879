''' <summary>
''' Floating window for the unit grids (GridsUserControl). WELRIVIA_MAIN creates, fills, shows,
''' hides and closes it; the grids are added by the caller.
''' </summary>
Public Class GridsWindow
End Class
