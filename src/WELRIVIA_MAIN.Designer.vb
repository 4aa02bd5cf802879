Partial Class WELRIVIA_MAIN
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(WELRIVIA_MAIN))
        Me.m_toolbar = New System.Windows.Forms.MenuStrip()
        Me.m_menueRuestung = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_menuewirtschaft = New System.Windows.Forms.ToolStripMenuItem()
        Me.SchatzkammerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BilanzToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_menuediplomatie = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_menuezugverwaltung = New System.Windows.Forms.ToolStripMenuItem()
        Me.FestStationierteHeereToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ZugabgabeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ZugreihenfolgeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrüfeTruppenstärkeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrüfeRaumpunkteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HeeresstärkenGenerirenToolStripMenuItem_genHS = New System.Windows.Forms.ToolStripMenuItem()
        Me.HandoutAlsTextfileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PhaseÜberspringenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ZeigeEreignisseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_menueSpielleitung = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoginToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.menue_slverwaltung = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyDataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VerwaltungToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KarteneditorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_menueBestiarium = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReichsverwaltungToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LehensvergabeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReloadMapToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToggleWindowSplitter = New System.Windows.Forms.ToolStripMenuItem()
        Me.BeförderungenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_menuePZEENDE = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.InfoToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.p_TopMenue = New System.Windows.Forms.Panel()
        Me.m_panel_buttonbar = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.m_mapzoom = New System.Windows.Forms.TrackBar()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblCountDown = New System.Windows.Forms.Label()
        Me.lblNext = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblCurrent = New System.Windows.Forms.Label()
        Me.btn_phase = New System.Windows.Forms.Button()
        Me.Button_panel = New System.Windows.Forms.Panel()
        Me.btn_spalten = New System.Windows.Forms.Button()
        Me.btn_nextunit = New System.Windows.Forms.Button()
        Me.btn_zauberduell = New System.Windows.Forms.Button()
        Me.btn_katapultieren = New System.Windows.Forms.Button()
        Me.btn_auferobern = New System.Windows.Forms.Button()
        Me.btn_hf_tauschen = New System.Windows.Forms.Button()
        Me.btn_wanderrichten = New System.Windows.Forms.Button()
        Me.btn_bleibtstehen = New System.Windows.Forms.Button()
        Me.btn_teleportmodus = New System.Windows.Forms.Button()
        Me.btn_fusionieren = New System.Windows.Forms.Button()
        Me.btn_kriegerzureiter = New System.Windows.Forms.Button()
        Me.btn_schifftaus = New System.Windows.Forms.Button()
        Me.btn_pluendern = New System.Windows.Forms.Button()
        Me.btn_miniselect = New System.Windows.Forms.Button()
        Me.btn_wandzerstoeren = New System.Windows.Forms.Button()
        Me.m_btn_singleundo = New System.Windows.Forms.Button()
        Me.btn_reiterzukriegern = New System.Windows.Forms.Button()
        Me.btn_GStransfer = New System.Windows.Forms.Button()
        Me.btn_einschiffen = New System.Windows.Forms.Button()
        Me.btn_bannen = New System.Windows.Forms.Button()
        Me.p_LeftMenue = New System.Windows.Forms.Panel()
        Me.Karteneditor = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.cb_changeonflyonlyreichsgebiet = New System.Windows.Forms.CheckBox()
        Me.cb_changemaponfly = New System.Windows.Forms.CheckBox()
        Me.btn_worldresett = New System.Windows.Forms.Button()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.KI_gepluendert = New System.Windows.Forms.TextBox()
        Me.btn_KI_save = New System.Windows.Forms.Button()
        Me.KI_Ruestort = New System.Windows.Forms.TextBox()
        Me.KI_Reich = New System.Windows.Forms.TextBox()
        Me.KI_gelaendetyp = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.KI_Fluss_NO = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.KI_Fluss_O = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.KI_Fluss_SO = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.KI_Fluss_SW = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.KI_Fluss_NW = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.KI_Fluss_W = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.KI_Namen = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.KI_BP = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.KICBO_Ruestort = New System.Windows.Forms.ComboBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.KICBO_Reich = New System.Windows.Forms.ComboBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.KICBO_gelaendetyp = New System.Windows.Forms.ComboBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.KI_Y = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.KI_X = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.KI_KF = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.KI_GF = New System.Windows.Forms.TextBox()
        Me.KI_pic = New System.Windows.Forms.PictureBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.KI_Kai_NO = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.KI_Kai_O = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.KI_Kai_SO = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.KI_Kai_SW = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.KI_Kai_NW = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.KI_Kai_W = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.KI_Wall_NO = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.KI_Wall_O = New System.Windows.Forms.TextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.KI_Wall_SO = New System.Windows.Forms.TextBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.KI_Wall_SW = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.KI_Wall_NW = New System.Windows.Forms.TextBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.KI_Wall_W = New System.Windows.Forms.TextBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.KI_Strasse_NO = New System.Windows.Forms.TextBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.KI_Strasse_O = New System.Windows.Forms.TextBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.KI_Strasse_SO = New System.Windows.Forms.TextBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.KI_Strasse_SW = New System.Windows.Forms.TextBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.KI_Strasse_NW = New System.Windows.Forms.TextBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.KI_Strasse_W = New System.Windows.Forms.TextBox()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.KI_Bruecke_NO = New System.Windows.Forms.TextBox()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.KI_Bruecke_O = New System.Windows.Forms.TextBox()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.KI_Bruecke_SO = New System.Windows.Forms.TextBox()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.KI_Bruecke_SW = New System.Windows.Forms.TextBox()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.KI_Bruecke_NW = New System.Windows.Forms.TextBox()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.KI_Bruecke_W = New System.Windows.Forms.TextBox()
        Me.p_right_middle = New System.Windows.Forms.Panel()
        Me.m_tabcontrol_truppeninfo = New System.Windows.Forms.TabControl()
        Me.TabPage_GFKF = New System.Windows.Forms.TabPage()
        Me.zug_info = New System.Windows.Forms.Label()
        Me.lblMovement = New System.Windows.Forms.Label()
        Me.TabPage_Feldinfo = New System.Windows.Forms.TabPage()
        Me.FI_pos = New System.Windows.Forms.Label()
        Me.FI_einheiten = New System.Windows.Forms.ListBox()
        Me.FI_Reich = New System.Windows.Forms.Label()
        Me.FI_ruestortname = New System.Windows.Forms.Label()
        Me.FI_ruestort = New System.Windows.Forms.Label()
        Me.FI_gelaendetext = New System.Windows.Forms.Label()
        Me.FI_pic = New System.Windows.Forms.PictureBox()
        Me.p_rightMenue = New System.Windows.Forms.Panel()
        Me.miniselect = New System.Windows.Forms.Panel()
        Me.miniselect_unit = New System.Windows.Forms.Panel()
        Me.ms_garde = New System.Windows.Forms.CheckBox()
        Me.ms_kampfeinnahmen = New System.Windows.Forms.TextBox()
        Me.ms_GS = New System.Windows.Forms.TextBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.ms_sk = New System.Windows.Forms.TextBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.ms_pferde = New System.Windows.Forms.TextBox()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.ms_lk = New System.Windows.Forms.TextBox()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.ms_hf = New System.Windows.Forms.TextBox()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.ms_staerke = New System.Windows.Forms.TextBox()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.miniselect_chars = New System.Windows.Forms.Panel()
        Me.ms_info = New System.Windows.Forms.TextBox()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.ms_gp_ges = New System.Windows.Forms.TextBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.ms_gp_akt = New System.Windows.Forms.TextBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.ms_btn_Exceladdattacker3 = New System.Windows.Forms.Button()
        Me.ms_closesheet = New System.Windows.Forms.Button()
        Me.ms_btn_Exceladdattacker2 = New System.Windows.Forms.Button()
        Me.ms_nummer = New System.Windows.Forms.TextBox()
        Me.ms_btn_Exceladddefender1 = New System.Windows.Forms.Button()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.ms_btn_Exceladddefender3 = New System.Windows.Forms.Button()
        Me.ms_btn_openExcelsheet = New System.Windows.Forms.Button()
        Me.ms_btn_Exceladdattacker1 = New System.Windows.Forms.Button()
        Me.ms_reich = New System.Windows.Forms.TextBox()
        Me.ms_btn_Exceladddefender2 = New System.Windows.Forms.Button()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.p_right_topMenu = New System.Windows.Forms.Panel()
        Me.PanelUnitBewegung = New System.Windows.Forms.Panel()
        Me.auferoberflag = New System.Windows.Forms.Label()
        Me.btn_BEW_UNIT_SO = New System.Windows.Forms.Button()
        Me.btn_BEW_UNIT_SW = New System.Windows.Forms.Button()
        Me.btn_BEW_UNIT_O = New System.Windows.Forms.Button()
        Me.btn_BEW_UNIT_W = New System.Windows.Forms.Button()
        Me.btn_BEW_UNIT_NO = New System.Windows.Forms.Button()
        Me.btn_BEW_UNIT_NW = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.panelCharbewegung = New System.Windows.Forms.Panel()
        Me.lblTeleportmodus = New System.Windows.Forms.Label()
        Me.btn_BEW_Char_SO = New System.Windows.Forms.Button()
        Me.btn_BEW_Char_SW = New System.Windows.Forms.Button()
        Me.btn_BEW_Char_O = New System.Windows.Forms.Button()
        Me.btn_BEW_Char_W = New System.Windows.Forms.Button()
        Me.btn_BEW_Char_NO = New System.Windows.Forms.Button()
        Me.btn_BEW_Char_NW = New System.Windows.Forms.Button()
        Me.PictureBoxChar = New System.Windows.Forms.PictureBox()
        Me.Splitter = New System.Windows.Forms.SplitContainer()
        Me.m_map = New WELRIVIA.NET.myGameField()
        Me.FI_Weiteres = New System.Windows.Forms.Label()
        Me.m_toolbar.SuspendLayout()
        Me.p_TopMenue.SuspendLayout()
        Me.m_panel_buttonbar.SuspendLayout()
        CType(Me.m_mapzoom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Button_panel.SuspendLayout()
        Me.p_LeftMenue.SuspendLayout()
        Me.Karteneditor.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.KI_pic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.p_right_middle.SuspendLayout()
        Me.m_tabcontrol_truppeninfo.SuspendLayout()
        Me.TabPage_GFKF.SuspendLayout()
        Me.TabPage_Feldinfo.SuspendLayout()
        CType(Me.FI_pic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.p_rightMenue.SuspendLayout()
        Me.miniselect.SuspendLayout()
        Me.miniselect_unit.SuspendLayout()
        Me.miniselect_chars.SuspendLayout()
        Me.p_right_topMenu.SuspendLayout()
        Me.PanelUnitBewegung.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelCharbewegung.SuspendLayout()
        CType(Me.PictureBoxChar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Splitter.Panel1.SuspendLayout()
        Me.Splitter.SuspendLayout()
        CType(Me.m_map, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'm_toolbar
        '
        Me.m_toolbar.GripMargin = New System.Windows.Forms.Padding(2, 2, 0, 2)
        Me.m_toolbar.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.m_toolbar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m_menueRuestung, Me.m_menuewirtschaft, Me.m_menuediplomatie, Me.m_menuezugverwaltung, Me.m_menueSpielleitung, Me.VerwaltungToolStripMenuItem, Me.m_menuePZEENDE, Me.ToolStripMenuItem1, Me.InfoToolStripMenuItem1})
        Me.m_toolbar.Location = New System.Drawing.Point(0, 0)
        Me.m_toolbar.Name = "m_toolbar"
        Me.m_toolbar.Padding = New System.Windows.Forms.Padding(8, 2, 0, 2)
        Me.m_toolbar.Size = New System.Drawing.Size(2990, 40)
        Me.m_toolbar.TabIndex = 4
        Me.m_toolbar.Text = "WELRIVIA Menue"
        '
        'm_menueRuestung
        '
        Me.m_menueRuestung.Name = "m_menueRuestung"
        Me.m_menueRuestung.Size = New System.Drawing.Size(122, 36)
        Me.m_menueRuestung.Text = "Rüstung"
        '
        'm_menuewirtschaft
        '
        Me.m_menuewirtschaft.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SchatzkammerToolStripMenuItem, Me.BilanzToolStripMenuItem})
        Me.m_menuewirtschaft.Name = "m_menuewirtschaft"
        Me.m_menuewirtschaft.Size = New System.Drawing.Size(141, 36)
        Me.m_menuewirtschaft.Text = "Wirtschaft"
        '
        'SchatzkammerToolStripMenuItem
        '
        Me.SchatzkammerToolStripMenuItem.Name = "SchatzkammerToolStripMenuItem"
        Me.SchatzkammerToolStripMenuItem.Size = New System.Drawing.Size(303, 44)
        Me.SchatzkammerToolStripMenuItem.Text = "Schatzkammer"
        '
        'BilanzToolStripMenuItem
        '
        Me.BilanzToolStripMenuItem.Name = "BilanzToolStripMenuItem"
        Me.BilanzToolStripMenuItem.Size = New System.Drawing.Size(303, 44)
        Me.BilanzToolStripMenuItem.Text = "Bilanz"
        '
        'm_menuediplomatie
        '
        Me.m_menuediplomatie.Name = "m_menuediplomatie"
        Me.m_menuediplomatie.Size = New System.Drawing.Size(151, 36)
        Me.m_menuediplomatie.Text = "Diplomatie"
        '
        'm_menuezugverwaltung
        '
        Me.m_menuezugverwaltung.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FestStationierteHeereToolStripMenuItem, Me.ZugabgabeToolStripMenuItem, Me.ZugreihenfolgeToolStripMenuItem, Me.PrüfeTruppenstärkeToolStripMenuItem, Me.PrüfeRaumpunkteToolStripMenuItem, Me.HeeresstärkenGenerirenToolStripMenuItem_genHS, Me.HandoutAlsTextfileToolStripMenuItem, Me.PhaseÜberspringenToolStripMenuItem, Me.ZeigeEreignisseToolStripMenuItem})
        Me.m_menuezugverwaltung.Name = "m_menuezugverwaltung"
        Me.m_menuezugverwaltung.Size = New System.Drawing.Size(194, 36)
        Me.m_menuezugverwaltung.Text = "Zugverwaltung"
        '
        'FestStationierteHeereToolStripMenuItem
        '
        Me.FestStationierteHeereToolStripMenuItem.Name = "FestStationierteHeereToolStripMenuItem"
        Me.FestStationierteHeereToolStripMenuItem.Size = New System.Drawing.Size(402, 44)
        Me.FestStationierteHeereToolStripMenuItem.Text = "Fest stationierte Heere"
        '
        'ZugabgabeToolStripMenuItem
        '
        Me.ZugabgabeToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ZugabgabeToolStripMenuItem.Name = "ZugabgabeToolStripMenuItem"
        Me.ZugabgabeToolStripMenuItem.Size = New System.Drawing.Size(402, 44)
        Me.ZugabgabeToolStripMenuItem.Text = "Zugabgabe"
        '
        'ZugreihenfolgeToolStripMenuItem
        '
        Me.ZugreihenfolgeToolStripMenuItem.Name = "ZugreihenfolgeToolStripMenuItem"
        Me.ZugreihenfolgeToolStripMenuItem.Size = New System.Drawing.Size(402, 44)
        Me.ZugreihenfolgeToolStripMenuItem.Text = "Zugreihenfolge"
        '
        'PrüfeTruppenstärkeToolStripMenuItem
        '
        Me.PrüfeTruppenstärkeToolStripMenuItem.Name = "PrüfeTruppenstärkeToolStripMenuItem"
        Me.PrüfeTruppenstärkeToolStripMenuItem.Size = New System.Drawing.Size(402, 44)
        Me.PrüfeTruppenstärkeToolStripMenuItem.Text = "Prüfe Truppenstärke"
        '
        'PrüfeRaumpunkteToolStripMenuItem
        '
        Me.PrüfeRaumpunkteToolStripMenuItem.Name = "PrüfeRaumpunkteToolStripMenuItem"
        Me.PrüfeRaumpunkteToolStripMenuItem.Size = New System.Drawing.Size(402, 44)
        Me.PrüfeRaumpunkteToolStripMenuItem.Text = "Prüfe Raumpunkte"
        '
        'HeeresstärkenGenerirenToolStripMenuItem_genHS
        '
        Me.HeeresstärkenGenerirenToolStripMenuItem_genHS.Name = "HeeresstärkenGenerirenToolStripMenuItem_genHS"
        Me.HeeresstärkenGenerirenToolStripMenuItem_genHS.Size = New System.Drawing.Size(402, 44)
        Me.HeeresstärkenGenerirenToolStripMenuItem_genHS.Text = "HS als Textfile erzeugen"
        '
        'HandoutAlsTextfileToolStripMenuItem
        '
        Me.HandoutAlsTextfileToolStripMenuItem.Name = "HandoutAlsTextfileToolStripMenuItem"
        Me.HandoutAlsTextfileToolStripMenuItem.Size = New System.Drawing.Size(402, 44)
        Me.HandoutAlsTextfileToolStripMenuItem.Text = "Handout als Textfile"
        '
        'PhaseÜberspringenToolStripMenuItem
        '
        Me.PhaseÜberspringenToolStripMenuItem.Name = "PhaseÜberspringenToolStripMenuItem"
        Me.PhaseÜberspringenToolStripMenuItem.Size = New System.Drawing.Size(402, 44)
        Me.PhaseÜberspringenToolStripMenuItem.Text = "Phase überspringen"
        '
        'ZeigeEreignisseToolStripMenuItem
        '
        Me.ZeigeEreignisseToolStripMenuItem.Name = "ZeigeEreignisseToolStripMenuItem"
        Me.ZeigeEreignisseToolStripMenuItem.Size = New System.Drawing.Size(402, 44)
        Me.ZeigeEreignisseToolStripMenuItem.Text = "Zeige Konflikte"
        '
        'm_menueSpielleitung
        '
        Me.m_menueSpielleitung.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LoginToolStripMenuItem, Me.menue_slverwaltung, Me.CopyDataToolStripMenuItem})
        Me.m_menueSpielleitung.Name = "m_menueSpielleitung"
        Me.m_menueSpielleitung.Size = New System.Drawing.Size(161, 36)
        Me.m_menueSpielleitung.Text = "Spielleitung"
        '
        'LoginToolStripMenuItem
        '
        Me.LoginToolStripMenuItem.Name = "LoginToolStripMenuItem"
        Me.LoginToolStripMenuItem.Size = New System.Drawing.Size(297, 44)
        Me.LoginToolStripMenuItem.Text = "Login"
        '
        'menue_slverwaltung
        '
        Me.menue_slverwaltung.Name = "menue_slverwaltung"
        Me.menue_slverwaltung.Size = New System.Drawing.Size(297, 44)
        Me.menue_slverwaltung.Text = "SL Verwaltung"
        Me.menue_slverwaltung.Visible = False
        '
        'CopyDataToolStripMenuItem
        '
        Me.CopyDataToolStripMenuItem.Name = "CopyDataToolStripMenuItem"
        Me.CopyDataToolStripMenuItem.Size = New System.Drawing.Size(297, 44)
        Me.CopyDataToolStripMenuItem.Text = "Copy Data"
        '
        'VerwaltungToolStripMenuItem
        '
        Me.VerwaltungToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.KarteneditorToolStripMenuItem, Me.m_menueBestiarium, Me.ReichsverwaltungToolStripMenuItem, Me.LehensvergabeToolStripMenuItem, Me.SettingsToolStripMenuItem, Me.ReloadMapToolStripMenuItem, Me.ToggleWindowSplitter, Me.BeförderungenToolStripMenuItem})
        Me.VerwaltungToolStripMenuItem.Name = "VerwaltungToolStripMenuItem"
        Me.VerwaltungToolStripMenuItem.Size = New System.Drawing.Size(153, 36)
        Me.VerwaltungToolStripMenuItem.Text = "Verwaltung"
        '
        'KarteneditorToolStripMenuItem
        '
        Me.KarteneditorToolStripMenuItem.Name = "KarteneditorToolStripMenuItem"
        Me.KarteneditorToolStripMenuItem.Size = New System.Drawing.Size(513, 44)
        Me.KarteneditorToolStripMenuItem.Text = "Karteneditor"
        '
        'm_menueBestiarium
        '
        Me.m_menueBestiarium.Name = "m_menueBestiarium"
        Me.m_menueBestiarium.Size = New System.Drawing.Size(513, 44)
        Me.m_menueBestiarium.Text = "Bestiarium"
        '
        'ReichsverwaltungToolStripMenuItem
        '
        Me.ReichsverwaltungToolStripMenuItem.Name = "ReichsverwaltungToolStripMenuItem"
        Me.ReichsverwaltungToolStripMenuItem.Size = New System.Drawing.Size(513, 44)
        Me.ReichsverwaltungToolStripMenuItem.Text = "Reichsverwaltung"
        '
        'LehensvergabeToolStripMenuItem
        '
        Me.LehensvergabeToolStripMenuItem.Name = "LehensvergabeToolStripMenuItem"
        Me.LehensvergabeToolStripMenuItem.Size = New System.Drawing.Size(513, 44)
        Me.LehensvergabeToolStripMenuItem.Text = "Lehensvergabe"
        '
        'SettingsToolStripMenuItem
        '
        Me.SettingsToolStripMenuItem.Name = "SettingsToolStripMenuItem"
        Me.SettingsToolStripMenuItem.Size = New System.Drawing.Size(513, 44)
        Me.SettingsToolStripMenuItem.Text = "Settings"
        '
        'ReloadMapToolStripMenuItem
        '
        Me.ReloadMapToolStripMenuItem.Name = "ReloadMapToolStripMenuItem"
        Me.ReloadMapToolStripMenuItem.Size = New System.Drawing.Size(513, 44)
        Me.ReloadMapToolStripMenuItem.Text = "Karte neuladen"
        '
        'ToggleWindowSplitter
        '
        Me.ToggleWindowSplitter.Name = "ToggleWindowSplitter"
        Me.ToggleWindowSplitter.Size = New System.Drawing.Size(513, 44)
        Me.ToggleWindowSplitter.Text = "Heeresstärken Fenster umschalten"
        '
        'BeförderungenToolStripMenuItem
        '
        Me.BeförderungenToolStripMenuItem.Name = "BeförderungenToolStripMenuItem"
        Me.BeförderungenToolStripMenuItem.Size = New System.Drawing.Size(513, 44)
        Me.BeförderungenToolStripMenuItem.Text = "Beförderungen"
        '
        'm_menuePZEENDE
        '
        Me.m_menuePZEENDE.Name = "m_menuePZEENDE"
        Me.m_menuePZEENDE.Size = New System.Drawing.Size(175, 36)
        Me.m_menuePZEENDE.Text = "WELRIVIA beenden"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(20, 36)
        '
        'InfoToolStripMenuItem1
        '
        Me.InfoToolStripMenuItem1.Name = "InfoToolStripMenuItem1"
        Me.InfoToolStripMenuItem1.Size = New System.Drawing.Size(76, 36)
        Me.InfoToolStripMenuItem1.Text = "Info"
        '
        'p_TopMenue
        '
        Me.p_TopMenue.Controls.Add(Me.m_panel_buttonbar)
        Me.p_TopMenue.Dock = System.Windows.Forms.DockStyle.Top
        Me.p_TopMenue.Location = New System.Drawing.Point(0, 40)
        Me.p_TopMenue.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.p_TopMenue.Name = "p_TopMenue"
        Me.p_TopMenue.Size = New System.Drawing.Size(2990, 82)
        Me.p_TopMenue.TabIndex = 5
        '
        'm_panel_buttonbar
        '
        Me.m_panel_buttonbar.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.m_panel_buttonbar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.m_panel_buttonbar.Controls.Add(Me.Label4)
        Me.m_panel_buttonbar.Controls.Add(Me.m_mapzoom)
        Me.m_panel_buttonbar.Controls.Add(Me.lblStatus)
        Me.m_panel_buttonbar.Controls.Add(Me.Label3)
        Me.m_panel_buttonbar.Controls.Add(Me.lblCountDown)
        Me.m_panel_buttonbar.Controls.Add(Me.lblNext)
        Me.m_panel_buttonbar.Controls.Add(Me.Label2)
        Me.m_panel_buttonbar.Controls.Add(Me.Label1)
        Me.m_panel_buttonbar.Controls.Add(Me.lblCurrent)
        Me.m_panel_buttonbar.Controls.Add(Me.btn_phase)
        Me.m_panel_buttonbar.Controls.Add(Me.Button_panel)
        Me.m_panel_buttonbar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.m_panel_buttonbar.Location = New System.Drawing.Point(0, 0)
        Me.m_panel_buttonbar.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.m_panel_buttonbar.Name = "m_panel_buttonbar"
        Me.m_panel_buttonbar.Size = New System.Drawing.Size(2990, 82)
        Me.m_panel_buttonbar.TabIndex = 334
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(2426, 6)
        Me.Label4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(133, 25)
        Me.Label4.TabIndex = 292
        Me.Label4.Text = "Kartenzoom:"
        '
        'm_mapzoom
        '
        Me.m_mapzoom.AutoSize = False
        Me.m_mapzoom.CausesValidation = False
        Me.m_mapzoom.Location = New System.Drawing.Point(2350, 14)
        Me.m_mapzoom.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.m_mapzoom.Maximum = 100
        Me.m_mapzoom.Name = "m_mapzoom"
        Me.m_mapzoom.Size = New System.Drawing.Size(294, 54)
        Me.m_mapzoom.TabIndex = 347
        Me.m_mapzoom.TabStop = False
        Me.m_mapzoom.TickStyle = System.Windows.Forms.TickStyle.Both
        Me.m_mapzoom.Value = 20
        '
        'lblStatus
        '
        Me.lblStatus.AutoSize = True
        Me.lblStatus.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblStatus.Location = New System.Drawing.Point(1692, 6)
        Me.lblStatus.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(53, 32)
        Me.lblStatus.TabIndex = 346
        Me.lblStatus.Text = "999"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.Label3.Location = New System.Drawing.Point(1194, 6)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(175, 30)
        Me.Label3.TabIndex = 345
        Me.Label3.Text = "Restliche Zugzeit"
        '
        'lblCountDown
        '
        Me.lblCountDown.AutoSize = True
        Me.lblCountDown.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCountDown.ForeColor = System.Drawing.Color.MediumBlue
        Me.lblCountDown.Location = New System.Drawing.Point(1194, 38)
        Me.lblCountDown.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCountDown.Name = "lblCountDown"
        Me.lblCountDown.Size = New System.Drawing.Size(27, 32)
        Me.lblCountDown.TabIndex = 344
        Me.lblCountDown.Text = "3"
        '
        'lblNext
        '
        Me.lblNext.AutoSize = True
        Me.lblNext.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNext.ForeColor = System.Drawing.Color.MediumBlue
        Me.lblNext.Location = New System.Drawing.Point(1450, 42)
        Me.lblNext.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblNext.Name = "lblNext"
        Me.lblNext.Size = New System.Drawing.Size(172, 32)
        Me.lblNext.TabIndex = 342
        Me.lblNext.Text = "nöchstes Reich"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.Label2.Location = New System.Drawing.Point(1450, 6)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(156, 30)
        Me.Label2.TabIndex = 343
        Me.Label2.Text = "Nächstes Reich"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.Label1.Location = New System.Drawing.Point(986, 6)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(157, 30)
        Me.Label1.TabIndex = 340
        Me.Label1.Text = "Aktuelles Reich"
        '
        'lblCurrent
        '
        Me.lblCurrent.AutoSize = True
        Me.lblCurrent.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrent.ForeColor = System.Drawing.Color.MediumBlue
        Me.lblCurrent.Location = New System.Drawing.Point(986, 40)
        Me.lblCurrent.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCurrent.Name = "lblCurrent"
        Me.lblCurrent.Size = New System.Drawing.Size(175, 32)
        Me.lblCurrent.TabIndex = 341
        Me.lblCurrent.Text = "Aktuelles Reich"
        '
        'btn_phase
        '
        Me.btn_phase.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_phase.Font = New System.Drawing.Font("Segoe UI", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_phase.Location = New System.Drawing.Point(2648, -2)
        Me.btn_phase.Margin = New System.Windows.Forms.Padding(0)
        Me.btn_phase.Name = "btn_phase"
        Me.btn_phase.Size = New System.Drawing.Size(338, 82)
        Me.btn_phase.TabIndex = 296
        Me.btn_phase.Text = "Aktuelle Phase = Rüstung -> nächste Phase"
        Me.btn_phase.UseVisualStyleBackColor = True
        '
        'Button_panel
        '
        Me.Button_panel.Controls.Add(Me.btn_spalten)
        Me.Button_panel.Controls.Add(Me.btn_nextunit)
        Me.Button_panel.Controls.Add(Me.btn_zauberduell)
        Me.Button_panel.Controls.Add(Me.btn_katapultieren)
        Me.Button_panel.Controls.Add(Me.btn_auferobern)
        Me.Button_panel.Controls.Add(Me.btn_hf_tauschen)
        Me.Button_panel.Controls.Add(Me.btn_wanderrichten)
        Me.Button_panel.Controls.Add(Me.btn_bleibtstehen)
        Me.Button_panel.Controls.Add(Me.btn_teleportmodus)
        Me.Button_panel.Controls.Add(Me.btn_fusionieren)
        Me.Button_panel.Controls.Add(Me.btn_kriegerzureiter)
        Me.Button_panel.Controls.Add(Me.btn_schifftaus)
        Me.Button_panel.Controls.Add(Me.btn_pluendern)
        Me.Button_panel.Controls.Add(Me.btn_miniselect)
        Me.Button_panel.Controls.Add(Me.btn_wandzerstoeren)
        Me.Button_panel.Controls.Add(Me.m_btn_singleundo)
        Me.Button_panel.Controls.Add(Me.btn_reiterzukriegern)
        Me.Button_panel.Controls.Add(Me.btn_GStransfer)
        Me.Button_panel.Controls.Add(Me.btn_einschiffen)
        Me.Button_panel.Controls.Add(Me.btn_bannen)
        Me.Button_panel.Location = New System.Drawing.Point(10, 2)
        Me.Button_panel.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.Button_panel.Name = "Button_panel"
        Me.Button_panel.Size = New System.Drawing.Size(882, 74)
        Me.Button_panel.TabIndex = 294
        '
        'btn_spalten
        '
        Me.btn_spalten.AccessibleDescription = "Truppen/Schiffe Abspalten"
        Me.btn_spalten.BackgroundImage = CType(resources.GetObject("btn_spalten.BackgroundImage"), System.Drawing.Image)
        Me.btn_spalten.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_spalten.Location = New System.Drawing.Point(6, 0)
        Me.btn_spalten.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.btn_spalten.Name = "btn_spalten"
        Me.btn_spalten.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btn_spalten.Size = New System.Drawing.Size(68, 72)
        Me.btn_spalten.TabIndex = 0
        Me.btn_spalten.UseVisualStyleBackColor = True
        '
        'btn_nextunit
        '
        Me.btn_nextunit.AccessibleDescription = "Nächste Einheit auswählen"
        Me.btn_nextunit.BackgroundImage = CType(resources.GetObject("btn_nextunit.BackgroundImage"), System.Drawing.Image)
        Me.btn_nextunit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_nextunit.Location = New System.Drawing.Point(798, 0)
        Me.btn_nextunit.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.btn_nextunit.Name = "btn_nextunit"
        Me.btn_nextunit.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btn_nextunit.Size = New System.Drawing.Size(68, 72)
        Me.btn_nextunit.TabIndex = 23
        Me.btn_nextunit.UseVisualStyleBackColor = True
        '
        'btn_zauberduell
        '
        Me.btn_zauberduell.AccessibleDescription = "Zauberduell beginnen"
        Me.btn_zauberduell.BackgroundImage = CType(resources.GetObject("btn_zauberduell.BackgroundImage"), System.Drawing.Image)
        Me.btn_zauberduell.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_zauberduell.Location = New System.Drawing.Point(72, 0)
        Me.btn_zauberduell.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.btn_zauberduell.Name = "btn_zauberduell"
        Me.btn_zauberduell.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btn_zauberduell.Size = New System.Drawing.Size(68, 72)
        Me.btn_zauberduell.TabIndex = 11
        Me.btn_zauberduell.UseVisualStyleBackColor = True
        '
        'btn_katapultieren
        '
        Me.btn_katapultieren.AccessibleDescription = "Schießen mit Katapulten / Katapultschiffen"
        Me.btn_katapultieren.BackgroundImage = CType(resources.GetObject("btn_katapultieren.BackgroundImage"), System.Drawing.Image)
        Me.btn_katapultieren.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_katapultieren.Location = New System.Drawing.Point(468, 0)
        Me.btn_katapultieren.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.btn_katapultieren.Name = "btn_katapultieren"
        Me.btn_katapultieren.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btn_katapultieren.Size = New System.Drawing.Size(68, 72)
        Me.btn_katapultieren.TabIndex = 7
        Me.btn_katapultieren.UseVisualStyleBackColor = True
        '
        'btn_auferobern
        '
        Me.btn_auferobern.AccessibleDescription = "Feindesland auferobern"
        Me.btn_auferobern.BackgroundImage = CType(resources.GetObject("btn_auferobern.BackgroundImage"), System.Drawing.Image)
        Me.btn_auferobern.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_auferobern.Location = New System.Drawing.Point(534, 0)
        Me.btn_auferobern.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.btn_auferobern.Name = "btn_auferobern"
        Me.btn_auferobern.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btn_auferobern.Size = New System.Drawing.Size(68, 72)
        Me.btn_auferobern.TabIndex = 8
        Me.btn_auferobern.UseVisualStyleBackColor = True
        '
        'btn_hf_tauschen
        '
        Me.btn_hf_tauschen.AccessibleDescription = "Heerführer tauschen"
        Me.btn_hf_tauschen.BackgroundImage = CType(resources.GetObject("btn_hf_tauschen.BackgroundImage"), System.Drawing.Image)
        Me.btn_hf_tauschen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_hf_tauschen.Location = New System.Drawing.Point(138, 0)
        Me.btn_hf_tauschen.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.btn_hf_tauschen.Name = "btn_hf_tauschen"
        Me.btn_hf_tauschen.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btn_hf_tauschen.Size = New System.Drawing.Size(68, 72)
        Me.btn_hf_tauschen.TabIndex = 2
        Me.btn_hf_tauschen.UseVisualStyleBackColor = True
        '
        'btn_wanderrichten
        '
        Me.btn_wanderrichten.AccessibleDescription = "Magische Wand errichten"
        Me.btn_wanderrichten.BackgroundImage = CType(resources.GetObject("btn_wanderrichten.BackgroundImage"), System.Drawing.Image)
        Me.btn_wanderrichten.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_wanderrichten.Location = New System.Drawing.Point(138, 0)
        Me.btn_wanderrichten.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.btn_wanderrichten.Name = "btn_wanderrichten"
        Me.btn_wanderrichten.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btn_wanderrichten.Size = New System.Drawing.Size(68, 72)
        Me.btn_wanderrichten.TabIndex = 12
        Me.btn_wanderrichten.UseVisualStyleBackColor = True
        '
        'btn_bleibtstehen
        '
        Me.btn_bleibtstehen.AccessibleDescription = "Diese Einheit macht diesmal nix und bleibt stehen"
        Me.btn_bleibtstehen.BackgroundImage = CType(resources.GetObject("btn_bleibtstehen.BackgroundImage"), System.Drawing.Image)
        Me.btn_bleibtstehen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_bleibtstehen.Location = New System.Drawing.Point(666, 0)
        Me.btn_bleibtstehen.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.btn_bleibtstehen.Name = "btn_bleibtstehen"
        Me.btn_bleibtstehen.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btn_bleibtstehen.Size = New System.Drawing.Size(68, 72)
        Me.btn_bleibtstehen.TabIndex = 22
        Me.btn_bleibtstehen.UseVisualStyleBackColor = True
        '
        'btn_teleportmodus
        '
        Me.btn_teleportmodus.AccessibleDescription = "Teleportmodus ein-/ausschalten"
        Me.btn_teleportmodus.BackgroundImage = CType(resources.GetObject("btn_teleportmodus.BackgroundImage"), System.Drawing.Image)
        Me.btn_teleportmodus.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_teleportmodus.Location = New System.Drawing.Point(6, 0)
        Me.btn_teleportmodus.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.btn_teleportmodus.Name = "btn_teleportmodus"
        Me.btn_teleportmodus.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btn_teleportmodus.Size = New System.Drawing.Size(68, 72)
        Me.btn_teleportmodus.TabIndex = 10
        Me.btn_teleportmodus.UseVisualStyleBackColor = True
        '
        'btn_fusionieren
        '
        Me.btn_fusionieren.AccessibleDescription = "Einheiten auf dem Feld fusionieren"
        Me.btn_fusionieren.BackgroundImage = CType(resources.GetObject("btn_fusionieren.BackgroundImage"), System.Drawing.Image)
        Me.btn_fusionieren.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_fusionieren.Location = New System.Drawing.Point(72, 0)
        Me.btn_fusionieren.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.btn_fusionieren.Name = "btn_fusionieren"
        Me.btn_fusionieren.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btn_fusionieren.Size = New System.Drawing.Size(68, 72)
        Me.btn_fusionieren.TabIndex = 1
        Me.btn_fusionieren.UseVisualStyleBackColor = True
        '
        'btn_kriegerzureiter
        '
        Me.btn_kriegerzureiter.AccessibleDescription = "Auf Pferde aufsetzen"
        Me.btn_kriegerzureiter.BackgroundImage = CType(resources.GetObject("btn_kriegerzureiter.BackgroundImage"), System.Drawing.Image)
        Me.btn_kriegerzureiter.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_kriegerzureiter.Location = New System.Drawing.Point(336, 0)
        Me.btn_kriegerzureiter.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.btn_kriegerzureiter.Name = "btn_kriegerzureiter"
        Me.btn_kriegerzureiter.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btn_kriegerzureiter.Size = New System.Drawing.Size(68, 72)
        Me.btn_kriegerzureiter.TabIndex = 6
        Me.btn_kriegerzureiter.UseVisualStyleBackColor = True
        '
        'btn_schifftaus
        '
        Me.btn_schifftaus.AccessibleDescription = "Ausschiffen"
        Me.btn_schifftaus.BackgroundImage = CType(resources.GetObject("btn_schifftaus.BackgroundImage"), System.Drawing.Image)
        Me.btn_schifftaus.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_schifftaus.Location = New System.Drawing.Point(204, 0)
        Me.btn_schifftaus.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.btn_schifftaus.Name = "btn_schifftaus"
        Me.btn_schifftaus.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btn_schifftaus.Size = New System.Drawing.Size(68, 72)
        Me.btn_schifftaus.TabIndex = 3
        Me.btn_schifftaus.UseVisualStyleBackColor = True
        '
        'btn_pluendern
        '
        Me.btn_pluendern.AccessibleDescription = "Plündern und Brandschatzen"
        Me.btn_pluendern.BackgroundImage = CType(resources.GetObject("btn_pluendern.BackgroundImage"), System.Drawing.Image)
        Me.btn_pluendern.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_pluendern.Location = New System.Drawing.Point(534, 0)
        Me.btn_pluendern.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.btn_pluendern.Name = "btn_pluendern"
        Me.btn_pluendern.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btn_pluendern.Size = New System.Drawing.Size(68, 72)
        Me.btn_pluendern.TabIndex = 9
        Me.btn_pluendern.UseVisualStyleBackColor = True
        '
        'btn_miniselect
        '
        Me.btn_miniselect.AccessibleDescription = "Mehrere Einheiten auswählen"
        Me.btn_miniselect.BackgroundImage = CType(resources.GetObject("btn_miniselect.BackgroundImage"), System.Drawing.Image)
        Me.btn_miniselect.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_miniselect.Location = New System.Drawing.Point(600, 0)
        Me.btn_miniselect.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.btn_miniselect.Name = "btn_miniselect"
        Me.btn_miniselect.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btn_miniselect.Size = New System.Drawing.Size(68, 72)
        Me.btn_miniselect.TabIndex = 21
        Me.btn_miniselect.UseVisualStyleBackColor = True
        '
        'btn_wandzerstoeren
        '
        Me.btn_wandzerstoeren.AccessibleDescription = "Magische Wand zerstören"
        Me.btn_wandzerstoeren.BackgroundImage = CType(resources.GetObject("btn_wandzerstoeren.BackgroundImage"), System.Drawing.Image)
        Me.btn_wandzerstoeren.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_wandzerstoeren.Location = New System.Drawing.Point(204, 0)
        Me.btn_wandzerstoeren.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.btn_wandzerstoeren.Name = "btn_wandzerstoeren"
        Me.btn_wandzerstoeren.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btn_wandzerstoeren.Size = New System.Drawing.Size(68, 72)
        Me.btn_wandzerstoeren.TabIndex = 13
        Me.btn_wandzerstoeren.UseVisualStyleBackColor = True
        '
        'm_btn_singleundo
        '
        Me.m_btn_singleundo.AccessibleDescription = "Undo der ausgewählten Einheit"
        Me.m_btn_singleundo.BackgroundImage = CType(resources.GetObject("m_btn_singleundo.BackgroundImage"), System.Drawing.Image)
        Me.m_btn_singleundo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.m_btn_singleundo.Location = New System.Drawing.Point(732, 0)
        Me.m_btn_singleundo.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.m_btn_singleundo.Name = "m_btn_singleundo"
        Me.m_btn_singleundo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.m_btn_singleundo.Size = New System.Drawing.Size(68, 72)
        Me.m_btn_singleundo.TabIndex = 18
        Me.m_btn_singleundo.UseVisualStyleBackColor = True
        '
        'btn_reiterzukriegern
        '
        Me.btn_reiterzukriegern.AccessibleDescription = "Reiter absteigen lassen"
        Me.btn_reiterzukriegern.BackgroundImage = CType(resources.GetObject("btn_reiterzukriegern.BackgroundImage"), System.Drawing.Image)
        Me.btn_reiterzukriegern.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_reiterzukriegern.Location = New System.Drawing.Point(336, 0)
        Me.btn_reiterzukriegern.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.btn_reiterzukriegern.Name = "btn_reiterzukriegern"
        Me.btn_reiterzukriegern.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btn_reiterzukriegern.Size = New System.Drawing.Size(68, 72)
        Me.btn_reiterzukriegern.TabIndex = 5
        Me.btn_reiterzukriegern.UseVisualStyleBackColor = True
        Me.btn_reiterzukriegern.Visible = False
        '
        'btn_GStransfer
        '
        Me.btn_GStransfer.AccessibleDescription = "Gold transferieren"
        Me.btn_GStransfer.BackgroundImage = CType(resources.GetObject("btn_GStransfer.BackgroundImage"), System.Drawing.Image)
        Me.btn_GStransfer.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_GStransfer.Location = New System.Drawing.Point(402, 0)
        Me.btn_GStransfer.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.btn_GStransfer.Name = "btn_GStransfer"
        Me.btn_GStransfer.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btn_GStransfer.Size = New System.Drawing.Size(68, 72)
        Me.btn_GStransfer.TabIndex = 19
        Me.btn_GStransfer.UseVisualStyleBackColor = True
        '
        'btn_einschiffen
        '
        Me.btn_einschiffen.AccessibleDescription = "Einschiffen"
        Me.btn_einschiffen.BackgroundImage = CType(resources.GetObject("btn_einschiffen.BackgroundImage"), System.Drawing.Image)
        Me.btn_einschiffen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_einschiffen.Location = New System.Drawing.Point(270, 0)
        Me.btn_einschiffen.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.btn_einschiffen.Name = "btn_einschiffen"
        Me.btn_einschiffen.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btn_einschiffen.Size = New System.Drawing.Size(68, 72)
        Me.btn_einschiffen.TabIndex = 4
        Me.btn_einschiffen.UseVisualStyleBackColor = True
        '
        'btn_bannen
        '
        Me.btn_bannen.AccessibleDescription = "Gegner Bannen"
        Me.btn_bannen.BackgroundImage = CType(resources.GetObject("btn_bannen.BackgroundImage"), System.Drawing.Image)
        Me.btn_bannen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_bannen.Location = New System.Drawing.Point(270, 0)
        Me.btn_bannen.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.btn_bannen.Name = "btn_bannen"
        Me.btn_bannen.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btn_bannen.Size = New System.Drawing.Size(68, 72)
        Me.btn_bannen.TabIndex = 14
        Me.btn_bannen.UseVisualStyleBackColor = True
        '
        'p_LeftMenue
        '
        Me.p_LeftMenue.BackColor = System.Drawing.SystemColors.ControlDark
        Me.p_LeftMenue.Controls.Add(Me.Karteneditor)
        Me.p_LeftMenue.Dock = System.Windows.Forms.DockStyle.Left
        Me.p_LeftMenue.Location = New System.Drawing.Point(0, 122)
        Me.p_LeftMenue.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.p_LeftMenue.Name = "p_LeftMenue"
        Me.p_LeftMenue.Size = New System.Drawing.Size(406, 1490)
        Me.p_LeftMenue.TabIndex = 335
        '
        'Karteneditor
        '
        Me.Karteneditor.Controls.Add(Me.TabPage1)
        Me.Karteneditor.Controls.Add(Me.TabPage2)
        Me.Karteneditor.Controls.Add(Me.TabPage3)
        Me.Karteneditor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Karteneditor.Location = New System.Drawing.Point(0, 0)
        Me.Karteneditor.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.Karteneditor.Name = "Karteneditor"
        Me.Karteneditor.SelectedIndex = 0
        Me.Karteneditor.Size = New System.Drawing.Size(406, 1490)
        Me.Karteneditor.TabIndex = 297
        Me.Karteneditor.Visible = False
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.TabPage1.Controls.Add(Me.cb_changeonflyonlyreichsgebiet)
        Me.TabPage1.Controls.Add(Me.cb_changemaponfly)
        Me.TabPage1.Controls.Add(Me.btn_worldresett)
        Me.TabPage1.Controls.Add(Me.Label70)
        Me.TabPage1.Controls.Add(Me.KI_gepluendert)
        Me.TabPage1.Controls.Add(Me.btn_KI_save)
        Me.TabPage1.Controls.Add(Me.KI_Ruestort)
        Me.TabPage1.Controls.Add(Me.KI_Reich)
        Me.TabPage1.Controls.Add(Me.KI_gelaendetyp)
        Me.TabPage1.Controls.Add(Me.Label40)
        Me.TabPage1.Controls.Add(Me.KI_Fluss_NO)
        Me.TabPage1.Controls.Add(Me.Label41)
        Me.TabPage1.Controls.Add(Me.KI_Fluss_O)
        Me.TabPage1.Controls.Add(Me.Label42)
        Me.TabPage1.Controls.Add(Me.KI_Fluss_SO)
        Me.TabPage1.Controls.Add(Me.Label43)
        Me.TabPage1.Controls.Add(Me.KI_Fluss_SW)
        Me.TabPage1.Controls.Add(Me.Label44)
        Me.TabPage1.Controls.Add(Me.KI_Fluss_NW)
        Me.TabPage1.Controls.Add(Me.Label45)
        Me.TabPage1.Controls.Add(Me.KI_Fluss_W)
        Me.TabPage1.Controls.Add(Me.Label25)
        Me.TabPage1.Controls.Add(Me.KI_Namen)
        Me.TabPage1.Controls.Add(Me.Label26)
        Me.TabPage1.Controls.Add(Me.KI_BP)
        Me.TabPage1.Controls.Add(Me.Label27)
        Me.TabPage1.Controls.Add(Me.KICBO_Ruestort)
        Me.TabPage1.Controls.Add(Me.Button2)
        Me.TabPage1.Controls.Add(Me.Label28)
        Me.TabPage1.Controls.Add(Me.KICBO_Reich)
        Me.TabPage1.Controls.Add(Me.Label29)
        Me.TabPage1.Controls.Add(Me.KICBO_gelaendetyp)
        Me.TabPage1.Controls.Add(Me.Label30)
        Me.TabPage1.Controls.Add(Me.KI_Y)
        Me.TabPage1.Controls.Add(Me.Label31)
        Me.TabPage1.Controls.Add(Me.KI_X)
        Me.TabPage1.Controls.Add(Me.Label32)
        Me.TabPage1.Controls.Add(Me.KI_KF)
        Me.TabPage1.Controls.Add(Me.Label33)
        Me.TabPage1.Controls.Add(Me.KI_GF)
        Me.TabPage1.Controls.Add(Me.KI_pic)
        Me.TabPage1.Location = New System.Drawing.Point(8, 39)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.TabPage1.Size = New System.Drawing.Size(390, 1443)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Allgemein"
        '
        'cb_changeonflyonlyreichsgebiet
        '
        Me.cb_changeonflyonlyreichsgebiet.AutoSize = True
        Me.cb_changeonflyonlyreichsgebiet.Location = New System.Drawing.Point(18, 874)
        Me.cb_changeonflyonlyreichsgebiet.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.cb_changeonflyonlyreichsgebiet.Name = "cb_changeonflyonlyreichsgebiet"
        Me.cb_changeonflyonlyreichsgebiet.Size = New System.Drawing.Size(339, 29)
        Me.cb_changeonflyonlyreichsgebiet.TabIndex = 40
        Me.cb_changeonflyonlyreichsgebiet.Text = "Change Map on Fly only Reich"
        Me.cb_changeonflyonlyreichsgebiet.UseVisualStyleBackColor = True
        '
        'cb_changemaponfly
        '
        Me.cb_changemaponfly.AutoSize = True
        Me.cb_changemaponfly.Location = New System.Drawing.Point(18, 834)
        Me.cb_changemaponfly.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.cb_changemaponfly.Name = "cb_changemaponfly"
        Me.cb_changemaponfly.Size = New System.Drawing.Size(232, 29)
        Me.cb_changemaponfly.TabIndex = 39
        Me.cb_changemaponfly.Text = "Change Map on Fly"
        Me.cb_changemaponfly.UseVisualStyleBackColor = True
        '
        'btn_worldresett
        '
        Me.btn_worldresett.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.btn_worldresett.Location = New System.Drawing.Point(18, 776)
        Me.btn_worldresett.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.btn_worldresett.Name = "btn_worldresett"
        Me.btn_worldresett.Size = New System.Drawing.Size(354, 46)
        Me.btn_worldresett.TabIndex = 38
        Me.btn_worldresett.Text = "Weltresett"
        Me.btn_worldresett.UseVisualStyleBackColor = False
        Me.btn_worldresett.Visible = False
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(14, 484)
        Me.Label70.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(120, 25)
        Me.Label70.TabIndex = 37
        Me.Label70.Text = "geplündert:"
        '
        'KI_gepluendert
        '
        Me.KI_gepluendert.Location = New System.Drawing.Point(180, 478)
        Me.KI_gepluendert.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.KI_gepluendert.Name = "KI_gepluendert"
        Me.KI_gepluendert.Size = New System.Drawing.Size(132, 31)
        Me.KI_gepluendert.TabIndex = 36
        '
        'btn_KI_save
        '
        Me.btn_KI_save.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.btn_KI_save.Location = New System.Drawing.Point(226, 56)
        Me.btn_KI_save.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.btn_KI_save.Name = "btn_KI_save"
        Me.btn_KI_save.Size = New System.Drawing.Size(150, 46)
        Me.btn_KI_save.TabIndex = 35
        Me.btn_KI_save.Text = "Save"
        Me.btn_KI_save.UseVisualStyleBackColor = False
        Me.btn_KI_save.Visible = False
        '
        'KI_Ruestort
        '
        Me.KI_Ruestort.Location = New System.Drawing.Point(328, 350)
        Me.KI_Ruestort.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.KI_Ruestort.Name = "KI_Ruestort"
        Me.KI_Ruestort.Size = New System.Drawing.Size(44, 31)
        Me.KI_Ruestort.TabIndex = 34
        '
        'KI_Reich
        '
        Me.KI_Reich.Location = New System.Drawing.Point(328, 304)
        Me.KI_Reich.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.KI_Reich.Name = "KI_Reich"
        Me.KI_Reich.Size = New System.Drawing.Size(44, 31)
        Me.KI_Reich.TabIndex = 33
        '
        'KI_gelaendetyp
        '
        Me.KI_gelaendetyp.Location = New System.Drawing.Point(328, 258)
        Me.KI_gelaendetyp.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.KI_gelaendetyp.Name = "KI_gelaendetyp"
        Me.KI_gelaendetyp.Size = New System.Drawing.Size(44, 31)
        Me.KI_gelaendetyp.TabIndex = 32
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(12, 728)
        Me.Label40.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(107, 25)
        Me.Label40.TabIndex = 31
        Me.Label40.Text = "Fluss NO:"
        '
        'KI_Fluss_NO
        '
        Me.KI_Fluss_NO.Location = New System.Drawing.Point(124, 722)
        Me.KI_Fluss_NO.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.KI_Fluss_NO.Name = "KI_Fluss_NO"
        Me.KI_Fluss_NO.Size = New System.Drawing.Size(154, 31)
        Me.KI_Fluss_NO.TabIndex = 30
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(12, 690)
        Me.Label41.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(92, 25)
        Me.Label41.TabIndex = 29
        Me.Label41.Text = "Fluss O:"
        '
        'KI_Fluss_O
        '
        Me.KI_Fluss_O.Location = New System.Drawing.Point(124, 682)
        Me.KI_Fluss_O.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.KI_Fluss_O.Name = "KI_Fluss_O"
        Me.KI_Fluss_O.Size = New System.Drawing.Size(154, 31)
        Me.KI_Fluss_O.TabIndex = 28
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(12, 650)
        Me.Label42.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(106, 25)
        Me.Label42.TabIndex = 27
        Me.Label42.Text = "Fluss SO:"
        '
        'KI_Fluss_SO
        '
        Me.KI_Fluss_SO.Location = New System.Drawing.Point(124, 644)
        Me.KI_Fluss_SO.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.KI_Fluss_SO.Name = "KI_Fluss_SO"
        Me.KI_Fluss_SO.Size = New System.Drawing.Size(154, 31)
        Me.KI_Fluss_SO.TabIndex = 26
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(12, 610)
        Me.Label43.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(110, 25)
        Me.Label43.TabIndex = 25
        Me.Label43.Text = "Fluss SW:"
        '
        'KI_Fluss_SW
        '
        Me.KI_Fluss_SW.Location = New System.Drawing.Point(124, 606)
        Me.KI_Fluss_SW.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.KI_Fluss_SW.Name = "KI_Fluss_SW"
        Me.KI_Fluss_SW.Size = New System.Drawing.Size(154, 31)
        Me.KI_Fluss_SW.TabIndex = 24
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(12, 572)
        Me.Label44.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(111, 25)
        Me.Label44.TabIndex = 23
        Me.Label44.Text = "Fluss NW:"
        '
        'KI_Fluss_NW
        '
        Me.KI_Fluss_NW.Location = New System.Drawing.Point(124, 566)
        Me.KI_Fluss_NW.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.KI_Fluss_NW.Name = "KI_Fluss_NW"
        Me.KI_Fluss_NW.Size = New System.Drawing.Size(154, 31)
        Me.KI_Fluss_NW.TabIndex = 22
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(12, 534)
        Me.Label45.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(96, 25)
        Me.Label45.TabIndex = 21
        Me.Label45.Text = "Fluss W:"
        '
        'KI_Fluss_W
        '
        Me.KI_Fluss_W.Location = New System.Drawing.Point(124, 526)
        Me.KI_Fluss_W.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.KI_Fluss_W.Name = "KI_Fluss_W"
        Me.KI_Fluss_W.Size = New System.Drawing.Size(154, 31)
        Me.KI_Fluss_W.TabIndex = 20
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(14, 442)
        Me.Label25.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(86, 25)
        Me.Label25.TabIndex = 19
        Me.Label25.Text = "Namen:"
        '
        'KI_Namen
        '
        Me.KI_Namen.Location = New System.Drawing.Point(112, 434)
        Me.KI_Namen.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.KI_Namen.Name = "KI_Namen"
        Me.KI_Namen.Size = New System.Drawing.Size(200, 31)
        Me.KI_Namen.TabIndex = 18
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(14, 400)
        Me.Label26.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(46, 25)
        Me.Label26.TabIndex = 17
        Me.Label26.Text = "BP:"
        '
        'KI_BP
        '
        Me.KI_BP.Location = New System.Drawing.Point(112, 394)
        Me.KI_BP.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.KI_BP.Name = "KI_BP"
        Me.KI_BP.Size = New System.Drawing.Size(200, 31)
        Me.KI_BP.TabIndex = 16
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(12, 354)
        Me.Label27.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(99, 25)
        Me.Label27.TabIndex = 15
        Me.Label27.Text = "Ruestort:"
        '
        'KICBO_Ruestort
        '
        Me.KICBO_Ruestort.FormattingEnabled = True
        Me.KICBO_Ruestort.Location = New System.Drawing.Point(112, 350)
        Me.KICBO_Ruestort.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.KICBO_Ruestort.Name = "KICBO_Ruestort"
        Me.KICBO_Ruestort.Size = New System.Drawing.Size(200, 33)
        Me.KICBO_Ruestort.TabIndex = 14
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Button2.Location = New System.Drawing.Point(226, 12)
        Me.Button2.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(150, 46)
        Me.Button2.TabIndex = 13
        Me.Button2.Text = "Load"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(12, 310)
        Me.Label28.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(73, 25)
        Me.Label28.TabIndex = 12
        Me.Label28.Text = "Reich:"
        '
        'KICBO_Reich
        '
        Me.KICBO_Reich.FormattingEnabled = True
        Me.KICBO_Reich.Location = New System.Drawing.Point(112, 304)
        Me.KICBO_Reich.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.KICBO_Reich.Name = "KICBO_Reich"
        Me.KICBO_Reich.Size = New System.Drawing.Size(200, 33)
        Me.KICBO_Reich.TabIndex = 11
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(12, 264)
        Me.Label29.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(99, 25)
        Me.Label29.TabIndex = 10
        Me.Label29.Text = "Gelände:"
        '
        'KICBO_gelaendetyp
        '
        Me.KICBO_gelaendetyp.FormattingEnabled = True
        Me.KICBO_gelaendetyp.Location = New System.Drawing.Point(112, 258)
        Me.KICBO_gelaendetyp.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.KICBO_gelaendetyp.Name = "KICBO_gelaendetyp"
        Me.KICBO_gelaendetyp.Size = New System.Drawing.Size(200, 33)
        Me.KICBO_gelaendetyp.TabIndex = 9
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(174, 210)
        Me.Label30.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(33, 25)
        Me.Label30.TabIndex = 8
        Me.Label30.Text = "Y:"
        '
        'KI_Y
        '
        Me.KI_Y.Location = New System.Drawing.Point(220, 206)
        Me.KI_Y.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.KI_Y.Name = "KI_Y"
        Me.KI_Y.Size = New System.Drawing.Size(92, 31)
        Me.KI_Y.TabIndex = 7
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(14, 210)
        Me.Label31.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(32, 25)
        Me.Label31.TabIndex = 6
        Me.Label31.Text = "X:"
        '
        'KI_X
        '
        Me.KI_X.Location = New System.Drawing.Point(60, 206)
        Me.KI_X.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.KI_X.Name = "KI_X"
        Me.KI_X.Size = New System.Drawing.Size(92, 31)
        Me.KI_X.TabIndex = 5
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(174, 168)
        Me.Label32.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(45, 25)
        Me.Label32.TabIndex = 4
        Me.Label32.Text = "KF:"
        '
        'KI_KF
        '
        Me.KI_KF.Location = New System.Drawing.Point(220, 162)
        Me.KI_KF.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.KI_KF.Name = "KI_KF"
        Me.KI_KF.Size = New System.Drawing.Size(92, 31)
        Me.KI_KF.TabIndex = 3
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(14, 168)
        Me.Label33.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(47, 25)
        Me.Label33.TabIndex = 2
        Me.Label33.Text = "GF:"
        '
        'KI_GF
        '
        Me.KI_GF.Location = New System.Drawing.Point(60, 162)
        Me.KI_GF.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.KI_GF.Name = "KI_GF"
        Me.KI_GF.Size = New System.Drawing.Size(92, 31)
        Me.KI_GF.TabIndex = 1
        '
        'KI_pic
        '
        Me.KI_pic.Location = New System.Drawing.Point(20, 12)
        Me.KI_pic.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.KI_pic.Name = "KI_pic"
        Me.KI_pic.Size = New System.Drawing.Size(134, 130)
        Me.KI_pic.TabIndex = 0
        Me.KI_pic.TabStop = False
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.TabPage2.Controls.Add(Me.Label34)
        Me.TabPage2.Controls.Add(Me.KI_Kai_NO)
        Me.TabPage2.Controls.Add(Me.Label35)
        Me.TabPage2.Controls.Add(Me.KI_Kai_O)
        Me.TabPage2.Controls.Add(Me.Label36)
        Me.TabPage2.Controls.Add(Me.KI_Kai_SO)
        Me.TabPage2.Controls.Add(Me.Label37)
        Me.TabPage2.Controls.Add(Me.KI_Kai_SW)
        Me.TabPage2.Controls.Add(Me.Label38)
        Me.TabPage2.Controls.Add(Me.KI_Kai_NW)
        Me.TabPage2.Controls.Add(Me.Label39)
        Me.TabPage2.Controls.Add(Me.KI_Kai_W)
        Me.TabPage2.Controls.Add(Me.Label46)
        Me.TabPage2.Controls.Add(Me.KI_Wall_NO)
        Me.TabPage2.Controls.Add(Me.Label47)
        Me.TabPage2.Controls.Add(Me.KI_Wall_O)
        Me.TabPage2.Controls.Add(Me.Label48)
        Me.TabPage2.Controls.Add(Me.KI_Wall_SO)
        Me.TabPage2.Controls.Add(Me.Label49)
        Me.TabPage2.Controls.Add(Me.KI_Wall_SW)
        Me.TabPage2.Controls.Add(Me.Label50)
        Me.TabPage2.Controls.Add(Me.KI_Wall_NW)
        Me.TabPage2.Controls.Add(Me.Label51)
        Me.TabPage2.Controls.Add(Me.KI_Wall_W)
        Me.TabPage2.Location = New System.Drawing.Point(8, 39)
        Me.TabPage2.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.TabPage2.Size = New System.Drawing.Size(390, 1435)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "BW1"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(36, 478)
        Me.Label34.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(86, 25)
        Me.Label34.TabIndex = 26
        Me.Label34.Text = "Kai NO:"
        '
        'KI_Kai_NO
        '
        Me.KI_Kai_NO.Location = New System.Drawing.Point(144, 472)
        Me.KI_Kai_NO.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.KI_Kai_NO.Name = "KI_Kai_NO"
        Me.KI_Kai_NO.Size = New System.Drawing.Size(154, 31)
        Me.KI_Kai_NO.TabIndex = 25
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(36, 438)
        Me.Label35.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(71, 25)
        Me.Label35.TabIndex = 24
        Me.Label35.Text = "Kai O:"
        '
        'KI_Kai_O
        '
        Me.KI_Kai_O.Location = New System.Drawing.Point(144, 434)
        Me.KI_Kai_O.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.KI_Kai_O.Name = "KI_Kai_O"
        Me.KI_Kai_O.Size = New System.Drawing.Size(154, 31)
        Me.KI_Kai_O.TabIndex = 23
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(36, 400)
        Me.Label36.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(85, 25)
        Me.Label36.TabIndex = 22
        Me.Label36.Text = "Kai SO:"
        '
        'KI_Kai_SO
        '
        Me.KI_Kai_SO.Location = New System.Drawing.Point(144, 394)
        Me.KI_Kai_SO.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.KI_Kai_SO.Name = "KI_Kai_SO"
        Me.KI_Kai_SO.Size = New System.Drawing.Size(154, 31)
        Me.KI_Kai_SO.TabIndex = 21
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(36, 362)
        Me.Label37.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(89, 25)
        Me.Label37.TabIndex = 20
        Me.Label37.Text = "Kai SW:"
        '
        'KI_Kai_SW
        '
        Me.KI_Kai_SW.Location = New System.Drawing.Point(144, 354)
        Me.KI_Kai_SW.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.KI_Kai_SW.Name = "KI_Kai_SW"
        Me.KI_Kai_SW.Size = New System.Drawing.Size(154, 31)
        Me.KI_Kai_SW.TabIndex = 19
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(36, 322)
        Me.Label38.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(90, 25)
        Me.Label38.TabIndex = 18
        Me.Label38.Text = "Kai NW:"
        '
        'KI_Kai_NW
        '
        Me.KI_Kai_NW.Location = New System.Drawing.Point(144, 316)
        Me.KI_Kai_NW.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.KI_Kai_NW.Name = "KI_Kai_NW"
        Me.KI_Kai_NW.Size = New System.Drawing.Size(154, 31)
        Me.KI_Kai_NW.TabIndex = 17
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(36, 282)
        Me.Label39.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(75, 25)
        Me.Label39.TabIndex = 16
        Me.Label39.Text = "Kai W:"
        '
        'KI_Kai_W
        '
        Me.KI_Kai_W.Location = New System.Drawing.Point(144, 278)
        Me.KI_Kai_W.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.KI_Kai_W.Name = "KI_Kai_W"
        Me.KI_Kai_W.Size = New System.Drawing.Size(154, 31)
        Me.KI_Kai_W.TabIndex = 15
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(36, 228)
        Me.Label46.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(97, 25)
        Me.Label46.TabIndex = 14
        Me.Label46.Text = "Wall NO:"
        '
        'KI_Wall_NO
        '
        Me.KI_Wall_NO.Location = New System.Drawing.Point(144, 222)
        Me.KI_Wall_NO.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.KI_Wall_NO.Name = "KI_Wall_NO"
        Me.KI_Wall_NO.Size = New System.Drawing.Size(154, 31)
        Me.KI_Wall_NO.TabIndex = 13
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(36, 190)
        Me.Label47.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(82, 25)
        Me.Label47.TabIndex = 12
        Me.Label47.Text = "Wall O:"
        '
        'KI_Wall_O
        '
        Me.KI_Wall_O.Location = New System.Drawing.Point(144, 182)
        Me.KI_Wall_O.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.KI_Wall_O.Name = "KI_Wall_O"
        Me.KI_Wall_O.Size = New System.Drawing.Size(154, 31)
        Me.KI_Wall_O.TabIndex = 11
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(36, 150)
        Me.Label48.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(96, 25)
        Me.Label48.TabIndex = 10
        Me.Label48.Text = "Wall SO:"
        '
        'KI_Wall_SO
        '
        Me.KI_Wall_SO.Location = New System.Drawing.Point(144, 144)
        Me.KI_Wall_SO.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.KI_Wall_SO.Name = "KI_Wall_SO"
        Me.KI_Wall_SO.Size = New System.Drawing.Size(154, 31)
        Me.KI_Wall_SO.TabIndex = 9
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(36, 110)
        Me.Label49.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(100, 25)
        Me.Label49.TabIndex = 8
        Me.Label49.Text = "Wall SW:"
        '
        'KI_Wall_SW
        '
        Me.KI_Wall_SW.Location = New System.Drawing.Point(144, 104)
        Me.KI_Wall_SW.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.KI_Wall_SW.Name = "KI_Wall_SW"
        Me.KI_Wall_SW.Size = New System.Drawing.Size(154, 31)
        Me.KI_Wall_SW.TabIndex = 7
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(36, 72)
        Me.Label50.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(101, 25)
        Me.Label50.TabIndex = 6
        Me.Label50.Text = "Wall NW:"
        '
        'KI_Wall_NW
        '
        Me.KI_Wall_NW.Location = New System.Drawing.Point(144, 66)
        Me.KI_Wall_NW.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.KI_Wall_NW.Name = "KI_Wall_NW"
        Me.KI_Wall_NW.Size = New System.Drawing.Size(154, 31)
        Me.KI_Wall_NW.TabIndex = 5
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(36, 34)
        Me.Label51.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(86, 25)
        Me.Label51.TabIndex = 4
        Me.Label51.Text = "Wall W:"
        '
        'KI_Wall_W
        '
        Me.KI_Wall_W.Location = New System.Drawing.Point(144, 26)
        Me.KI_Wall_W.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.KI_Wall_W.Name = "KI_Wall_W"
        Me.KI_Wall_W.Size = New System.Drawing.Size(154, 31)
        Me.KI_Wall_W.TabIndex = 3
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.TabPage3.Controls.Add(Me.Label52)
        Me.TabPage3.Controls.Add(Me.KI_Strasse_NO)
        Me.TabPage3.Controls.Add(Me.Label53)
        Me.TabPage3.Controls.Add(Me.KI_Strasse_O)
        Me.TabPage3.Controls.Add(Me.Label54)
        Me.TabPage3.Controls.Add(Me.KI_Strasse_SO)
        Me.TabPage3.Controls.Add(Me.Label55)
        Me.TabPage3.Controls.Add(Me.KI_Strasse_SW)
        Me.TabPage3.Controls.Add(Me.Label56)
        Me.TabPage3.Controls.Add(Me.KI_Strasse_NW)
        Me.TabPage3.Controls.Add(Me.Label59)
        Me.TabPage3.Controls.Add(Me.KI_Strasse_W)
        Me.TabPage3.Controls.Add(Me.Label71)
        Me.TabPage3.Controls.Add(Me.KI_Bruecke_NO)
        Me.TabPage3.Controls.Add(Me.Label72)
        Me.TabPage3.Controls.Add(Me.KI_Bruecke_O)
        Me.TabPage3.Controls.Add(Me.Label73)
        Me.TabPage3.Controls.Add(Me.KI_Bruecke_SO)
        Me.TabPage3.Controls.Add(Me.Label74)
        Me.TabPage3.Controls.Add(Me.KI_Bruecke_SW)
        Me.TabPage3.Controls.Add(Me.Label75)
        Me.TabPage3.Controls.Add(Me.KI_Bruecke_NW)
        Me.TabPage3.Controls.Add(Me.Label76)
        Me.TabPage3.Controls.Add(Me.KI_Bruecke_W)
        Me.TabPage3.Location = New System.Drawing.Point(8, 39)
        Me.TabPage3.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.TabPage3.Size = New System.Drawing.Size(390, 1435)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "BW2"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(34, 480)
        Me.Label52.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(128, 25)
        Me.Label52.TabIndex = 50
        Me.Label52.Text = "Strasse NO:"
        '
        'KI_Strasse_NO
        '
        Me.KI_Strasse_NO.Location = New System.Drawing.Point(176, 474)
        Me.KI_Strasse_NO.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.KI_Strasse_NO.Name = "KI_Strasse_NO"
        Me.KI_Strasse_NO.Size = New System.Drawing.Size(154, 31)
        Me.KI_Strasse_NO.TabIndex = 49
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(34, 442)
        Me.Label53.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(113, 25)
        Me.Label53.TabIndex = 48
        Me.Label53.Text = "Strasse O:"
        '
        'KI_Strasse_O
        '
        Me.KI_Strasse_O.Location = New System.Drawing.Point(176, 434)
        Me.KI_Strasse_O.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.KI_Strasse_O.Name = "KI_Strasse_O"
        Me.KI_Strasse_O.Size = New System.Drawing.Size(154, 31)
        Me.KI_Strasse_O.TabIndex = 47
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(34, 402)
        Me.Label54.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(127, 25)
        Me.Label54.TabIndex = 46
        Me.Label54.Text = "Strasse SO:"
        '
        'KI_Strasse_SO
        '
        Me.KI_Strasse_SO.Location = New System.Drawing.Point(176, 396)
        Me.KI_Strasse_SO.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.KI_Strasse_SO.Name = "KI_Strasse_SO"
        Me.KI_Strasse_SO.Size = New System.Drawing.Size(154, 31)
        Me.KI_Strasse_SO.TabIndex = 45
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(34, 362)
        Me.Label55.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(131, 25)
        Me.Label55.TabIndex = 44
        Me.Label55.Text = "Strasse SW:"
        '
        'KI_Strasse_SW
        '
        Me.KI_Strasse_SW.Location = New System.Drawing.Point(176, 358)
        Me.KI_Strasse_SW.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.KI_Strasse_SW.Name = "KI_Strasse_SW"
        Me.KI_Strasse_SW.Size = New System.Drawing.Size(154, 31)
        Me.KI_Strasse_SW.TabIndex = 43
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(34, 324)
        Me.Label56.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(132, 25)
        Me.Label56.TabIndex = 42
        Me.Label56.Text = "Strasse NW:"
        '
        'KI_Strasse_NW
        '
        Me.KI_Strasse_NW.Location = New System.Drawing.Point(176, 318)
        Me.KI_Strasse_NW.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.KI_Strasse_NW.Name = "KI_Strasse_NW"
        Me.KI_Strasse_NW.Size = New System.Drawing.Size(154, 31)
        Me.KI_Strasse_NW.TabIndex = 41
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(34, 286)
        Me.Label59.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(117, 25)
        Me.Label59.TabIndex = 40
        Me.Label59.Text = "Strasse W:"
        '
        'KI_Strasse_W
        '
        Me.KI_Strasse_W.Location = New System.Drawing.Point(176, 278)
        Me.KI_Strasse_W.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.KI_Strasse_W.Name = "KI_Strasse_W"
        Me.KI_Strasse_W.Size = New System.Drawing.Size(154, 31)
        Me.KI_Strasse_W.TabIndex = 39
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(34, 230)
        Me.Label71.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(134, 25)
        Me.Label71.TabIndex = 38
        Me.Label71.Text = "Bruecke NO:"
        '
        'KI_Bruecke_NO
        '
        Me.KI_Bruecke_NO.Location = New System.Drawing.Point(176, 224)
        Me.KI_Bruecke_NO.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.KI_Bruecke_NO.Name = "KI_Bruecke_NO"
        Me.KI_Bruecke_NO.Size = New System.Drawing.Size(154, 31)
        Me.KI_Bruecke_NO.TabIndex = 37
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(34, 190)
        Me.Label72.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(119, 25)
        Me.Label72.TabIndex = 36
        Me.Label72.Text = "Bruecke O:"
        '
        'KI_Bruecke_O
        '
        Me.KI_Bruecke_O.Location = New System.Drawing.Point(176, 184)
        Me.KI_Bruecke_O.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.KI_Bruecke_O.Name = "KI_Bruecke_O"
        Me.KI_Bruecke_O.Size = New System.Drawing.Size(154, 31)
        Me.KI_Bruecke_O.TabIndex = 35
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(34, 152)
        Me.Label73.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(133, 25)
        Me.Label73.TabIndex = 34
        Me.Label73.Text = "Bruecke SO:"
        '
        'KI_Bruecke_SO
        '
        Me.KI_Bruecke_SO.Location = New System.Drawing.Point(176, 146)
        Me.KI_Bruecke_SO.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.KI_Bruecke_SO.Name = "KI_Bruecke_SO"
        Me.KI_Bruecke_SO.Size = New System.Drawing.Size(154, 31)
        Me.KI_Bruecke_SO.TabIndex = 33
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(34, 114)
        Me.Label74.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(137, 25)
        Me.Label74.TabIndex = 32
        Me.Label74.Text = "Bruecke SW:"
        '
        'KI_Bruecke_SW
        '
        Me.KI_Bruecke_SW.Location = New System.Drawing.Point(176, 106)
        Me.KI_Bruecke_SW.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.KI_Bruecke_SW.Name = "KI_Bruecke_SW"
        Me.KI_Bruecke_SW.Size = New System.Drawing.Size(154, 31)
        Me.KI_Bruecke_SW.TabIndex = 31
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(34, 74)
        Me.Label75.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(138, 25)
        Me.Label75.TabIndex = 30
        Me.Label75.Text = "Bruecke NW:"
        '
        'KI_Bruecke_NW
        '
        Me.KI_Bruecke_NW.Location = New System.Drawing.Point(176, 68)
        Me.KI_Bruecke_NW.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.KI_Bruecke_NW.Name = "KI_Bruecke_NW"
        Me.KI_Bruecke_NW.Size = New System.Drawing.Size(154, 31)
        Me.KI_Bruecke_NW.TabIndex = 29
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(34, 34)
        Me.Label76.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(123, 25)
        Me.Label76.TabIndex = 28
        Me.Label76.Text = "Bruecke W:"
        '
        'KI_Bruecke_W
        '
        Me.KI_Bruecke_W.Location = New System.Drawing.Point(176, 30)
        Me.KI_Bruecke_W.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.KI_Bruecke_W.Name = "KI_Bruecke_W"
        Me.KI_Bruecke_W.Size = New System.Drawing.Size(154, 31)
        Me.KI_Bruecke_W.TabIndex = 27
        '
        'p_right_middle
        '
        Me.p_right_middle.BackColor = System.Drawing.SystemColors.ControlDark
        Me.p_right_middle.Controls.Add(Me.m_tabcontrol_truppeninfo)
        Me.p_right_middle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.p_right_middle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.p_right_middle.Location = New System.Drawing.Point(0, 252)
        Me.p_right_middle.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.p_right_middle.Name = "p_right_middle"
        Me.p_right_middle.Size = New System.Drawing.Size(360, 1238)
        Me.p_right_middle.TabIndex = 338
        '
        'm_tabcontrol_truppeninfo
        '
        Me.m_tabcontrol_truppeninfo.Controls.Add(Me.TabPage_GFKF)
        Me.m_tabcontrol_truppeninfo.Controls.Add(Me.TabPage_Feldinfo)
        Me.m_tabcontrol_truppeninfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.m_tabcontrol_truppeninfo.Location = New System.Drawing.Point(0, 0)
        Me.m_tabcontrol_truppeninfo.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.m_tabcontrol_truppeninfo.Name = "m_tabcontrol_truppeninfo"
        Me.m_tabcontrol_truppeninfo.SelectedIndex = 0
        Me.m_tabcontrol_truppeninfo.Size = New System.Drawing.Size(360, 1238)
        Me.m_tabcontrol_truppeninfo.TabIndex = 5
        '
        'TabPage_GFKF
        '
        Me.TabPage_GFKF.BackColor = System.Drawing.SystemColors.ControlLight
        Me.TabPage_GFKF.Controls.Add(Me.zug_info)
        Me.TabPage_GFKF.Controls.Add(Me.lblMovement)
        Me.TabPage_GFKF.Location = New System.Drawing.Point(8, 39)
        Me.TabPage_GFKF.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.TabPage_GFKF.Name = "TabPage_GFKF"
        Me.TabPage_GFKF.Padding = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.TabPage_GFKF.Size = New System.Drawing.Size(344, 1191)
        Me.TabPage_GFKF.TabIndex = 0
        Me.TabPage_GFKF.Text = "Einheit"
        '
        'zug_info
        '
        Me.zug_info.AutoSize = True
        Me.zug_info.BackColor = System.Drawing.Color.Transparent
        Me.zug_info.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.zug_info.Location = New System.Drawing.Point(4, 692)
        Me.zug_info.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.zug_info.MaximumSize = New System.Drawing.Size(334, 160)
        Me.zug_info.Name = "zug_info"
        Me.zug_info.Size = New System.Drawing.Size(47, 32)
        Me.zug_info.TabIndex = 362
        Me.zug_info.Text = "OK"
        '
        'lblMovement
        '
        Me.lblMovement.AutoSize = True
        Me.lblMovement.BackColor = System.Drawing.Color.Gainsboro
        Me.lblMovement.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMovement.Location = New System.Drawing.Point(10, 12)
        Me.lblMovement.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.lblMovement.Name = "lblMovement"
        Me.lblMovement.Size = New System.Drawing.Size(215, 32)
        Me.lblMovement.TabIndex = 361
        Me.lblMovement.Text = "Nichts bewegt sich"
        '
        'TabPage_Feldinfo
        '
        Me.TabPage_Feldinfo.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.TabPage_Feldinfo.Controls.Add(Me.FI_Weiteres)
        Me.TabPage_Feldinfo.Controls.Add(Me.FI_pos)
        Me.TabPage_Feldinfo.Controls.Add(Me.FI_einheiten)
        Me.TabPage_Feldinfo.Controls.Add(Me.FI_Reich)
        Me.TabPage_Feldinfo.Controls.Add(Me.FI_ruestortname)
        Me.TabPage_Feldinfo.Controls.Add(Me.FI_ruestort)
        Me.TabPage_Feldinfo.Controls.Add(Me.FI_gelaendetext)
        Me.TabPage_Feldinfo.Controls.Add(Me.FI_pic)
        Me.TabPage_Feldinfo.Location = New System.Drawing.Point(8, 39)
        Me.TabPage_Feldinfo.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.TabPage_Feldinfo.Name = "TabPage_Feldinfo"
        Me.TabPage_Feldinfo.Padding = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.TabPage_Feldinfo.Size = New System.Drawing.Size(344, 1191)
        Me.TabPage_Feldinfo.TabIndex = 2
        Me.TabPage_Feldinfo.Text = "Feldinfo"
        '
        'FI_pos
        '
        Me.FI_pos.Location = New System.Drawing.Point(94, 164)
        Me.FI_pos.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.FI_pos.Name = "FI_pos"
        Me.FI_pos.Size = New System.Drawing.Size(170, 38)
        Me.FI_pos.TabIndex = 12
        Me.FI_pos.Text = "xxx"
        Me.FI_pos.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'FI_einheiten
        '
        Me.FI_einheiten.BackColor = System.Drawing.Color.WhiteSmoke
        Me.FI_einheiten.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.FI_einheiten.FormattingEnabled = True
        Me.FI_einheiten.ItemHeight = 25
        Me.FI_einheiten.Location = New System.Drawing.Point(6, 519)
        Me.FI_einheiten.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.FI_einheiten.Name = "FI_einheiten"
        Me.FI_einheiten.Size = New System.Drawing.Size(322, 250)
        Me.FI_einheiten.TabIndex = 11
        '
        'FI_Reich
        '
        Me.FI_Reich.Location = New System.Drawing.Point(10, 304)
        Me.FI_Reich.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.FI_Reich.Name = "FI_Reich"
        Me.FI_Reich.Size = New System.Drawing.Size(326, 28)
        Me.FI_Reich.TabIndex = 10
        Me.FI_Reich.Text = "xxx"
        '
        'FI_ruestortname
        '
        Me.FI_ruestortname.Location = New System.Drawing.Point(10, 266)
        Me.FI_ruestortname.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.FI_ruestortname.Name = "FI_ruestortname"
        Me.FI_ruestortname.Size = New System.Drawing.Size(326, 28)
        Me.FI_ruestortname.TabIndex = 9
        Me.FI_ruestortname.Text = "xxx"
        '
        'FI_ruestort
        '
        Me.FI_ruestort.Location = New System.Drawing.Point(10, 228)
        Me.FI_ruestort.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.FI_ruestort.Name = "FI_ruestort"
        Me.FI_ruestort.Size = New System.Drawing.Size(326, 28)
        Me.FI_ruestort.TabIndex = 8
        Me.FI_ruestort.Text = "xxx"
        '
        'FI_gelaendetext
        '
        Me.FI_gelaendetext.Location = New System.Drawing.Point(10, 190)
        Me.FI_gelaendetext.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.FI_gelaendetext.Name = "FI_gelaendetext"
        Me.FI_gelaendetext.Size = New System.Drawing.Size(326, 28)
        Me.FI_gelaendetext.TabIndex = 7
        Me.FI_gelaendetext.Text = "xxx"
        '
        'FI_pic
        '
        Me.FI_pic.Location = New System.Drawing.Point(98, 14)
        Me.FI_pic.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.FI_pic.Name = "FI_pic"
        Me.FI_pic.Size = New System.Drawing.Size(146, 144)
        Me.FI_pic.TabIndex = 6
        Me.FI_pic.TabStop = False
        '
        'p_rightMenue
        '
        Me.p_rightMenue.Controls.Add(Me.miniselect)
        Me.p_rightMenue.Controls.Add(Me.p_right_middle)
        Me.p_rightMenue.Controls.Add(Me.p_right_topMenu)
        Me.p_rightMenue.Dock = System.Windows.Forms.DockStyle.Right
        Me.p_rightMenue.Location = New System.Drawing.Point(2630, 122)
        Me.p_rightMenue.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.p_rightMenue.Name = "p_rightMenue"
        Me.p_rightMenue.Size = New System.Drawing.Size(360, 1490)
        Me.p_rightMenue.TabIndex = 339
        '
        'miniselect
        '
        Me.miniselect.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.miniselect.Controls.Add(Me.miniselect_unit)
        Me.miniselect.Controls.Add(Me.miniselect_chars)
        Me.miniselect.Controls.Add(Me.ms_btn_Exceladdattacker3)
        Me.miniselect.Controls.Add(Me.ms_closesheet)
        Me.miniselect.Controls.Add(Me.ms_btn_Exceladdattacker2)
        Me.miniselect.Controls.Add(Me.ms_nummer)
        Me.miniselect.Controls.Add(Me.ms_btn_Exceladddefender1)
        Me.miniselect.Controls.Add(Me.Label67)
        Me.miniselect.Controls.Add(Me.ms_btn_Exceladddefender3)
        Me.miniselect.Controls.Add(Me.ms_btn_openExcelsheet)
        Me.miniselect.Controls.Add(Me.ms_btn_Exceladdattacker1)
        Me.miniselect.Controls.Add(Me.ms_reich)
        Me.miniselect.Controls.Add(Me.ms_btn_Exceladddefender2)
        Me.miniselect.Controls.Add(Me.Label68)
        Me.miniselect.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.miniselect.Location = New System.Drawing.Point(0, 1072)
        Me.miniselect.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.miniselect.Name = "miniselect"
        Me.miniselect.Size = New System.Drawing.Size(360, 418)
        Me.miniselect.TabIndex = 6
        '
        'miniselect_unit
        '
        Me.miniselect_unit.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.miniselect_unit.Controls.Add(Me.ms_garde)
        Me.miniselect_unit.Controls.Add(Me.ms_kampfeinnahmen)
        Me.miniselect_unit.Controls.Add(Me.ms_GS)
        Me.miniselect_unit.Controls.Add(Me.Label60)
        Me.miniselect_unit.Controls.Add(Me.ms_sk)
        Me.miniselect_unit.Controls.Add(Me.Label62)
        Me.miniselect_unit.Controls.Add(Me.ms_pferde)
        Me.miniselect_unit.Controls.Add(Me.Label63)
        Me.miniselect_unit.Controls.Add(Me.ms_lk)
        Me.miniselect_unit.Controls.Add(Me.Label64)
        Me.miniselect_unit.Controls.Add(Me.ms_hf)
        Me.miniselect_unit.Controls.Add(Me.Label65)
        Me.miniselect_unit.Controls.Add(Me.ms_staerke)
        Me.miniselect_unit.Controls.Add(Me.Label66)
        Me.miniselect_unit.Location = New System.Drawing.Point(10, 54)
        Me.miniselect_unit.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.miniselect_unit.Name = "miniselect_unit"
        Me.miniselect_unit.Size = New System.Drawing.Size(358, 224)
        Me.miniselect_unit.TabIndex = 4
        Me.miniselect_unit.Visible = False
        '
        'ms_garde
        '
        Me.ms_garde.AutoSize = True
        Me.ms_garde.Location = New System.Drawing.Point(286, 42)
        Me.ms_garde.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.ms_garde.Name = "ms_garde"
        Me.ms_garde.Size = New System.Drawing.Size(28, 27)
        Me.ms_garde.TabIndex = 24
        Me.ms_garde.UseVisualStyleBackColor = True
        '
        'ms_kampfeinnahmen
        '
        Me.ms_kampfeinnahmen.Location = New System.Drawing.Point(222, 170)
        Me.ms_kampfeinnahmen.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.ms_kampfeinnahmen.Name = "ms_kampfeinnahmen"
        Me.ms_kampfeinnahmen.ReadOnly = True
        Me.ms_kampfeinnahmen.Size = New System.Drawing.Size(122, 31)
        Me.ms_kampfeinnahmen.TabIndex = 23
        '
        'ms_GS
        '
        Me.ms_GS.Location = New System.Drawing.Point(78, 170)
        Me.ms_GS.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.ms_GS.Name = "ms_GS"
        Me.ms_GS.ReadOnly = True
        Me.ms_GS.Size = New System.Drawing.Size(128, 31)
        Me.ms_GS.TabIndex = 21
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(16, 176)
        Me.Label60.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(48, 25)
        Me.Label60.TabIndex = 20
        Me.Label60.Text = "GS:"
        '
        'ms_sk
        '
        Me.ms_sk.Location = New System.Drawing.Point(222, 80)
        Me.ms_sk.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.ms_sk.Name = "ms_sk"
        Me.ms_sk.ReadOnly = True
        Me.ms_sk.Size = New System.Drawing.Size(66, 31)
        Me.ms_sk.TabIndex = 19
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(162, 86)
        Me.Label62.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(46, 25)
        Me.Label62.TabIndex = 18
        Me.Label62.Text = "SK:"
        '
        'ms_pferde
        '
        Me.ms_pferde.Location = New System.Drawing.Point(78, 126)
        Me.ms_pferde.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.ms_pferde.Name = "ms_pferde"
        Me.ms_pferde.ReadOnly = True
        Me.ms_pferde.Size = New System.Drawing.Size(128, 31)
        Me.ms_pferde.TabIndex = 15
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(16, 130)
        Me.Label63.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(63, 25)
        Me.Label63.TabIndex = 14
        Me.Label63.Text = "Pferd"
        '
        'ms_lk
        '
        Me.ms_lk.Location = New System.Drawing.Point(78, 80)
        Me.ms_lk.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.ms_lk.Name = "ms_lk"
        Me.ms_lk.ReadOnly = True
        Me.ms_lk.Size = New System.Drawing.Size(66, 31)
        Me.ms_lk.TabIndex = 13
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(20, 86)
        Me.Label64.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(44, 25)
        Me.Label64.TabIndex = 12
        Me.Label64.Text = "LK:"
        '
        'ms_hf
        '
        Me.ms_hf.Location = New System.Drawing.Point(152, 34)
        Me.ms_hf.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.ms_hf.Name = "ms_hf"
        Me.ms_hf.ReadOnly = True
        Me.ms_hf.Size = New System.Drawing.Size(74, 31)
        Me.ms_hf.TabIndex = 11
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(162, 2)
        Me.Label65.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(46, 25)
        Me.Label65.TabIndex = 10
        Me.Label65.Text = "HF:"
        '
        'ms_staerke
        '
        Me.ms_staerke.Location = New System.Drawing.Point(14, 34)
        Me.ms_staerke.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.ms_staerke.Name = "ms_staerke"
        Me.ms_staerke.ReadOnly = True
        Me.ms_staerke.Size = New System.Drawing.Size(130, 31)
        Me.ms_staerke.TabIndex = 9
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(12, 4)
        Me.Label66.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(80, 25)
        Me.Label66.TabIndex = 8
        Me.Label66.Text = "Stärke:"
        '
        'miniselect_chars
        '
        Me.miniselect_chars.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.miniselect_chars.Controls.Add(Me.ms_info)
        Me.miniselect_chars.Controls.Add(Me.Label69)
        Me.miniselect_chars.Controls.Add(Me.ms_gp_ges)
        Me.miniselect_chars.Controls.Add(Me.Label58)
        Me.miniselect_chars.Controls.Add(Me.ms_gp_akt)
        Me.miniselect_chars.Controls.Add(Me.Label61)
        Me.miniselect_chars.Location = New System.Drawing.Point(6, 60)
        Me.miniselect_chars.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.miniselect_chars.Name = "miniselect_chars"
        Me.miniselect_chars.Size = New System.Drawing.Size(360, 190)
        Me.miniselect_chars.TabIndex = 24
        Me.miniselect_chars.Visible = False
        '
        'ms_info
        '
        Me.ms_info.Location = New System.Drawing.Point(72, 96)
        Me.ms_info.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.ms_info.Multiline = True
        Me.ms_info.Name = "ms_info"
        Me.ms_info.ReadOnly = True
        Me.ms_info.Size = New System.Drawing.Size(276, 74)
        Me.ms_info.TabIndex = 13
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(12, 130)
        Me.Label69.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(53, 25)
        Me.Label69.TabIndex = 12
        Me.Label69.Text = "Info:"
        '
        'ms_gp_ges
        '
        Me.ms_gp_ges.Location = New System.Drawing.Point(98, 50)
        Me.ms_gp_ges.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.ms_gp_ges.Name = "ms_gp_ges"
        Me.ms_gp_ges.ReadOnly = True
        Me.ms_gp_ges.Size = New System.Drawing.Size(100, 31)
        Me.ms_gp_ges.TabIndex = 11
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(12, 56)
        Me.Label58.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(89, 25)
        Me.Label58.TabIndex = 10
        Me.Label58.Text = "GP ges:"
        '
        'ms_gp_akt
        '
        Me.ms_gp_akt.Location = New System.Drawing.Point(98, 4)
        Me.ms_gp_akt.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.ms_gp_akt.Name = "ms_gp_akt"
        Me.ms_gp_akt.ReadOnly = True
        Me.ms_gp_akt.Size = New System.Drawing.Size(100, 31)
        Me.ms_gp_akt.TabIndex = 9
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(12, 10)
        Me.Label61.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(83, 25)
        Me.Label61.TabIndex = 8
        Me.Label61.Text = "GP akt:"
        '
        'ms_btn_Exceladdattacker3
        '
        Me.ms_btn_Exceladdattacker3.Location = New System.Drawing.Point(254, 362)
        Me.ms_btn_Exceladdattacker3.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.ms_btn_Exceladdattacker3.Name = "ms_btn_Exceladdattacker3"
        Me.ms_btn_Exceladdattacker3.Size = New System.Drawing.Size(100, 38)
        Me.ms_btn_Exceladdattacker3.TabIndex = 31
        Me.ms_btn_Exceladdattacker3.Text = "Ang. 3"
        Me.ms_btn_Exceladdattacker3.UseVisualStyleBackColor = True
        '
        'ms_closesheet
        '
        Me.ms_closesheet.Location = New System.Drawing.Point(6, 332)
        Me.ms_closesheet.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.ms_closesheet.Name = "ms_closesheet"
        Me.ms_closesheet.Size = New System.Drawing.Size(148, 46)
        Me.ms_closesheet.TabIndex = 0
        Me.ms_closesheet.Text = "close/save"
        Me.ms_closesheet.UseVisualStyleBackColor = True
        '
        'ms_btn_Exceladdattacker2
        '
        Me.ms_btn_Exceladdattacker2.Location = New System.Drawing.Point(254, 326)
        Me.ms_btn_Exceladdattacker2.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.ms_btn_Exceladdattacker2.Name = "ms_btn_Exceladdattacker2"
        Me.ms_btn_Exceladdattacker2.Size = New System.Drawing.Size(100, 38)
        Me.ms_btn_Exceladdattacker2.TabIndex = 30
        Me.ms_btn_Exceladdattacker2.Text = "Ang. 2"
        Me.ms_btn_Exceladdattacker2.UseVisualStyleBackColor = True
        '
        'ms_nummer
        '
        Me.ms_nummer.Location = New System.Drawing.Point(280, 6)
        Me.ms_nummer.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.ms_nummer.Name = "ms_nummer"
        Me.ms_nummer.ReadOnly = True
        Me.ms_nummer.Size = New System.Drawing.Size(68, 31)
        Me.ms_nummer.TabIndex = 5
        '
        'ms_btn_Exceladddefender1
        '
        Me.ms_btn_Exceladddefender1.Location = New System.Drawing.Point(156, 290)
        Me.ms_btn_Exceladddefender1.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.ms_btn_Exceladddefender1.Name = "ms_btn_Exceladddefender1"
        Me.ms_btn_Exceladddefender1.Size = New System.Drawing.Size(98, 38)
        Me.ms_btn_Exceladddefender1.TabIndex = 26
        Me.ms_btn_Exceladddefender1.Text = "Vert. 1"
        Me.ms_btn_Exceladddefender1.UseVisualStyleBackColor = True
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(226, 14)
        Me.Label67.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(46, 25)
        Me.Label67.TabIndex = 4
        Me.Label67.Text = "Nr.:"
        '
        'ms_btn_Exceladddefender3
        '
        Me.ms_btn_Exceladddefender3.Location = New System.Drawing.Point(156, 362)
        Me.ms_btn_Exceladddefender3.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.ms_btn_Exceladddefender3.Name = "ms_btn_Exceladddefender3"
        Me.ms_btn_Exceladddefender3.Size = New System.Drawing.Size(98, 38)
        Me.ms_btn_Exceladddefender3.TabIndex = 29
        Me.ms_btn_Exceladddefender3.Text = "Vert. 3"
        Me.ms_btn_Exceladddefender3.UseVisualStyleBackColor = True
        '
        'ms_btn_openExcelsheet
        '
        Me.ms_btn_openExcelsheet.Location = New System.Drawing.Point(6, 286)
        Me.ms_btn_openExcelsheet.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.ms_btn_openExcelsheet.Name = "ms_btn_openExcelsheet"
        Me.ms_btn_openExcelsheet.Size = New System.Drawing.Size(148, 46)
        Me.ms_btn_openExcelsheet.TabIndex = 25
        Me.ms_btn_openExcelsheet.Text = "Kampfsheet"
        Me.ms_btn_openExcelsheet.UseVisualStyleBackColor = True
        '
        'ms_btn_Exceladdattacker1
        '
        Me.ms_btn_Exceladdattacker1.Location = New System.Drawing.Point(254, 290)
        Me.ms_btn_Exceladdattacker1.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.ms_btn_Exceladdattacker1.Name = "ms_btn_Exceladdattacker1"
        Me.ms_btn_Exceladdattacker1.Size = New System.Drawing.Size(100, 38)
        Me.ms_btn_Exceladdattacker1.TabIndex = 27
        Me.ms_btn_Exceladdattacker1.Text = "Ang. 1"
        Me.ms_btn_Exceladdattacker1.UseVisualStyleBackColor = True
        '
        'ms_reich
        '
        Me.ms_reich.Location = New System.Drawing.Point(78, 6)
        Me.ms_reich.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.ms_reich.Name = "ms_reich"
        Me.ms_reich.ReadOnly = True
        Me.ms_reich.Size = New System.Drawing.Size(136, 31)
        Me.ms_reich.TabIndex = 3
        '
        'ms_btn_Exceladddefender2
        '
        Me.ms_btn_Exceladddefender2.Location = New System.Drawing.Point(156, 326)
        Me.ms_btn_Exceladddefender2.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.ms_btn_Exceladddefender2.Name = "ms_btn_Exceladddefender2"
        Me.ms_btn_Exceladddefender2.Size = New System.Drawing.Size(98, 38)
        Me.ms_btn_Exceladddefender2.TabIndex = 28
        Me.ms_btn_Exceladddefender2.Text = "Vert. 2"
        Me.ms_btn_Exceladddefender2.UseVisualStyleBackColor = True
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(6, 12)
        Me.Label68.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(73, 25)
        Me.Label68.TabIndex = 2
        Me.Label68.Text = "Reich:"
        '
        'p_right_topMenu
        '
        Me.p_right_topMenu.BackColor = System.Drawing.SystemColors.ControlDark
        Me.p_right_topMenu.Controls.Add(Me.PanelUnitBewegung)
        Me.p_right_topMenu.Controls.Add(Me.panelCharbewegung)
        Me.p_right_topMenu.Dock = System.Windows.Forms.DockStyle.Top
        Me.p_right_topMenu.Location = New System.Drawing.Point(0, 0)
        Me.p_right_topMenu.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.p_right_topMenu.Name = "p_right_topMenu"
        Me.p_right_topMenu.Size = New System.Drawing.Size(360, 252)
        Me.p_right_topMenu.TabIndex = 336
        '
        'PanelUnitBewegung
        '
        Me.PanelUnitBewegung.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.PanelUnitBewegung.Controls.Add(Me.auferoberflag)
        Me.PanelUnitBewegung.Controls.Add(Me.btn_BEW_UNIT_SO)
        Me.PanelUnitBewegung.Controls.Add(Me.btn_BEW_UNIT_SW)
        Me.PanelUnitBewegung.Controls.Add(Me.btn_BEW_UNIT_O)
        Me.PanelUnitBewegung.Controls.Add(Me.btn_BEW_UNIT_W)
        Me.PanelUnitBewegung.Controls.Add(Me.btn_BEW_UNIT_NO)
        Me.PanelUnitBewegung.Controls.Add(Me.btn_BEW_UNIT_NW)
        Me.PanelUnitBewegung.Controls.Add(Me.PictureBox1)
        Me.PanelUnitBewegung.Location = New System.Drawing.Point(0, 6)
        Me.PanelUnitBewegung.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.PanelUnitBewegung.Name = "PanelUnitBewegung"
        Me.PanelUnitBewegung.Size = New System.Drawing.Size(360, 246)
        Me.PanelUnitBewegung.TabIndex = 288
        '
        'auferoberflag
        '
        Me.auferoberflag.BackColor = System.Drawing.Color.RosyBrown
        Me.auferoberflag.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.auferoberflag.Location = New System.Drawing.Point(102, 200)
        Me.auferoberflag.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.auferoberflag.Name = "auferoberflag"
        Me.auferoberflag.Size = New System.Drawing.Size(170, 38)
        Me.auferoberflag.TabIndex = 7
        Me.auferoberflag.Text = "erobert auf"
        Me.auferoberflag.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_BEW_UNIT_SO
        '
        Me.btn_BEW_UNIT_SO.Location = New System.Drawing.Point(192, 144)
        Me.btn_BEW_UNIT_SO.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.btn_BEW_UNIT_SO.Name = "btn_BEW_UNIT_SO"
        Me.btn_BEW_UNIT_SO.Size = New System.Drawing.Size(68, 46)
        Me.btn_BEW_UNIT_SO.TabIndex = 6
        Me.btn_BEW_UNIT_SO.Text = "SO"
        Me.btn_BEW_UNIT_SO.UseVisualStyleBackColor = True
        '
        'btn_BEW_UNIT_SW
        '
        Me.btn_BEW_UNIT_SW.Location = New System.Drawing.Point(102, 144)
        Me.btn_BEW_UNIT_SW.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.btn_BEW_UNIT_SW.Name = "btn_BEW_UNIT_SW"
        Me.btn_BEW_UNIT_SW.Size = New System.Drawing.Size(68, 46)
        Me.btn_BEW_UNIT_SW.TabIndex = 5
        Me.btn_BEW_UNIT_SW.Text = "SW"
        Me.btn_BEW_UNIT_SW.UseVisualStyleBackColor = True
        '
        'btn_BEW_UNIT_O
        '
        Me.btn_BEW_UNIT_O.Location = New System.Drawing.Point(226, 84)
        Me.btn_BEW_UNIT_O.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.btn_BEW_UNIT_O.Name = "btn_BEW_UNIT_O"
        Me.btn_BEW_UNIT_O.Size = New System.Drawing.Size(68, 46)
        Me.btn_BEW_UNIT_O.TabIndex = 4
        Me.btn_BEW_UNIT_O.Text = "O"
        Me.btn_BEW_UNIT_O.UseVisualStyleBackColor = True
        '
        'btn_BEW_UNIT_W
        '
        Me.btn_BEW_UNIT_W.Location = New System.Drawing.Point(72, 84)
        Me.btn_BEW_UNIT_W.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.btn_BEW_UNIT_W.Name = "btn_BEW_UNIT_W"
        Me.btn_BEW_UNIT_W.Size = New System.Drawing.Size(68, 46)
        Me.btn_BEW_UNIT_W.TabIndex = 3
        Me.btn_BEW_UNIT_W.Text = "W"
        Me.btn_BEW_UNIT_W.UseVisualStyleBackColor = True
        '
        'btn_BEW_UNIT_NO
        '
        Me.btn_BEW_UNIT_NO.Location = New System.Drawing.Point(190, 20)
        Me.btn_BEW_UNIT_NO.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.btn_BEW_UNIT_NO.Name = "btn_BEW_UNIT_NO"
        Me.btn_BEW_UNIT_NO.Size = New System.Drawing.Size(68, 46)
        Me.btn_BEW_UNIT_NO.TabIndex = 2
        Me.btn_BEW_UNIT_NO.Text = "NO"
        Me.btn_BEW_UNIT_NO.UseVisualStyleBackColor = True
        '
        'btn_BEW_UNIT_NW
        '
        Me.btn_BEW_UNIT_NW.Location = New System.Drawing.Point(102, 20)
        Me.btn_BEW_UNIT_NW.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.btn_BEW_UNIT_NW.Name = "btn_BEW_UNIT_NW"
        Me.btn_BEW_UNIT_NW.Size = New System.Drawing.Size(68, 46)
        Me.btn_BEW_UNIT_NW.TabIndex = 1
        Me.btn_BEW_UNIT_NW.Text = "NW"
        Me.btn_BEW_UNIT_NW.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.ErrorImage = Nothing
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.InitialImage = Nothing
        Me.PictureBox1.Location = New System.Drawing.Point(120, 54)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(55, 63)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'panelCharbewegung
        '
        Me.panelCharbewegung.BackColor = System.Drawing.Color.SteelBlue
        Me.panelCharbewegung.Controls.Add(Me.lblTeleportmodus)
        Me.panelCharbewegung.Controls.Add(Me.btn_BEW_Char_SO)
        Me.panelCharbewegung.Controls.Add(Me.btn_BEW_Char_SW)
        Me.panelCharbewegung.Controls.Add(Me.btn_BEW_Char_O)
        Me.panelCharbewegung.Controls.Add(Me.btn_BEW_Char_W)
        Me.panelCharbewegung.Controls.Add(Me.btn_BEW_Char_NO)
        Me.panelCharbewegung.Controls.Add(Me.btn_BEW_Char_NW)
        Me.panelCharbewegung.Controls.Add(Me.PictureBoxChar)
        Me.panelCharbewegung.Location = New System.Drawing.Point(0, 0)
        Me.panelCharbewegung.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.panelCharbewegung.Name = "panelCharbewegung"
        Me.panelCharbewegung.Size = New System.Drawing.Size(350, 246)
        Me.panelCharbewegung.TabIndex = 332
        '
        'lblTeleportmodus
        '
        Me.lblTeleportmodus.BackColor = System.Drawing.Color.MediumOrchid
        Me.lblTeleportmodus.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTeleportmodus.Location = New System.Drawing.Point(102, 200)
        Me.lblTeleportmodus.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.lblTeleportmodus.Name = "lblTeleportmodus"
        Me.lblTeleportmodus.Size = New System.Drawing.Size(170, 36)
        Me.lblTeleportmodus.TabIndex = 7
        Me.lblTeleportmodus.Text = "Teleportieren"
        Me.lblTeleportmodus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_BEW_Char_SO
        '
        Me.btn_BEW_Char_SO.Location = New System.Drawing.Point(198, 144)
        Me.btn_BEW_Char_SO.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.btn_BEW_Char_SO.Name = "btn_BEW_Char_SO"
        Me.btn_BEW_Char_SO.Size = New System.Drawing.Size(68, 46)
        Me.btn_BEW_Char_SO.TabIndex = 6
        Me.btn_BEW_Char_SO.Text = "SO"
        Me.btn_BEW_Char_SO.UseVisualStyleBackColor = True
        '
        'btn_BEW_Char_SW
        '
        Me.btn_BEW_Char_SW.Location = New System.Drawing.Point(102, 144)
        Me.btn_BEW_Char_SW.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.btn_BEW_Char_SW.Name = "btn_BEW_Char_SW"
        Me.btn_BEW_Char_SW.Size = New System.Drawing.Size(68, 46)
        Me.btn_BEW_Char_SW.TabIndex = 5
        Me.btn_BEW_Char_SW.Text = "SW"
        Me.btn_BEW_Char_SW.UseVisualStyleBackColor = True
        '
        'btn_BEW_Char_O
        '
        Me.btn_BEW_Char_O.Location = New System.Drawing.Point(230, 84)
        Me.btn_BEW_Char_O.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.btn_BEW_Char_O.Name = "btn_BEW_Char_O"
        Me.btn_BEW_Char_O.Size = New System.Drawing.Size(68, 46)
        Me.btn_BEW_Char_O.TabIndex = 4
        Me.btn_BEW_Char_O.Text = "O"
        Me.btn_BEW_Char_O.UseVisualStyleBackColor = True
        '
        'btn_BEW_Char_W
        '
        Me.btn_BEW_Char_W.Location = New System.Drawing.Point(74, 84)
        Me.btn_BEW_Char_W.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.btn_BEW_Char_W.Name = "btn_BEW_Char_W"
        Me.btn_BEW_Char_W.Size = New System.Drawing.Size(68, 46)
        Me.btn_BEW_Char_W.TabIndex = 3
        Me.btn_BEW_Char_W.Text = "W"
        Me.btn_BEW_Char_W.UseVisualStyleBackColor = True
        '
        'btn_BEW_Char_NO
        '
        Me.btn_BEW_Char_NO.Location = New System.Drawing.Point(196, 20)
        Me.btn_BEW_Char_NO.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.btn_BEW_Char_NO.Name = "btn_BEW_Char_NO"
        Me.btn_BEW_Char_NO.Size = New System.Drawing.Size(68, 46)
        Me.btn_BEW_Char_NO.TabIndex = 2
        Me.btn_BEW_Char_NO.Text = "NO"
        Me.btn_BEW_Char_NO.UseVisualStyleBackColor = True
        '
        'btn_BEW_Char_NW
        '
        Me.btn_BEW_Char_NW.Location = New System.Drawing.Point(102, 20)
        Me.btn_BEW_Char_NW.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.btn_BEW_Char_NW.Name = "btn_BEW_Char_NW"
        Me.btn_BEW_Char_NW.Size = New System.Drawing.Size(68, 46)
        Me.btn_BEW_Char_NW.TabIndex = 1
        Me.btn_BEW_Char_NW.Text = "NW"
        Me.btn_BEW_Char_NW.UseVisualStyleBackColor = True
        '
        'PictureBoxChar
        '
        Me.PictureBoxChar.ErrorImage = Nothing
        Me.PictureBoxChar.Image = CType(resources.GetObject("PictureBoxChar.Image"), System.Drawing.Image)
        Me.PictureBoxChar.InitialImage = Nothing
        Me.PictureBoxChar.Location = New System.Drawing.Point(132, 58)
        Me.PictureBoxChar.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.PictureBoxChar.Name = "PictureBoxChar"
        Me.PictureBoxChar.Size = New System.Drawing.Size(55, 63)
        Me.PictureBoxChar.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxChar.TabIndex = 0
        Me.PictureBoxChar.TabStop = False
        '
        'Splitter
        '
        Me.Splitter.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.Splitter.CausesValidation = False
        Me.Splitter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Splitter.Location = New System.Drawing.Point(406, 122)
        Me.Splitter.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Splitter.Name = "Splitter"
        Me.Splitter.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'Splitter.Panel1
        '
        Me.Splitter.Panel1.AutoScroll = True
        Me.Splitter.Panel1.BackColor = System.Drawing.Color.MistyRose
        Me.Splitter.Panel1.Controls.Add(Me.m_map)
        Me.Splitter.Panel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Splitter.Size = New System.Drawing.Size(2224, 1490)
        Me.Splitter.SplitterDistance = 731
        Me.Splitter.SplitterWidth = 10
        Me.Splitter.TabIndex = 0
        '
        'm_map
        '
        Me.m_map.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.m_map.Location = New System.Drawing.Point(0, 0)
        Me.m_map.Map = Nothing
        Me.m_map.MapOverlay = Nothing
        Me.m_map.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.m_map.Name = "m_map"
        Me.m_map.Size = New System.Drawing.Size(11404, 10256)
        Me.m_map.TabIndex = 1
        Me.m_map.Zoomlevel = 1.0R
        '
        'FI_Weiteres
        '
        Me.FI_Weiteres.Location = New System.Drawing.Point(10, 343)
        Me.FI_Weiteres.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.FI_Weiteres.Name = "FI_Weiteres"
        Me.FI_Weiteres.Size = New System.Drawing.Size(326, 158)
        Me.FI_Weiteres.TabIndex = 13
        Me.FI_Weiteres.Text = "xxx"
        '
        'WELRIVIA_MAIN
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(192.0!, 192.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(2990, 1612)
        Me.ControlBox = False
        Me.Controls.Add(Me.Splitter)
        Me.Controls.Add(Me.p_rightMenue)
        Me.Controls.Add(Me.p_LeftMenue)
        Me.Controls.Add(Me.p_TopMenue)
        Me.Controls.Add(Me.m_toolbar)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.Name = "WELRIVIA_MAIN"
        Me.Text = "Bravivan WELRIVIA"
        Me.m_toolbar.ResumeLayout(False)
        Me.m_toolbar.PerformLayout()
        Me.p_TopMenue.ResumeLayout(False)
        Me.m_panel_buttonbar.ResumeLayout(False)
        Me.m_panel_buttonbar.PerformLayout()
        CType(Me.m_mapzoom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Button_panel.ResumeLayout(False)
        Me.p_LeftMenue.ResumeLayout(False)
        Me.Karteneditor.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.KI_pic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.p_right_middle.ResumeLayout(False)
        Me.m_tabcontrol_truppeninfo.ResumeLayout(False)
        Me.TabPage_GFKF.ResumeLayout(False)
        Me.TabPage_GFKF.PerformLayout()
        Me.TabPage_Feldinfo.ResumeLayout(False)
        CType(Me.FI_pic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.p_rightMenue.ResumeLayout(False)
        Me.miniselect.ResumeLayout(False)
        Me.miniselect.PerformLayout()
        Me.miniselect_unit.ResumeLayout(False)
        Me.miniselect_unit.PerformLayout()
        Me.miniselect_chars.ResumeLayout(False)
        Me.miniselect_chars.PerformLayout()
        Me.p_right_topMenu.ResumeLayout(False)
        Me.PanelUnitBewegung.ResumeLayout(False)
        Me.PanelUnitBewegung.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelCharbewegung.ResumeLayout(False)
        Me.panelCharbewegung.PerformLayout()
        CType(Me.PictureBoxChar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Splitter.Panel1.ResumeLayout(False)
        Me.Splitter.ResumeLayout(False)
        CType(Me.m_map, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
