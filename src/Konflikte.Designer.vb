<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Konflikte
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Konflikte))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button3 = New System.Windows.Forms.Button()
        Me.TC = New System.Windows.Forms.TabControl()
        Me.TP_FK = New System.Windows.Forms.TabPage()
        Me.m_FK_Grid = New System.Windows.Forms.DataGridView()
        Me.FKGC_nummer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FKGC_GF = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FKGC_KF = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FKGC_gfkf = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FKGC_X = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FKGC_Y = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FKGC_Action = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TP_kolisionen = New System.Windows.Forms.TabPage()
        Me.m_kol_grid = New System.Windows.Forms.DataGridView()
        Me.KOLGC_Nummer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.KOLGC_idstr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.KOLGC_gf = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.KOLGC_kf = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.KOLGC_kol_reich = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.KOLGC_Kol_nummer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.KOLGC_x = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.KOLGC_y = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TP_waende = New System.Windows.Forms.TabPage()
        Me.m_MWGrid = New System.Windows.Forms.DataGridView()
        Me.MGGC_GFKF = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MGGC_nummer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MGGC_GF = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MGGC_KF = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MGGC_Richtung = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MGGC_x = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MGGC_y = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TP_ZD = New System.Windows.Forms.TabPage()
        Me.m_ZDGrid = New System.Windows.Forms.DataGridView()
        Me.ZDGC_GFKFNummer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ZDGC_RP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ZDGC_nummer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ZDGC_GF = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ZDGC_KF = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ZDGC_X = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ZDGC_Y = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TP_bannen = New System.Windows.Forms.TabPage()
        Me.m_GridBannen = New System.Windows.Forms.DataGridView()
        Me.ZBGC_GFKFNummer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ZBGC_Nummer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ZBGC_GF = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ZBGC_KF = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ZBGC_RP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ZBGC_X = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ZBGC_Y = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TP_erobern = New System.Windows.Forms.TabPage()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.m_gridPluendert = New System.Windows.Forms.DataGridView()
        Me.PLGC_Nummer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PLGC_GFKF = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PLGC_GF = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PLGC_KF = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PLGC_X = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PLGC_Y = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.m_gridErobert = New System.Windows.Forms.DataGridView()
        Me.ERGC_GFKF = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ERGC_Nummer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ERGC_GF = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ERGC_KF = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ERGC_X = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ERGC_Y = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ERGC_SetReichsgebiet = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.TP_zMW = New System.Windows.Forms.TabPage()
        Me.m_gridzMW = New System.Windows.Forms.DataGridView()
        Me.ZMWGC_GFKF = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ZMWGC_Nummer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ZMWGC_GF = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ZMWGC_KF = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ZMWGC_HR = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ZMWGC_X = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ZMWGC_Y = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TP_uZD = New System.Windows.Forms.TabPage()
        Me.m_griduZD = New System.Windows.Forms.DataGridView()
        Me.uZDGC_GFKFNummer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uZDGC_Nummer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uZDGC_GF = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uZDGC_KF = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uZDGC_X = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uZDGC_Y = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uZDGC_f_nummer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uZDGC_f_reich = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TC.SuspendLayout()
        Me.TP_FK.SuspendLayout()
        CType(Me.m_FK_Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TP_kolisionen.SuspendLayout()
        CType(Me.m_kol_grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TP_waende.SuspendLayout()
        CType(Me.m_MWGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TP_ZD.SuspendLayout()
        CType(Me.m_ZDGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TP_bannen.SuspendLayout()
        CType(Me.m_GridBannen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TP_erobern.SuspendLayout()
        CType(Me.m_gridPluendert, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.m_gridErobert, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TP_zMW.SuspendLayout()
        CType(Me.m_gridzMW, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TP_uZD.SuspendLayout()
        CType(Me.m_griduZD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button3
        '
        Me.Button3.BackgroundImage = CType(resources.GetObject("Button3.BackgroundImage"), System.Drawing.Image)
        Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button3.Location = New System.Drawing.Point(560, 465)
        Me.Button3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(60, 62)
        Me.Button3.TabIndex = 73
        Me.ToolTip1.SetToolTip(Me.Button3, "beenden")
        Me.Button3.UseVisualStyleBackColor = True
        '
        'TC
        '
        Me.TC.Controls.Add(Me.TP_FK)
        Me.TC.Controls.Add(Me.TP_kolisionen)
        Me.TC.Controls.Add(Me.TP_waende)
        Me.TC.Controls.Add(Me.TP_ZD)
        Me.TC.Controls.Add(Me.TP_bannen)
        Me.TC.Controls.Add(Me.TP_erobern)
        Me.TC.Controls.Add(Me.TP_zMW)
        Me.TC.Controls.Add(Me.TP_uZD)
        Me.TC.Location = New System.Drawing.Point(18, 5)
        Me.TC.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TC.Name = "TC"
        Me.TC.SelectedIndex = 0
        Me.TC.Size = New System.Drawing.Size(602, 437)
        Me.TC.TabIndex = 74
        '
        'TP_FK
        '
        Me.TP_FK.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.TP_FK.Controls.Add(Me.m_FK_Grid)
        Me.TP_FK.Location = New System.Drawing.Point(4, 29)
        Me.TP_FK.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TP_FK.Name = "TP_FK"
        Me.TP_FK.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TP_FK.Size = New System.Drawing.Size(594, 404)
        Me.TP_FK.TabIndex = 4
        Me.TP_FK.Text = "FK"
        '
        'm_FK_Grid
        '
        Me.m_FK_Grid.AllowUserToAddRows = False
        Me.m_FK_Grid.AllowUserToDeleteRows = False
        Me.m_FK_Grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.m_FK_Grid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.FKGC_nummer, Me.FKGC_GF, Me.FKGC_KF, Me.FKGC_gfkf, Me.FKGC_X, Me.FKGC_Y, Me.FKGC_Action})
        Me.m_FK_Grid.Location = New System.Drawing.Point(10, 11)
        Me.m_FK_Grid.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.m_FK_Grid.MultiSelect = False
        Me.m_FK_Grid.Name = "m_FK_Grid"
        Me.m_FK_Grid.ReadOnly = True
        Me.m_FK_Grid.RowHeadersWidth = 62
        Me.m_FK_Grid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.m_FK_Grid.Size = New System.Drawing.Size(570, 331)
        Me.m_FK_Grid.TabIndex = 0
        '
        'FKGC_nummer
        '
        Me.FKGC_nummer.DataPropertyName = "nummer"
        Me.FKGC_nummer.HeaderText = "Nummer"
        Me.FKGC_nummer.MinimumWidth = 8
        Me.FKGC_nummer.Name = "FKGC_nummer"
        Me.FKGC_nummer.ReadOnly = True
        Me.FKGC_nummer.Width = 50
        '
        'FKGC_GF
        '
        Me.FKGC_GF.DataPropertyName = "gf"
        Me.FKGC_GF.HeaderText = "GF"
        Me.FKGC_GF.MinimumWidth = 8
        Me.FKGC_GF.Name = "FKGC_GF"
        Me.FKGC_GF.ReadOnly = True
        Me.FKGC_GF.Width = 45
        '
        'FKGC_KF
        '
        Me.FKGC_KF.DataPropertyName = "kf"
        Me.FKGC_KF.HeaderText = "KF"
        Me.FKGC_KF.MinimumWidth = 8
        Me.FKGC_KF.Name = "FKGC_KF"
        Me.FKGC_KF.ReadOnly = True
        Me.FKGC_KF.Width = 40
        '
        'FKGC_gfkf
        '
        Me.FKGC_gfkf.DataPropertyName = "gfkf"
        Me.FKGC_gfkf.HeaderText = "ID"
        Me.FKGC_gfkf.MinimumWidth = 8
        Me.FKGC_gfkf.Name = "FKGC_gfkf"
        Me.FKGC_gfkf.ReadOnly = True
        Me.FKGC_gfkf.Visible = False
        Me.FKGC_gfkf.Width = 150
        '
        'FKGC_X
        '
        Me.FKGC_X.DataPropertyName = "x"
        Me.FKGC_X.HeaderText = "X"
        Me.FKGC_X.MinimumWidth = 8
        Me.FKGC_X.Name = "FKGC_X"
        Me.FKGC_X.ReadOnly = True
        Me.FKGC_X.Visible = False
        Me.FKGC_X.Width = 150
        '
        'FKGC_Y
        '
        Me.FKGC_Y.DataPropertyName = "y"
        Me.FKGC_Y.HeaderText = "Y"
        Me.FKGC_Y.MinimumWidth = 8
        Me.FKGC_Y.Name = "FKGC_Y"
        Me.FKGC_Y.ReadOnly = True
        Me.FKGC_Y.Visible = False
        Me.FKGC_Y.Width = 150
        '
        'FKGC_Action
        '
        Me.FKGC_Action.DataPropertyName = "Action"
        Me.FKGC_Action.HeaderText = "Action"
        Me.FKGC_Action.MinimumWidth = 8
        Me.FKGC_Action.Name = "FKGC_Action"
        Me.FKGC_Action.ReadOnly = True
        Me.FKGC_Action.Width = 200
        '
        'TP_kolisionen
        '
        Me.TP_kolisionen.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.TP_kolisionen.Controls.Add(Me.m_kol_grid)
        Me.TP_kolisionen.Location = New System.Drawing.Point(4, 29)
        Me.TP_kolisionen.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TP_kolisionen.Name = "TP_kolisionen"
        Me.TP_kolisionen.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TP_kolisionen.Size = New System.Drawing.Size(594, 404)
        Me.TP_kolisionen.TabIndex = 0
        Me.TP_kolisionen.Text = "Koll."
        '
        'm_kol_grid
        '
        Me.m_kol_grid.AllowUserToAddRows = False
        Me.m_kol_grid.AllowUserToDeleteRows = False
        Me.m_kol_grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.m_kol_grid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.KOLGC_Nummer, Me.KOLGC_idstr, Me.KOLGC_gf, Me.KOLGC_kf, Me.KOLGC_kol_reich, Me.KOLGC_Kol_nummer, Me.KOLGC_x, Me.KOLGC_y})
        Me.m_kol_grid.Location = New System.Drawing.Point(10, 9)
        Me.m_kol_grid.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.m_kol_grid.MultiSelect = False
        Me.m_kol_grid.Name = "m_kol_grid"
        Me.m_kol_grid.ReadOnly = True
        Me.m_kol_grid.RowHeadersWidth = 62
        Me.m_kol_grid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.m_kol_grid.Size = New System.Drawing.Size(570, 331)
        Me.m_kol_grid.TabIndex = 1
        '
        'KOLGC_Nummer
        '
        Me.KOLGC_Nummer.DataPropertyName = "nummer"
        Me.KOLGC_Nummer.HeaderText = "Nummer"
        Me.KOLGC_Nummer.MinimumWidth = 8
        Me.KOLGC_Nummer.Name = "KOLGC_Nummer"
        Me.KOLGC_Nummer.ReadOnly = True
        Me.KOLGC_Nummer.Width = 50
        '
        'KOLGC_idstr
        '
        Me.KOLGC_idstr.DataPropertyName = "idstr"
        Me.KOLGC_idstr.HeaderText = "idstr"
        Me.KOLGC_idstr.MinimumWidth = 8
        Me.KOLGC_idstr.Name = "KOLGC_idstr"
        Me.KOLGC_idstr.ReadOnly = True
        Me.KOLGC_idstr.Visible = False
        Me.KOLGC_idstr.Width = 150
        '
        'KOLGC_gf
        '
        Me.KOLGC_gf.DataPropertyName = "gf"
        Me.KOLGC_gf.HeaderText = "gf"
        Me.KOLGC_gf.MinimumWidth = 8
        Me.KOLGC_gf.Name = "KOLGC_gf"
        Me.KOLGC_gf.ReadOnly = True
        Me.KOLGC_gf.Width = 45
        '
        'KOLGC_kf
        '
        Me.KOLGC_kf.DataPropertyName = "kf"
        Me.KOLGC_kf.HeaderText = "kf"
        Me.KOLGC_kf.MinimumWidth = 8
        Me.KOLGC_kf.Name = "KOLGC_kf"
        Me.KOLGC_kf.ReadOnly = True
        Me.KOLGC_kf.Width = 40
        '
        'KOLGC_kol_reich
        '
        Me.KOLGC_kol_reich.DataPropertyName = "kol_reich"
        Me.KOLGC_kol_reich.HeaderText = "k.Reich"
        Me.KOLGC_kol_reich.MinimumWidth = 8
        Me.KOLGC_kol_reich.Name = "KOLGC_kol_reich"
        Me.KOLGC_kol_reich.ReadOnly = True
        Me.KOLGC_kol_reich.Width = 150
        '
        'KOLGC_Kol_nummer
        '
        Me.KOLGC_Kol_nummer.DataPropertyName = "kol_nummer"
        Me.KOLGC_Kol_nummer.HeaderText = "K.Nr"
        Me.KOLGC_Kol_nummer.MinimumWidth = 8
        Me.KOLGC_Kol_nummer.Name = "KOLGC_Kol_nummer"
        Me.KOLGC_Kol_nummer.ReadOnly = True
        Me.KOLGC_Kol_nummer.Width = 50
        '
        'KOLGC_x
        '
        Me.KOLGC_x.DataPropertyName = "x"
        Me.KOLGC_x.HeaderText = "x"
        Me.KOLGC_x.MinimumWidth = 8
        Me.KOLGC_x.Name = "KOLGC_x"
        Me.KOLGC_x.ReadOnly = True
        Me.KOLGC_x.Visible = False
        Me.KOLGC_x.Width = 150
        '
        'KOLGC_y
        '
        Me.KOLGC_y.DataPropertyName = "y"
        Me.KOLGC_y.HeaderText = "y"
        Me.KOLGC_y.MinimumWidth = 8
        Me.KOLGC_y.Name = "KOLGC_y"
        Me.KOLGC_y.ReadOnly = True
        Me.KOLGC_y.Visible = False
        Me.KOLGC_y.Width = 150
        '
        'TP_waende
        '
        Me.TP_waende.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.TP_waende.Controls.Add(Me.m_MWGrid)
        Me.TP_waende.Location = New System.Drawing.Point(4, 29)
        Me.TP_waende.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TP_waende.Name = "TP_waende"
        Me.TP_waende.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TP_waende.Size = New System.Drawing.Size(594, 404)
        Me.TP_waende.TabIndex = 1
        Me.TP_waende.Text = "MW"
        '
        'm_MWGrid
        '
        Me.m_MWGrid.AllowUserToAddRows = False
        Me.m_MWGrid.AllowUserToDeleteRows = False
        Me.m_MWGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.m_MWGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.MGGC_GFKF, Me.MGGC_nummer, Me.MGGC_GF, Me.MGGC_KF, Me.MGGC_Richtung, Me.MGGC_x, Me.MGGC_y})
        Me.m_MWGrid.Location = New System.Drawing.Point(9, 9)
        Me.m_MWGrid.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.m_MWGrid.MultiSelect = False
        Me.m_MWGrid.Name = "m_MWGrid"
        Me.m_MWGrid.ReadOnly = True
        Me.m_MWGrid.RowHeadersWidth = 62
        Me.m_MWGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.m_MWGrid.Size = New System.Drawing.Size(570, 331)
        Me.m_MWGrid.TabIndex = 1
        '
        'MGGC_GFKF
        '
        Me.MGGC_GFKF.DataPropertyName = "GFKF"
        Me.MGGC_GFKF.HeaderText = "GFKF"
        Me.MGGC_GFKF.MinimumWidth = 8
        Me.MGGC_GFKF.Name = "MGGC_GFKF"
        Me.MGGC_GFKF.ReadOnly = True
        Me.MGGC_GFKF.Visible = False
        Me.MGGC_GFKF.Width = 150
        '
        'MGGC_nummer
        '
        Me.MGGC_nummer.DataPropertyName = "nummer"
        Me.MGGC_nummer.HeaderText = "Nummer"
        Me.MGGC_nummer.MinimumWidth = 8
        Me.MGGC_nummer.Name = "MGGC_nummer"
        Me.MGGC_nummer.ReadOnly = True
        Me.MGGC_nummer.Width = 150
        '
        'MGGC_GF
        '
        Me.MGGC_GF.DataPropertyName = "gf"
        Me.MGGC_GF.HeaderText = "GF"
        Me.MGGC_GF.MinimumWidth = 8
        Me.MGGC_GF.Name = "MGGC_GF"
        Me.MGGC_GF.ReadOnly = True
        Me.MGGC_GF.Width = 45
        '
        'MGGC_KF
        '
        Me.MGGC_KF.DataPropertyName = "kf"
        Me.MGGC_KF.HeaderText = "KF"
        Me.MGGC_KF.MinimumWidth = 8
        Me.MGGC_KF.Name = "MGGC_KF"
        Me.MGGC_KF.ReadOnly = True
        Me.MGGC_KF.Width = 40
        '
        'MGGC_Richtung
        '
        Me.MGGC_Richtung.DataPropertyName = "Richtung"
        Me.MGGC_Richtung.HeaderText = "HR"
        Me.MGGC_Richtung.MinimumWidth = 8
        Me.MGGC_Richtung.Name = "MGGC_Richtung"
        Me.MGGC_Richtung.ReadOnly = True
        Me.MGGC_Richtung.Width = 150
        '
        'MGGC_x
        '
        Me.MGGC_x.DataPropertyName = "x"
        Me.MGGC_x.HeaderText = "x"
        Me.MGGC_x.MinimumWidth = 8
        Me.MGGC_x.Name = "MGGC_x"
        Me.MGGC_x.ReadOnly = True
        Me.MGGC_x.Visible = False
        Me.MGGC_x.Width = 150
        '
        'MGGC_y
        '
        Me.MGGC_y.DataPropertyName = "y"
        Me.MGGC_y.HeaderText = "y"
        Me.MGGC_y.MinimumWidth = 8
        Me.MGGC_y.Name = "MGGC_y"
        Me.MGGC_y.ReadOnly = True
        Me.MGGC_y.Visible = False
        Me.MGGC_y.Width = 150
        '
        'TP_ZD
        '
        Me.TP_ZD.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.TP_ZD.Controls.Add(Me.m_ZDGrid)
        Me.TP_ZD.Location = New System.Drawing.Point(4, 29)
        Me.TP_ZD.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TP_ZD.Name = "TP_ZD"
        Me.TP_ZD.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TP_ZD.Size = New System.Drawing.Size(594, 404)
        Me.TP_ZD.TabIndex = 2
        Me.TP_ZD.Text = "ZD"
        '
        'm_ZDGrid
        '
        Me.m_ZDGrid.AllowUserToAddRows = False
        Me.m_ZDGrid.AllowUserToDeleteRows = False
        Me.m_ZDGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.m_ZDGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ZDGC_GFKFNummer, Me.ZDGC_RP, Me.ZDGC_nummer, Me.ZDGC_GF, Me.ZDGC_KF, Me.ZDGC_X, Me.ZDGC_Y})
        Me.m_ZDGrid.Location = New System.Drawing.Point(9, 9)
        Me.m_ZDGrid.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.m_ZDGrid.MultiSelect = False
        Me.m_ZDGrid.Name = "m_ZDGrid"
        Me.m_ZDGrid.ReadOnly = True
        Me.m_ZDGrid.RowHeadersWidth = 62
        Me.m_ZDGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.m_ZDGrid.Size = New System.Drawing.Size(570, 331)
        Me.m_ZDGrid.TabIndex = 1
        '
        'ZDGC_GFKFNummer
        '
        Me.ZDGC_GFKFNummer.DataPropertyName = "GFKFNummer"
        Me.ZDGC_GFKFNummer.HeaderText = "GFKFNummer"
        Me.ZDGC_GFKFNummer.MinimumWidth = 8
        Me.ZDGC_GFKFNummer.Name = "ZDGC_GFKFNummer"
        Me.ZDGC_GFKFNummer.ReadOnly = True
        Me.ZDGC_GFKFNummer.Visible = False
        Me.ZDGC_GFKFNummer.Width = 150
        '
        'ZDGC_RP
        '
        Me.ZDGC_RP.DataPropertyName = "RP"
        Me.ZDGC_RP.HeaderText = "RP"
        Me.ZDGC_RP.MinimumWidth = 8
        Me.ZDGC_RP.Name = "ZDGC_RP"
        Me.ZDGC_RP.ReadOnly = True
        Me.ZDGC_RP.Visible = False
        Me.ZDGC_RP.Width = 150
        '
        'ZDGC_nummer
        '
        Me.ZDGC_nummer.DataPropertyName = "Nummer"
        Me.ZDGC_nummer.HeaderText = "Nummer"
        Me.ZDGC_nummer.MinimumWidth = 8
        Me.ZDGC_nummer.Name = "ZDGC_nummer"
        Me.ZDGC_nummer.ReadOnly = True
        Me.ZDGC_nummer.Width = 60
        '
        'ZDGC_GF
        '
        Me.ZDGC_GF.DataPropertyName = "GF"
        Me.ZDGC_GF.HeaderText = "GF"
        Me.ZDGC_GF.MinimumWidth = 8
        Me.ZDGC_GF.Name = "ZDGC_GF"
        Me.ZDGC_GF.ReadOnly = True
        Me.ZDGC_GF.Width = 50
        '
        'ZDGC_KF
        '
        Me.ZDGC_KF.DataPropertyName = "KF"
        Me.ZDGC_KF.HeaderText = "KF"
        Me.ZDGC_KF.MinimumWidth = 8
        Me.ZDGC_KF.Name = "ZDGC_KF"
        Me.ZDGC_KF.ReadOnly = True
        Me.ZDGC_KF.Width = 45
        '
        'ZDGC_X
        '
        Me.ZDGC_X.DataPropertyName = "X"
        Me.ZDGC_X.HeaderText = "X"
        Me.ZDGC_X.MinimumWidth = 8
        Me.ZDGC_X.Name = "ZDGC_X"
        Me.ZDGC_X.ReadOnly = True
        Me.ZDGC_X.Visible = False
        Me.ZDGC_X.Width = 150
        '
        'ZDGC_Y
        '
        Me.ZDGC_Y.DataPropertyName = "Y"
        Me.ZDGC_Y.HeaderText = "Y"
        Me.ZDGC_Y.MinimumWidth = 8
        Me.ZDGC_Y.Name = "ZDGC_Y"
        Me.ZDGC_Y.ReadOnly = True
        Me.ZDGC_Y.Visible = False
        Me.ZDGC_Y.Width = 150
        '
        'TP_bannen
        '
        Me.TP_bannen.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.TP_bannen.Controls.Add(Me.m_GridBannen)
        Me.TP_bannen.Location = New System.Drawing.Point(4, 29)
        Me.TP_bannen.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TP_bannen.Name = "TP_bannen"
        Me.TP_bannen.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TP_bannen.Size = New System.Drawing.Size(594, 404)
        Me.TP_bannen.TabIndex = 3
        Me.TP_bannen.Text = "Bannen"
        '
        'm_GridBannen
        '
        Me.m_GridBannen.AllowUserToAddRows = False
        Me.m_GridBannen.AllowUserToDeleteRows = False
        Me.m_GridBannen.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.m_GridBannen.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ZBGC_GFKFNummer, Me.ZBGC_Nummer, Me.ZBGC_GF, Me.ZBGC_KF, Me.ZBGC_RP, Me.ZBGC_X, Me.ZBGC_Y})
        Me.m_GridBannen.Location = New System.Drawing.Point(9, 9)
        Me.m_GridBannen.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.m_GridBannen.MultiSelect = False
        Me.m_GridBannen.Name = "m_GridBannen"
        Me.m_GridBannen.ReadOnly = True
        Me.m_GridBannen.RowHeadersWidth = 62
        Me.m_GridBannen.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.m_GridBannen.Size = New System.Drawing.Size(570, 331)
        Me.m_GridBannen.TabIndex = 1
        '
        'ZBGC_GFKFNummer
        '
        Me.ZBGC_GFKFNummer.DataPropertyName = "GFKFNummer"
        Me.ZBGC_GFKFNummer.HeaderText = "GFKFNummer"
        Me.ZBGC_GFKFNummer.MinimumWidth = 8
        Me.ZBGC_GFKFNummer.Name = "ZBGC_GFKFNummer"
        Me.ZBGC_GFKFNummer.ReadOnly = True
        Me.ZBGC_GFKFNummer.Visible = False
        Me.ZBGC_GFKFNummer.Width = 150
        '
        'ZBGC_Nummer
        '
        Me.ZBGC_Nummer.DataPropertyName = "Nummer"
        Me.ZBGC_Nummer.HeaderText = "Nummer"
        Me.ZBGC_Nummer.MinimumWidth = 8
        Me.ZBGC_Nummer.Name = "ZBGC_Nummer"
        Me.ZBGC_Nummer.ReadOnly = True
        Me.ZBGC_Nummer.Width = 60
        '
        'ZBGC_GF
        '
        Me.ZBGC_GF.DataPropertyName = "GF"
        Me.ZBGC_GF.HeaderText = "GF"
        Me.ZBGC_GF.MinimumWidth = 8
        Me.ZBGC_GF.Name = "ZBGC_GF"
        Me.ZBGC_GF.ReadOnly = True
        Me.ZBGC_GF.Width = 50
        '
        'ZBGC_KF
        '
        Me.ZBGC_KF.DataPropertyName = "KF"
        Me.ZBGC_KF.HeaderText = "KF"
        Me.ZBGC_KF.MinimumWidth = 8
        Me.ZBGC_KF.Name = "ZBGC_KF"
        Me.ZBGC_KF.ReadOnly = True
        Me.ZBGC_KF.Width = 45
        '
        'ZBGC_RP
        '
        Me.ZBGC_RP.DataPropertyName = "RP"
        Me.ZBGC_RP.HeaderText = "RP"
        Me.ZBGC_RP.MinimumWidth = 8
        Me.ZBGC_RP.Name = "ZBGC_RP"
        Me.ZBGC_RP.ReadOnly = True
        Me.ZBGC_RP.Visible = False
        Me.ZBGC_RP.Width = 150
        '
        'ZBGC_X
        '
        Me.ZBGC_X.DataPropertyName = "X"
        Me.ZBGC_X.HeaderText = "X"
        Me.ZBGC_X.MinimumWidth = 8
        Me.ZBGC_X.Name = "ZBGC_X"
        Me.ZBGC_X.ReadOnly = True
        Me.ZBGC_X.Visible = False
        Me.ZBGC_X.Width = 150
        '
        'ZBGC_Y
        '
        Me.ZBGC_Y.DataPropertyName = "Y"
        Me.ZBGC_Y.HeaderText = "Y"
        Me.ZBGC_Y.MinimumWidth = 8
        Me.ZBGC_Y.Name = "ZBGC_Y"
        Me.ZBGC_Y.ReadOnly = True
        Me.ZBGC_Y.Visible = False
        Me.ZBGC_Y.Width = 150
        '
        'TP_erobern
        '
        Me.TP_erobern.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.TP_erobern.Controls.Add(Me.Button1)
        Me.TP_erobern.Controls.Add(Me.Label3)
        Me.TP_erobern.Controls.Add(Me.Label2)
        Me.TP_erobern.Controls.Add(Me.m_gridPluendert)
        Me.TP_erobern.Controls.Add(Me.m_gridErobert)
        Me.TP_erobern.Location = New System.Drawing.Point(4, 29)
        Me.TP_erobern.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TP_erobern.Name = "TP_erobern"
        Me.TP_erobern.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TP_erobern.Size = New System.Drawing.Size(594, 404)
        Me.TP_erobern.TabIndex = 5
        Me.TP_erobern.Text = "Erob./Pluen."
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(519, 92)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(56, 35)
        Me.Button1.TabIndex = 76
        Me.Button1.Text = "-->"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(16, 197)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 20)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Plündert:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(16, 6)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(66, 20)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Erobert:"
        '
        'm_gridPluendert
        '
        Me.m_gridPluendert.AllowUserToAddRows = False
        Me.m_gridPluendert.AllowUserToDeleteRows = False
        Me.m_gridPluendert.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.m_gridPluendert.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.PLGC_Nummer, Me.PLGC_GFKF, Me.PLGC_GF, Me.PLGC_KF, Me.PLGC_X, Me.PLGC_Y})
        Me.m_gridPluendert.Location = New System.Drawing.Point(9, 222)
        Me.m_gridPluendert.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.m_gridPluendert.MultiSelect = False
        Me.m_gridPluendert.Name = "m_gridPluendert"
        Me.m_gridPluendert.ReadOnly = True
        Me.m_gridPluendert.RowHeadersWidth = 62
        Me.m_gridPluendert.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.m_gridPluendert.Size = New System.Drawing.Size(570, 166)
        Me.m_gridPluendert.TabIndex = 2
        '
        'PLGC_Nummer
        '
        Me.PLGC_Nummer.DataPropertyName = "Nummer"
        Me.PLGC_Nummer.HeaderText = "Nummer"
        Me.PLGC_Nummer.MinimumWidth = 8
        Me.PLGC_Nummer.Name = "PLGC_Nummer"
        Me.PLGC_Nummer.ReadOnly = True
        Me.PLGC_Nummer.Width = 60
        '
        'PLGC_GFKF
        '
        Me.PLGC_GFKF.DataPropertyName = "gfkf"
        Me.PLGC_GFKF.HeaderText = "GFKF"
        Me.PLGC_GFKF.MinimumWidth = 8
        Me.PLGC_GFKF.Name = "PLGC_GFKF"
        Me.PLGC_GFKF.ReadOnly = True
        Me.PLGC_GFKF.Visible = False
        Me.PLGC_GFKF.Width = 150
        '
        'PLGC_GF
        '
        Me.PLGC_GF.DataPropertyName = "gf"
        Me.PLGC_GF.HeaderText = "GF"
        Me.PLGC_GF.MinimumWidth = 8
        Me.PLGC_GF.Name = "PLGC_GF"
        Me.PLGC_GF.ReadOnly = True
        Me.PLGC_GF.Width = 50
        '
        'PLGC_KF
        '
        Me.PLGC_KF.DataPropertyName = "kf"
        Me.PLGC_KF.HeaderText = "KF"
        Me.PLGC_KF.MinimumWidth = 8
        Me.PLGC_KF.Name = "PLGC_KF"
        Me.PLGC_KF.ReadOnly = True
        Me.PLGC_KF.Width = 40
        '
        'PLGC_X
        '
        Me.PLGC_X.DataPropertyName = "X"
        Me.PLGC_X.HeaderText = "X"
        Me.PLGC_X.MinimumWidth = 8
        Me.PLGC_X.Name = "PLGC_X"
        Me.PLGC_X.ReadOnly = True
        Me.PLGC_X.Visible = False
        Me.PLGC_X.Width = 150
        '
        'PLGC_Y
        '
        Me.PLGC_Y.DataPropertyName = "Y"
        Me.PLGC_Y.HeaderText = "Y"
        Me.PLGC_Y.MinimumWidth = 8
        Me.PLGC_Y.Name = "PLGC_Y"
        Me.PLGC_Y.ReadOnly = True
        Me.PLGC_Y.Visible = False
        Me.PLGC_Y.Width = 150
        '
        'm_gridErobert
        '
        Me.m_gridErobert.AllowUserToAddRows = False
        Me.m_gridErobert.AllowUserToDeleteRows = False
        Me.m_gridErobert.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.m_gridErobert.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ERGC_GFKF, Me.ERGC_Nummer, Me.ERGC_GF, Me.ERGC_KF, Me.ERGC_X, Me.ERGC_Y, Me.ERGC_SetReichsgebiet})
        Me.m_gridErobert.Location = New System.Drawing.Point(9, 32)
        Me.m_gridErobert.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.m_gridErobert.MultiSelect = False
        Me.m_gridErobert.Name = "m_gridErobert"
        Me.m_gridErobert.RowHeadersWidth = 62
        Me.m_gridErobert.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.m_gridErobert.Size = New System.Drawing.Size(501, 157)
        Me.m_gridErobert.TabIndex = 1
        '
        'ERGC_GFKF
        '
        Me.ERGC_GFKF.DataPropertyName = "GFKF"
        Me.ERGC_GFKF.HeaderText = "GFKF"
        Me.ERGC_GFKF.MinimumWidth = 8
        Me.ERGC_GFKF.Name = "ERGC_GFKF"
        Me.ERGC_GFKF.ReadOnly = True
        Me.ERGC_GFKF.Visible = False
        Me.ERGC_GFKF.Width = 150
        '
        'ERGC_Nummer
        '
        Me.ERGC_Nummer.DataPropertyName = "Nummer"
        Me.ERGC_Nummer.HeaderText = "Nummer"
        Me.ERGC_Nummer.MinimumWidth = 8
        Me.ERGC_Nummer.Name = "ERGC_Nummer"
        Me.ERGC_Nummer.ReadOnly = True
        Me.ERGC_Nummer.Width = 60
        '
        'ERGC_GF
        '
        Me.ERGC_GF.DataPropertyName = "GF"
        Me.ERGC_GF.HeaderText = "GF"
        Me.ERGC_GF.MinimumWidth = 8
        Me.ERGC_GF.Name = "ERGC_GF"
        Me.ERGC_GF.ReadOnly = True
        Me.ERGC_GF.Width = 50
        '
        'ERGC_KF
        '
        Me.ERGC_KF.DataPropertyName = "KF"
        Me.ERGC_KF.HeaderText = "KF"
        Me.ERGC_KF.MinimumWidth = 8
        Me.ERGC_KF.Name = "ERGC_KF"
        Me.ERGC_KF.ReadOnly = True
        Me.ERGC_KF.Width = 40
        '
        'ERGC_X
        '
        Me.ERGC_X.DataPropertyName = "X"
        Me.ERGC_X.HeaderText = "X"
        Me.ERGC_X.MinimumWidth = 8
        Me.ERGC_X.Name = "ERGC_X"
        Me.ERGC_X.ReadOnly = True
        Me.ERGC_X.Visible = False
        Me.ERGC_X.Width = 150
        '
        'ERGC_Y
        '
        Me.ERGC_Y.DataPropertyName = "Y"
        Me.ERGC_Y.HeaderText = "Y"
        Me.ERGC_Y.MinimumWidth = 8
        Me.ERGC_Y.Name = "ERGC_Y"
        Me.ERGC_Y.ReadOnly = True
        Me.ERGC_Y.Visible = False
        Me.ERGC_Y.Width = 150
        '
        'ERGC_SetReichsgebiet
        '
        Me.ERGC_SetReichsgebiet.HeaderText = "übernehme Gebiete"
        Me.ERGC_SetReichsgebiet.MinimumWidth = 8
        Me.ERGC_SetReichsgebiet.Name = "ERGC_SetReichsgebiet"
        Me.ERGC_SetReichsgebiet.ReadOnly = True
        Me.ERGC_SetReichsgebiet.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ERGC_SetReichsgebiet.Width = 150
        '
        'TP_zMW
        '
        Me.TP_zMW.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.TP_zMW.Controls.Add(Me.m_gridzMW)
        Me.TP_zMW.Location = New System.Drawing.Point(4, 29)
        Me.TP_zMW.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TP_zMW.Name = "TP_zMW"
        Me.TP_zMW.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TP_zMW.Size = New System.Drawing.Size(594, 404)
        Me.TP_zMW.TabIndex = 6
        Me.TP_zMW.Text = "zMW"
        '
        'm_gridzMW
        '
        Me.m_gridzMW.AllowUserToAddRows = False
        Me.m_gridzMW.AllowUserToDeleteRows = False
        Me.m_gridzMW.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.m_gridzMW.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ZMWGC_GFKF, Me.ZMWGC_Nummer, Me.ZMWGC_GF, Me.ZMWGC_KF, Me.ZMWGC_HR, Me.ZMWGC_X, Me.ZMWGC_Y})
        Me.m_gridzMW.Location = New System.Drawing.Point(9, 9)
        Me.m_gridzMW.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.m_gridzMW.MultiSelect = False
        Me.m_gridzMW.Name = "m_gridzMW"
        Me.m_gridzMW.ReadOnly = True
        Me.m_gridzMW.RowHeadersWidth = 62
        Me.m_gridzMW.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.m_gridzMW.Size = New System.Drawing.Size(530, 378)
        Me.m_gridzMW.TabIndex = 2
        '
        'ZMWGC_GFKF
        '
        Me.ZMWGC_GFKF.DataPropertyName = "GFKF"
        Me.ZMWGC_GFKF.HeaderText = "GFKF"
        Me.ZMWGC_GFKF.MinimumWidth = 8
        Me.ZMWGC_GFKF.Name = "ZMWGC_GFKF"
        Me.ZMWGC_GFKF.ReadOnly = True
        Me.ZMWGC_GFKF.Visible = False
        Me.ZMWGC_GFKF.Width = 150
        '
        'ZMWGC_Nummer
        '
        Me.ZMWGC_Nummer.DataPropertyName = "nummer"
        Me.ZMWGC_Nummer.HeaderText = "Nummer"
        Me.ZMWGC_Nummer.MinimumWidth = 8
        Me.ZMWGC_Nummer.Name = "ZMWGC_Nummer"
        Me.ZMWGC_Nummer.ReadOnly = True
        Me.ZMWGC_Nummer.Width = 150
        '
        'ZMWGC_GF
        '
        Me.ZMWGC_GF.DataPropertyName = "gf"
        Me.ZMWGC_GF.HeaderText = "GF"
        Me.ZMWGC_GF.MinimumWidth = 8
        Me.ZMWGC_GF.Name = "ZMWGC_GF"
        Me.ZMWGC_GF.ReadOnly = True
        Me.ZMWGC_GF.Width = 45
        '
        'ZMWGC_KF
        '
        Me.ZMWGC_KF.DataPropertyName = "kf"
        Me.ZMWGC_KF.HeaderText = "KF"
        Me.ZMWGC_KF.MinimumWidth = 8
        Me.ZMWGC_KF.Name = "ZMWGC_KF"
        Me.ZMWGC_KF.ReadOnly = True
        Me.ZMWGC_KF.Width = 40
        '
        'ZMWGC_HR
        '
        Me.ZMWGC_HR.DataPropertyName = "Richtung"
        Me.ZMWGC_HR.HeaderText = "HR"
        Me.ZMWGC_HR.MinimumWidth = 8
        Me.ZMWGC_HR.Name = "ZMWGC_HR"
        Me.ZMWGC_HR.ReadOnly = True
        Me.ZMWGC_HR.Width = 150
        '
        'ZMWGC_X
        '
        Me.ZMWGC_X.DataPropertyName = "x"
        Me.ZMWGC_X.HeaderText = "x"
        Me.ZMWGC_X.MinimumWidth = 8
        Me.ZMWGC_X.Name = "ZMWGC_X"
        Me.ZMWGC_X.ReadOnly = True
        Me.ZMWGC_X.Visible = False
        Me.ZMWGC_X.Width = 150
        '
        'ZMWGC_Y
        '
        Me.ZMWGC_Y.DataPropertyName = "y"
        Me.ZMWGC_Y.HeaderText = "y"
        Me.ZMWGC_Y.MinimumWidth = 8
        Me.ZMWGC_Y.Name = "ZMWGC_Y"
        Me.ZMWGC_Y.ReadOnly = True
        Me.ZMWGC_Y.Visible = False
        Me.ZMWGC_Y.Width = 150
        '
        'TP_uZD
        '
        Me.TP_uZD.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.TP_uZD.Controls.Add(Me.m_griduZD)
        Me.TP_uZD.Location = New System.Drawing.Point(4, 29)
        Me.TP_uZD.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TP_uZD.Name = "TP_uZD"
        Me.TP_uZD.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TP_uZD.Size = New System.Drawing.Size(594, 404)
        Me.TP_uZD.TabIndex = 7
        Me.TP_uZD.Text = "uZD"
        '
        'm_griduZD
        '
        Me.m_griduZD.AllowUserToAddRows = False
        Me.m_griduZD.AllowUserToDeleteRows = False
        Me.m_griduZD.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.m_griduZD.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uZDGC_GFKFNummer, Me.uZDGC_Nummer, Me.uZDGC_GF, Me.uZDGC_KF, Me.uZDGC_X, Me.uZDGC_Y, Me.uZDGC_f_nummer, Me.uZDGC_f_reich})
        Me.m_griduZD.Location = New System.Drawing.Point(9, 9)
        Me.m_griduZD.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.m_griduZD.MultiSelect = False
        Me.m_griduZD.Name = "m_griduZD"
        Me.m_griduZD.ReadOnly = True
        Me.m_griduZD.RowHeadersWidth = 62
        Me.m_griduZD.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.m_griduZD.Size = New System.Drawing.Size(570, 355)
        Me.m_griduZD.TabIndex = 2
        '
        'uZDGC_GFKFNummer
        '
        Me.uZDGC_GFKFNummer.DataPropertyName = "GFKFNummer"
        Me.uZDGC_GFKFNummer.HeaderText = "GFKFNummer"
        Me.uZDGC_GFKFNummer.MinimumWidth = 8
        Me.uZDGC_GFKFNummer.Name = "uZDGC_GFKFNummer"
        Me.uZDGC_GFKFNummer.ReadOnly = True
        Me.uZDGC_GFKFNummer.Visible = False
        Me.uZDGC_GFKFNummer.Width = 150
        '
        'uZDGC_Nummer
        '
        Me.uZDGC_Nummer.DataPropertyName = "Nummer"
        Me.uZDGC_Nummer.HeaderText = "Nummer"
        Me.uZDGC_Nummer.MinimumWidth = 8
        Me.uZDGC_Nummer.Name = "uZDGC_Nummer"
        Me.uZDGC_Nummer.ReadOnly = True
        Me.uZDGC_Nummer.Width = 60
        '
        'uZDGC_GF
        '
        Me.uZDGC_GF.DataPropertyName = "GF"
        Me.uZDGC_GF.HeaderText = "GF"
        Me.uZDGC_GF.MinimumWidth = 8
        Me.uZDGC_GF.Name = "uZDGC_GF"
        Me.uZDGC_GF.ReadOnly = True
        Me.uZDGC_GF.Width = 50
        '
        'uZDGC_KF
        '
        Me.uZDGC_KF.DataPropertyName = "KF"
        Me.uZDGC_KF.HeaderText = "KF"
        Me.uZDGC_KF.MinimumWidth = 8
        Me.uZDGC_KF.Name = "uZDGC_KF"
        Me.uZDGC_KF.ReadOnly = True
        Me.uZDGC_KF.Width = 45
        '
        'uZDGC_X
        '
        Me.uZDGC_X.DataPropertyName = "X"
        Me.uZDGC_X.HeaderText = "X"
        Me.uZDGC_X.MinimumWidth = 8
        Me.uZDGC_X.Name = "uZDGC_X"
        Me.uZDGC_X.ReadOnly = True
        Me.uZDGC_X.Visible = False
        Me.uZDGC_X.Width = 150
        '
        'uZDGC_Y
        '
        Me.uZDGC_Y.DataPropertyName = "Y"
        Me.uZDGC_Y.HeaderText = "Y"
        Me.uZDGC_Y.MinimumWidth = 8
        Me.uZDGC_Y.Name = "uZDGC_Y"
        Me.uZDGC_Y.ReadOnly = True
        Me.uZDGC_Y.Visible = False
        Me.uZDGC_Y.Width = 150
        '
        'uZDGC_f_nummer
        '
        Me.uZDGC_f_nummer.DataPropertyName = "f_nummer"
        Me.uZDGC_f_nummer.HeaderText = "F_nummer"
        Me.uZDGC_f_nummer.MinimumWidth = 8
        Me.uZDGC_f_nummer.Name = "uZDGC_f_nummer"
        Me.uZDGC_f_nummer.ReadOnly = True
        Me.uZDGC_f_nummer.Width = 50
        '
        'uZDGC_f_reich
        '
        Me.uZDGC_f_reich.DataPropertyName = "f_reich"
        Me.uZDGC_f_reich.HeaderText = "F_Reich"
        Me.uZDGC_f_reich.MinimumWidth = 8
        Me.uZDGC_f_reich.Name = "uZDGC_f_reich"
        Me.uZDGC_f_reich.ReadOnly = True
        Me.uZDGC_f_reich.Width = 120
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(20, 452)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(514, 49)
        Me.Label1.TabIndex = 75
        Me.Label1.Text = "FK = Fernkampf , Koll. = Kollisionen, MW = Magische Wand, ZD = Zauberduell, zMW " & _
    "= zerstöre MW, uZW = ungewolltes ZD"
        '
        'Konflikte
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.ClientSize = New System.Drawing.Size(636, 546)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TC)
        Me.Controls.Add(Me.Button3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Konflikte"
        Me.Text = "Konflikte"
        Me.TopMost = True
        Me.TC.ResumeLayout(False)
        Me.TP_FK.ResumeLayout(False)
        CType(Me.m_FK_Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TP_kolisionen.ResumeLayout(False)
        CType(Me.m_kol_grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TP_waende.ResumeLayout(False)
        CType(Me.m_MWGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TP_ZD.ResumeLayout(False)
        CType(Me.m_ZDGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TP_bannen.ResumeLayout(False)
        CType(Me.m_GridBannen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TP_erobern.ResumeLayout(False)
        Me.TP_erobern.PerformLayout()
        CType(Me.m_gridPluendert, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.m_gridErobert, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TP_zMW.ResumeLayout(False)
        CType(Me.m_gridzMW, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TP_uZD.ResumeLayout(False)
        CType(Me.m_griduZD, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents TC As System.Windows.Forms.TabControl
    Friend WithEvents TP_kolisionen As System.Windows.Forms.TabPage
    Friend WithEvents TP_waende As System.Windows.Forms.TabPage
    Friend WithEvents TP_ZD As System.Windows.Forms.TabPage
    Friend WithEvents TP_bannen As System.Windows.Forms.TabPage
    Friend WithEvents TP_FK As System.Windows.Forms.TabPage
    Friend WithEvents TP_erobern As System.Windows.Forms.TabPage
    Friend WithEvents m_FK_Grid As System.Windows.Forms.DataGridView
    Friend WithEvents m_kol_grid As System.Windows.Forms.DataGridView
    Friend WithEvents m_MWGrid As System.Windows.Forms.DataGridView
    Friend WithEvents m_ZDGrid As System.Windows.Forms.DataGridView
    Friend WithEvents m_GridBannen As System.Windows.Forms.DataGridView
    Friend WithEvents m_gridPluendert As System.Windows.Forms.DataGridView
    Friend WithEvents m_gridErobert As System.Windows.Forms.DataGridView
    Friend WithEvents FKGC_nummer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FKGC_GF As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FKGC_KF As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FKGC_gfkf As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FKGC_X As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FKGC_Y As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FKGC_Action As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents KOLGC_Nummer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents KOLGC_idstr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents KOLGC_gf As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents KOLGC_kf As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents KOLGC_kol_reich As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents KOLGC_Kol_nummer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents KOLGC_x As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents KOLGC_y As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MGGC_GFKF As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MGGC_nummer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MGGC_GF As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MGGC_KF As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MGGC_Richtung As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MGGC_x As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MGGC_y As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TP_zMW As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TP_uZD As System.Windows.Forms.TabPage
    Friend WithEvents ZDGC_GFKFNummer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ZDGC_RP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ZDGC_nummer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ZDGC_GF As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ZDGC_KF As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ZDGC_X As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ZDGC_Y As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ZBGC_GFKFNummer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ZBGC_Nummer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ZBGC_GF As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ZBGC_KF As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ZBGC_RP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ZBGC_X As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ZBGC_Y As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PLGC_Nummer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PLGC_GFKF As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PLGC_GF As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PLGC_KF As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PLGC_X As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PLGC_Y As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_gridzMW As System.Windows.Forms.DataGridView
    Friend WithEvents ZMWGC_GFKF As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ZMWGC_Nummer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ZMWGC_GF As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ZMWGC_KF As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ZMWGC_HR As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ZMWGC_X As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ZMWGC_Y As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_griduZD As System.Windows.Forms.DataGridView
    Friend WithEvents uZDGC_GFKFNummer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uZDGC_Nummer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uZDGC_GF As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uZDGC_KF As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uZDGC_X As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uZDGC_Y As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uZDGC_f_nummer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uZDGC_f_reich As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ERGC_GFKF As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ERGC_Nummer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ERGC_GF As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ERGC_KF As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ERGC_X As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ERGC_Y As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ERGC_SetReichsgebiet As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
