<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AI_BS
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AI_BS))
        Me.m_grid = New System.Windows.Forms.DataGridView()
        Me.nummer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btn_action = New System.Windows.Forms.Button()
        Me.btn_close = New System.Windows.Forms.Button()
        CType(Me.m_grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'm_grid
        '
        Me.m_grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.m_grid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.nummer})
        Me.m_grid.Location = New System.Drawing.Point(8, 8)
        Me.m_grid.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.m_grid.Name = "m_grid"
        Me.m_grid.RowHeadersWidth = 62
        Me.m_grid.Size = New System.Drawing.Size(218, 335)
        Me.m_grid.TabIndex = 2
        '
        'nummer
        '
        Me.nummer.DataPropertyName = "nummer"
        Me.nummer.HeaderText = "Nummer"
        Me.nummer.MinimumWidth = 8
        Me.nummer.Name = "nummer"
        Me.nummer.Width = 150
        '
        'btn_action
        '
        Me.btn_action.BackgroundImage = CType(resources.GetObject("btn_action.BackgroundImage"), System.Drawing.Image)
        Me.btn_action.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_action.Location = New System.Drawing.Point(234, 282)
        Me.btn_action.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_action.Name = "btn_action"
        Me.btn_action.Size = New System.Drawing.Size(60, 62)
        Me.btn_action.TabIndex = 161
        Me.ToolTip1.SetToolTip(Me.btn_action, "Einheiten aus Liste als BS in Zug übernehmen")
        Me.btn_action.UseVisualStyleBackColor = True
        '
        'btn_close
        '
        Me.btn_close.BackgroundImage = CType(resources.GetObject("btn_close.BackgroundImage"), System.Drawing.Image)
        Me.btn_close.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_close.Location = New System.Drawing.Point(304, 282)
        Me.btn_close.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_close.Name = "btn_close"
        Me.btn_close.Size = New System.Drawing.Size(60, 62)
        Me.btn_close.TabIndex = 160
        Me.ToolTip1.SetToolTip(Me.btn_close, "beenden")
        Me.btn_close.UseVisualStyleBackColor = True
        '
        'AI_BS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.ClientSize = New System.Drawing.Size(370, 357)
        Me.ControlBox = False
        Me.Controls.Add(Me.btn_action)
        Me.Controls.Add(Me.btn_close)
        Me.Controls.Add(Me.m_grid)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AI_BS"
        Me.Text = "AI Einheit X Bleibt stehen verwalten"
        Me.TopMost = True
        CType(Me.m_grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents m_grid As System.Windows.Forms.DataGridView
    Friend WithEvents nummer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btn_action As System.Windows.Forms.Button
    Friend WithEvents btn_close As System.Windows.Forms.Button
End Class
