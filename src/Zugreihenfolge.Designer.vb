<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Zugreihenfolge
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Zugreihenfolge))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btn_close = New System.Windows.Forms.Button()
        Me.m_grid = New System.Windows.Forms.DataGridView()
        Me.Monat = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Reihenfolge = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Reich = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Auftauchpunkt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.m_grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn_close
        '
        Me.btn_close.BackgroundImage = CType(resources.GetObject("btn_close.BackgroundImage"), System.Drawing.Image)
        Me.btn_close.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_close.Location = New System.Drawing.Point(430, 417)
        Me.btn_close.Name = "btn_close"
        Me.btn_close.Size = New System.Drawing.Size(40, 41)
        Me.btn_close.TabIndex = 179
        Me.ToolTip1.SetToolTip(Me.btn_close, "beenden")
        Me.btn_close.UseVisualStyleBackColor = True
        '
        'm_grid
        '
        Me.m_grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.m_grid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Monat, Me.Reihenfolge, Me.Reich, Me.Auftauchpunkt, Me.ID})
        Me.m_grid.Location = New System.Drawing.Point(12, 21)
        Me.m_grid.Name = "m_grid"
        Me.m_grid.ReadOnly = True
        Me.m_grid.RowHeadersVisible = False
        Me.m_grid.RowHeadersWidth = 62
        Me.m_grid.Size = New System.Drawing.Size(400, 437)
        Me.m_grid.TabIndex = 180
        '
        'Monat
        '
        Me.Monat.DataPropertyName = "Monat"
        Me.Monat.HeaderText = "Monat"
        Me.Monat.MinimumWidth = 8
        Me.Monat.Name = "Monat"
        Me.Monat.ReadOnly = True
        Me.Monat.Width = 50
        '
        'Reihenfolge
        '
        Me.Reihenfolge.DataPropertyName = "Reihenfolge"
        Me.Reihenfolge.HeaderText = "Reihenfolge"
        Me.Reihenfolge.MinimumWidth = 8
        Me.Reihenfolge.Name = "Reihenfolge"
        Me.Reihenfolge.ReadOnly = True
        Me.Reihenfolge.Width = 75
        '
        'Reich
        '
        Me.Reich.DataPropertyName = "Reich"
        Me.Reich.HeaderText = "Reich"
        Me.Reich.MinimumWidth = 8
        Me.Reich.Name = "Reich"
        Me.Reich.ReadOnly = True
        Me.Reich.Width = 75
        '
        'Auftauchpunkt
        '
        Me.Auftauchpunkt.DataPropertyName = "Auftauchpunkt_A"
        Me.Auftauchpunkt.HeaderText = "Auftauchpunkt"
        Me.Auftauchpunkt.MinimumWidth = 8
        Me.Auftauchpunkt.Name = "Auftauchpunkt"
        Me.Auftauchpunkt.ReadOnly = True
        Me.Auftauchpunkt.Width = 75
        '
        'ID
        '
        Me.ID.DataPropertyName = "id"
        Me.ID.HeaderText = "ID"
        Me.ID.MinimumWidth = 8
        Me.ID.Name = "ID"
        Me.ID.ReadOnly = True
        Me.ID.Width = 25
        '
        'Zugreihenfolge
        '
        Me.AcceptButton = Me.btn_close
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.ClientSize = New System.Drawing.Size(504, 505)
        Me.Controls.Add(Me.m_grid)
        Me.Controls.Add(Me.btn_close)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Zugreihenfolge"
        Me.Text = "Zugreihenfolge"
        Me.TopMost = True
        CType(Me.m_grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btn_close As System.Windows.Forms.Button
    Friend WithEvents m_grid As System.Windows.Forms.DataGridView
    Friend WithEvents Monat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Reihenfolge As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Reich As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Auftauchpunkt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ID As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
