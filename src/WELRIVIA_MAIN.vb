' Declares the main window of a Windows Forms application, with designer-managed controls and the
' private state behind them. The controls include buttons, labels, a tab control with field-info
' pages, a splitter, a zoom track bar and a myGameField map. The private state covers the map
' start position, two drawing layers, the current Mapitem, unit grid windows, a tooltip and load
' flags.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class WELRIVIA_MAIN
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

#Region "VAR"
    ''' <summary>
    ''' Because these fields are WithEvents, assigning a new control to one detaches any
    ''' Handles-bound handlers from the old control and attaches them to the new one. Friend makes
    ''' each field reachable from any code in the same assembly.
    ''' </summary>
    Friend WithEvents ms_btn_openExcelsheet As System.Windows.Forms.Button
    Friend WithEvents ms_btn_Exceladdattacker1 As System.Windows.Forms.Button
    Friend WithEvents ms_btn_Exceladddefender2 As System.Windows.Forms.Button
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents m_map As myGameField
    Friend WithEvents m_tabcontrol_truppeninfo As System.Windows.Forms.TabControl
    Friend WithEvents TabPage_GFKF As System.Windows.Forms.TabPage
    Friend WithEvents lblMovement As System.Windows.Forms.Label
    Friend WithEvents TabPage_Feldinfo As System.Windows.Forms.TabPage
    Friend WithEvents FI_pos As System.Windows.Forms.Label
    Friend WithEvents FI_einheiten As System.Windows.Forms.ListBox
    Friend WithEvents FI_Reich As System.Windows.Forms.Label
    Friend WithEvents FI_ruestortname As System.Windows.Forms.Label
    Friend WithEvents FI_ruestort As System.Windows.Forms.Label
    Friend WithEvents FI_gelaendetext As System.Windows.Forms.Label
    Friend WithEvents FI_pic As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents BeförderungenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Splitter As System.Windows.Forms.SplitContainer
    Friend WithEvents zug_info As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblCurrent As System.Windows.Forms.Label
    Friend WithEvents lblNext As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblCountDown As System.Windows.Forms.Label
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    ''' <summary>
    ''' A TrackBar keeps its Value as an Integer between its Minimum and Maximum.
    ''' </summary>
    Friend WithEvents m_mapzoom As System.Windows.Forms.TrackBar
    Friend WithEvents FI_Weiteres As System.Windows.Forms.Label

    ''' <summary>
    ''' As a Public field, this can be read or replaced by any code holding the form, and the form
    ''' gets no notice of the change.
    ''' </summary>
    Public m_DS_Karte As Databoss
    Private m_mapstartxpos As Integer
    Private m_mapstartypos As Integer
    Private m_truppeninfo_location As Point
    Private m_reichsname As String
    Private m_drawingField As drawing
    ''' <summary>
    ''' This has the same drawing type as m_drawingField but is Public, so other code can reach this
    ''' layer directly.
    ''' </summary>
    Public m_drawingTextLayer As drawing
    ''' <summary>
    ''' A Shared field holds one reference for the whole application domain, not one per window. A
    ''' second WELRIVIA_MAIN that writes it replaces the first one's entry, and while it is set the
    ''' referenced form stays reachable for the garbage collector.
    ''' </summary>
    Private Shared m_myInstance As WELRIVIA_MAIN
    Private m_actualfield As Mapitem
    Private m_windowHelper As WindowsHelper
    Private m_unitGridsWindow As GridsWindow
    Private m_unitGrids As GridsUserControl
    Private m_advimages As Boolean
    Private m_actualFigur As Integer
    ''' <summary>
    ''' The New initializer runs for each constructed form, so every window gets its own BitteWarten
    ''' instance.
    ''' </summary>
    Private bitteWarten As New BitteWarten
    Private m_toolTip As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' Both load flags start as False until code sets them.
    ''' </summary>
    Private loaded As Boolean
    ''' <summary>
    ''' Created empty at construction, so this list is not Nothing unless it is reassigned.
    ''' </summary>
    Private m_ZugMarkierungen As New List(Of Mapitem)
    Private loadKarteneditorItems_loaded As Boolean
    ''' <summary>
    ''' Being a Private Const, this is visible only inside WELRIVIA_MAIN. The trailing c makes it a Char,
    ''' not a one-character String.
    ''' </summary>
    Private Const WILDCARD As Char = "%"c
#End Region

End Class
