<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Diplomatie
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Diplomatie))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btn_close = New System.Windows.Forms.Button()
        Me.btn_action = New System.Windows.Forms.Button()
        Me.m_grid = New System.Windows.Forms.DataGridView()
        Me.m_GC_Nummer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.m_GC_Referenzreich = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.m_GC_Reich = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.m_GC_Wegerecht = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.m_GC_Wegerecht_von = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.m_GC_DBName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.m_GC_Kuestenrecht = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.m_GC_Kuestenrecht_von = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.m_GC_Flottenkey = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.m_cb_reichauswahl = New System.Windows.Forms.ComboBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.m_gridmydiplomacy = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewCheckBoxColumn1 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn2 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewCheckBoxColumn3 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn4 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.m_grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.m_gridmydiplomacy, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn_close
        '
        Me.btn_close.BackgroundImage = CType(resources.GetObject("btn_close.BackgroundImage"), System.Drawing.Image)
        Me.btn_close.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_close.Location = New System.Drawing.Point(1040, 612)
        Me.btn_close.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_close.Name = "btn_close"
        Me.btn_close.Size = New System.Drawing.Size(60, 62)
        Me.btn_close.TabIndex = 156
        Me.ToolTip1.SetToolTip(Me.btn_close, "beenden")
        Me.btn_close.UseVisualStyleBackColor = True
        '
        'btn_action
        '
        Me.btn_action.BackgroundImage = CType(resources.GetObject("btn_action.BackgroundImage"), System.Drawing.Image)
        Me.btn_action.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_action.Location = New System.Drawing.Point(20, 612)
        Me.btn_action.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_action.Name = "btn_action"
        Me.btn_action.Size = New System.Drawing.Size(60, 62)
        Me.btn_action.TabIndex = 157
        Me.ToolTip1.SetToolTip(Me.btn_action, "Diplomatie festlegen")
        Me.btn_action.UseVisualStyleBackColor = True
        '
        'm_grid
        '
        Me.m_grid.AllowUserToAddRows = False
        Me.m_grid.AllowUserToDeleteRows = False
        Me.m_grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.m_grid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.m_GC_Nummer, Me.m_GC_Referenzreich, Me.m_GC_Reich, Me.m_GC_Wegerecht, Me.m_GC_Wegerecht_von, Me.m_GC_DBName, Me.m_GC_Kuestenrecht, Me.m_GC_Kuestenrecht_von, Me.m_GC_Flottenkey})
        Me.m_grid.Location = New System.Drawing.Point(9, 57)
        Me.m_grid.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.m_grid.Name = "m_grid"
        Me.m_grid.ReadOnly = True
        Me.m_grid.RowHeadersWidth = 62
        Me.m_grid.Size = New System.Drawing.Size(1050, 492)
        Me.m_grid.TabIndex = 158
        '
        'm_GC_Nummer
        '
        Me.m_GC_Nummer.DataPropertyName = "Nummer"
        Me.m_GC_Nummer.HeaderText = "Nr.:"
        Me.m_GC_Nummer.MinimumWidth = 8
        Me.m_GC_Nummer.Name = "m_GC_Nummer"
        Me.m_GC_Nummer.ReadOnly = True
        Me.m_GC_Nummer.Width = 30
        '
        'm_GC_Referenzreich
        '
        Me.m_GC_Referenzreich.DataPropertyName = "Referenzreich"
        Me.m_GC_Referenzreich.HeaderText = "Referenzreich"
        Me.m_GC_Referenzreich.MinimumWidth = 8
        Me.m_GC_Referenzreich.Name = "m_GC_Referenzreich"
        Me.m_GC_Referenzreich.ReadOnly = True
        Me.m_GC_Referenzreich.Width = 150
        '
        'm_GC_Reich
        '
        Me.m_GC_Reich.DataPropertyName = "Reich"
        Me.m_GC_Reich.HeaderText = "Reich"
        Me.m_GC_Reich.MinimumWidth = 8
        Me.m_GC_Reich.Name = "m_GC_Reich"
        Me.m_GC_Reich.ReadOnly = True
        Me.m_GC_Reich.Width = 150
        '
        'm_GC_Wegerecht
        '
        Me.m_GC_Wegerecht.DataPropertyName = "Wegerecht"
        Me.m_GC_Wegerecht.HeaderText = "Wegerecht vergeben"
        Me.m_GC_Wegerecht.MinimumWidth = 8
        Me.m_GC_Wegerecht.Name = "m_GC_Wegerecht"
        Me.m_GC_Wegerecht.ReadOnly = True
        Me.m_GC_Wegerecht.Width = 125
        '
        'm_GC_Wegerecht_von
        '
        Me.m_GC_Wegerecht_von.DataPropertyName = "Wegerecht_von"
        Me.m_GC_Wegerecht_von.HeaderText = "Wegerecht erhalten"
        Me.m_GC_Wegerecht_von.MinimumWidth = 8
        Me.m_GC_Wegerecht_von.Name = "m_GC_Wegerecht_von"
        Me.m_GC_Wegerecht_von.ReadOnly = True
        Me.m_GC_Wegerecht_von.Width = 125
        '
        'm_GC_DBName
        '
        Me.m_GC_DBName.DataPropertyName = "DBName"
        Me.m_GC_DBName.HeaderText = "NoUse"
        Me.m_GC_DBName.MinimumWidth = 8
        Me.m_GC_DBName.Name = "m_GC_DBName"
        Me.m_GC_DBName.ReadOnly = True
        Me.m_GC_DBName.Visible = False
        Me.m_GC_DBName.Width = 150
        '
        'm_GC_Kuestenrecht
        '
        Me.m_GC_Kuestenrecht.DataPropertyName = "Kuestenrecht"
        Me.m_GC_Kuestenrecht.HeaderText = "Kuestenrecht vergeben"
        Me.m_GC_Kuestenrecht.MinimumWidth = 8
        Me.m_GC_Kuestenrecht.Name = "m_GC_Kuestenrecht"
        Me.m_GC_Kuestenrecht.ReadOnly = True
        Me.m_GC_Kuestenrecht.Width = 125
        '
        'm_GC_Kuestenrecht_von
        '
        Me.m_GC_Kuestenrecht_von.DataPropertyName = "Kuestenrecht_von"
        Me.m_GC_Kuestenrecht_von.HeaderText = "Kuestenrecht erhalten"
        Me.m_GC_Kuestenrecht_von.MinimumWidth = 8
        Me.m_GC_Kuestenrecht_von.Name = "m_GC_Kuestenrecht_von"
        Me.m_GC_Kuestenrecht_von.ReadOnly = True
        Me.m_GC_Kuestenrecht_von.Width = 125
        '
        'm_GC_Flottenkey
        '
        Me.m_GC_Flottenkey.DataPropertyName = "Flottenkey"
        Me.m_GC_Flottenkey.HeaderText = "Flottenkey"
        Me.m_GC_Flottenkey.MinimumWidth = 8
        Me.m_GC_Flottenkey.Name = "m_GC_Flottenkey"
        Me.m_GC_Flottenkey.ReadOnly = True
        Me.m_GC_Flottenkey.Width = 150
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(20, 11)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1080, 598)
        Me.TabControl1.TabIndex = 159
        '
        'TabPage1
        '
        Me.TabPage1.AutoScroll = True
        Me.TabPage1.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.m_cb_reichauswahl)
        Me.TabPage1.Controls.Add(Me.m_grid)
        Me.TabPage1.Location = New System.Drawing.Point(4, 29)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage1.Size = New System.Drawing.Size(1072, 565)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Weltordnung"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(200, 14)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(114, 20)
        Me.Label1.TabIndex = 160
        Me.Label1.Text = "Auswahl Reich"
        '
        'm_cb_reichauswahl
        '
        Me.m_cb_reichauswahl.FormattingEnabled = True
        Me.m_cb_reichauswahl.Location = New System.Drawing.Point(12, 10)
        Me.m_cb_reichauswahl.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.m_cb_reichauswahl.Name = "m_cb_reichauswahl"
        Me.m_cb_reichauswahl.Size = New System.Drawing.Size(180, 28)
        Me.m_cb_reichauswahl.TabIndex = 159
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.TabPage2.Controls.Add(Me.m_gridmydiplomacy)
        Me.TabPage2.Location = New System.Drawing.Point(4, 29)
        Me.TabPage2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage2.Size = New System.Drawing.Size(1072, 565)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Meine Verträge"
        '
        'm_gridmydiplomacy
        '
        Me.m_gridmydiplomacy.AllowUserToAddRows = False
        Me.m_gridmydiplomacy.AllowUserToDeleteRows = False
        Me.m_gridmydiplomacy.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.m_gridmydiplomacy.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewCheckBoxColumn1, Me.DataGridViewCheckBoxColumn2, Me.DataGridViewTextBoxColumn4, Me.DataGridViewCheckBoxColumn3, Me.DataGridViewCheckBoxColumn4, Me.DataGridViewTextBoxColumn5})
        Me.m_gridmydiplomacy.Location = New System.Drawing.Point(9, 9)
        Me.m_gridmydiplomacy.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.m_gridmydiplomacy.Name = "m_gridmydiplomacy"
        Me.m_gridmydiplomacy.RowHeadersWidth = 62
        Me.m_gridmydiplomacy.Size = New System.Drawing.Size(1050, 546)
        Me.m_gridmydiplomacy.TabIndex = 159
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Nummer"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Nr.:"
        Me.DataGridViewTextBoxColumn1.MinimumWidth = 8
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 30
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Referenzreich"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Referenzreich"
        Me.DataGridViewTextBoxColumn2.MinimumWidth = 8
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 150
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Reich"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Reich"
        Me.DataGridViewTextBoxColumn3.MinimumWidth = 8
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 150
        '
        'DataGridViewCheckBoxColumn1
        '
        Me.DataGridViewCheckBoxColumn1.DataPropertyName = "Wegerecht"
        Me.DataGridViewCheckBoxColumn1.HeaderText = "Wegerecht vergeben"
        Me.DataGridViewCheckBoxColumn1.MinimumWidth = 8
        Me.DataGridViewCheckBoxColumn1.Name = "DataGridViewCheckBoxColumn1"
        Me.DataGridViewCheckBoxColumn1.Width = 125
        '
        'DataGridViewCheckBoxColumn2
        '
        Me.DataGridViewCheckBoxColumn2.DataPropertyName = "Wegerecht_von"
        Me.DataGridViewCheckBoxColumn2.HeaderText = "Wegerecht erhalten"
        Me.DataGridViewCheckBoxColumn2.MinimumWidth = 8
        Me.DataGridViewCheckBoxColumn2.Name = "DataGridViewCheckBoxColumn2"
        Me.DataGridViewCheckBoxColumn2.Width = 125
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "DBName"
        Me.DataGridViewTextBoxColumn4.HeaderText = "NoUse"
        Me.DataGridViewTextBoxColumn4.MinimumWidth = 8
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Visible = False
        Me.DataGridViewTextBoxColumn4.Width = 150
        '
        'DataGridViewCheckBoxColumn3
        '
        Me.DataGridViewCheckBoxColumn3.DataPropertyName = "Kuestenrecht"
        Me.DataGridViewCheckBoxColumn3.HeaderText = "Kuestenrecht vergeben"
        Me.DataGridViewCheckBoxColumn3.MinimumWidth = 8
        Me.DataGridViewCheckBoxColumn3.Name = "DataGridViewCheckBoxColumn3"
        Me.DataGridViewCheckBoxColumn3.Width = 125
        '
        'DataGridViewCheckBoxColumn4
        '
        Me.DataGridViewCheckBoxColumn4.DataPropertyName = "Kuestenrecht_von"
        Me.DataGridViewCheckBoxColumn4.HeaderText = "Kuestenrecht erhalten"
        Me.DataGridViewCheckBoxColumn4.MinimumWidth = 8
        Me.DataGridViewCheckBoxColumn4.Name = "DataGridViewCheckBoxColumn4"
        Me.DataGridViewCheckBoxColumn4.Width = 125
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Flottenkey"
        Me.DataGridViewTextBoxColumn5.HeaderText = "Flottenkey"
        Me.DataGridViewTextBoxColumn5.MinimumWidth = 8
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 150
        '
        'Diplomatie
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.ClientSize = New System.Drawing.Size(1118, 683)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.btn_action)
        Me.Controls.Add(Me.btn_close)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Diplomatie"
        Me.Text = "Diplomatie"
        CType(Me.m_grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        CType(Me.m_gridmydiplomacy, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btn_close As System.Windows.Forms.Button
    Friend WithEvents m_grid As System.Windows.Forms.DataGridView
    Friend WithEvents btn_action As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents m_GC_Nummer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_GC_Referenzreich As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_GC_Reich As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_GC_Wegerecht As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents m_GC_Wegerecht_von As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents m_GC_DBName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_GC_Kuestenrecht As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents m_GC_Kuestenrecht_von As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents m_GC_Flottenkey As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_gridmydiplomacy As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn1 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn2 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn3 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn4 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents m_cb_reichauswahl As System.Windows.Forms.ComboBox
End Class
