<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CharGrid
    Inherits System.Windows.Forms.UserControl

    'UserControl überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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
        Dim DataGridViewCellStyle64 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle65 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle66 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle67 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle68 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.m_chars = New System.Windows.Forms.DataGridView()
        Me.id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.nummer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Beschriftung = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GP_ges = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GP_akt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GP_ges_alt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GP_akt_alt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.charname = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Spieler = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GF_von = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.KF_von = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GF_nach = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.KF_nach = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.rp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.bp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tp_alt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ph_xy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Teleport_gf_von = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Teleport_kf_von = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Teleport_gf_nach = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Teleport_kf_nach = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Befehl_magie = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Befehl_Teleport = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Befehl_bannt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.hoehenstufen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Route = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.x1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.y1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.X2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Y2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.x3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.y3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.schritt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.x4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.y4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.x5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.y5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.x6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.y6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.x7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.y7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.x8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.y8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.x9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.y9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.sonstiges = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Einheit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.bp_max = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.m_chars, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'm_chars
        '
        Me.m_chars.AllowUserToAddRows = False
        Me.m_chars.AllowUserToDeleteRows = False
        Me.m_chars.AllowUserToResizeRows = False
        DataGridViewCellStyle64.BackColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(251, Byte), Integer))
        DataGridViewCellStyle64.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m_chars.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle64
        Me.m_chars.CausesValidation = False
        Me.m_chars.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle65.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle65.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle65.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        DataGridViewCellStyle65.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle65.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle65.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle65.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.m_chars.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle65
        Me.m_chars.ColumnHeadersHeight = 30
        Me.m_chars.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.id, Me.nummer, Me.Beschriftung, Me.GP_ges, Me.GP_akt, Me.GP_ges_alt, Me.GP_akt_alt, Me.charname, Me.Spieler, Me.GF_von, Me.KF_von, Me.GF_nach, Me.KF_nach, Me.rp, Me.bp, Me.tp_alt, Me.tp, Me.ph_xy, Me.Teleport_gf_von, Me.Teleport_kf_von, Me.Teleport_gf_nach, Me.Teleport_kf_nach, Me.Befehl_magie, Me.Befehl_Teleport, Me.Befehl_bannt, Me.hoehenstufen, Me.Route, Me.x1, Me.y1, Me.X2, Me.Y2, Me.x3, Me.y3, Me.schritt, Me.x4, Me.y4, Me.x5, Me.y5, Me.x6, Me.y6, Me.x7, Me.y7, Me.x8, Me.y8, Me.x9, Me.y9, Me.sonstiges, Me.Einheit, Me.bp_max})
        Me.m_chars.Cursor = System.Windows.Forms.Cursors.Default
        DataGridViewCellStyle66.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle66.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle66.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle66.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle66.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle66.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle66.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.m_chars.DefaultCellStyle = DataGridViewCellStyle66
        Me.m_chars.Dock = System.Windows.Forms.DockStyle.Fill
        Me.m_chars.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnKeystroke
        Me.m_chars.EnableHeadersVisualStyles = False
        Me.m_chars.GridColor = System.Drawing.Color.DimGray
        Me.m_chars.Location = New System.Drawing.Point(0, 0)
        Me.m_chars.Margin = New System.Windows.Forms.Padding(0)
        Me.m_chars.MultiSelect = False
        Me.m_chars.Name = "m_chars"
        Me.m_chars.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle67.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle67.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle67.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle67.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle67.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle67.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle67.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.m_chars.RowHeadersDefaultCellStyle = DataGridViewCellStyle67
        Me.m_chars.RowHeadersVisible = False
        Me.m_chars.RowHeadersWidth = 62
        DataGridViewCellStyle68.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m_chars.RowsDefaultCellStyle = DataGridViewCellStyle68
        Me.m_chars.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m_chars.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.m_chars.ShowCellErrors = False
        Me.m_chars.ShowCellToolTips = False
        Me.m_chars.ShowEditingIcon = False
        Me.m_chars.ShowRowErrors = False
        Me.m_chars.Size = New System.Drawing.Size(3260, 457)
        Me.m_chars.TabIndex = 12
        Me.m_chars.VirtualMode = False
        '
        'id
        '
        Me.id.DataPropertyName = "id"
        Me.id.HeaderText = "ID"
        Me.id.MinimumWidth = 8
        Me.id.Name = "id"
        Me.id.ReadOnly = True
        Me.id.Visible = False
        Me.id.Width = 150
        '
        'nummer
        '
        Me.nummer.DataPropertyName = "nummer"
        Me.nummer.HeaderText = "Nr."
        Me.nummer.MinimumWidth = 8
        Me.nummer.Name = "nummer"
        Me.nummer.ReadOnly = True
        Me.nummer.Width = 35
        '
        'Beschriftung
        '
        Me.Beschriftung.DataPropertyName = "Beschriftung"
        Me.Beschriftung.HeaderText = "Kennung"
        Me.Beschriftung.MinimumWidth = 8
        Me.Beschriftung.Name = "Beschriftung"
        Me.Beschriftung.Width = 60
        '
        'GP_ges
        '
        Me.GP_ges.DataPropertyName = "GP_ges"
        Me.GP_ges.HeaderText = "GP max"
        Me.GP_ges.MinimumWidth = 8
        Me.GP_ges.Name = "GP_ges"
        Me.GP_ges.ReadOnly = True
        Me.GP_ges.Width = 40
        '
        'GP_akt
        '
        Me.GP_akt.DataPropertyName = "GP_akt"
        Me.GP_akt.HeaderText = "GP"
        Me.GP_akt.MinimumWidth = 8
        Me.GP_akt.Name = "GP_akt"
        Me.GP_akt.ReadOnly = True
        Me.GP_akt.Width = 40
        '
        'GP_ges_alt
        '
        Me.GP_ges_alt.DataPropertyName = "GP_ges_alt"
        Me.GP_ges_alt.HeaderText = "GP max (alt)"
        Me.GP_ges_alt.MinimumWidth = 8
        Me.GP_ges_alt.Name = "GP_ges_alt"
        Me.GP_ges_alt.ReadOnly = True
        Me.GP_ges_alt.Width = 50
        '
        'GP_akt_alt
        '
        Me.GP_akt_alt.DataPropertyName = "GP_akt_alt"
        Me.GP_akt_alt.HeaderText = "GP (alt)"
        Me.GP_akt_alt.MinimumWidth = 8
        Me.GP_akt_alt.Name = "GP_akt_alt"
        Me.GP_akt_alt.ReadOnly = True
        Me.GP_akt_alt.Width = 40
        '
        'charname
        '
        Me.charname.DataPropertyName = "charname"
        Me.charname.HeaderText = "Name"
        Me.charname.MinimumWidth = 8
        Me.charname.Name = "charname"
        Me.charname.Width = 65
        '
        'Spieler
        '
        Me.Spieler.DataPropertyName = "Spieler"
        Me.Spieler.HeaderText = "Spieler"
        Me.Spieler.MinimumWidth = 8
        Me.Spieler.Name = "Spieler"
        Me.Spieler.Width = 65
        '
        'GF_von
        '
        Me.GF_von.DataPropertyName = "gf_von"
        Me.GF_von.HeaderText = "Start GF"
        Me.GF_von.MinimumWidth = 8
        Me.GF_von.Name = "GF_von"
        Me.GF_von.ReadOnly = True
        Me.GF_von.Width = 40
        '
        'KF_von
        '
        Me.KF_von.DataPropertyName = "kf_von"
        Me.KF_von.HeaderText = "Start KF"
        Me.KF_von.MinimumWidth = 8
        Me.KF_von.Name = "KF_von"
        Me.KF_von.ReadOnly = True
        Me.KF_von.Width = 35
        '
        'GF_nach
        '
        Me.GF_nach.DataPropertyName = "GF_nach"
        Me.GF_nach.HeaderText = "Ziel GF"
        Me.GF_nach.MinimumWidth = 8
        Me.GF_nach.Name = "GF_nach"
        Me.GF_nach.ReadOnly = True
        Me.GF_nach.Width = 40
        '
        'KF_nach
        '
        Me.KF_nach.DataPropertyName = "kf_nach"
        Me.KF_nach.HeaderText = "Ziel KF"
        Me.KF_nach.MinimumWidth = 8
        Me.KF_nach.Name = "KF_nach"
        Me.KF_nach.ReadOnly = True
        Me.KF_nach.Width = 35
        '
        'rp
        '
        Me.rp.DataPropertyName = "rp"
        Me.rp.HeaderText = "Raum- Punkte"
        Me.rp.MinimumWidth = 8
        Me.rp.Name = "rp"
        Me.rp.ReadOnly = True
        Me.rp.Width = 60
        '
        'bp
        '
        Me.bp.DataPropertyName = "bp"
        Me.bp.HeaderText = "Bew- Punkte"
        Me.bp.MinimumWidth = 8
        Me.bp.Name = "bp"
        Me.bp.ReadOnly = True
        Me.bp.Width = 35
        '
        'tp_alt
        '
        Me.tp_alt.DataPropertyName = "tp_alt"
        Me.tp_alt.HeaderText = "Teleport P. max"
        Me.tp_alt.MinimumWidth = 8
        Me.tp_alt.Name = "tp_alt"
        Me.tp_alt.ReadOnly = True
        Me.tp_alt.Width = 50
        '
        'tp
        '
        Me.tp.DataPropertyName = "tp"
        Me.tp.HeaderText = "Teleport Punkte"
        Me.tp.MinimumWidth = 8
        Me.tp.Name = "tp"
        Me.tp.ReadOnly = True
        Me.tp.Width = 50
        '
        'ph_xy
        '
        Me.ph_xy.DataPropertyName = "ph_xy"
        Me.ph_xy.HeaderText = "phxy"
        Me.ph_xy.MinimumWidth = 8
        Me.ph_xy.Name = "ph_xy"
        Me.ph_xy.ReadOnly = True
        Me.ph_xy.Visible = False
        Me.ph_xy.Width = 150
        '
        'Teleport_gf_von
        '
        Me.Teleport_gf_von.DataPropertyName = "Teleport_gf_von"
        Me.Teleport_gf_von.HeaderText = "Start GF Teleport"
        Me.Teleport_gf_von.MinimumWidth = 8
        Me.Teleport_gf_von.Name = "Teleport_gf_von"
        Me.Teleport_gf_von.ReadOnly = True
        Me.Teleport_gf_von.Width = 60
        '
        'Teleport_kf_von
        '
        Me.Teleport_kf_von.DataPropertyName = "Teleport_kf_von"
        Me.Teleport_kf_von.HeaderText = "Start KF Teleport"
        Me.Teleport_kf_von.MinimumWidth = 8
        Me.Teleport_kf_von.Name = "Teleport_kf_von"
        Me.Teleport_kf_von.ReadOnly = True
        Me.Teleport_kf_von.Width = 60
        '
        'Teleport_gf_nach
        '
        Me.Teleport_gf_nach.DataPropertyName = "Teleport_gf_nach"
        Me.Teleport_gf_nach.HeaderText = "Ziel GF Teleport"
        Me.Teleport_gf_nach.MinimumWidth = 8
        Me.Teleport_gf_nach.Name = "Teleport_gf_nach"
        Me.Teleport_gf_nach.ReadOnly = True
        Me.Teleport_gf_nach.Width = 60
        '
        'Teleport_kf_nach
        '
        Me.Teleport_kf_nach.DataPropertyName = "Teleport_kf_nach"
        Me.Teleport_kf_nach.HeaderText = "Ziel KF Teleport"
        Me.Teleport_kf_nach.MinimumWidth = 8
        Me.Teleport_kf_nach.Name = "Teleport_kf_nach"
        Me.Teleport_kf_nach.ReadOnly = True
        Me.Teleport_kf_nach.Width = 60
        '
        'Befehl_magie
        '
        Me.Befehl_magie.DataPropertyName = "Befehl_magie"
        Me.Befehl_magie.HeaderText = "Befehl Magie"
        Me.Befehl_magie.MinimumWidth = 8
        Me.Befehl_magie.Name = "Befehl_magie"
        Me.Befehl_magie.ReadOnly = True
        Me.Befehl_magie.Width = 60
        '
        'Befehl_Teleport
        '
        Me.Befehl_Teleport.DataPropertyName = "Befehl_Teleport"
        Me.Befehl_Teleport.HeaderText = "Befehl Teleport"
        Me.Befehl_Teleport.MinimumWidth = 8
        Me.Befehl_Teleport.Name = "Befehl_Teleport"
        Me.Befehl_Teleport.ReadOnly = True
        Me.Befehl_Teleport.Width = 60
        '
        'Befehl_bannt
        '
        Me.Befehl_bannt.DataPropertyName = "Befehl_bannt"
        Me.Befehl_bannt.HeaderText = "Befehl bannt"
        Me.Befehl_bannt.MinimumWidth = 8
        Me.Befehl_bannt.Name = "Befehl_bannt"
        Me.Befehl_bannt.ReadOnly = True
        Me.Befehl_bannt.Width = 60
        '
        'hoehenstufen
        '
        Me.hoehenstufen.DataPropertyName = "hoehenstufen"
        Me.hoehenstufen.HeaderText = "Höhen- stufen"
        Me.hoehenstufen.MinimumWidth = 8
        Me.hoehenstufen.Name = "hoehenstufen"
        Me.hoehenstufen.ReadOnly = True
        Me.hoehenstufen.Width = 40
        '
        'Route
        '
        Me.Route.HeaderText = "Route"
        Me.Route.MinimumWidth = 8
        Me.Route.Name = "Route"
        Me.Route.ReadOnly = True
        Me.Route.Width = 250
        '
        'x1
        '
        Me.x1.DataPropertyName = "x1"
        Me.x1.HeaderText = "GF 1"
        Me.x1.MinimumWidth = 8
        Me.x1.Name = "x1"
        Me.x1.ReadOnly = True
        Me.x1.Width = 35
        '
        'y1
        '
        Me.y1.DataPropertyName = "y1"
        Me.y1.HeaderText = "KF 1"
        Me.y1.MinimumWidth = 8
        Me.y1.Name = "y1"
        Me.y1.ReadOnly = True
        Me.y1.Width = 35
        '
        'X2
        '
        Me.X2.DataPropertyName = "x2"
        Me.X2.HeaderText = "GF 2"
        Me.X2.MinimumWidth = 8
        Me.X2.Name = "x2"
        Me.X2.ReadOnly = True
        Me.X2.Width = 35
        '
        'Y2
        '
        Me.Y2.DataPropertyName = "y2"
        Me.Y2.HeaderText = "KF 2"
        Me.Y2.MinimumWidth = 8
        Me.Y2.Name = "y2"
        Me.Y2.ReadOnly = True
        Me.Y2.Width = 35
        '
        'x3
        '
        Me.x3.DataPropertyName = "x3"
        Me.x3.HeaderText = "GF 3"
        Me.x3.MinimumWidth = 8
        Me.x3.Name = "x3"
        Me.x3.ReadOnly = True
        Me.x3.Width = 35
        '
        'y3
        '
        Me.y3.DataPropertyName = "y3"
        Me.y3.HeaderText = "KF 3"
        Me.y3.MinimumWidth = 8
        Me.y3.Name = "y3"
        Me.y3.ReadOnly = True
        Me.y3.Width = 35
        '
        'schritt
        '
        Me.schritt.DataPropertyName = "schritt"
        Me.schritt.HeaderText = "step"
        Me.schritt.MinimumWidth = 8
        Me.schritt.Name = "schritt"
        Me.schritt.ReadOnly = True
        Me.schritt.Visible = False
        Me.schritt.Width = 150
        '
        'x4
        '
        Me.x4.DataPropertyName = "x4"
        Me.x4.HeaderText = "GF 4"
        Me.x4.MinimumWidth = 8
        Me.x4.Name = "x4"
        Me.x4.ReadOnly = True
        Me.x4.Width = 35
        '
        'y4
        '
        Me.y4.DataPropertyName = "y4"
        Me.y4.HeaderText = "KF 4"
        Me.y4.MinimumWidth = 8
        Me.y4.Name = "y4"
        Me.y4.ReadOnly = True
        Me.y4.Width = 35
        '
        'x5
        '
        Me.x5.DataPropertyName = "x5"
        Me.x5.HeaderText = "GF 5"
        Me.x5.MinimumWidth = 8
        Me.x5.Name = "x5"
        Me.x5.ReadOnly = True
        Me.x5.Width = 35
        '
        'y5
        '
        Me.y5.DataPropertyName = "y5"
        Me.y5.HeaderText = "KF 5"
        Me.y5.MinimumWidth = 8
        Me.y5.Name = "y5"
        Me.y5.ReadOnly = True
        Me.y5.Width = 35
        '
        'x6
        '
        Me.x6.DataPropertyName = "x6"
        Me.x6.HeaderText = "GF 6"
        Me.x6.MinimumWidth = 8
        Me.x6.Name = "x6"
        Me.x6.ReadOnly = True
        Me.x6.Width = 35
        '
        'y6
        '
        Me.y6.DataPropertyName = "y6"
        Me.y6.HeaderText = "KF 6"
        Me.y6.MinimumWidth = 8
        Me.y6.Name = "y6"
        Me.y6.ReadOnly = True
        Me.y6.Width = 35
        '
        'x7
        '
        Me.x7.DataPropertyName = "x7"
        Me.x7.HeaderText = "GF 7"
        Me.x7.MinimumWidth = 8
        Me.x7.Name = "x7"
        Me.x7.ReadOnly = True
        Me.x7.Width = 35
        '
        'y7
        '
        Me.y7.DataPropertyName = "y7"
        Me.y7.HeaderText = "KF 7"
        Me.y7.MinimumWidth = 8
        Me.y7.Name = "y7"
        Me.y7.ReadOnly = True
        Me.y7.Width = 35
        '
        'x8
        '
        Me.x8.DataPropertyName = "x8"
        Me.x8.HeaderText = "GF 8"
        Me.x8.MinimumWidth = 8
        Me.x8.Name = "x8"
        Me.x8.ReadOnly = True
        Me.x8.Width = 35
        '
        'y8
        '
        Me.y8.DataPropertyName = "y8"
        Me.y8.HeaderText = "KF 8"
        Me.y8.MinimumWidth = 8
        Me.y8.Name = "y8"
        Me.y8.ReadOnly = True
        Me.y8.Width = 35
        '
        'x9
        '
        Me.x9.DataPropertyName = "x9"
        Me.x9.HeaderText = "GF 9"
        Me.x9.MinimumWidth = 8
        Me.x9.Name = "x9"
        Me.x9.ReadOnly = True
        Me.x9.Width = 35
        '
        'y9
        '
        Me.y9.DataPropertyName = "y9"
        Me.y9.HeaderText = "KF 9"
        Me.y9.MinimumWidth = 8
        Me.y9.Name = "y9"
        Me.y9.ReadOnly = True
        Me.y9.Width = 35
        '
        'sonstiges
        '
        Me.sonstiges.DataPropertyName = "sonstiges"
        Me.sonstiges.HeaderText = "Sonstiges"
        Me.sonstiges.MinimumWidth = 8
        Me.sonstiges.Name = "sonstiges"
        Me.sonstiges.ReadOnly = True
        Me.sonstiges.Width = 75
        '
        'Einheit
        '
        Me.Einheit.DataPropertyName = "Einheit"
        Me.Einheit.HeaderText = "Einheit"
        Me.Einheit.MinimumWidth = 8
        Me.Einheit.Name = "Einheit"
        Me.Einheit.ReadOnly = True
        Me.Einheit.Visible = False
        Me.Einheit.Width = 150
        '
        'bp_max
        '
        Me.bp_max.DataPropertyName = "bp_max"
        Me.bp_max.HeaderText = "Bew,punkte max"
        Me.bp_max.MinimumWidth = 8
        Me.bp_max.Name = "bp_max"
        Me.bp_max.ReadOnly = True
        Me.bp_max.Width = 35
        '
        'CharGrid
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.m_chars)
        Me.Name = "CharGrid"
        Me.Size = New System.Drawing.Size(3260, 457)
        CType(Me.m_chars, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents m_chars As System.Windows.Forms.DataGridView
    Friend WithEvents m_char_id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_column_nummer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_char_Beschriftung As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_char_GP_ges As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_char_GP_akt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_char_GP_ges_alt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_char_GP_akt_alt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_char_charname As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_char_Spieler As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_column_GF_von As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_char_kf_von As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_column_GF_nach As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_char_kf_nach As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_char_rp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_char_bp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_char_tp_alt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_char_tp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_char_ph_xy As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_char_Teleport_gf_von As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_char_Teleport_kf_von As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_char_Teleport_gf_nach As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_char_Teleport_kf_nach As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_char_Befehl_magie As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_char_Befehl_Teleport As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_char_Befehl_bannt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_char_hoehenstufen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_char_x1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_char_y1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_char_X2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_char_Y2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_char_x3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_char_y3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_char_schritt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_char_x4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_char_y4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_char_x5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_char_y5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_char_x6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_char_y6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_char_x7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_char_y7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_char_x8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_char_y8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_char_x9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_char_y9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_char_sonstiges As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_char_Einheit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_char_bp_max As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents nummer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Beschriftung As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GP_ges As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GP_akt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GP_ges_alt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GP_akt_alt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents charname As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Spieler As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GF_von As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents KF_von As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GF_nach As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents KF_nach As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents rp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents bp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tp_alt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ph_xy As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Teleport_gf_von As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Teleport_kf_von As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Teleport_gf_nach As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Teleport_kf_nach As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Befehl_magie As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Befehl_Teleport As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Befehl_bannt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents hoehenstufen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Route As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents x1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents y1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents X2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Y2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents x3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents y3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents schritt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents x4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents y4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents x5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents y5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents x6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents y6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents x7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents y7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents x8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents y8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents x9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents y9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sonstiges As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Einheit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents bp_max As System.Windows.Forms.DataGridViewTextBoxColumn


End Class
