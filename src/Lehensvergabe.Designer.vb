<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Lehensvergabe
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Lehensvergabe))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btn_action = New System.Windows.Forms.Button()
        Me.btn_close = New System.Windows.Forms.Button()
        Me.m_grid = New System.Windows.Forms.DataGridView()
        Me.GC_ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GC_GF = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GC_KF = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GC_Ruestort = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GC_Ruestortname = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GC_Charname = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GC_Charrang = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GC_X = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GC_Y = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label1 = New System.Windows.Forms.Label()
        CType(Me.m_grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn_action
        '
        Me.btn_action.BackgroundImage = CType(resources.GetObject("btn_action.BackgroundImage"), System.Drawing.Image)
        Me.btn_action.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_action.Location = New System.Drawing.Point(8, 595)
        Me.btn_action.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_action.Name = "btn_action"
        Me.btn_action.Size = New System.Drawing.Size(60, 62)
        Me.btn_action.TabIndex = 159
        Me.ToolTip1.SetToolTip(Me.btn_action, "Lehensvergabe festlegen")
        Me.btn_action.UseVisualStyleBackColor = True
        '
        'btn_close
        '
        Me.btn_close.BackgroundImage = CType(resources.GetObject("btn_close.BackgroundImage"), System.Drawing.Image)
        Me.btn_close.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_close.Location = New System.Drawing.Point(736, 595)
        Me.btn_close.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_close.Name = "btn_close"
        Me.btn_close.Size = New System.Drawing.Size(60, 62)
        Me.btn_close.TabIndex = 158
        Me.ToolTip1.SetToolTip(Me.btn_close, "beenden")
        Me.btn_close.UseVisualStyleBackColor = True
        '
        'm_grid
        '
        Me.m_grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.m_grid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.GC_ID, Me.GC_GF, Me.GC_KF, Me.GC_Ruestort, Me.GC_Ruestortname, Me.GC_Charname, Me.GC_Charrang, Me.GC_X, Me.GC_Y})
        Me.m_grid.Location = New System.Drawing.Point(8, 18)
        Me.m_grid.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.m_grid.Name = "m_grid"
        Me.m_grid.RowHeadersWidth = 62
        Me.m_grid.Size = New System.Drawing.Size(789, 568)
        Me.m_grid.TabIndex = 160
        '
        'GC_ID
        '
        Me.GC_ID.DataPropertyName = "ID"
        Me.GC_ID.HeaderText = "ID"
        Me.GC_ID.MinimumWidth = 8
        Me.GC_ID.Name = "GC_ID"
        Me.GC_ID.ReadOnly = True
        Me.GC_ID.Visible = False
        Me.GC_ID.Width = 150
        '
        'GC_GF
        '
        Me.GC_GF.DataPropertyName = "GF"
        Me.GC_GF.HeaderText = "GF"
        Me.GC_GF.MinimumWidth = 8
        Me.GC_GF.Name = "GC_GF"
        Me.GC_GF.ReadOnly = True
        Me.GC_GF.Width = 40
        '
        'GC_KF
        '
        Me.GC_KF.DataPropertyName = "KF"
        Me.GC_KF.HeaderText = "KF"
        Me.GC_KF.MinimumWidth = 8
        Me.GC_KF.Name = "GC_KF"
        Me.GC_KF.ReadOnly = True
        Me.GC_KF.Width = 35
        '
        'GC_Ruestort
        '
        Me.GC_Ruestort.DataPropertyName = "Ruestort"
        Me.GC_Ruestort.HeaderText = "Rüstort"
        Me.GC_Ruestort.MinimumWidth = 8
        Me.GC_Ruestort.Name = "GC_Ruestort"
        Me.GC_Ruestort.ReadOnly = True
        Me.GC_Ruestort.Width = 75
        '
        'GC_Ruestortname
        '
        Me.GC_Ruestortname.DataPropertyName = "Ruestortname"
        Me.GC_Ruestortname.HeaderText = "Ruestortname"
        Me.GC_Ruestortname.MinimumWidth = 8
        Me.GC_Ruestortname.Name = "GC_Ruestortname"
        Me.GC_Ruestortname.ReadOnly = True
        Me.GC_Ruestortname.Width = 150
        '
        'GC_Charname
        '
        Me.GC_Charname.DataPropertyName = "Charname"
        Me.GC_Charname.HeaderText = "Charname"
        Me.GC_Charname.MinimumWidth = 8
        Me.GC_Charname.Name = "GC_Charname"
        Me.GC_Charname.Width = 125
        '
        'GC_Charrang
        '
        Me.GC_Charrang.DataPropertyName = "Charrang"
        Me.GC_Charrang.HeaderText = "CharRank"
        Me.GC_Charrang.MinimumWidth = 8
        Me.GC_Charrang.Name = "GC_Charrang"
        Me.GC_Charrang.Width = 75
        '
        'GC_X
        '
        Me.GC_X.DataPropertyName = "X"
        Me.GC_X.HeaderText = "X"
        Me.GC_X.MinimumWidth = 8
        Me.GC_X.Name = "GC_X"
        Me.GC_X.Visible = False
        Me.GC_X.Width = 150
        '
        'GC_Y
        '
        Me.GC_Y.DataPropertyName = "Y"
        Me.GC_Y.HeaderText = "Y"
        Me.GC_Y.MinimumWidth = 8
        Me.GC_Y.Name = "GC_Y"
        Me.GC_Y.Visible = False
        Me.GC_Y.Width = 150
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.DarkRed
        Me.Label1.Location = New System.Drawing.Point(130, 611)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(516, 42)
        Me.Label1.TabIndex = 161
        Me.Label1.Text = "Bitte noch nicht Nutzen ! Lehensvergabe ist noch nicht vollständig eingebaut und d" & _
            "ie Daten hier werden nochmal später überschrieben."
        '
        'Lehensvergabe
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.ClientSize = New System.Drawing.Size(801, 666)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.m_grid)
        Me.Controls.Add(Me.btn_action)
        Me.Controls.Add(Me.btn_close)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Lehensvergabe"
        Me.Text = "Lehensvergabe"
        CType(Me.m_grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btn_action As System.Windows.Forms.Button
    Friend WithEvents btn_close As System.Windows.Forms.Button
    Friend WithEvents m_grid As System.Windows.Forms.DataGridView
    Friend WithEvents GC_ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GC_GF As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GC_KF As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GC_Ruestort As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GC_Ruestortname As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GC_Charname As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GC_Charrang As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GC_X As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GC_Y As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
