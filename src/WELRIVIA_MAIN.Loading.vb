' Loads the main turn-editor form. On the form's Load event it shows a wait window, reads settings
' and the empire list, binds the unit and character tables to read-only grids, builds the map and
' its helpers, and counts the player's own units onto map fields. It then starts a one-minute
' timer. Several properties do more than store a value: Phase and SLFlag show or hide whole groups
' of controls, and actualFigur switches the movement panel by figure number. The steps depend on
' each other's order, because the unit counting reads the datasets that initDatabosses fills. The
' form is reached through the shared GetInstance, which creates a single instance the first time
' it is called.
Imports System.ComponentModel
Imports System.Threading


Imports System.Data.Odbc
Imports System.Math


Partial Public Class WELRIVIA_MAIN
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Load starts this timer with an interval of 60000 ms, so it ticks once a minute after loading
    ''' finishes.
    ''' </summary>
    Private WithEvents m_timer As New System.Windows.Forms.Timer

    ''' <summary>
    ''' The setter applies a whole control state for each phase value. 0 is armament (green phase
    ''' button, direction buttons hidden), 1 is movement (grey button, the twelve character and unit
    ''' direction buttons shown), and every other value marks the turn as finished (red button,
    ''' which is also disabled). initHelper1 assigns this from the Settings table, so the controls
    ''' already match the stored phase during loading.
    ''' </summary>
    Public Property Phase() As Integer
        Get
            Return m_phase
        End Get
        Set(ByVal value As Integer)
            m_phase = value
            ' Phase 0 hides all six character and all six unit direction buttons and the
            ' Button_panel. The button bar stays visible in every branch.
            If value = 0 Then
                Me.btn_BEW_Char_NW.Visible = False
                Me.btn_BEW_Char_NO.Visible = False
                Me.btn_BEW_Char_W.Visible = False
                Me.btn_BEW_Char_SW.Visible = False
                Me.btn_BEW_Char_SO.Visible = False
                Me.btn_BEW_Char_O.Visible = False

                Me.btn_BEW_UNIT_NW.Visible = False
                Me.btn_BEW_UNIT_NO.Visible = False
                Me.btn_BEW_UNIT_W.Visible = False
                Me.btn_BEW_UNIT_SW.Visible = False
                Me.btn_BEW_UNIT_SO.Visible = False
                Me.btn_BEW_UNIT_O.Visible = False
                Button_panel.Visible = False
                btn_phase.BackColor = Color.LightGreen
                btn_phase.Text = "Aktuelle Phase = Rüstung -> nächste Phase"
                m_panel_buttonbar.Visible = True
            ElseIf value = 1 Then
                Button_panel.Visible = True
                Me.btn_BEW_Char_NW.Visible = True
                Me.btn_BEW_Char_NO.Visible = True
                Me.btn_BEW_Char_W.Visible = True
                Me.btn_BEW_Char_SW.Visible = True
                Me.btn_BEW_Char_SO.Visible = True
                Me.btn_BEW_Char_O.Visible = True

                Me.btn_BEW_UNIT_NW.Visible = True
                Me.btn_BEW_UNIT_NO.Visible = True
                Me.btn_BEW_UNIT_W.Visible = True
                Me.btn_BEW_UNIT_SW.Visible = True
                Me.btn_BEW_UNIT_SO.Visible = True
                Me.btn_BEW_UNIT_O.Visible = True
                btn_phase.BackColor = Color.Gray
                btn_phase.Text = "Aktuelle Phase = Zugbewegung"
                m_panel_buttonbar.Visible = True
            Else
                Button_panel.Visible = False
                Me.btn_BEW_Char_NW.Visible = False
                Me.btn_BEW_Char_NO.Visible = False
                Me.btn_BEW_Char_W.Visible = False
                Me.btn_BEW_Char_SW.Visible = False
                Me.btn_BEW_Char_SO.Visible = False
                Me.btn_BEW_Char_O.Visible = False
                Me.btn_BEW_UNIT_NW.Visible = False
                Me.btn_BEW_UNIT_NO.Visible = False
                Me.btn_BEW_UNIT_W.Visible = False
                Me.btn_BEW_UNIT_SW.Visible = False
                Me.btn_BEW_UNIT_SO.Visible = False
                Me.btn_BEW_UNIT_O.Visible = False
                btn_phase.BackColor = Color.Red
                btn_phase.Text = "Aktuelle Phase = ! ZUG ABGESCHLOSSEN !"
                btn_phase.Enabled = False
                m_panel_buttonbar.Visible = True
            End If
        End Set
    End Property

    ''' <summary>
    ''' Setting True reveals the AI-save button, the world-reset button and the SL management menu,
    ''' and passes the flag on to UnitGrids. Setting False only stores the value and hides nothing.
    ''' </summary>
    Public Property SLFlag() As Boolean
        Get
            Return m_spielleitungsflag
        End Get
        Set(ByVal value As Boolean)
            m_spielleitungsflag = value
            If value Then
                Me.btn_KI_save.Visible = True
                Me.btn_worldresett.Visible = True
                menue_slverwaltung.Visible = True
                ' The check skips passing the flag on while UnitGrids is not yet created.
                If (GetInstance.UnitGrids IsNot Nothing) Then
                    GetInstance.UnitGrids.SL_FLag = True
                End If

            End If
        End Set
    End Property


    Public Property AdvImages() As Boolean
        Get
            Return m_advimages
        End Get
        Set(ByVal value As Boolean)
            m_advimages = value
        End Set
    End Property

    ''' <summary>
    ''' Stored as an Integer because initHelper1 copies it straight from the settings item.
    ''' </summary>
    Public Property Piratenflag() As Integer
        Get
            Return m_piratenflag
        End Get
        Set(ByVal value As Integer)
            m_piratenflag = value
        End Set
    End Property

    Public Property ReichID() As Integer
        Get
            Return m_ReichID
        End Get
        Set(ByVal value As Integer)
            m_ReichID = value
        End Set
    End Property

    Public Property ReichsName() As String
        Get
            Return m_reichsname
        End Get
        Set(ByVal value As String)
            m_reichsname = value
        End Set
    End Property

    Public Property FolienzugIsActive() As Boolean
        Get
            Return m_folienzuglayerisactive
        End Get
        Set(ByVal value As Boolean)
            m_folienzuglayerisactive = value
        End Set
    End Property

    Public Property ChangeMapOnFly() As Boolean
        Get
            Return m_changeMapOnFly
        End Get
        Set(ByVal value As Boolean)
            m_changeMapOnFly = value
        End Set
    End Property

    Public Property KartenEditorIsInitialize() As Boolean
        Get
            Return m_karteneditorIsinitalize
        End Get
        Set(ByVal value As Boolean)
            m_karteneditorIsinitalize = value
        End Set
    End Property

    Public Property ChangeMapOnFlyonlyReich() As Boolean
        Get
            Return m_changeMapOnFlyOnlyReich
        End Get
        Set(ByVal value As Boolean)
            m_changeMapOnFlyOnlyReich = value
        End Set
    End Property
    Public Property actualfield() As Mapitem
        Get
            Return m_actualfield
        End Get
        Set(ByVal value As Mapitem)
            m_actualfield = value

        End Set
    End Property
    ''' <summary>
    ''' Every assignment calls OnCurrentFigurChanged, even when the value does not change, so the
    ''' panels are always brought into line with the number.
    ''' </summary>
    Public Property actualFigur() As Integer
        Get
            Return m_actualFigur
        End Get
        Set(ByVal value As Integer)
            m_actualFigur = value
            OnCurrentFigurChanged(m_actualFigur)
        End Set
    End Property

    ''' <summary>
    ''' The figure number decides which movement panel is shown. Below 500 the unit panel appears.
    ''' From 500 upward the character panel appears, and the teleport-mode label shows only for 500
    ''' to 599. For example, 250 shows the unit panel, 540 shows the character panel with the label,
    ''' and 700 shows the character panel without it.
    ''' </summary>
    Public Sub OnCurrentFigurChanged(ByVal nummer As Integer)
        If nummer < 500 Then
            panelCharbewegung.Visible = False
            PanelUnitBewegung.Visible = True
        Else
            panelCharbewegung.Visible = True
            PanelUnitBewegung.Visible = False
            lblTeleportmodus.Visible = (nummer < 600)
        End If
    End Sub

    ''' <summary>
    ''' Creates the form lazily on the first call and returns that same object on every later call,
    ''' so code using GetInstance shares one form's state.
    ''' </summary>
    Public Shared Function GetInstance() As WELRIVIA_MAIN
        If m_myInstance Is Nothing = True Then
            m_myInstance = New WELRIVIA_MAIN()
        End If
        Return m_myInstance
    End Function

    Private Sub ActivateSLControls()
        btn_KI_save.Visible = True
        UnitGrids.ActivateSLControls()
    End Sub

    ''' <summary>
    ''' Closes the Start form when focus leaves this form.
    ''' </summary>
    Private Sub WELRIVIA_MAIN_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Leave
        Start.Close()
    End Sub

    ''' <summary>
    ''' Refreshes the teleport-mode state, turns on Auferobermodus, and places the unit grids either
    ''' in their own window or in the splitter, depending on the saved configuration.
    ''' </summary>
    Private Sub initForms()
        OnTeleportmodusChanged()
        Auferobermodus = True
        ' With the separate window configured, the grids move into it but stay hidden until the
        ' load has finished. WELRIVIA_MAIN_Load shows the window at its end.
        If KonfigurationSpeicher.Aktuell.heeresstaerkenfenster_sichtbar Then
            MoveUnitGridsToWindow()
            m_unitGridsWindow.Hide()
        Else
            MoveUnitGridsToSplitter()
        End If


    End Sub


    ''' <summary>
    ''' Runs the whole start-up in sequence on the UI thread: settings and phase, form layout,
    ''' datasets and grid bindings, then the map and helpers. The wait window's progress bar is
    ''' advanced between the stages.
    ''' </summary>
    Private Sub WELRIVIA_MAIN_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load


        m_toolTip = New ToolTip()
        ' Tooltips come from each control's AccessibleDescription. Only controls sitting directly
        ' in Button_panel are covered, and controls with an empty description get no tooltip.
        For Each ctrl As Control In Button_panel.Controls
            If ctrl.AccessibleDescription <> "" Then
                m_toolTip.SetToolTip(ctrl, ctrl.AccessibleDescription)
            End If
        Next

        loaded = False
        If loaded Then Return

        ' The wait window is painted with Refresh and DoEvents before the blocking work starts.
        ' Without this it would stay blank, because all loading runs on the UI thread.
        bitteWarten.StartPosition = FormStartPosition.CenterScreen
        bitteWarten.TopMost = False
        bitteWarten.Show()
        bitteWarten.Refresh()
        Application.DoEvents()
        initHelper1()
        initForms()


        bitteWarten.SetzFortschritt()
        ' Must come before loadform, because the unit counting in loadform reads m_unitDS and
        ' m_charDS, which are filled here.
        initDatabosses()

        bitteWarten.SetzFortschritt()
        loadform()
        bitteWarten.SetzFortschritt()
        m_timer.Interval = 60000
        m_timer.Start()
        UpdateZugInfo()

        loaded = True
        bitteWarten.Close()


        ' After loading, the first row of the selected grid is selected and scrolled into view.
        ' The row-count check keeps Rows(0) from failing on an empty grid.
        If (SelectedGrid IsNot Nothing) AndAlso (SelectedGrid.Rows.Count > 0) Then
            SelectedGrid.ClearSelection()
            SelectedGrid.Rows(0).Selected = True
            SelectedGrid.FirstDisplayedScrollingRowIndex = 0
        End If
        ' The miniselect control is visible only in game-master mode.
        miniselect.Visible = SLFlag
        ' Shows the separate grid window that initForms created hidden, now that loading has
        ' finished.
        If KonfigurationSpeicher.Aktuell.heeresstaerkenfenster_sichtbar Then
            m_unitGridsWindow.Show()
        End If

    End Sub
    Private Sub clearLists()
    End Sub
    ''' <summary>
    ''' Reads the map table, creates the two drawing objects and takes the map helper from the first
    ''' one, then draws the map. Next come the field assignments, the friend/foe data, the unit
    ''' counts and the remaining helpers. m_initcomplete is set only after all of this, and the
    ''' action buttons and the window title are set at the end.
    ''' </summary>
    Private Sub loadform()
        p_LeftMenue.Visible = False

        m_DS_Karte = DBConnection.getdata("Karte")
        ' maphelper keeps its first instance: a reload builds its fields anew from the data read here.
        If m_mapHelper IsNot Nothing Then m_mapHelper.m_fields.Clear() : m_mapHelper.Init(m_DS_Karte)
        ' Both drawing objects get the same map control, map data and connection. m_mapHelper is
        ' then replaced by the helper of m_drawingObject.
        m_drawingObject = New drawing(m_map, m_DS_Karte, m_dbcon)
        m_drawingField = New drawing(m_map, m_DS_Karte, m_dbcon)
        m_mapHelper = m_drawingObject.mapHelper
        loadmap()

        bitteWarten.ProgressText.Text = "lade GFKF Zuordnungn..."
        Application.DoEvents()
        GFKFHelper.Init()

        initFreundFeind()
        initEigeneUnits()

        initTempHelpers()

        fixTruppenAnzeigeaufFlotten()
        ' The starting positions of the map and of the troop-info tab are recorded after the map
        ' is loaded, so later code can refer back to the original layout.
        m_mapstartxpos = m_map.Location.X
        m_mapstartypos = m_map.Location.Y
        m_truppeninfo_location = m_tabcontrol_truppeninfo.Location


        initHelpers()
        m_initcomplete = True

        Start.Hide()
        ' Default button set: the fleet, split, merge and boarding actions are shown, and the
        ' teleport and magic actions (duel, wall, banish) are hidden.
        btn_reiterzukriegern.Visible = False
        btn_spalten.Visible = True
        btn_fusionieren.Visible = True
        btn_hf_tauschen.Visible = True
        btn_schifftaus.Visible = True
        btn_einschiffen.Visible = True
        btn_kriegerzureiter.Visible = True
        btn_katapultieren.Visible = True
        ' Has the same effect as setting Auferobermodus to True unconditionally.
        If Not Auferobermodus Then Auferobermodus = True
        btn_teleportmodus.Visible = False
        btn_zauberduell.Visible = False
        btn_wanderrichten.Visible = False
        btn_wandzerstoeren.Visible = False
        btn_bannen.Visible = False
        RefreshAll()
        btn_pluendern.Visible = True

        monatsinfos.getMonatsinfos(Start.Monat)
        ' The title combines the empire name and month from Start with the month text and year
        ' that monatsinfos produces for that month.
        Me.Text = String.Format("Phönix Zugeditor Reich: {0} Monat: {1} {2} im Jahre {3}", Start.ReichsName, Start.Monat, monatsinfos.monatstext, monatsinfos.jahr)
    End Sub


    ''' <summary>
    ''' Initialises movement, then loads the user settings and the treasury tables into their lists.
    ''' The stages after that only update the progress text and bar and load nothing.
    ''' </summary>
    Private Sub initHelpers()
        bitteWarten.SetzFortschritt()

        bitteWarten.ProgressText.Text = "init Bewegung..."
        Application.DoEvents()
        Me.Bewegung.init()
        bitteWarten.SetzFortschritt()
        bitteWarten.ProgressText.Text = "lade Unsersettings..."
        Application.DoEvents()
        usersettinglist.usersettingDS = DBConnection.getdata("usersetting")
        usersettinglist.getlist()
        bitteWarten.SetzFortschritt()
        bitteWarten.ProgressText.Text = "lade Schatzkammer..."
        Application.DoEvents()
        Schatzkammerlist.schatzkammerDS = DBConnection.getdata("Schatzkammer")
        Schatzkammerlist.getlist()
        bitteWarten.SetzFortschritt()


        bitteWarten.ProgressText.Text = "lade CR Ruestorte..."
        Application.DoEvents()

        bitteWarten.SetzFortschritt()

        bitteWarten.ProgressText.Text = "lade CR Zauberer..."
        Application.DoEvents()

        bitteWarten.SetzFortschritt()
        bitteWarten.ProgressText.Text = "lade CR Gelände..."

        bitteWarten.SetzFortschritt()

        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Sets both flags from a '#'-separated list of numbers. Entries shorter than three characters
    ''' are skipped, 101 to 199 count as warriors, and 201 to 299 count as riders. For example,
    ''' "#105#230" splits into "", "105" and "230". The empty entry is skipped, 105 sets HasKrieger
    ''' and 230 sets HasReiter. Exactly 100, 200 or 300 set neither flag. A non-numeric entry of
    ''' three or more characters makes CInt throw.
    ''' </summary>
    Public Sub checkBeladung(ByVal flottenstr As String, ByRef HasKrieger As Boolean, ByRef HasReiter As Boolean)
        ' Both ByRef flags are reset first, because the caller reuses the same variables for every
        ' ship.
        HasKrieger = False
        HasReiter = False
        Dim splitarray() As String = flottenstr.Split("#"c)
        Dim i As Integer = splitarray.Length - 1
        For k As Integer = 0 To i
            If splitarray(k).Length < 3 Then
                Continue For
            End If
            If CInt(splitarray(k)) > 100 And CInt(splitarray(k)) < 200 Then
                HasKrieger = True
            End If
            If CInt(splitarray(k)) > 200 And CInt(splitarray(k)) < 300 Then
                HasReiter = True
            End If
        Next


    End Sub

#Region "initEigeneUnits"


    ''' <summary>
    ''' Adds one count per own unit to its map field. When gf_nach is 0 the unit is counted at
    ''' gf_von/kf_von, otherwise at gf_nach/kf_nach. Rows whose Hf (or GP_ges for characters) is 0
    ''' are not counted. Ships, characters and wizards with BP equal to BP_max go under their plain
    ''' key, and the others under the "_bewegt" key. Warriors, riders and creatures always use a
    ''' single key.
    ''' </summary>
    Private Sub initEigeneUnits()
        Dim HasKrieger As Boolean
        Dim HasReiter As Boolean
        bitteWarten.ProgressText.Text = "übertrage eig. Units ..."
        Application.DoEvents()

        bitteWarten.ProgressText.Text = "übertrage eig. Schiffe ..."
        Application.DoEvents()
        ' x and y hold the field where the current ship was counted, so its cargo marker lands on
        ' the same field.
        Dim x, y As Integer

        For Each unitrow As DataRow In m_unitDS.Tables("Schiffe").Rows
            x = CInt(unitrow.Item("gf_von"))
            y = CInt(unitrow.Item("kf_von"))
            ' gf_nach = 0 means the ship has no destination, so it is counted where it starts.
            If CInt(unitrow("gf_nach")) = 0 AndAlso CInt(unitrow("Hf")) <> 0 Then
                If CInt(unitrow("BP")) = CInt(unitrow("BP_max")) Then
                    increaseUnitinMap("schiffe", CInt(unitrow.Item("gf_von")), CInt(unitrow.Item("kf_von")), 1)
                Else
                    increaseUnitinMap("schiffe_bewegt", CInt(unitrow.Item("gf_von")), CInt(unitrow.Item("kf_von")), 1)
                End If
            Else


                If CInt(unitrow("Hf")) <> 0 Then
                    If CInt(unitrow("BP")) = CInt(unitrow("BP_max")) Then
                        increaseUnitinMap("schiffe", CInt(unitrow.Item("gf_nach")), CInt(unitrow.Item("kf_nach")), 1)
                    Else
                        increaseUnitinMap("schiffe_bewegt", CInt(unitrow.Item("gf_nach")), CInt(unitrow.Item("kf_nach")), 1)
                    End If
                    x = CInt(unitrow.Item("gf_nach"))
                    y = CInt(unitrow.Item("kf_nach"))

                End If

            End If
            ' Ships with Hf 0 get no cargo marker. The auf_Flotte text must be longer than three
            ' characters before it is parsed.
            If (unitrow("auf_Flotte").ToString.Length > 3) AndAlso CInt(unitrow("Hf")) <> 0 Then
                checkBeladung(CStr(unitrow("auf_Flotte")), HasKrieger, HasReiter)
                ' Warriors and riders together give "schiffemkur", warriors only give "schiffemk",
                ' and riders only give "schiffemr". A ship with neither gets no marker.
                If HasKrieger AndAlso HasReiter Then
                    increaseUnitinMap("schiffemkur", x, y, 1)
                ElseIf HasKrieger AndAlso (Not HasReiter) Then
                    increaseUnitinMap("schiffemk", x, y, 1)
                ElseIf (Not HasKrieger) AndAlso HasReiter Then
                    increaseUnitinMap("schiffemr", x, y, 1)
                End If
            End If
        Next
        bitteWarten.ProgressText.Text = "übertrage eig. Krieger ..."
        Application.DoEvents()

        ' Land units use the same destination rule as ships but are not split by remaining
        ' movement points.
        For Each unitrow As DataRow In m_unitDS.Tables("Krieger").Rows
            If CInt(unitrow("gf_nach")) = 0 AndAlso CInt(unitrow("Hf")) <> 0 Then
                increaseUnitinMap("Krieger", CInt(unitrow.Item("gf_von")), CInt(unitrow.Item("kf_von")), 1)
            Else
                If CInt(unitrow("Hf")) <> 0 Then
                    increaseUnitinMap("Krieger", CInt(unitrow.Item("gf_nach")), CInt(unitrow.Item("kf_nach")), 1)
                End If
            End If
        Next
        bitteWarten.ProgressText.Text = "übertrage eig. Reiter ..."
        Application.DoEvents()
        For Each unitrow As DataRow In m_unitDS.Tables("Reiter").Rows
            If CInt(unitrow("gf_nach")) = 0 AndAlso CInt(unitrow("Hf")) <> 0 Then
                increaseUnitinMap("Reiter", CInt(unitrow.Item("gf_von")), CInt(unitrow.Item("kf_von")), 1)
            Else
                If CInt(unitrow("Hf")) <> 0 Then
                    increaseUnitinMap("Reiter", CInt(unitrow.Item("gf_nach")), CInt(unitrow.Item("kf_nach")), 1)
                End If
            End If
        Next
        bitteWarten.ProgressText.Text = "übertrage eig. Kreaturen ..."
        Application.DoEvents()
        For Each unitrow As DataRow In m_unitDS.Tables("Kreaturen").Rows
            If CInt(unitrow("gf_nach")) = 0 AndAlso CInt(unitrow("Hf")) <> 0 Then
                increaseUnitinMap("kreatur", CInt(unitrow.Item("gf_von")), CInt(unitrow.Item("kf_von")), 1)
            Else
                If CInt(unitrow("Hf")) <> 0 Then
                    increaseUnitinMap("kreatur", CInt(unitrow.Item("gf_nach")), CInt(unitrow.Item("kf_nach")), 1)
                End If
            End If
        Next
        bitteWarten.ProgressText.Text = "übertrage eig. Chars ..."
        Application.DoEvents()

        ' Characters are filtered by GP_ges instead of Hf. BP still decides between "char" and
        ' "char_bewegt".
        For Each charrow As DataRow In m_charDS.Tables("Chars").Rows
            If CInt(charrow("gf_nach")) = 0 AndAlso CInt(charrow("GP_ges")) <> 0 Then
                If CInt(charrow("BP")) = CInt(charrow("BP_max")) Then
                    increaseUnitinMap("char", CInt(charrow.Item("gf_von")), CInt(charrow.Item("kf_von")), 1)
                Else
                    increaseUnitinMap("char_bewegt", CInt(charrow.Item("gf_von")), CInt(charrow.Item("kf_von")), 1)
                End If

            Else
                If CInt(charrow("GP_ges")) <> 0 Then
                    If CInt(charrow("BP")) = CInt(charrow("BP_max")) Then
                        increaseUnitinMap("char", CInt(charrow.Item("gf_nach")), CInt(charrow.Item("kf_nach")), 1)
                    Else
                        increaseUnitinMap("char_bewegt", CInt(charrow.Item("gf_nach")), CInt(charrow.Item("kf_nach")), 1)
                    End If



                End If

            End If

        Next

        bitteWarten.ProgressText.Text = "übertrage eig. Zauberer ..."
        Application.DoEvents()
        For Each charrow As DataRow In m_charDS.Tables("Zauberer").Rows
            If CInt(charrow("gf_nach")) = 0 AndAlso CInt(charrow("GP_ges")) <> 0 Then
                If CInt(charrow("BP")) = CInt(charrow("BP_max")) Then
                    increaseUnitinMap("zauberer", CInt(charrow.Item("gf_von")), CInt(charrow.Item("kf_von")), 1)
                Else
                    increaseUnitinMap("zauberer_bewegt", CInt(charrow.Item("gf_von")), CInt(charrow.Item("kf_von")), 1)
                End If
            Else
                If CInt(charrow("GP_ges")) <> 0 Then
                    If CInt(charrow("BP")) = CInt(charrow("BP_max")) Then
                        increaseUnitinMap("zauberer", CInt(charrow.Item("gf_nach")), CInt(charrow.Item("kf_nach")), 1)
                    Else
                        increaseUnitinMap("zauberer_bewegt", CInt(charrow.Item("gf_nach")), CInt(charrow.Item("kf_nach")), 1)
                    End If
                End If
            End If

        Next

    End Sub
#End Region

    ''' <summary>
    ''' Loads the unit and character datasets, hands them to UnitHelper and CharHelper, and binds
    ''' each table through its own BindingSource to a read-only grid. The same datasets are then
    ''' used for counting units on the map.
    ''' </summary>
    Private Sub initDatabosses()
        m_unitDS = m_dbcon.getUnitdata

        UnitHelper.UnitDS = m_unitDS
        ' The grids are made read-only before they are bound, so users cannot edit the tables
        ' through them.
        UnitGrids.GridKrieger.m_unit.ReadOnly = True
        UnitGrids.GridReiter.m_unit.ReadOnly = True
        UnitGrids.GridSchiffe.m_unit.ReadOnly = True
        UnitGrids.GridKreaturen.m_unit.ReadOnly = True
        UnitGrids.GridZauberer.m_chars.ReadOnly = True
        UnitGrids.GridChars.m_chars.ReadOnly = True

        Dim KriegerSource As New BindingSource
        KriegerSource.DataSource = m_unitDS.Tables("Krieger")
        UnitGrids.GridKrieger.m_unit.DataSource = KriegerSource

        Dim ReiterSource As New BindingSource
        ReiterSource.DataSource = m_unitDS.Tables("Reiter")
        UnitGrids.GridReiter.m_unit.DataSource = ReiterSource

        Dim SchiffeSource As New BindingSource
        SchiffeSource.DataSource = m_unitDS.Tables("Schiffe")
        UnitGrids.GridSchiffe.m_unit.DataSource = SchiffeSource

        Dim KreatursRSource As New BindingSource
        KreatursRSource.DataSource = m_unitDS.Tables("Kreaturen")
        UnitGrids.GridKreaturen.m_unit.DataSource = KreatursRSource


        m_charDS = m_dbcon.getChardata
        CharHelper.CharDS = m_charDS

        Dim ZaubererSource As New BindingSource
        ZaubererSource.DataSource = m_charDS.Tables("Zauberer")
        UnitGrids.GridZauberer.m_chars.DataSource = ZaubererSource

        Dim charsSource As New BindingSource
        charsSource.DataSource = m_charDS.Tables("Chars")
        UnitGrids.GridChars.m_chars.DataSource = charsSource


        ' Starts with the unit movement panel, the same state that OnCurrentFigurChanged sets for
        ' numbers below 500.
        panelCharbewegung.Visible = False

        PanelUnitBewegung.Visible = True



    End Sub

#Region "inithelper1"

    ''' <summary>
    ''' Reads the Settings table and copies the empire id, empire name, pirate flag and phase from
    ''' its first item. Assigning Phase already updates the phase controls. After that the
    ''' reich_crossref table is loaded into ReichHelper.
    ''' </summary>
    Private Sub initHelper1()
        bitteWarten.ProgressText.Text = "lade Settings..."
        Application.DoEvents()

        m_settinglist.settingsDS = DBConnection.getdata("Settings")
        m_settinglist.getlist()

        ' Only item 0 is read, so the Settings table must have at least one row.
        Dim thisitem As settingsitem = m_settinglist.getitem(0)
        ReichID = thisitem.reich
        ReichsName = thisitem.reichsname
        Piratenflag = thisitem.Piratenflag
        Phase = thisitem.Phase

        bitteWarten.ProgressText.Text = "lade Reiche..."
        Application.DoEvents()

        Me.ReichHelper.ReichsDS = DBConnection.getdata("reich_crossref")
        Me.ReichHelper.getlist()


    End Sub


#End Region

End Class
