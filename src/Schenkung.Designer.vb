<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Schenkung
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Schenkung))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btn_sendGStoothers = New System.Windows.Forms.Button
        Me.btn_close = New System.Windows.Forms.Button
        Me.Reichsschatz = New System.Windows.Forms.TextBox
        Me.summe = New System.Windows.Forms.TextBox
        Me.cbo_reich = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.m_dg = New System.Windows.Forms.DataGridView
        Me.m_Schenkung_von = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.m_schenkung_von_gs = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.m_schenkung_an = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GS_AN = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Monat = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ID = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.m_dg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn_sendGStoothers
        '
        Me.btn_sendGStoothers.BackgroundImage = CType(resources.GetObject("btn_sendGStoothers.BackgroundImage"), System.Drawing.Image)
        Me.btn_sendGStoothers.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_sendGStoothers.Location = New System.Drawing.Point(26, 386)
        Me.btn_sendGStoothers.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_sendGStoothers.Name = "btn_sendGStoothers"
        Me.btn_sendGStoothers.Size = New System.Drawing.Size(60, 62)
        Me.btn_sendGStoothers.TabIndex = 162
        Me.ToolTip1.SetToolTip(Me.btn_sendGStoothers, "Schenkung tätigen")
        Me.btn_sendGStoothers.UseVisualStyleBackColor = True
        '
        'btn_close
        '
        Me.btn_close.BackgroundImage = CType(resources.GetObject("btn_close.BackgroundImage"), System.Drawing.Image)
        Me.btn_close.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_close.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_close.Location = New System.Drawing.Point(861, 386)
        Me.btn_close.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_close.Name = "btn_close"
        Me.btn_close.Size = New System.Drawing.Size(60, 62)
        Me.btn_close.TabIndex = 163
        Me.ToolTip1.SetToolTip(Me.btn_close, "close")
        Me.btn_close.UseVisualStyleBackColor = True
        '
        'Reichsschatz
        '
        Me.Reichsschatz.AcceptsReturn = True
        Me.Reichsschatz.BackColor = System.Drawing.SystemColors.Control
        Me.Reichsschatz.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Reichsschatz.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Reichsschatz.Location = New System.Drawing.Point(130, 12)
        Me.Reichsschatz.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Reichsschatz.MaxLength = 0
        Me.Reichsschatz.Name = "Reichsschatz"
        Me.Reichsschatz.ReadOnly = True
        Me.Reichsschatz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Reichsschatz.Size = New System.Drawing.Size(205, 26)
        Me.Reichsschatz.TabIndex = 5
        Me.Reichsschatz.Text = "0"
        '
        'summe
        '
        Me.summe.AcceptsReturn = True
        Me.summe.BackColor = System.Drawing.SystemColors.Window
        Me.summe.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.summe.ForeColor = System.Drawing.SystemColors.WindowText
        Me.summe.Location = New System.Drawing.Point(141, 322)
        Me.summe.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.summe.MaxLength = 0
        Me.summe.Name = "summe"
        Me.summe.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.summe.Size = New System.Drawing.Size(202, 26)
        Me.summe.TabIndex = 1
        Me.summe.Text = "0"
        '
        'cbo_reich
        '
        Me.cbo_reich.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_reich.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbo_reich.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbo_reich.Location = New System.Drawing.Point(141, 288)
        Me.cbo_reich.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbo_reich.Name = "cbo_reich"
        Me.cbo_reich.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbo_reich.Size = New System.Drawing.Size(202, 28)
        Me.cbo_reich.TabIndex = 0
        Me.cbo_reich.Text = "Combo1"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(21, 248)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(232, 32)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Neue Schenkung tätigen:"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(24, 15)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(120, 35)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Reichschatz:"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(22, 328)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(123, 37)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Goldbetrag:"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(24, 292)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(105, 34)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Empfänger:"
        '
        'm_dg
        '
        Me.m_dg.AllowUserToAddRows = False
        Me.m_dg.AllowUserToDeleteRows = False
        Me.m_dg.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.m_dg.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.m_Schenkung_von, Me.m_schenkung_von_gs, Me.m_schenkung_an, Me.GS_AN, Me.Monat, Me.ID})
        Me.m_dg.Location = New System.Drawing.Point(26, 74)
        Me.m_dg.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.m_dg.Name = "m_dg"
        Me.m_dg.ReadOnly = True
        Me.m_dg.RowHeadersWidth = 62
        Me.m_dg.Size = New System.Drawing.Size(896, 158)
        Me.m_dg.TabIndex = 13
        '
        'm_Schenkung_von
        '
        Me.m_Schenkung_von.DataPropertyName = "schenkung_bekommenID"
        Me.m_Schenkung_von.HeaderText = "Schenkung von:"
        Me.m_Schenkung_von.MinimumWidth = 8
        Me.m_Schenkung_von.Name = "m_Schenkung_von"
        Me.m_Schenkung_von.ReadOnly = True
        Me.m_Schenkung_von.Width = 125
        '
        'm_schenkung_von_gs
        '
        Me.m_schenkung_von_gs.DataPropertyName = "Schenkung_bekommen"
        Me.m_schenkung_von_gs.HeaderText = "GS"
        Me.m_schenkung_von_gs.MinimumWidth = 8
        Me.m_schenkung_von_gs.Name = "m_schenkung_von_gs"
        Me.m_schenkung_von_gs.ReadOnly = True
        Me.m_schenkung_von_gs.Width = 150
        '
        'm_schenkung_an
        '
        Me.m_schenkung_an.DataPropertyName = "Schenkung_anID"
        Me.m_schenkung_an.HeaderText = "Schenkung An:"
        Me.m_schenkung_an.MinimumWidth = 8
        Me.m_schenkung_an.Name = "m_schenkung_an"
        Me.m_schenkung_an.ReadOnly = True
        Me.m_schenkung_an.Width = 125
        '
        'GS_AN
        '
        Me.GS_AN.DataPropertyName = "Schenkung_an"
        Me.GS_AN.HeaderText = "GS:"
        Me.GS_AN.MinimumWidth = 8
        Me.GS_AN.Name = "GS_AN"
        Me.GS_AN.ReadOnly = True
        Me.GS_AN.Width = 150
        '
        'Monat
        '
        Me.Monat.DataPropertyName = "monat"
        Me.Monat.HeaderText = "Monat"
        Me.Monat.MinimumWidth = 8
        Me.Monat.Name = "Monat"
        Me.Monat.ReadOnly = True
        Me.Monat.Width = 150
        '
        'ID
        '
        Me.ID.DataPropertyName = "id"
        Me.ID.HeaderText = "ID"
        Me.ID.MinimumWidth = 8
        Me.ID.Name = "ID"
        Me.ID.ReadOnly = True
        Me.ID.Visible = False
        Me.ID.Width = 150
        '
        'Schenkung
        '
        Me.AcceptButton = Me.btn_sendGStoothers
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.CancelButton = Me.btn_close
        Me.ClientSize = New System.Drawing.Size(946, 463)
        Me.Controls.Add(Me.btn_close)
        Me.Controls.Add(Me.btn_sendGStoothers)
        Me.Controls.Add(Me.m_dg)
        Me.Controls.Add(Me.Reichsschatz)
        Me.Controls.Add(Me.summe)
        Me.Controls.Add(Me.cbo_reich)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Location = New System.Drawing.Point(4, 30)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Schenkung"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = "Schenkung an:"
        Me.TopMost = True
        CType(Me.m_dg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Reichsschatz As System.Windows.Forms.TextBox
    Friend WithEvents summe As System.Windows.Forms.TextBox
    Friend WithEvents cbo_reich As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents m_dg As System.Windows.Forms.DataGridView
    Friend WithEvents m_Schenkung_von As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_schenkung_von_gs As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_schenkung_an As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GS_AN As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Monat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btn_sendGStoothers As System.Windows.Forms.Button
    Friend WithEvents btn_close As System.Windows.Forms.Button
End Class
