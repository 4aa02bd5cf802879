<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UnitGrid
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.m_unit = New System.Windows.Forms.DataGridView()
        Me.id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.nummer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.staerke_alt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.staerke = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.hf_alt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.hf = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LKP_alt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LKP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SKP_alt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SKP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pferde_alt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pferde = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GF_von = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.KF_von = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GF_nach = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.KF_nach = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.rp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ph_xy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.isbanned = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Garde = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.befehl_bew = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Befehl_ang = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Befehl_erobert = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GS_alt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Kampfeinnahmen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Kampfeinnahmen_alt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.auf_Flotte = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.sonstiges = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.spaltetab = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.fusmit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.chars = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.hoehenstufen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.bp_max = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.schritt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Route = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.x1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.y1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.x2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.y2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.x3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.y3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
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
        Me.X10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Y10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.X11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Y11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.X12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Y12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.X13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Y13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.X14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Y14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.X15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Y15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.X16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Y16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.X17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Y17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.X18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Y18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.X19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Y19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.m_unit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'm_unit
        '
        Me.m_unit.AllowUserToAddRows = False
        Me.m_unit.AllowUserToDeleteRows = False
        Me.m_unit.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(251, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m_unit.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.m_unit.CausesValidation = False
        Me.m_unit.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.m_unit.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.m_unit.ColumnHeadersHeight = 30
        Me.m_unit.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.id, Me.nummer, Me.staerke_alt, Me.staerke, Me.hf_alt, Me.hf, Me.LKP_alt, Me.LKP, Me.SKP_alt, Me.SKP, Me.pferde_alt, Me.pferde, Me.GF_von, Me.KF_von, Me.GF_nach, Me.KF_nach, Me.rp, Me.BP, Me.ph_xy, Me.isbanned, Me.Garde, Me.befehl_bew, Me.Befehl_ang, Me.Befehl_erobert, Me.GS, Me.GS_alt, Me.Kampfeinnahmen, Me.Kampfeinnahmen_alt, Me.auf_Flotte, Me.sonstiges, Me.spaltetab, Me.fusmit, Me.chars, Me.hoehenstufen, Me.bp_max, Me.schritt, Me.Route, Me.x1, Me.y1, Me.x2, Me.y2, Me.x3, Me.y3, Me.x4, Me.y4, Me.x5, Me.y5, Me.x6, Me.y6, Me.x7, Me.y7, Me.x8, Me.y8, Me.x9, Me.y9, Me.X10, Me.Y10, Me.X11, Me.Y11, Me.X12, Me.Y12, Me.X13, Me.Y13, Me.X14, Me.Y14, Me.X15, Me.Y15, Me.X16, Me.Y16, Me.X17, Me.Y17, Me.X18, Me.Y18, Me.X19, Me.Y19})
        Me.m_unit.Cursor = System.Windows.Forms.Cursors.Default
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.m_unit.DefaultCellStyle = DataGridViewCellStyle3
        Me.m_unit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.m_unit.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnKeystroke
        Me.m_unit.EnableHeadersVisualStyles = False
        Me.m_unit.GridColor = System.Drawing.Color.DimGray
        Me.m_unit.Location = New System.Drawing.Point(0, 0)
        Me.m_unit.Margin = New System.Windows.Forms.Padding(0)
        Me.m_unit.MultiSelect = False
        Me.m_unit.Name = "m_unit"
        Me.m_unit.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.m_unit.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.m_unit.RowHeadersVisible = False
        Me.m_unit.RowHeadersWidth = 62
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m_unit.RowsDefaultCellStyle = DataGridViewCellStyle5
        Me.m_unit.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m_unit.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.m_unit.ShowCellErrors = False
        Me.m_unit.ShowCellToolTips = False
        Me.m_unit.ShowEditingIcon = False
        Me.m_unit.ShowRowErrors = False
        Me.m_unit.Size = New System.Drawing.Size(3639, 457)
        Me.m_unit.TabIndex = 12
        '
        'id
        '
        Me.id.DataPropertyName = "ID"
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
        Me.nummer.Width = 30
        '
        'staerke_alt
        '
        Me.staerke_alt.DataPropertyName = "staerke_alt"
        Me.staerke_alt.HeaderText = "Stärke alt"
        Me.staerke_alt.MinimumWidth = 8
        Me.staerke_alt.Name = "staerke_alt"
        Me.staerke_alt.ReadOnly = True
        Me.staerke_alt.Visible = False
        Me.staerke_alt.Width = 150
        '
        'staerke
        '
        Me.staerke.DataPropertyName = "staerke"
        Me.staerke.HeaderText = "Stärke"
        Me.staerke.MinimumWidth = 8
        Me.staerke.Name = "staerke"
        Me.staerke.ReadOnly = True
        Me.staerke.Width = 60
        '
        'hf_alt
        '
        Me.hf_alt.DataPropertyName = "hf_alt"
        Me.hf_alt.HeaderText = "Heerführer alt"
        Me.hf_alt.MinimumWidth = 8
        Me.hf_alt.Name = "hf_alt"
        Me.hf_alt.ReadOnly = True
        Me.hf_alt.Visible = False
        Me.hf_alt.Width = 150
        '
        'hf
        '
        Me.hf.DataPropertyName = "hf"
        Me.hf.HeaderText = "Heer- führer"
        Me.hf.MinimumWidth = 8
        Me.hf.Name = "hf"
        Me.hf.ReadOnly = True
        Me.hf.Width = 50
        '
        'LKP_alt
        '
        Me.LKP_alt.DataPropertyName = "LKP_alt"
        Me.LKP_alt.HeaderText = "LKP alt"
        Me.LKP_alt.MinimumWidth = 8
        Me.LKP_alt.Name = "LKP_alt"
        Me.LKP_alt.ReadOnly = True
        Me.LKP_alt.Visible = False
        Me.LKP_alt.Width = 150
        '
        'LKP
        '
        Me.LKP.DataPropertyName = "LKP"
        Me.LKP.HeaderText = "Leichte Katapulte"
        Me.LKP.MinimumWidth = 8
        Me.LKP.Name = "LKP"
        Me.LKP.ReadOnly = True
        Me.LKP.Width = 60
        '
        'SKP_alt
        '
        Me.SKP_alt.DataPropertyName = "SKP_alt"
        Me.SKP_alt.HeaderText = "SKP alt"
        Me.SKP_alt.MinimumWidth = 8
        Me.SKP_alt.Name = "SKP_alt"
        Me.SKP_alt.ReadOnly = True
        Me.SKP_alt.Visible = False
        Me.SKP_alt.Width = 150
        '
        'SKP
        '
        Me.SKP.DataPropertyName = "SKP"
        Me.SKP.HeaderText = "Schwere Katapulte"
        Me.SKP.MinimumWidth = 8
        Me.SKP.Name = "SKP"
        Me.SKP.ReadOnly = True
        Me.SKP.Width = 60
        '
        'pferde_alt
        '
        Me.pferde_alt.DataPropertyName = "pferde_alt"
        Me.pferde_alt.HeaderText = "Pferde alt"
        Me.pferde_alt.MinimumWidth = 8
        Me.pferde_alt.Name = "pferde_alt"
        Me.pferde_alt.ReadOnly = True
        Me.pferde_alt.Visible = False
        Me.pferde_alt.Width = 150
        '
        'pferde
        '
        Me.pferde.DataPropertyName = "pferde"
        Me.pferde.HeaderText = "Pferde"
        Me.pferde.MinimumWidth = 8
        Me.pferde.Name = "pferde"
        Me.pferde.ReadOnly = True
        Me.pferde.Width = 60
        '
        'GF_von
        '
        Me.GF_von.DataPropertyName = "gf_von"
        Me.GF_von.HeaderText = "Start GF"
        Me.GF_von.MinimumWidth = 8
        Me.GF_von.Name = "GF_von"
        Me.GF_von.ReadOnly = True
        Me.GF_von.Width = 35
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
        Me.GF_nach.Width = 35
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
        Me.rp.DataPropertyName = "RP"
        Me.rp.HeaderText = "Raum- punkte"
        Me.rp.MinimumWidth = 8
        Me.rp.Name = "rp"
        Me.rp.ReadOnly = True
        Me.rp.Width = 50
        '
        'BP
        '
        Me.BP.DataPropertyName = "BP"
        Me.BP.HeaderText = "Bew.- punkte"
        Me.BP.MinimumWidth = 8
        Me.BP.Name = "BP"
        Me.BP.ReadOnly = True
        Me.BP.Width = 50
        '
        'ph_xy
        '
        Me.ph_xy.DataPropertyName = "ph_xy"
        Me.ph_xy.HeaderText = "PHxy"
        Me.ph_xy.MinimumWidth = 8
        Me.ph_xy.Name = "ph_xy"
        Me.ph_xy.ReadOnly = True
        Me.ph_xy.Visible = False
        Me.ph_xy.Width = 150
        '
        'isbanned
        '
        Me.isbanned.DataPropertyName = "isbanned"
        Me.isbanned.HeaderText = "Bann- opfer"
        Me.isbanned.MinimumWidth = 8
        Me.isbanned.Name = "isbanned"
        Me.isbanned.ReadOnly = True
        Me.isbanned.Width = 50
        '
        'Garde
        '
        Me.Garde.DataPropertyName = "Garde"
        Me.Garde.HeaderText = "Garde"
        Me.Garde.MinimumWidth = 8
        Me.Garde.Name = "Garde"
        Me.Garde.ReadOnly = True
        Me.Garde.Width = 50
        '
        'befehl_bew
        '
        Me.befehl_bew.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.befehl_bew.DataPropertyName = "befehl_bew"
        Me.befehl_bew.HeaderText = "Befehle " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(z.B. Ein- oder Ausschiffen)"
        Me.befehl_bew.MinimumWidth = 8
        Me.befehl_bew.Name = "befehl_bew"
        Me.befehl_bew.ReadOnly = True
        Me.befehl_bew.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.befehl_bew.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.befehl_bew.ToolTipText = "Cryptische Formeln mit merkwürdiger Bedeutung"
        Me.befehl_bew.Width = 198
        '
        'Befehl_ang
        '
        Me.Befehl_ang.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.Befehl_ang.DataPropertyName = "Befehl_ang"
        Me.Befehl_ang.HeaderText = "Angriffsbefehle"
        Me.Befehl_ang.MinimumWidth = 8
        Me.Befehl_ang.Name = "Befehl_ang"
        Me.Befehl_ang.ReadOnly = True
        Me.Befehl_ang.Width = 151
        '
        'Befehl_erobert
        '
        Me.Befehl_erobert.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.Befehl_erobert.DataPropertyName = "Befehl_erobert"
        Me.Befehl_erobert.HeaderText = "Eroberungsbefehle"
        Me.Befehl_erobert.MinimumWidth = 8
        Me.Befehl_erobert.Name = "Befehl_erobert"
        Me.Befehl_erobert.ReadOnly = True
        Me.Befehl_erobert.Width = 176
        '
        'GS
        '
        Me.GS.DataPropertyName = "GS"
        Me.GS.HeaderText = "GS"
        Me.GS.MinimumWidth = 8
        Me.GS.Name = "GS"
        Me.GS.ReadOnly = True
        Me.GS.ToolTipText = "Das von der Einheit transportierte Gold"
        Me.GS.Width = 60
        '
        'GS_alt
        '
        Me.GS_alt.DataPropertyName = "GS_alt"
        Me.GS_alt.HeaderText = "Goldstücke vor dem Zug"
        Me.GS_alt.MinimumWidth = 8
        Me.GS_alt.Name = "GS_alt"
        Me.GS_alt.ReadOnly = True
        Me.GS_alt.Visible = False
        Me.GS_alt.Width = 150
        '
        'Kampfeinnahmen
        '
        Me.Kampfeinnahmen.DataPropertyName = "Kampfeinnahmen"
        Me.Kampfeinnahmen.HeaderText = "Besondere Einnahmen"
        Me.Kampfeinnahmen.MinimumWidth = 8
        Me.Kampfeinnahmen.Name = "Kampfeinnahmen"
        Me.Kampfeinnahmen.ReadOnly = True
        Me.Kampfeinnahmen.Width = 80
        '
        'Kampfeinnahmen_alt
        '
        Me.Kampfeinnahmen_alt.DataPropertyName = "Kampfeinnahmen_alt"
        Me.Kampfeinnahmen_alt.HeaderText = "bes_GS Alt"
        Me.Kampfeinnahmen_alt.MinimumWidth = 8
        Me.Kampfeinnahmen_alt.Name = "Kampfeinnahmen_alt"
        Me.Kampfeinnahmen_alt.ReadOnly = True
        Me.Kampfeinnahmen_alt.Visible = False
        Me.Kampfeinnahmen_alt.Width = 150
        '
        'auf_Flotte
        '
        Me.auf_Flotte.DataPropertyName = "auf_Flotte"
        Me.auf_Flotte.HeaderText = "auf Flotte"
        Me.auf_Flotte.MinimumWidth = 8
        Me.auf_Flotte.Name = "auf_Flotte"
        Me.auf_Flotte.ReadOnly = True
        Me.auf_Flotte.Width = 50
        '
        'sonstiges
        '
        Me.sonstiges.DataPropertyName = "sonstiges"
        Me.sonstiges.HeaderText = "Sonstiges"
        Me.sonstiges.MinimumWidth = 8
        Me.sonstiges.Name = "sonstiges"
        Me.sonstiges.ReadOnly = True
        Me.sonstiges.Width = 150
        '
        'spaltetab
        '
        Me.spaltetab.DataPropertyName = "spaltetab"
        Me.spaltetab.HeaderText = "Spaltet ab"
        Me.spaltetab.MinimumWidth = 8
        Me.spaltetab.Name = "spaltetab"
        Me.spaltetab.ReadOnly = True
        Me.spaltetab.Width = 150
        '
        'fusmit
        '
        Me.fusmit.DataPropertyName = "fusmit"
        Me.fusmit.HeaderText = "Fusioniert mit"
        Me.fusmit.MinimumWidth = 8
        Me.fusmit.Name = "fusmit"
        Me.fusmit.ReadOnly = True
        Me.fusmit.Width = 150
        '
        'chars
        '
        Me.chars.DataPropertyName = "chars"
        Me.chars.HeaderText = "Charaktere"
        Me.chars.MinimumWidth = 8
        Me.chars.Name = "chars"
        Me.chars.ReadOnly = True
        Me.chars.Width = 70
        '
        'hoehenstufen
        '
        Me.hoehenstufen.DataPropertyName = "hoehenstufen"
        Me.hoehenstufen.HeaderText = "Höhenstufen"
        Me.hoehenstufen.MinimumWidth = 8
        Me.hoehenstufen.Name = "hoehenstufen"
        Me.hoehenstufen.ReadOnly = True
        Me.hoehenstufen.Width = 80
        '
        'bp_max
        '
        Me.bp_max.DataPropertyName = "bp_max"
        Me.bp_max.HeaderText = "Bew.punkte max"
        Me.bp_max.MinimumWidth = 8
        Me.bp_max.Name = "bp_max"
        Me.bp_max.ReadOnly = True
        Me.bp_max.Width = 70
        '
        'schritt
        '
        Me.schritt.DataPropertyName = "schritt"
        Me.schritt.HeaderText = "Schritte"
        Me.schritt.MinimumWidth = 8
        Me.schritt.Name = "schritt"
        Me.schritt.ReadOnly = True
        Me.schritt.Width = 50
        '
        'Route
        '
        Me.Route.HeaderText = "Route"
        Me.Route.MinimumWidth = 8
        Me.Route.Name = "Route"
        Me.Route.ToolTipText = "Da isser lang gelaufen"
        Me.Route.Width = 150
        '
        'x1
        '
        Me.x1.DataPropertyName = "X1"
        Me.x1.HeaderText = "GF 1"
        Me.x1.MinimumWidth = 8
        Me.x1.Name = "x1"
        Me.x1.ReadOnly = True
        Me.x1.Width = 35
        '
        'y1
        '
        Me.y1.DataPropertyName = "Y1"
        Me.y1.HeaderText = "KF 1"
        Me.y1.MinimumWidth = 8
        Me.y1.Name = "y1"
        Me.y1.ReadOnly = True
        Me.y1.Width = 35
        '
        'x2
        '
        Me.x2.DataPropertyName = "X2"
        Me.x2.HeaderText = "GF 2"
        Me.x2.MinimumWidth = 8
        Me.x2.Name = "x2"
        Me.x2.ReadOnly = True
        Me.x2.Width = 35
        '
        'y2
        '
        Me.y2.DataPropertyName = "Y2"
        Me.y2.HeaderText = "KF 2"
        Me.y2.MinimumWidth = 8
        Me.y2.Name = "y2"
        Me.y2.ReadOnly = True
        Me.y2.Width = 35
        '
        'x3
        '
        Me.x3.DataPropertyName = "X3"
        Me.x3.HeaderText = "GF 3"
        Me.x3.MinimumWidth = 8
        Me.x3.Name = "x3"
        Me.x3.ReadOnly = True
        Me.x3.Width = 35
        '
        'y3
        '
        Me.y3.DataPropertyName = "Y3"
        Me.y3.HeaderText = "KF 3"
        Me.y3.MinimumWidth = 8
        Me.y3.Name = "y3"
        Me.y3.ReadOnly = True
        Me.y3.Width = 35
        '
        'x4
        '
        Me.x4.DataPropertyName = "X4"
        Me.x4.HeaderText = "GF 4"
        Me.x4.MinimumWidth = 8
        Me.x4.Name = "x4"
        Me.x4.ReadOnly = True
        Me.x4.Width = 35
        '
        'y4
        '
        Me.y4.DataPropertyName = "Y4"
        Me.y4.HeaderText = "KF 4"
        Me.y4.MinimumWidth = 8
        Me.y4.Name = "y4"
        Me.y4.ReadOnly = True
        Me.y4.Width = 35
        '
        'x5
        '
        Me.x5.DataPropertyName = "X5"
        Me.x5.HeaderText = "GF 5"
        Me.x5.MinimumWidth = 8
        Me.x5.Name = "x5"
        Me.x5.ReadOnly = True
        Me.x5.Width = 35
        '
        'y5
        '
        Me.y5.DataPropertyName = "Y5"
        Me.y5.HeaderText = "KF 5"
        Me.y5.MinimumWidth = 8
        Me.y5.Name = "y5"
        Me.y5.ReadOnly = True
        Me.y5.Width = 35
        '
        'x6
        '
        Me.x6.DataPropertyName = "X6"
        Me.x6.HeaderText = "GF 6"
        Me.x6.MinimumWidth = 8
        Me.x6.Name = "x6"
        Me.x6.ReadOnly = True
        Me.x6.Width = 35
        '
        'y6
        '
        Me.y6.DataPropertyName = "Y6"
        Me.y6.HeaderText = "KF 6"
        Me.y6.MinimumWidth = 8
        Me.y6.Name = "y6"
        Me.y6.ReadOnly = True
        Me.y6.Width = 35
        '
        'x7
        '
        Me.x7.DataPropertyName = "X7"
        Me.x7.HeaderText = "GF 7"
        Me.x7.MinimumWidth = 8
        Me.x7.Name = "x7"
        Me.x7.ReadOnly = True
        Me.x7.Width = 35
        '
        'y7
        '
        Me.y7.DataPropertyName = "Y7"
        Me.y7.HeaderText = "KF 7"
        Me.y7.MinimumWidth = 8
        Me.y7.Name = "y7"
        Me.y7.ReadOnly = True
        Me.y7.Width = 35
        '
        'x8
        '
        Me.x8.DataPropertyName = "X8"
        Me.x8.HeaderText = "GF 8"
        Me.x8.MinimumWidth = 8
        Me.x8.Name = "x8"
        Me.x8.ReadOnly = True
        Me.x8.Width = 35
        '
        'y8
        '
        Me.y8.DataPropertyName = "Y8"
        Me.y8.HeaderText = "KF 8"
        Me.y8.MinimumWidth = 8
        Me.y8.Name = "y8"
        Me.y8.ReadOnly = True
        Me.y8.Width = 35
        '
        'x9
        '
        Me.x9.DataPropertyName = "X9"
        Me.x9.HeaderText = "GF 9"
        Me.x9.MinimumWidth = 8
        Me.x9.Name = "x9"
        Me.x9.ReadOnly = True
        Me.x9.Width = 35
        '
        'y9
        '
        Me.y9.DataPropertyName = "Y9"
        Me.y9.HeaderText = "KF 9"
        Me.y9.MinimumWidth = 8
        Me.y9.Name = "y9"
        Me.y9.ReadOnly = True
        Me.y9.Width = 35
        '
        'X10
        '
        Me.X10.DataPropertyName = "X10"
        Me.X10.HeaderText = "GF 10"
        Me.X10.MinimumWidth = 8
        Me.X10.Name = "x10"
        Me.X10.ReadOnly = True
        Me.X10.Width = 35
        '
        'Y10
        '
        Me.Y10.DataPropertyName = "Y10"
        Me.Y10.HeaderText = "KF 10"
        Me.Y10.MinimumWidth = 8
        Me.Y10.Name = "y10"
        Me.Y10.ReadOnly = True
        Me.Y10.Width = 35
        '
        'X11
        '
        Me.X11.DataPropertyName = "X11"
        Me.X11.HeaderText = "GF 11"
        Me.X11.MinimumWidth = 8
        Me.X11.Name = "X11"
        Me.X11.ReadOnly = True
        Me.X11.Visible = False
        Me.X11.Width = 35
        '
        'Y11
        '
        Me.Y11.DataPropertyName = "Y11"
        Me.Y11.HeaderText = "KF 11"
        Me.Y11.MinimumWidth = 8
        Me.Y11.Name = "Y11"
        Me.Y11.ReadOnly = True
        Me.Y11.Visible = False
        Me.Y11.Width = 35
        '
        'X12
        '
        Me.X12.DataPropertyName = "X12"
        Me.X12.HeaderText = "GF 12"
        Me.X12.MinimumWidth = 8
        Me.X12.Name = "X12"
        Me.X12.ReadOnly = True
        Me.X12.Visible = False
        Me.X12.Width = 35
        '
        'Y12
        '
        Me.Y12.DataPropertyName = "Y12"
        Me.Y12.HeaderText = "KF 12"
        Me.Y12.MinimumWidth = 8
        Me.Y12.Name = "Y12"
        Me.Y12.ReadOnly = True
        Me.Y12.Visible = False
        Me.Y12.Width = 35
        '
        'X13
        '
        Me.X13.DataPropertyName = "X13"
        Me.X13.HeaderText = "GF 13"
        Me.X13.MinimumWidth = 8
        Me.X13.Name = "X13"
        Me.X13.ReadOnly = True
        Me.X13.Visible = False
        Me.X13.Width = 35
        '
        'Y13
        '
        Me.Y13.DataPropertyName = "Y13"
        Me.Y13.HeaderText = "KF 13"
        Me.Y13.MinimumWidth = 8
        Me.Y13.Name = "Y13"
        Me.Y13.ReadOnly = True
        Me.Y13.Visible = False
        Me.Y13.Width = 35
        '
        'X14
        '
        Me.X14.DataPropertyName = "X14"
        Me.X14.HeaderText = "GF 14"
        Me.X14.MinimumWidth = 8
        Me.X14.Name = "X14"
        Me.X14.ReadOnly = True
        Me.X14.Visible = False
        Me.X14.Width = 35
        '
        'Y14
        '
        Me.Y14.DataPropertyName = "Y14"
        Me.Y14.HeaderText = "KF 14"
        Me.Y14.MinimumWidth = 8
        Me.Y14.Name = "Y14"
        Me.Y14.ReadOnly = True
        Me.Y14.Visible = False
        Me.Y14.Width = 35
        '
        'X15
        '
        Me.X15.DataPropertyName = "X15"
        Me.X15.HeaderText = "GF 15"
        Me.X15.MinimumWidth = 8
        Me.X15.Name = "X15"
        Me.X15.ReadOnly = True
        Me.X15.Visible = False
        Me.X15.Width = 35
        '
        'Y15
        '
        Me.Y15.DataPropertyName = "Y15"
        Me.Y15.HeaderText = "KF15"
        Me.Y15.MinimumWidth = 8
        Me.Y15.Name = "Y15"
        Me.Y15.ReadOnly = True
        Me.Y15.Visible = False
        Me.Y15.Width = 35
        '
        'X16
        '
        Me.X16.DataPropertyName = "X16"
        Me.X16.HeaderText = "GF 16"
        Me.X16.MinimumWidth = 8
        Me.X16.Name = "X16"
        Me.X16.ReadOnly = True
        Me.X16.Visible = False
        Me.X16.Width = 35
        '
        'Y16
        '
        Me.Y16.DataPropertyName = "Y16"
        Me.Y16.HeaderText = "KF 16"
        Me.Y16.MinimumWidth = 8
        Me.Y16.Name = "Y16"
        Me.Y16.ReadOnly = True
        Me.Y16.Visible = False
        Me.Y16.Width = 35
        '
        'X17
        '
        Me.X17.DataPropertyName = "X17"
        Me.X17.HeaderText = "GF 17"
        Me.X17.MinimumWidth = 8
        Me.X17.Name = "X17"
        Me.X17.ReadOnly = True
        Me.X17.Visible = False
        Me.X17.Width = 35
        '
        'Y17
        '
        Me.Y17.DataPropertyName = "Y17"
        Me.Y17.HeaderText = "KF 17"
        Me.Y17.MinimumWidth = 8
        Me.Y17.Name = "Y17"
        Me.Y17.ReadOnly = True
        Me.Y17.Visible = False
        Me.Y17.Width = 35
        '
        'X18
        '
        Me.X18.DataPropertyName = "X18"
        Me.X18.HeaderText = "GF 18"
        Me.X18.MinimumWidth = 8
        Me.X18.Name = "X18"
        Me.X18.ReadOnly = True
        Me.X18.Visible = False
        Me.X18.Width = 35
        '
        'Y18
        '
        Me.Y18.DataPropertyName = "Y18"
        Me.Y18.HeaderText = "KF 18"
        Me.Y18.MinimumWidth = 8
        Me.Y18.Name = "Y18"
        Me.Y18.ReadOnly = True
        Me.Y18.Visible = False
        Me.Y18.Width = 35
        '
        'X19
        '
        Me.X19.DataPropertyName = "X19"
        Me.X19.HeaderText = "GF 19"
        Me.X19.MinimumWidth = 8
        Me.X19.Name = "X19"
        Me.X19.ReadOnly = True
        Me.X19.Visible = False
        Me.X19.Width = 35
        '
        'Y19
        '
        Me.Y19.DataPropertyName = "Y19"
        Me.Y19.HeaderText = "KF 19"
        Me.Y19.MinimumWidth = 8
        Me.Y19.Name = "Y19"
        Me.Y19.ReadOnly = True
        Me.Y19.Visible = False
        Me.Y19.Width = 35
        '
        'UnitGrid
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.Controls.Add(Me.m_unit)
        Me.Name = "UnitGrid"
        Me.Size = New System.Drawing.Size(3639, 457)
        CType(Me.m_unit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents m_unit As System.Windows.Forms.DataGridView
    Friend WithEvents m_column_id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_column_nummer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_column_staerke_alt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_column_staerke As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_column_hf_alt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_column_hf As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_column_LKP_alt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_column_LKP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_column_SKP_alt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_column_SKP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_column_pferde_alt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_column_pferde As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_column_gf_von As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_column_kf_von As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_column_GF_nach As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_column_kf_nach As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_column_rp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_column_BP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_column_ph_xy As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_column_isbanned As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_column_Garde As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents m_column_befehl_bew As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_column_Befehl_ang As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_column_Befehl_erobert As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_column_GS As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_column_GS_alt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_column_Kampfeinnahmen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_column_Kampfeinnahmen_alt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_column_auf_Flotte As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_column_sonstiges As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_column_spaltetab As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_column_fusmit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_column_chars As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_column_x1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_column_y1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_column_x2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_column_y2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_column_x3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_column_y3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_column_x4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_column_y4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_column_x5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_column_y5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_column_x6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_column_y6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_column_x7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_column_y7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_column_x8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_column_y8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_column_x9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_column_y9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_column_hoehenstufen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_column_bp_max As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_column_schritt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_column_X10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_column_Y10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_column_X11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_column_Y11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_column_X12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_column_Y12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_column_X13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_column_Y13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_column_X14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_column_Y14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_column_X15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_column_Y15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_column_X16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_column_Y16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_column_X17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_column_Y17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_column_X18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_column_Y18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_column_X19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_column_Y19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents id As DataGridViewTextBoxColumn
    Friend WithEvents nummer As DataGridViewTextBoxColumn
    Friend WithEvents staerke_alt As DataGridViewTextBoxColumn
    Friend WithEvents staerke As DataGridViewTextBoxColumn
    Friend WithEvents hf_alt As DataGridViewTextBoxColumn
    Friend WithEvents hf As DataGridViewTextBoxColumn
    Friend WithEvents LKP_alt As DataGridViewTextBoxColumn
    Friend WithEvents LKP As DataGridViewTextBoxColumn
    Friend WithEvents SKP_alt As DataGridViewTextBoxColumn
    Friend WithEvents SKP As DataGridViewTextBoxColumn
    Friend WithEvents pferde_alt As DataGridViewTextBoxColumn
    Friend WithEvents pferde As DataGridViewTextBoxColumn
    Friend WithEvents GF_von As DataGridViewTextBoxColumn
    Friend WithEvents KF_von As DataGridViewTextBoxColumn
    Friend WithEvents GF_nach As DataGridViewTextBoxColumn
    Friend WithEvents KF_nach As DataGridViewTextBoxColumn
    Friend WithEvents rp As DataGridViewTextBoxColumn
    Friend WithEvents BP As DataGridViewTextBoxColumn
    Friend WithEvents ph_xy As DataGridViewTextBoxColumn
    Friend WithEvents isbanned As DataGridViewTextBoxColumn
    Friend WithEvents Garde As DataGridViewCheckBoxColumn
    Friend WithEvents befehl_bew As DataGridViewTextBoxColumn
    Friend WithEvents Befehl_ang As DataGridViewTextBoxColumn
    Friend WithEvents Befehl_erobert As DataGridViewTextBoxColumn
    Friend WithEvents GS As DataGridViewTextBoxColumn
    Friend WithEvents GS_alt As DataGridViewTextBoxColumn
    Friend WithEvents Kampfeinnahmen As DataGridViewTextBoxColumn
    Friend WithEvents Kampfeinnahmen_alt As DataGridViewTextBoxColumn
    Friend WithEvents auf_Flotte As DataGridViewTextBoxColumn
    Friend WithEvents sonstiges As DataGridViewTextBoxColumn
    Friend WithEvents spaltetab As DataGridViewTextBoxColumn
    Friend WithEvents fusmit As DataGridViewTextBoxColumn
    Friend WithEvents chars As DataGridViewTextBoxColumn
    Friend WithEvents hoehenstufen As DataGridViewTextBoxColumn
    Friend WithEvents bp_max As DataGridViewTextBoxColumn
    Friend WithEvents schritt As DataGridViewTextBoxColumn
    Friend WithEvents Route As DataGridViewTextBoxColumn
    Friend WithEvents x1 As DataGridViewTextBoxColumn
    Friend WithEvents y1 As DataGridViewTextBoxColumn
    Friend WithEvents x2 As DataGridViewTextBoxColumn
    Friend WithEvents y2 As DataGridViewTextBoxColumn
    Friend WithEvents x3 As DataGridViewTextBoxColumn
    Friend WithEvents y3 As DataGridViewTextBoxColumn
    Friend WithEvents x4 As DataGridViewTextBoxColumn
    Friend WithEvents y4 As DataGridViewTextBoxColumn
    Friend WithEvents x5 As DataGridViewTextBoxColumn
    Friend WithEvents y5 As DataGridViewTextBoxColumn
    Friend WithEvents x6 As DataGridViewTextBoxColumn
    Friend WithEvents y6 As DataGridViewTextBoxColumn
    Friend WithEvents x7 As DataGridViewTextBoxColumn
    Friend WithEvents y7 As DataGridViewTextBoxColumn
    Friend WithEvents x8 As DataGridViewTextBoxColumn
    Friend WithEvents y8 As DataGridViewTextBoxColumn
    Friend WithEvents x9 As DataGridViewTextBoxColumn
    Friend WithEvents y9 As DataGridViewTextBoxColumn
    Friend WithEvents X10 As DataGridViewTextBoxColumn
    Friend WithEvents Y10 As DataGridViewTextBoxColumn
    Friend WithEvents X11 As DataGridViewTextBoxColumn
    Friend WithEvents Y11 As DataGridViewTextBoxColumn
    Friend WithEvents X12 As DataGridViewTextBoxColumn
    Friend WithEvents Y12 As DataGridViewTextBoxColumn
    Friend WithEvents X13 As DataGridViewTextBoxColumn
    Friend WithEvents Y13 As DataGridViewTextBoxColumn
    Friend WithEvents X14 As DataGridViewTextBoxColumn
    Friend WithEvents Y14 As DataGridViewTextBoxColumn
    Friend WithEvents X15 As DataGridViewTextBoxColumn
    Friend WithEvents Y15 As DataGridViewTextBoxColumn
    Friend WithEvents X16 As DataGridViewTextBoxColumn
    Friend WithEvents Y16 As DataGridViewTextBoxColumn
    Friend WithEvents X17 As DataGridViewTextBoxColumn
    Friend WithEvents Y17 As DataGridViewTextBoxColumn
    Friend WithEvents X18 As DataGridViewTextBoxColumn
    Friend WithEvents Y18 As DataGridViewTextBoxColumn
    Friend WithEvents X19 As DataGridViewTextBoxColumn
    Friend WithEvents Y19 As DataGridViewTextBoxColumn
End Class
