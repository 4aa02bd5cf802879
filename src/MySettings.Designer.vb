<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MySettings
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MySettings))
        Me.btn_close = New System.Windows.Forms.Button
        Me.m_grid = New System.Windows.Forms.DataGridView
        Me.gc_formname = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GC_loc_x = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GC_loc_y = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GC_opacity = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GC_Height = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GC_width = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btn_action = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.m_grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn_close
        '
        Me.btn_close.BackgroundImage = CType(resources.GetObject("btn_close.BackgroundImage"), System.Drawing.Image)
        Me.btn_close.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_close.Location = New System.Drawing.Point(924, 205)
        Me.btn_close.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_close.Name = "btn_close"
        Me.btn_close.Size = New System.Drawing.Size(60, 62)
        Me.btn_close.TabIndex = 157
        Me.btn_close.UseVisualStyleBackColor = True
        '
        'm_grid
        '
        Me.m_grid.AllowUserToAddRows = False
        Me.m_grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.m_grid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.gc_formname, Me.GC_loc_x, Me.GC_loc_y, Me.GC_opacity, Me.GC_Height, Me.GC_width})
        Me.m_grid.Location = New System.Drawing.Point(20, 20)
        Me.m_grid.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.m_grid.Name = "m_grid"
        Me.m_grid.RowHeadersWidth = 62
        Me.m_grid.Size = New System.Drawing.Size(964, 175)
        Me.m_grid.TabIndex = 158
        '
        'gc_formname
        '
        Me.gc_formname.DataPropertyName = "formname"
        Me.gc_formname.HeaderText = "Name"
        Me.gc_formname.MinimumWidth = 8
        Me.gc_formname.Name = "gc_formname"
        Me.gc_formname.Width = 150
        '
        'GC_loc_x
        '
        Me.GC_loc_x.DataPropertyName = "loc_x"
        Me.GC_loc_x.HeaderText = "Loc_X"
        Me.GC_loc_x.MinimumWidth = 8
        Me.GC_loc_x.Name = "GC_loc_x"
        Me.GC_loc_x.Width = 150
        '
        'GC_loc_y
        '
        Me.GC_loc_y.DataPropertyName = "loc_y"
        Me.GC_loc_y.HeaderText = "Loc_Y"
        Me.GC_loc_y.MinimumWidth = 8
        Me.GC_loc_y.Name = "GC_loc_y"
        Me.GC_loc_y.Width = 150
        '
        'GC_opacity
        '
        Me.GC_opacity.DataPropertyName = "Opacity"
        Me.GC_opacity.HeaderText = "Opacity"
        Me.GC_opacity.MinimumWidth = 8
        Me.GC_opacity.Name = "GC_opacity"
        Me.GC_opacity.Width = 150
        '
        'GC_Height
        '
        Me.GC_Height.DataPropertyName = "Height"
        Me.GC_Height.HeaderText = "Height"
        Me.GC_Height.MinimumWidth = 8
        Me.GC_Height.Name = "GC_Height"
        Me.GC_Height.Width = 150
        '
        'GC_width
        '
        Me.GC_width.DataPropertyName = "width"
        Me.GC_width.HeaderText = "Width"
        Me.GC_width.MinimumWidth = 8
        Me.GC_width.Name = "GC_width"
        Me.GC_width.Width = 150
        '
        'btn_action
        '
        Me.btn_action.BackgroundImage = CType(resources.GetObject("btn_action.BackgroundImage"), System.Drawing.Image)
        Me.btn_action.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_action.Location = New System.Drawing.Point(20, 205)
        Me.btn_action.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_action.Name = "btn_action"
        Me.btn_action.Size = New System.Drawing.Size(60, 62)
        Me.btn_action.TabIndex = 159
        Me.ToolTip1.SetToolTip(Me.btn_action, "Aktuelle Settings in Liste schreiben")
        Me.btn_action.UseVisualStyleBackColor = True
        '
        'MySettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.ClientSize = New System.Drawing.Size(1002, 282)
        Me.ControlBox = False
        Me.Controls.Add(Me.btn_action)
        Me.Controls.Add(Me.m_grid)
        Me.Controls.Add(Me.btn_close)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MySettings"
        Me.ShowInTaskbar = False
        Me.Text = "MySettings"
        Me.TopMost = True
        CType(Me.m_grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btn_close As System.Windows.Forms.Button
    Friend WithEvents m_grid As System.Windows.Forms.DataGridView
    Friend WithEvents btn_action As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents gc_formname As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GC_loc_x As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GC_loc_y As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GC_opacity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GC_Height As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GC_width As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
