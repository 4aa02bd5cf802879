<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Personal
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Personal))
        Me.m_grid = New System.Windows.Forms.DataGridView
        Me.GC_ID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GC_Vorname = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GC_Nachname = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GC_Pos = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GC_Anschrift = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GC_Tel = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GC_Email = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btn_action = New System.Windows.Forms.Button
        Me.btn_close = New System.Windows.Forms.Button
        CType(Me.m_grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'm_grid
        '
        Me.m_grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.m_grid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.GC_ID, Me.GC_Vorname, Me.GC_Nachname, Me.GC_Pos, Me.GC_Anschrift, Me.GC_Tel, Me.GC_Email})
        Me.m_grid.Location = New System.Drawing.Point(20, 20)
        Me.m_grid.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.m_grid.Name = "m_grid"
        Me.m_grid.RowHeadersWidth = 62
        Me.m_grid.Size = New System.Drawing.Size(916, 337)
        Me.m_grid.TabIndex = 0
        '
        'GC_ID
        '
        Me.GC_ID.HeaderText = "ID"
        Me.GC_ID.MinimumWidth = 8
        Me.GC_ID.Name = "GC_ID"
        Me.GC_ID.Visible = False
        Me.GC_ID.Width = 150
        '
        'GC_Vorname
        '
        Me.GC_Vorname.DataPropertyName = "Vorname"
        Me.GC_Vorname.HeaderText = "Vorname"
        Me.GC_Vorname.MinimumWidth = 8
        Me.GC_Vorname.Name = "GC_Vorname"
        Me.GC_Vorname.Width = 75
        '
        'GC_Nachname
        '
        Me.GC_Nachname.DataPropertyName = "Nachname"
        Me.GC_Nachname.HeaderText = "Nachname"
        Me.GC_Nachname.MinimumWidth = 8
        Me.GC_Nachname.Name = "GC_Nachname"
        Me.GC_Nachname.Width = 75
        '
        'GC_Pos
        '
        Me.GC_Pos.DataPropertyName = "Pos"
        Me.GC_Pos.HeaderText = "Rank"
        Me.GC_Pos.MinimumWidth = 8
        Me.GC_Pos.Name = "GC_Pos"
        Me.GC_Pos.Width = 40
        '
        'GC_Anschrift
        '
        Me.GC_Anschrift.DataPropertyName = "Anschrift"
        Me.GC_Anschrift.HeaderText = "Anschrift"
        Me.GC_Anschrift.MinimumWidth = 8
        Me.GC_Anschrift.Name = "GC_Anschrift"
        Me.GC_Anschrift.Width = 150
        '
        'GC_Tel
        '
        Me.GC_Tel.DataPropertyName = "Tel"
        Me.GC_Tel.HeaderText = "Telefon"
        Me.GC_Tel.MinimumWidth = 8
        Me.GC_Tel.Name = "GC_Tel"
        Me.GC_Tel.Width = 150
        '
        'GC_Email
        '
        Me.GC_Email.DataPropertyName = "Email"
        Me.GC_Email.HeaderText = "Email"
        Me.GC_Email.MinimumWidth = 8
        Me.GC_Email.Name = "GC_Email"
        Me.GC_Email.Width = 150
        '
        'btn_action
        '
        Me.btn_action.BackgroundImage = CType(resources.GetObject("btn_action.BackgroundImage"), System.Drawing.Image)
        Me.btn_action.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_action.Location = New System.Drawing.Point(20, 366)
        Me.btn_action.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_action.Name = "btn_action"
        Me.btn_action.Size = New System.Drawing.Size(60, 62)
        Me.btn_action.TabIndex = 161
        Me.btn_action.UseVisualStyleBackColor = True
        '
        'btn_close
        '
        Me.btn_close.BackgroundImage = CType(resources.GetObject("btn_close.BackgroundImage"), System.Drawing.Image)
        Me.btn_close.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_close.Location = New System.Drawing.Point(876, 366)
        Me.btn_close.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_close.Name = "btn_close"
        Me.btn_close.Size = New System.Drawing.Size(60, 62)
        Me.btn_close.TabIndex = 160
        Me.btn_close.UseVisualStyleBackColor = True
        '
        'Personal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.ClientSize = New System.Drawing.Size(963, 446)
        Me.ControlBox = False
        Me.Controls.Add(Me.btn_action)
        Me.Controls.Add(Me.btn_close)
        Me.Controls.Add(Me.m_grid)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Personal"
        Me.Text = "Personal"
        Me.TopMost = True
        CType(Me.m_grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents m_grid As System.Windows.Forms.DataGridView
    Friend WithEvents GC_ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GC_Vorname As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GC_Nachname As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GC_Pos As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GC_Anschrift As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GC_Tel As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GC_Email As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btn_action As System.Windows.Forms.Button
    Friend WithEvents btn_close As System.Windows.Forms.Button
End Class
