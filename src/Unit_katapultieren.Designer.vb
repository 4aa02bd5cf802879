<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Unit_katapultieren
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
    Me.components = New System.ComponentModel.Container
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Unit_katapultieren))
    Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
    Me.btn_action = New System.Windows.Forms.Button
    Me.btn_close = New System.Windows.Forms.Button
    Me.ziel6 = New System.Windows.Forms.ComboBox
    Me.ziel5 = New System.Windows.Forms.ComboBox
    Me.ziel4 = New System.Windows.Forms.ComboBox
    Me.ziel3 = New System.Windows.Forms.ComboBox
    Me.ziel2 = New System.Windows.Forms.ComboBox
    Me.ziel1 = New System.Windows.Forms.ComboBox
    Me.kata_anz6 = New System.Windows.Forms.TextBox
    Me.kata_anz5 = New System.Windows.Forms.TextBox
    Me.kata_anz4 = New System.Windows.Forms.TextBox
    Me.kata_anz3 = New System.Windows.Forms.TextBox
    Me.kata_anz2 = New System.Windows.Forms.TextBox
    Me.Kataart6 = New System.Windows.Forms.ComboBox
    Me.Kataart5 = New System.Windows.Forms.ComboBox
    Me.Kataart4 = New System.Windows.Forms.ComboBox
    Me.Kataart3 = New System.Windows.Forms.ComboBox
    Me.Kataart2 = New System.Windows.Forms.ComboBox
    Me.Kataart1 = New System.Windows.Forms.ComboBox
    Me.kata_anz1 = New System.Windows.Forms.TextBox
    Me.sk_ges = New System.Windows.Forms.TextBox
    Me.LK_ges = New System.Windows.Forms.TextBox
    Me.Label3 = New System.Windows.Forms.Label
    Me.Label1 = New System.Windows.Forms.Label
    Me._l1_1 = New System.Windows.Forms.Label
    Me._l1_0 = New System.Windows.Forms.Label
    Me.SuspendLayout()
    '
    'btn_action
    '
    Me.btn_action.BackgroundImage = CType(resources.GetObject("btn_action.BackgroundImage"), System.Drawing.Image)
    Me.btn_action.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
    Me.btn_action.Location = New System.Drawing.Point(22, 297)
    Me.btn_action.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
    Me.btn_action.Name = "btn_action"
    Me.btn_action.Size = New System.Drawing.Size(60, 62)
    Me.btn_action.TabIndex = 160
    Me.ToolTip1.SetToolTip(Me.btn_action, "Hey Hoo ein Steinchen fliegt weit")
    Me.btn_action.UseVisualStyleBackColor = True
    '
    'btn_close
    '
    Me.btn_close.BackgroundImage = CType(resources.GetObject("btn_close.BackgroundImage"), System.Drawing.Image)
    Me.btn_close.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
    Me.btn_close.Location = New System.Drawing.Point(423, 297)
    Me.btn_close.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
    Me.btn_close.Name = "btn_close"
    Me.btn_close.Size = New System.Drawing.Size(60, 62)
    Me.btn_close.TabIndex = 159
    Me.ToolTip1.SetToolTip(Me.btn_close, "close")
    Me.btn_close.UseVisualStyleBackColor = True
    '
    'ziel6
    '
    Me.ziel6.BackColor = System.Drawing.SystemColors.Window
    Me.ziel6.Cursor = System.Windows.Forms.Cursors.Default
    Me.ziel6.ForeColor = System.Drawing.SystemColors.WindowText
    Me.ziel6.Location = New System.Drawing.Point(320, 243)
    Me.ziel6.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
    Me.ziel6.Name = "ziel6"
    Me.ziel6.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.ziel6.Size = New System.Drawing.Size(162, 28)
    Me.ziel6.TabIndex = 190
    '
    'ziel5
    '
    Me.ziel5.BackColor = System.Drawing.SystemColors.Window
    Me.ziel5.Cursor = System.Windows.Forms.Cursors.Default
    Me.ziel5.ForeColor = System.Drawing.SystemColors.WindowText
    Me.ziel5.Location = New System.Drawing.Point(320, 211)
    Me.ziel5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
    Me.ziel5.Name = "ziel5"
    Me.ziel5.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.ziel5.Size = New System.Drawing.Size(162, 28)
    Me.ziel5.TabIndex = 188
    '
    'ziel4
    '
    Me.ziel4.BackColor = System.Drawing.SystemColors.Window
    Me.ziel4.Cursor = System.Windows.Forms.Cursors.Default
    Me.ziel4.ForeColor = System.Drawing.SystemColors.WindowText
    Me.ziel4.Location = New System.Drawing.Point(320, 178)
    Me.ziel4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
    Me.ziel4.Name = "ziel4"
    Me.ziel4.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.ziel4.Size = New System.Drawing.Size(162, 28)
    Me.ziel4.TabIndex = 186
    '
    'ziel3
    '
    Me.ziel3.BackColor = System.Drawing.SystemColors.Window
    Me.ziel3.Cursor = System.Windows.Forms.Cursors.Default
    Me.ziel3.ForeColor = System.Drawing.SystemColors.WindowText
    Me.ziel3.Location = New System.Drawing.Point(320, 146)
    Me.ziel3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
    Me.ziel3.Name = "ziel3"
    Me.ziel3.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.ziel3.Size = New System.Drawing.Size(162, 28)
    Me.ziel3.TabIndex = 184
    '
    'ziel2
    '
    Me.ziel2.BackColor = System.Drawing.SystemColors.Window
    Me.ziel2.Cursor = System.Windows.Forms.Cursors.Default
    Me.ziel2.ForeColor = System.Drawing.SystemColors.WindowText
    Me.ziel2.Location = New System.Drawing.Point(320, 114)
    Me.ziel2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
    Me.ziel2.Name = "ziel2"
    Me.ziel2.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.ziel2.Size = New System.Drawing.Size(162, 28)
    Me.ziel2.TabIndex = 182
    '
    'ziel1
    '
    Me.ziel1.BackColor = System.Drawing.SystemColors.Window
    Me.ziel1.Cursor = System.Windows.Forms.Cursors.Default
    Me.ziel1.ForeColor = System.Drawing.SystemColors.WindowText
    Me.ziel1.Location = New System.Drawing.Point(320, 82)
    Me.ziel1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
    Me.ziel1.Name = "ziel1"
    Me.ziel1.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.ziel1.Size = New System.Drawing.Size(162, 28)
    Me.ziel1.TabIndex = 179
    '
    'kata_anz6
    '
    Me.kata_anz6.AcceptsReturn = True
    Me.kata_anz6.BackColor = System.Drawing.SystemColors.Window
    Me.kata_anz6.Cursor = System.Windows.Forms.Cursors.IBeam
    Me.kata_anz6.ForeColor = System.Drawing.SystemColors.WindowText
    Me.kata_anz6.Location = New System.Drawing.Point(124, 243)
    Me.kata_anz6.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
    Me.kata_anz6.MaxLength = 0
    Me.kata_anz6.Name = "kata_anz6"
    Me.kata_anz6.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.kata_anz6.Size = New System.Drawing.Size(32, 26)
    Me.kata_anz6.TabIndex = 178
    Me.kata_anz6.Text = "0"
    '
    'kata_anz5
    '
    Me.kata_anz5.AcceptsReturn = True
    Me.kata_anz5.BackColor = System.Drawing.SystemColors.Window
    Me.kata_anz5.Cursor = System.Windows.Forms.Cursors.IBeam
    Me.kata_anz5.ForeColor = System.Drawing.SystemColors.WindowText
    Me.kata_anz5.Location = New System.Drawing.Point(124, 211)
    Me.kata_anz5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
    Me.kata_anz5.MaxLength = 0
    Me.kata_anz5.Name = "kata_anz5"
    Me.kata_anz5.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.kata_anz5.Size = New System.Drawing.Size(32, 26)
    Me.kata_anz5.TabIndex = 177
    Me.kata_anz5.Text = "0"
    '
    'kata_anz4
    '
    Me.kata_anz4.AcceptsReturn = True
    Me.kata_anz4.BackColor = System.Drawing.SystemColors.Window
    Me.kata_anz4.Cursor = System.Windows.Forms.Cursors.IBeam
    Me.kata_anz4.ForeColor = System.Drawing.SystemColors.WindowText
    Me.kata_anz4.Location = New System.Drawing.Point(124, 178)
    Me.kata_anz4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
    Me.kata_anz4.MaxLength = 0
    Me.kata_anz4.Name = "kata_anz4"
    Me.kata_anz4.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.kata_anz4.Size = New System.Drawing.Size(32, 26)
    Me.kata_anz4.TabIndex = 176
    Me.kata_anz4.Text = "0"
    '
    'kata_anz3
    '
    Me.kata_anz3.AcceptsReturn = True
    Me.kata_anz3.BackColor = System.Drawing.SystemColors.Window
    Me.kata_anz3.Cursor = System.Windows.Forms.Cursors.IBeam
    Me.kata_anz3.ForeColor = System.Drawing.SystemColors.WindowText
    Me.kata_anz3.Location = New System.Drawing.Point(124, 146)
    Me.kata_anz3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
    Me.kata_anz3.MaxLength = 0
    Me.kata_anz3.Name = "kata_anz3"
    Me.kata_anz3.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.kata_anz3.Size = New System.Drawing.Size(32, 26)
    Me.kata_anz3.TabIndex = 175
    Me.kata_anz3.Text = "0"
    '
    'kata_anz2
    '
    Me.kata_anz2.AcceptsReturn = True
    Me.kata_anz2.BackColor = System.Drawing.SystemColors.Window
    Me.kata_anz2.Cursor = System.Windows.Forms.Cursors.IBeam
    Me.kata_anz2.ForeColor = System.Drawing.SystemColors.WindowText
    Me.kata_anz2.Location = New System.Drawing.Point(124, 114)
    Me.kata_anz2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
    Me.kata_anz2.MaxLength = 0
    Me.kata_anz2.Name = "kata_anz2"
    Me.kata_anz2.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.kata_anz2.Size = New System.Drawing.Size(32, 26)
    Me.kata_anz2.TabIndex = 174
    Me.kata_anz2.Text = "0"
    '
    'Kataart6
    '
    Me.Kataart6.BackColor = System.Drawing.SystemColors.Window
    Me.Kataart6.Cursor = System.Windows.Forms.Cursors.Default
    Me.Kataart6.ForeColor = System.Drawing.SystemColors.WindowText
    Me.Kataart6.Items.AddRange(New Object() {"LK", "SK"})
    Me.Kataart6.Location = New System.Drawing.Point(166, 243)
    Me.Kataart6.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
    Me.Kataart6.Name = "Kataart6"
    Me.Kataart6.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.Kataart6.Size = New System.Drawing.Size(109, 28)
    Me.Kataart6.TabIndex = 172
    '
    'Kataart5
    '
    Me.Kataart5.BackColor = System.Drawing.SystemColors.Window
    Me.Kataart5.Cursor = System.Windows.Forms.Cursors.Default
    Me.Kataart5.ForeColor = System.Drawing.SystemColors.WindowText
    Me.Kataart5.Items.AddRange(New Object() {"LK", "SK"})
    Me.Kataart5.Location = New System.Drawing.Point(166, 211)
    Me.Kataart5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
    Me.Kataart5.Name = "Kataart5"
    Me.Kataart5.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.Kataart5.Size = New System.Drawing.Size(109, 28)
    Me.Kataart5.TabIndex = 171
    '
    'Kataart4
    '
    Me.Kataart4.BackColor = System.Drawing.SystemColors.Window
    Me.Kataart4.Cursor = System.Windows.Forms.Cursors.Default
    Me.Kataart4.ForeColor = System.Drawing.SystemColors.WindowText
    Me.Kataart4.Items.AddRange(New Object() {"LK", "SK"})
    Me.Kataart4.Location = New System.Drawing.Point(166, 178)
    Me.Kataart4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
    Me.Kataart4.Name = "Kataart4"
    Me.Kataart4.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.Kataart4.Size = New System.Drawing.Size(109, 28)
    Me.Kataart4.TabIndex = 170
    '
    'Kataart3
    '
    Me.Kataart3.BackColor = System.Drawing.SystemColors.Window
    Me.Kataart3.Cursor = System.Windows.Forms.Cursors.Default
    Me.Kataart3.ForeColor = System.Drawing.SystemColors.WindowText
    Me.Kataart3.Items.AddRange(New Object() {"LK", "SK"})
    Me.Kataart3.Location = New System.Drawing.Point(166, 146)
    Me.Kataart3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
    Me.Kataart3.Name = "Kataart3"
    Me.Kataart3.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.Kataart3.Size = New System.Drawing.Size(109, 28)
    Me.Kataart3.TabIndex = 169
    '
    'Kataart2
    '
    Me.Kataart2.BackColor = System.Drawing.SystemColors.Window
    Me.Kataart2.Cursor = System.Windows.Forms.Cursors.Default
    Me.Kataart2.ForeColor = System.Drawing.SystemColors.WindowText
    Me.Kataart2.Items.AddRange(New Object() {"LK", "SK"})
    Me.Kataart2.Location = New System.Drawing.Point(166, 114)
    Me.Kataart2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
    Me.Kataart2.Name = "Kataart2"
    Me.Kataart2.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.Kataart2.Size = New System.Drawing.Size(109, 28)
    Me.Kataart2.TabIndex = 168
    '
    'Kataart1
    '
    Me.Kataart1.BackColor = System.Drawing.SystemColors.Window
    Me.Kataart1.Cursor = System.Windows.Forms.Cursors.Default
    Me.Kataart1.ForeColor = System.Drawing.SystemColors.WindowText
    Me.Kataart1.Items.AddRange(New Object() {"LK", "SK"})
    Me.Kataart1.Location = New System.Drawing.Point(166, 82)
    Me.Kataart1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
    Me.Kataart1.Name = "Kataart1"
    Me.Kataart1.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.Kataart1.Size = New System.Drawing.Size(109, 28)
    Me.Kataart1.TabIndex = 167
    '
    'kata_anz1
    '
    Me.kata_anz1.AcceptsReturn = True
    Me.kata_anz1.BackColor = System.Drawing.SystemColors.Window
    Me.kata_anz1.Cursor = System.Windows.Forms.Cursors.IBeam
    Me.kata_anz1.ForeColor = System.Drawing.SystemColors.WindowText
    Me.kata_anz1.Location = New System.Drawing.Point(124, 82)
    Me.kata_anz1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
    Me.kata_anz1.MaxLength = 0
    Me.kata_anz1.Name = "kata_anz1"
    Me.kata_anz1.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.kata_anz1.Size = New System.Drawing.Size(32, 26)
    Me.kata_anz1.TabIndex = 166
    Me.kata_anz1.Text = "0"
    '
    'sk_ges
    '
    Me.sk_ges.AcceptsReturn = True
    Me.sk_ges.BackColor = System.Drawing.SystemColors.Control
    Me.sk_ges.Cursor = System.Windows.Forms.Cursors.IBeam
    Me.sk_ges.ForeColor = System.Drawing.SystemColors.WindowText
    Me.sk_ges.Location = New System.Drawing.Point(164, 38)
    Me.sk_ges.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
    Me.sk_ges.MaxLength = 0
    Me.sk_ges.Name = "sk_ges"
    Me.sk_ges.ReadOnly = True
    Me.sk_ges.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.sk_ges.Size = New System.Drawing.Size(72, 26)
    Me.sk_ges.TabIndex = 164
    Me.sk_ges.Text = "0"
    '
    'LK_ges
    '
    Me.LK_ges.AcceptsReturn = True
    Me.LK_ges.BackColor = System.Drawing.SystemColors.Control
    Me.LK_ges.Cursor = System.Windows.Forms.Cursors.IBeam
    Me.LK_ges.ForeColor = System.Drawing.SystemColors.WindowText
    Me.LK_ges.Location = New System.Drawing.Point(164, 9)
    Me.LK_ges.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
    Me.LK_ges.MaxLength = 0
    Me.LK_ges.Name = "LK_ges"
    Me.LK_ges.ReadOnly = True
    Me.LK_ges.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.LK_ges.Size = New System.Drawing.Size(72, 26)
    Me.LK_ges.TabIndex = 163
    Me.LK_ges.Text = "0"
    '
    'Label3
    '
    Me.Label3.BackColor = System.Drawing.SystemColors.ButtonShadow
    Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
    Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label3.Location = New System.Drawing.Point(285, 83)
    Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
    Me.Label3.Name = "Label3"
    Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.Label3.Size = New System.Drawing.Size(48, 25)
    Me.Label3.TabIndex = 173
    Me.Label3.Text = "auf:"
    '
    'Label1
    '
    Me.Label1.BackColor = System.Drawing.SystemColors.ButtonShadow
    Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
    Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label1.Location = New System.Drawing.Point(9, 86)
    Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
    Me.Label1.Name = "Label1"
    Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.Label1.Size = New System.Drawing.Size(105, 31)
    Me.Label1.TabIndex = 165
    Me.Label1.Text = "Schiesse mit:"
    '
    '_l1_1
    '
    Me._l1_1.BackColor = System.Drawing.SystemColors.ButtonShadow
    Me._l1_1.Cursor = System.Windows.Forms.Cursors.Default
    Me._l1_1.ForeColor = System.Drawing.SystemColors.ControlText
    Me._l1_1.Location = New System.Drawing.Point(18, 45)
    Me._l1_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
    Me._l1_1.Name = "_l1_1"
    Me._l1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._l1_1.Size = New System.Drawing.Size(144, 22)
    Me._l1_1.TabIndex = 162
    Me._l1_1.Text = "gesamt SKP/SKS:"
    '
    '_l1_0
    '
    Me._l1_0.BackColor = System.Drawing.SystemColors.ButtonShadow
    Me._l1_0.Cursor = System.Windows.Forms.Cursors.Default
    Me._l1_0.ForeColor = System.Drawing.SystemColors.ControlText
    Me._l1_0.Location = New System.Drawing.Point(18, 14)
    Me._l1_0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
    Me._l1_0.Name = "_l1_0"
    Me._l1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._l1_0.Size = New System.Drawing.Size(150, 22)
    Me._l1_0.TabIndex = 161
    Me._l1_0.Text = "gesamt LKP/LKS:"
    '
    'Unit_katapultieren
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
    Me.AutoScroll = True
    Me.AutoSize = True
    Me.BackColor = System.Drawing.SystemColors.ButtonShadow
    Me.ClientSize = New System.Drawing.Size(519, 385)
    Me.ControlBox = False
    Me.Controls.Add(Me.ziel6)
    Me.Controls.Add(Me.ziel5)
    Me.Controls.Add(Me.ziel4)
    Me.Controls.Add(Me.ziel3)
    Me.Controls.Add(Me.ziel2)
    Me.Controls.Add(Me.ziel1)
    Me.Controls.Add(Me.kata_anz6)
    Me.Controls.Add(Me.kata_anz5)
    Me.Controls.Add(Me.kata_anz4)
    Me.Controls.Add(Me.kata_anz3)
    Me.Controls.Add(Me.kata_anz2)
    Me.Controls.Add(Me.Kataart6)
    Me.Controls.Add(Me.Kataart5)
    Me.Controls.Add(Me.Kataart4)
    Me.Controls.Add(Me.Kataart3)
    Me.Controls.Add(Me.Kataart2)
    Me.Controls.Add(Me.Kataart1)
    Me.Controls.Add(Me.kata_anz1)
    Me.Controls.Add(Me.sk_ges)
    Me.Controls.Add(Me.LK_ges)
    Me.Controls.Add(Me.Label3)
    Me.Controls.Add(Me.Label1)
    Me.Controls.Add(Me._l1_1)
    Me.Controls.Add(Me._l1_0)
    Me.Controls.Add(Me.btn_action)
    Me.Controls.Add(Me.btn_close)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "Unit_katapultieren"
    Me.Text = "Zugbefehl: Katapultieren"
    Me.TopMost = True
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
  Friend WithEvents btn_action As System.Windows.Forms.Button
  Friend WithEvents btn_close As System.Windows.Forms.Button
  Friend WithEvents ziel6 As System.Windows.Forms.ComboBox
  Friend WithEvents ziel5 As System.Windows.Forms.ComboBox
  Friend WithEvents ziel4 As System.Windows.Forms.ComboBox
  Friend WithEvents ziel3 As System.Windows.Forms.ComboBox
  Friend WithEvents ziel2 As System.Windows.Forms.ComboBox
  Friend WithEvents ziel1 As System.Windows.Forms.ComboBox
  Friend WithEvents kata_anz6 As System.Windows.Forms.TextBox
  Friend WithEvents kata_anz5 As System.Windows.Forms.TextBox
  Friend WithEvents kata_anz4 As System.Windows.Forms.TextBox
  Friend WithEvents kata_anz3 As System.Windows.Forms.TextBox
  Friend WithEvents kata_anz2 As System.Windows.Forms.TextBox
  Friend WithEvents Kataart6 As System.Windows.Forms.ComboBox
  Friend WithEvents Kataart5 As System.Windows.Forms.ComboBox
  Friend WithEvents Kataart4 As System.Windows.Forms.ComboBox
  Friend WithEvents Kataart3 As System.Windows.Forms.ComboBox
  Friend WithEvents Kataart2 As System.Windows.Forms.ComboBox
  Friend WithEvents Kataart1 As System.Windows.Forms.ComboBox
  Friend WithEvents kata_anz1 As System.Windows.Forms.TextBox
  Friend WithEvents sk_ges As System.Windows.Forms.TextBox
  Friend WithEvents LK_ges As System.Windows.Forms.TextBox
  Friend WithEvents Label3 As System.Windows.Forms.Label
  Friend WithEvents Label1 As System.Windows.Forms.Label
  Friend WithEvents _l1_1 As System.Windows.Forms.Label
  Friend WithEvents _l1_0 As System.Windows.Forms.Label
End Class
