<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Schatzkammer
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Schatzkammer))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btn_close = New System.Windows.Forms.Button()
        Me.btn_bilanzaufrufen = New System.Windows.Forms.Button()
        Me.btn_sendGStoothers = New System.Windows.Forms.Button()
        Me.m_Grid = New System.Windows.Forms.DataGridView()
        Me.gc_Monat = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gc_Reichsschatz = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gc_Einnahmen_land = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gc_schenkung_bekommen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gc_schenkung_getaetigt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gc_GS_bei_truppen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gc_kampfeinnahmen_bei_truppe = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gc_reichschatz_neu = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gc_verruestet = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gc_Ruestorte_upgradereparieren = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gc_Bauwerk_reparierenerrichten = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gc_ruestgueter = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.m_Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn_close
        '
        Me.btn_close.BackgroundImage = CType(resources.GetObject("btn_close.BackgroundImage"), System.Drawing.Image)
        Me.btn_close.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_close.Location = New System.Drawing.Point(1124, 271)
        Me.btn_close.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_close.Name = "btn_close"
        Me.btn_close.Size = New System.Drawing.Size(60, 62)
        Me.btn_close.TabIndex = 157
        Me.ToolTip1.SetToolTip(Me.btn_close, "beenden")
        Me.btn_close.UseVisualStyleBackColor = True
        '
        'btn_bilanzaufrufen
        '
        Me.btn_bilanzaufrufen.BackgroundImage = CType(resources.GetObject("btn_bilanzaufrufen.BackgroundImage"), System.Drawing.Image)
        Me.btn_bilanzaufrufen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_bilanzaufrufen.Location = New System.Drawing.Point(14, 271)
        Me.btn_bilanzaufrufen.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_bilanzaufrufen.Name = "btn_bilanzaufrufen"
        Me.btn_bilanzaufrufen.Size = New System.Drawing.Size(60, 62)
        Me.btn_bilanzaufrufen.TabIndex = 158
        Me.ToolTip1.SetToolTip(Me.btn_bilanzaufrufen, "Bilanz aufrufen")
        Me.btn_bilanzaufrufen.UseVisualStyleBackColor = True
        '
        'btn_sendGStoothers
        '
        Me.btn_sendGStoothers.BackgroundImage = CType(resources.GetObject("btn_sendGStoothers.BackgroundImage"), System.Drawing.Image)
        Me.btn_sendGStoothers.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_sendGStoothers.Location = New System.Drawing.Point(189, 271)
        Me.btn_sendGStoothers.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_sendGStoothers.Name = "btn_sendGStoothers"
        Me.btn_sendGStoothers.Size = New System.Drawing.Size(60, 62)
        Me.btn_sendGStoothers.TabIndex = 161
        Me.ToolTip1.SetToolTip(Me.btn_sendGStoothers, "Sende anderem Reich Gold")
        Me.btn_sendGStoothers.UseVisualStyleBackColor = True
        '
        'm_Grid
        '
        Me.m_Grid.AllowUserToAddRows = False
        Me.m_Grid.AllowUserToDeleteRows = False
        Me.m_Grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.m_Grid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.gc_Monat, Me.gc_Reichsschatz, Me.gc_Einnahmen_land, Me.gc_schenkung_bekommen, Me.gc_schenkung_getaetigt, Me.gc_GS_bei_truppen, Me.gc_kampfeinnahmen_bei_truppe, Me.gc_reichschatz_neu, Me.gc_verruestet, Me.gc_Ruestorte_upgradereparieren, Me.gc_Bauwerk_reparierenerrichten, Me.gc_ruestgueter})
        Me.m_Grid.Location = New System.Drawing.Point(15, 18)
        Me.m_Grid.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.m_Grid.MultiSelect = False
        Me.m_Grid.Name = "m_Grid"
        Me.m_Grid.RowHeadersWidth = 62
        Me.m_Grid.Size = New System.Drawing.Size(1168, 243)
        Me.m_Grid.TabIndex = 162
        '
        'gc_Monat
        '
        Me.gc_Monat.DataPropertyName = "monat"
        Me.gc_Monat.HeaderText = "Monat"
        Me.gc_Monat.MinimumWidth = 8
        Me.gc_Monat.Name = "gc_Monat"
        Me.gc_Monat.ReadOnly = True
        Me.gc_Monat.Width = 50
        '
        'gc_Reichsschatz
        '
        Me.gc_Reichsschatz.DataPropertyName = "Reichschatz"
        Me.gc_Reichsschatz.HeaderText = "Reichsschatz alt"
        Me.gc_Reichsschatz.MinimumWidth = 8
        Me.gc_Reichsschatz.Name = "gc_Reichsschatz"
        Me.gc_Reichsschatz.ReadOnly = True
        Me.gc_Reichsschatz.Width = 80
        '
        'gc_Einnahmen_land
        '
        Me.gc_Einnahmen_land.DataPropertyName = "Einahmen_land"
        Me.gc_Einnahmen_land.HeaderText = "Landeinnahmen"
        Me.gc_Einnahmen_land.MinimumWidth = 8
        Me.gc_Einnahmen_land.Name = "gc_Einnahmen_land"
        Me.gc_Einnahmen_land.ReadOnly = True
        Me.gc_Einnahmen_land.Width = 85
        '
        'gc_schenkung_bekommen
        '
        Me.gc_schenkung_bekommen.DataPropertyName = "schenkung_bekommen"
        Me.gc_schenkung_bekommen.HeaderText = "Schenkung bekommen"
        Me.gc_schenkung_bekommen.MinimumWidth = 8
        Me.gc_schenkung_bekommen.Name = "gc_schenkung_bekommen"
        Me.gc_schenkung_bekommen.ReadOnly = True
        Me.gc_schenkung_bekommen.Width = 80
        '
        'gc_schenkung_getaetigt
        '
        Me.gc_schenkung_getaetigt.DataPropertyName = "Schenkung_getaetigt"
        Me.gc_schenkung_getaetigt.HeaderText = "Schenkung gemacht"
        Me.gc_schenkung_getaetigt.MinimumWidth = 8
        Me.gc_schenkung_getaetigt.Name = "gc_schenkung_getaetigt"
        Me.gc_schenkung_getaetigt.ReadOnly = True
        Me.gc_schenkung_getaetigt.Width = 80
        '
        'gc_GS_bei_truppen
        '
        Me.gc_GS_bei_truppen.DataPropertyName = "GS_bei_truppen"
        Me.gc_GS_bei_truppen.HeaderText = "GS bei Truppen"
        Me.gc_GS_bei_truppen.MinimumWidth = 8
        Me.gc_GS_bei_truppen.Name = "gc_GS_bei_truppen"
        Me.gc_GS_bei_truppen.ReadOnly = True
        Me.gc_GS_bei_truppen.Width = 150
        '
        'gc_kampfeinnahmen_bei_truppe
        '
        Me.gc_kampfeinnahmen_bei_truppe.DataPropertyName = "Kampfeinnahmen_bei_truppen"
        Me.gc_kampfeinnahmen_bei_truppe.HeaderText = "bes. GS bei Truppe"
        Me.gc_kampfeinnahmen_bei_truppe.MinimumWidth = 8
        Me.gc_kampfeinnahmen_bei_truppe.Name = "gc_kampfeinnahmen_bei_truppe"
        Me.gc_kampfeinnahmen_bei_truppe.ReadOnly = True
        Me.gc_kampfeinnahmen_bei_truppe.Width = 150
        '
        'gc_reichschatz_neu
        '
        Me.gc_reichschatz_neu.HeaderText = "Reichsschatz neu"
        Me.gc_reichschatz_neu.MinimumWidth = 8
        Me.gc_reichschatz_neu.Name = "gc_reichschatz_neu"
        Me.gc_reichschatz_neu.ReadOnly = True
        Me.gc_reichschatz_neu.Width = 80
        '
        'gc_verruestet
        '
        Me.gc_verruestet.DataPropertyName = "Verruestet"
        Me.gc_verruestet.HeaderText = "Verrüstet"
        Me.gc_verruestet.MinimumWidth = 8
        Me.gc_verruestet.Name = "gc_verruestet"
        Me.gc_verruestet.ReadOnly = True
        Me.gc_verruestet.Width = 80
        '
        'gc_Ruestorte_upgradereparieren
        '
        Me.gc_Ruestorte_upgradereparieren.DataPropertyName = "Ruestorte_upgradereparieren"
        Me.gc_Ruestorte_upgradereparieren.HeaderText = "Ruestorte upgraden/reparieren"
        Me.gc_Ruestorte_upgradereparieren.MinimumWidth = 8
        Me.gc_Ruestorte_upgradereparieren.Name = "gc_Ruestorte_upgradereparieren"
        Me.gc_Ruestorte_upgradereparieren.ReadOnly = True
        Me.gc_Ruestorte_upgradereparieren.Width = 150
        '
        'gc_Bauwerk_reparierenerrichten
        '
        Me.gc_Bauwerk_reparierenerrichten.DataPropertyName = "Bauwerk_reparierenerrichten"
        Me.gc_Bauwerk_reparierenerrichten.HeaderText = "Bauwerke rep/up/build"
        Me.gc_Bauwerk_reparierenerrichten.MinimumWidth = 8
        Me.gc_Bauwerk_reparierenerrichten.Name = "gc_Bauwerk_reparierenerrichten"
        Me.gc_Bauwerk_reparierenerrichten.ReadOnly = True
        Me.gc_Bauwerk_reparierenerrichten.Width = 150
        '
        'gc_ruestgueter
        '
        Me.gc_ruestgueter.DataPropertyName = "Ruestgueter"
        Me.gc_ruestgueter.HeaderText = "Rüstgüter"
        Me.gc_ruestgueter.MinimumWidth = 8
        Me.gc_ruestgueter.Name = "gc_ruestgueter"
        Me.gc_ruestgueter.ReadOnly = True
        Me.gc_ruestgueter.Width = 80
        '
        'Schatzkammer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.ClientSize = New System.Drawing.Size(1198, 348)
        Me.Controls.Add(Me.m_Grid)
        Me.Controls.Add(Me.btn_sendGStoothers)
        Me.Controls.Add(Me.btn_bilanzaufrufen)
        Me.Controls.Add(Me.btn_close)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Schatzkammer"
        Me.Text = "Schatzkammer"
        Me.TopMost = True
        CType(Me.m_Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btn_close As System.Windows.Forms.Button
    Friend WithEvents btn_bilanzaufrufen As System.Windows.Forms.Button
    Friend WithEvents btn_sendGStoothers As System.Windows.Forms.Button
    Friend WithEvents m_Grid As System.Windows.Forms.DataGridView
    Friend WithEvents gc_Monat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gc_Reichsschatz As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gc_Einnahmen_land As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gc_schenkung_bekommen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gc_schenkung_getaetigt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gc_GS_bei_truppen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gc_kampfeinnahmen_bei_truppe As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gc_reichschatz_neu As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gc_verruestet As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gc_Ruestorte_upgradereparieren As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gc_Bauwerk_reparierenerrichten As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gc_ruestgueter As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
