' Partial code for the main form: it keeps the form's state fields and switches the unit grids
' control between the lower panel of Splitter and a separate GridsWindow. UnitGrids creates the
' control lazily, and the move methods always detach it from its current parent before re-adding
' it. The configuration flag heeresstaerkenfenster_sichtbar is updated on each move. The mode
' properties store their value and then refresh the matching labels, buttons or grid view.
Imports Excel = Microsoft.Office.Interop.Excel
Imports Microsoft.Win32

Imports System.Collections.Generic
Imports System.ComponentModel

Partial Public Class WELRIVIA_MAIN
    Inherits System.Windows.Forms.Form


    Public m_folienzuglayerisactive As Boolean = False
    Private m_nprogress As Integer = 0
    Private m_nprogressmaximum As Integer = 100
    Private m_mprogress As Integer = 0
    Private m_mprogressmaximum As Integer = 100
    Private m_showminiselect As Boolean = True
    Private m_showminiselect_ext As Boolean = True
    Private m_alllandunitsaremoved As Boolean = False

    Public m_dbcon As New DBConnection
    Private m_menuevisible As Boolean = True
    ''' <summary>
    ''' Field initializers run when the instance is created, before InitializeComponent in the
    ''' constructor, so this takes the form's back color as it is at that point, with alpha set to
    ''' 120.
    ''' </summary>
    Private m_transcolor As Color = Color.FromArgb(120, Me.BackColor.R, Me.BackColor.G, Me.BackColor.B)

    Public monatsinfos As New monatsumrechnung
    Public UnitHelper As New unitHelper
    Public CharHelper As New CharHelper
    Public ReichHelper As New ReichHelper
    Public Bewegung As New Bewegung
    Private m_piratenflag As Integer = 0

    Public Feindaufklaerung As New feindaufklaerungsHelper
    Public Schatzkammerlist As New SchatzkammerHelper
    Private m_ReichID As Integer = 0
    Public usersettinglist As New Usersettinghelper()
    Private m_textoverlayisactive As Boolean = False

    Public WithEvents m_settinglist As New SettingHelper
    Private m_spielleitungsflag As Boolean = False
    Private m_actual_x As Integer = 0
    Private m_actual_y As Integer = 0
    Public m_initcomplete As Boolean = False

    Private textlayerlist As New List(Of Mapitem)


    Public Sub New()
        InitializeComponent()
        m_windowHelper = New WindowsHelper(Me, "main_window_state.bin")
    End Sub


    Private m_teleportmodus As Boolean = False
    ''' <summary>
    ''' The setter calls OnTeleportmodusChanged on every assignment, even when the value does not
    ''' change, so the label always matches the flag.
    ''' </summary>
    Public Property Teleportmodus() As Boolean
        Get
            Return m_teleportmodus
        End Get
        Set(ByVal value As Boolean)
            m_teleportmodus = value
            OnTeleportmodusChanged()
        End Set
    End Property

    Public Sub OnTeleportmodusChanged()
        If Teleportmodus Then
            lblTeleportmodus.BackColor = System.Drawing.Color.MediumOrchid
            lblTeleportmodus.Text = "Teleportieren"
        Else
            lblTeleportmodus.BackColor = System.Drawing.Color.LightGreen
            lblTeleportmodus.Text = "Laufen"
        End If

    End Sub



    Private m_xauferobermodus As Boolean = True
    Private m_phase As Integer = 0
    Private m_TPX As Integer = 0
    Private m_TPY As Integer = 0

    Private m_Unitundolist As New List(Of String)
    Private m_Isset_activefield As Boolean = False

    Private m_changeMapOnFly As Boolean = False
    Private m_karteneditorIsinitalize As Boolean = False
    Private m_changeMapOnFlyOnlyReich As Boolean = False
    Private m_excelhelper As New Excelhelper
    Private m_reiche As New Reiche

    ''' <summary>
    ''' This is Nothing while the grids sit in the splitter, and ToggleUnitGrids relies on that to
    ''' choose a direction.
    ''' </summary>
    Public ReadOnly Property UnitGridsWindow As GridsWindow
        Get
            Return m_unitGridsWindow
        End Get
    End Property
    ''' <summary>
    ''' Creates the control on first access and docks it to fill whichever container it is later
    ''' added to.
    ''' </summary>
    Public ReadOnly Property UnitGrids As GridsUserControl
        Get
            If m_unitGrids Is Nothing Then
                m_unitGrids = New GridsUserControl
                m_unitGrids.Dock = System.Windows.Forms.DockStyle.Fill
            End If

            Return m_unitGrids
        End Get
    End Property
    ''' <summary>
    ''' Acts on the separate window when one exists, and otherwise on Panel2 of the splitter.
    ''' </summary>
    Private Sub HideUnitGrids()
        If m_unitGridsWindow IsNot Nothing Then
            m_unitGridsWindow.Hide()
        Else
            Splitter.Panel2.Hide()
        End If

    End Sub
    Private Sub ShowUnitGrids()
        If m_unitGridsWindow IsNot Nothing Then
            m_unitGridsWindow.Show()
        Else
            Splitter.Panel2.Show()
        End If
    End Sub
    ''' <summary>
    ''' MoveUnitGridsToSplitter resets the window reference to Nothing, so repeated calls alternate
    ''' between the two placements.
    ''' </summary>
    Private Sub ToggleUnitGrids()
        If m_unitGridsWindow Is Nothing Then
            MoveUnitGridsToWindow()
        Else
            MoveUnitGridsToSplitter()
        End If
    End Sub
    ''' <summary>
    ''' Example: with a client height of 600 and a wanted height of 280, the distance is 320. If the
    ''' wanted height exceeds the client height, for example 280 against 200, the result is -80 and
    ''' is replaced by 25.
    ''' </summary>
    Private Sub SetUnitGridPanelHeight(ByRef wantedPanel2Height As Integer)
        Dim splitterDistance As Integer = Splitter.ClientSize.Height - wantedPanel2Height
        If (splitterDistance < 0) Then
            splitterDistance = 25
        End If
        Splitter.SplitterDistance = splitterDistance
    End Sub
    Private Sub MoveUnitGridsToSplitter()
        KonfigurationSpeicher.Aktuell.heeresstaerkenfenster_sichtbar = False

        DetachUnitGrids()

        Dim wantedSize As System.Drawing.Size

        Dim Panel2Height As Integer
        ' When coming back from the window, its client height is reused so the panel keeps roughly
        ' the size the user had. The window is closed and the reference cleared before the panel
        ' is shown again.
        If (m_unitGridsWindow IsNot Nothing) AndAlso (m_unitGrids IsNot Nothing) Then
            wantedSize = m_unitGridsWindow.ClientSize
            m_unitGridsWindow.Close()
            m_unitGridsWindow = Nothing
            Panel2Height = wantedSize.Height
            SetUnitGridPanelHeight(Panel2Height)
            wantedSize.Height = Panel2Height

            Splitter.Panel2Collapsed = False
        Else
            ' Used when there is no window to take a size from.
            Panel2Height = 280
            SetUnitGridPanelHeight(Panel2Height)
        End If
        ' Goes through the UnitGrids property, so the control is created here if it did not exist
        ' yet.
        Splitter.Panel2.Controls.Add(UnitGrids)

    End Sub
    Private Sub DetachUnitGrids()
        ' Removing the control from its current container first keeps it from being attached to
        ' both the splitter and the window.
        If (m_unitGrids IsNot Nothing) AndAlso (m_unitGrids.Parent IsNot Nothing) Then
            m_unitGrids.Parent.Controls.Remove(m_unitGrids)

        End If

    End Sub
    Private Sub MoveUnitGridsToWindow()

        KonfigurationSpeicher.Aktuell.heeresstaerkenfenster_sichtbar = True
        ' A window that the user has closed is disposed, so a new one is created instead of
        ' reusing it.
        If (m_unitGridsWindow Is Nothing) OrElse m_unitGridsWindow.IsDisposed Then
            m_unitGridsWindow = New GridsWindow()
            m_unitGridsWindow.StartPosition = FormStartPosition.Manual

        End If

        If m_unitGridsWindow IsNot Nothing Then
            ' Collapsing Panel2 lets the map part of the splitter take the freed space while the
            ' grids live in the window.
            Splitter.Panel2Collapsed = True
            DetachUnitGrids()
            ' Skips the add when the window already holds the control.
            If Not m_unitGridsWindow.Controls.Contains(m_unitGrids) Then
                m_unitGridsWindow.Controls.Add(UnitGrids)
            End If
            m_unitGridsWindow.Show()


        End If

    End Sub

    Private m_GridModus As GridModus = GridModus.Krieger
    Public Property GridModus As GridModus
        Get
            Return m_GridModus
        End Get
        Set(ByVal value As GridModus)
            m_GridModus = value

            ' Values not listed here are stored without switching the grid view.
            Select Case m_GridModus
                Case GridModus.Krieger
                    changeToKrieger()
                Case GridModus.Reiter
                    changeToReiter()
                Case GridModus.Schiffe
                    changeToSchiffe()
                Case GridModus.Kreaturen
                    changeToKreaturen()
                Case GridModus.Zauberer
                    changeToZauberer()
                Case GridModus.Charaktere
                    changeToChars()

            End Select
        End Set
    End Property

    Public ReadOnly Property SelectedGrid() As DataGridView
        Get
            ' This can be Nothing, which is why RefreshAll checks it before refreshing.
            Return UnitGrids.SelectedGrid
        End Get
    End Property

    Public Sub RefreshAll()

        zug_info.Text = ""
        If SelectedGrid IsNot Nothing Then
            SelectedGrid.Refresh()
        End If

    End Sub

    Public Property Auferobermodus As Boolean
        Get
            Return m_xauferobermodus
        End Get
        Set(ByVal value As Boolean)
            m_xauferobermodus = value
            ' The button for the other mode is shown and the button for the current mode is
            ' hidden, so only the button that switches away from the active mode can be clicked.
            If value Then
                auferoberflag.Text = "erobert auf"
                auferoberflag.BackColor = Color.RosyBrown
                btn_auferobern.Visible = False
                btn_auferobern.Enabled = False
                btn_pluendern.Visible = True

            Else
                auferoberflag.Text = "pluendert"
                auferoberflag.BackColor = Color.Gold
                btn_auferobern.Visible = True
                btn_auferobern.Enabled = True
                btn_pluendern.Visible = False

            End If
        End Set
    End Property

    ''' <summary>
    ''' Plain storage with no range check, and no effect on Teleportmodus.
    ''' </summary>
    Public Property TeleportpunktX As Integer

        Get
            Return m_TPX
        End Get
        Set(ByVal value As Integer)
            m_TPX = value
        End Set
    End Property

    Public Property TeleportpunktY As Integer

        Get
            Return m_TPY
        End Get
        Set(ByVal value As Integer)
            m_TPY = value
        End Set
    End Property

End Class
