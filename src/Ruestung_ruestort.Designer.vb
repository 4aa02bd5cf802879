<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class Ruestung_ruestort
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> _
	Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
Me.components = New System.ComponentModel.Container()
	Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Ruestung_ruestort))
	Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
	Me.btn_close = New System.Windows.Forms.Button()
	Me._rues_12 = New System.Windows.Forms.ComboBox()
	Me._rues_11 = New System.Windows.Forms.ComboBox()
	Me._rues_10 = New System.Windows.Forms.ComboBox()
	Me._rues_9 = New System.Windows.Forms.ComboBox()
	Me._rues_8 = New System.Windows.Forms.ComboBox()
	Me._rues_7 = New System.Windows.Forms.ComboBox()
	Me._rues_6 = New System.Windows.Forms.ComboBox()
	Me._rues_4 = New System.Windows.Forms.ComboBox()
	Me._rues_3 = New System.Windows.Forms.ComboBox()
	Me._rues_2 = New System.Windows.Forms.ComboBox()
	Me._rues_1 = New System.Windows.Forms.ComboBox()
	Me._rues_0 = New System.Windows.Forms.ComboBox()
	Me._rues_5 = New System.Windows.Forms.ComboBox()
	Me._Label2_12 = New System.Windows.Forms.Label()
	Me._Label2_11 = New System.Windows.Forms.Label()
	Me._Label2_10 = New System.Windows.Forms.Label()
	Me._Label2_9 = New System.Windows.Forms.Label()
	Me._Label2_8 = New System.Windows.Forms.Label()
	Me._Label2_7 = New System.Windows.Forms.Label()
	Me._Label2_6 = New System.Windows.Forms.Label()
	Me._Label2_5 = New System.Windows.Forms.Label()
	Me._Label2_4 = New System.Windows.Forms.Label()
	Me._Label2_3 = New System.Windows.Forms.Label()
	Me._Label2_2 = New System.Windows.Forms.Label()
	Me._Label2_1 = New System.Windows.Forms.Label()
	Me._Label2_0 = New System.Windows.Forms.Label()
	Me.Label1 = New System.Windows.Forms.Label()
	Me.SuspendLayout()
	Me.btn_close.BackgroundImage = CType(resources.GetObject("btn_close.BackgroundImage"), System.Drawing.Image)
	Me.btn_close.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
	Me.btn_close.Location = New System.Drawing.Point(921, 369)
	Me.btn_close.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
	Me.btn_close.Name = "btn_close"
	Me.btn_close.Size = New System.Drawing.Size(60, 62)
	Me.btn_close.TabIndex = 157
	Me.ToolTip1.SetToolTip(Me.btn_close, "beenden")
	Me.btn_close.UseVisualStyleBackColor = True
	Me._rues_12.BackColor = System.Drawing.SystemColors.Window
	Me._rues_12.Cursor = System.Windows.Forms.Cursors.Default
	Me._rues_12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
	Me._rues_12.ForeColor = System.Drawing.SystemColors.WindowText
	Me._rues_12.Location = New System.Drawing.Point(944, 82)
	Me._rues_12.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
	Me._rues_12.Name = "_rues_12"
	Me._rues_12.RightToLeft = System.Windows.Forms.RightToLeft.No
	Me._rues_12.Size = New System.Drawing.Size(37, 276)
	Me._rues_12.TabIndex = 13
	Me._rues_12.Text = "NR"
	Me._rues_11.BackColor = System.Drawing.SystemColors.Window
	Me._rues_11.Cursor = System.Windows.Forms.Cursors.Default
	Me._rues_11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
	Me._rues_11.ForeColor = System.Drawing.SystemColors.WindowText
	Me._rues_11.Location = New System.Drawing.Point(885, 82)
	Me._rues_11.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
	Me._rues_11.Name = "_rues_11"
	Me._rues_11.RightToLeft = System.Windows.Forms.RightToLeft.No
	Me._rues_11.Size = New System.Drawing.Size(55, 276)
	Me._rues_11.TabIndex = 12
	Me._rues_11.Text = "ZB"
	Me._rues_10.BackColor = System.Drawing.SystemColors.Window
	Me._rues_10.Cursor = System.Windows.Forms.Cursors.Default
	Me._rues_10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
	Me._rues_10.ForeColor = System.Drawing.SystemColors.WindowText
	Me._rues_10.Location = New System.Drawing.Point(828, 82)
	Me._rues_10.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
	Me._rues_10.Name = "_rues_10"
	Me._rues_10.RightToLeft = System.Windows.Forms.RightToLeft.No
	Me._rues_10.Size = New System.Drawing.Size(54, 276)
	Me._rues_10.TabIndex = 11
	Me._rues_10.Text = "ZA"
	Me._rues_9.BackColor = System.Drawing.SystemColors.Window
	Me._rues_9.Cursor = System.Windows.Forms.Cursors.Default
	Me._rues_9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
	Me._rues_9.ForeColor = System.Drawing.SystemColors.WindowText
	Me._rues_9.Location = New System.Drawing.Point(753, 82)
	Me._rues_9.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
	Me._rues_9.Name = "_rues_9"
	Me._rues_9.RightToLeft = System.Windows.Forms.RightToLeft.No
	Me._rues_9.Size = New System.Drawing.Size(72, 276)
	Me._rues_9.TabIndex = 10
	Me._rues_9.Text = "SKS"
	Me._rues_8.BackColor = System.Drawing.SystemColors.Window
	Me._rues_8.Cursor = System.Windows.Forms.Cursors.Default
	Me._rues_8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
	Me._rues_8.ForeColor = System.Drawing.SystemColors.WindowText
	Me._rues_8.Location = New System.Drawing.Point(678, 82)
	Me._rues_8.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
	Me._rues_8.Name = "_rues_8"
	Me._rues_8.RightToLeft = System.Windows.Forms.RightToLeft.No
	Me._rues_8.Size = New System.Drawing.Size(72, 276)
	Me._rues_8.TabIndex = 9
	Me._rues_8.Text = "LKS"
	Me._rues_7.BackColor = System.Drawing.SystemColors.Window
	Me._rues_7.Cursor = System.Windows.Forms.Cursors.Default
	Me._rues_7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
	Me._rues_7.ForeColor = System.Drawing.SystemColors.WindowText
	Me._rues_7.Location = New System.Drawing.Point(603, 82)
	Me._rues_7.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
	Me._rues_7.Name = "_rues_7"
	Me._rues_7.RightToLeft = System.Windows.Forms.RightToLeft.No
	Me._rues_7.Size = New System.Drawing.Size(72, 276)
	Me._rues_7.TabIndex = 8
	Me._rues_7.Text = "SKP"
	Me._rues_6.BackColor = System.Drawing.SystemColors.Window
	Me._rues_6.Cursor = System.Windows.Forms.Cursors.Default
	Me._rues_6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
	Me._rues_6.ForeColor = System.Drawing.SystemColors.WindowText
	Me._rues_6.Location = New System.Drawing.Point(528, 82)
	Me._rues_6.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
	Me._rues_6.Name = "_rues_6"
	Me._rues_6.RightToLeft = System.Windows.Forms.RightToLeft.No
	Me._rues_6.Size = New System.Drawing.Size(72, 276)
	Me._rues_6.TabIndex = 7
	Me._rues_6.Text = "LKP"
	Me._rues_4.BackColor = System.Drawing.SystemColors.Window
	Me._rues_4.Cursor = System.Windows.Forms.Cursors.Default
	Me._rues_4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
	Me._rues_4.ForeColor = System.Drawing.SystemColors.WindowText
	Me._rues_4.Location = New System.Drawing.Point(333, 82)
	Me._rues_4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
	Me._rues_4.Name = "_rues_4"
	Me._rues_4.RightToLeft = System.Windows.Forms.RightToLeft.No
	Me._rues_4.Size = New System.Drawing.Size(90, 276)
	Me._rues_4.TabIndex = 5
	Me._rues_4.Text = "Pferde"
	Me._rues_3.BackColor = System.Drawing.SystemColors.Window
	Me._rues_3.Cursor = System.Windows.Forms.Cursors.Default
	Me._rues_3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
	Me._rues_3.ForeColor = System.Drawing.SystemColors.WindowText
	Me._rues_3.Location = New System.Drawing.Point(244, 82)
	Me._rues_3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
	Me._rues_3.Name = "_rues_3"
	Me._rues_3.RightToLeft = System.Windows.Forms.RightToLeft.No
	Me._rues_3.Size = New System.Drawing.Size(85, 276)
	Me._rues_3.TabIndex = 4
	Me._rues_3.Text = "Reiter"
	Me._rues_2.BackColor = System.Drawing.SystemColors.Window
	Me._rues_2.Cursor = System.Windows.Forms.Cursors.Default
	Me._rues_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
	Me._rues_2.ForeColor = System.Drawing.SystemColors.WindowText
	Me._rues_2.Location = New System.Drawing.Point(164, 82)
	Me._rues_2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
	Me._rues_2.Name = "_rues_2"
	Me._rues_2.RightToLeft = System.Windows.Forms.RightToLeft.No
	Me._rues_2.Size = New System.Drawing.Size(79, 276)
	Me._rues_2.TabIndex = 3
	Me._rues_2.Text = "Krieger"
	Me._rues_1.BackColor = System.Drawing.SystemColors.Window
	Me._rues_1.Cursor = System.Windows.Forms.Cursors.Default
	Me._rues_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
	Me._rues_1.ForeColor = System.Drawing.SystemColors.WindowText
	Me._rues_1.Location = New System.Drawing.Point(117, 82)
	Me._rues_1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
	Me._rues_1.Name = "_rues_1"
	Me._rues_1.RightToLeft = System.Windows.Forms.RightToLeft.No
	Me._rues_1.Size = New System.Drawing.Size(43, 276)
	Me._rues_1.TabIndex = 2
	Me._rues_1.Text = "HF"
	Me._rues_0.BackColor = System.Drawing.SystemColors.Window
	Me._rues_0.Cursor = System.Windows.Forms.Cursors.Default
	Me._rues_0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
	Me._rues_0.ForeColor = System.Drawing.SystemColors.WindowText
	Me._rues_0.Location = New System.Drawing.Point(21, 82)
	Me._rues_0.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
	Me._rues_0.Name = "_rues_0"
	Me._rues_0.RightToLeft = System.Windows.Forms.RightToLeft.No
	Me._rues_0.Size = New System.Drawing.Size(92, 276)
	Me._rues_0.TabIndex = 1
	Me._rues_0.Text = "Nummer"
	Me._rues_5.BackColor = System.Drawing.SystemColors.Window
	Me._rues_5.Cursor = System.Windows.Forms.Cursors.Default
	Me._rues_5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
	Me._rues_5.ForeColor = System.Drawing.SystemColors.WindowText
	Me._rues_5.Location = New System.Drawing.Point(426, 82)
	Me._rues_5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
	Me._rues_5.Name = "_rues_5"
	Me._rues_5.RightToLeft = System.Windows.Forms.RightToLeft.No
	Me._rues_5.Size = New System.Drawing.Size(100, 276)
	Me._rues_5.TabIndex = 6
	Me._rues_5.Text = "Schiffe"
	Me._Label2_12.BackColor = System.Drawing.SystemColors.ButtonShadow
	Me._Label2_12.Cursor = System.Windows.Forms.Cursors.Default
	Me._Label2_12.ForeColor = System.Drawing.SystemColors.ControlText
	Me._Label2_12.Location = New System.Drawing.Point(944, 52)
	Me._Label2_12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
	Me._Label2_12.Name = "_Label2_12"
	Me._Label2_12.RightToLeft = System.Windows.Forms.RightToLeft.No
	Me._Label2_12.Size = New System.Drawing.Size(38, 25)
	Me._Label2_12.TabIndex = 26
	Me._Label2_12.Text = "NR"
	Me._Label2_11.BackColor = System.Drawing.SystemColors.ButtonShadow
	Me._Label2_11.Cursor = System.Windows.Forms.Cursors.Default
	Me._Label2_11.ForeColor = System.Drawing.SystemColors.ControlText
	Me._Label2_11.Location = New System.Drawing.Point(890, 52)
	Me._Label2_11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
	Me._Label2_11.Name = "_Label2_11"
	Me._Label2_11.RightToLeft = System.Windows.Forms.RightToLeft.No
	Me._Label2_11.Size = New System.Drawing.Size(46, 25)
	Me._Label2_11.TabIndex = 25
	Me._Label2_11.Text = "ZB"
	Me._Label2_10.BackColor = System.Drawing.SystemColors.ButtonShadow
	Me._Label2_10.Cursor = System.Windows.Forms.Cursors.Default
	Me._Label2_10.ForeColor = System.Drawing.SystemColors.ControlText
	Me._Label2_10.Location = New System.Drawing.Point(834, 52)
	Me._Label2_10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
	Me._Label2_10.Name = "_Label2_10"
	Me._Label2_10.RightToLeft = System.Windows.Forms.RightToLeft.No
	Me._Label2_10.Size = New System.Drawing.Size(52, 25)
	Me._Label2_10.TabIndex = 24
	Me._Label2_10.Text = "ZA"
	Me._Label2_9.BackColor = System.Drawing.SystemColors.ButtonShadow
	Me._Label2_9.Cursor = System.Windows.Forms.Cursors.Default
	Me._Label2_9.ForeColor = System.Drawing.SystemColors.ControlText
	Me._Label2_9.Location = New System.Drawing.Point(765, 52)
	Me._Label2_9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
	Me._Label2_9.Name = "_Label2_9"
	Me._Label2_9.RightToLeft = System.Windows.Forms.RightToLeft.No
	Me._Label2_9.Size = New System.Drawing.Size(52, 25)
	Me._Label2_9.TabIndex = 23
	Me._Label2_9.Text = "SKS"
	Me._Label2_8.BackColor = System.Drawing.SystemColors.ButtonShadow
	Me._Label2_8.Cursor = System.Windows.Forms.Cursors.Default
	Me._Label2_8.ForeColor = System.Drawing.SystemColors.ControlText
	Me._Label2_8.Location = New System.Drawing.Point(693, 52)
	Me._Label2_8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
	Me._Label2_8.Name = "_Label2_8"
	Me._Label2_8.RightToLeft = System.Windows.Forms.RightToLeft.No
	Me._Label2_8.Size = New System.Drawing.Size(45, 25)
	Me._Label2_8.TabIndex = 22
	Me._Label2_8.Text = "LKS"
	Me._Label2_7.BackColor = System.Drawing.SystemColors.ButtonShadow
	Me._Label2_7.Cursor = System.Windows.Forms.Cursors.Default
	Me._Label2_7.ForeColor = System.Drawing.SystemColors.ControlText
	Me._Label2_7.Location = New System.Drawing.Point(615, 52)
	Me._Label2_7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
	Me._Label2_7.Name = "_Label2_7"
	Me._Label2_7.RightToLeft = System.Windows.Forms.RightToLeft.No
	Me._Label2_7.Size = New System.Drawing.Size(46, 25)
	Me._Label2_7.TabIndex = 21
	Me._Label2_7.Text = "SKP"
	Me._Label2_6.BackColor = System.Drawing.SystemColors.ButtonShadow
	Me._Label2_6.Cursor = System.Windows.Forms.Cursors.Default
	Me._Label2_6.ForeColor = System.Drawing.SystemColors.ControlText
	Me._Label2_6.Location = New System.Drawing.Point(544, 52)
	Me._Label2_6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
	Me._Label2_6.Name = "_Label2_6"
	Me._Label2_6.RightToLeft = System.Windows.Forms.RightToLeft.No
	Me._Label2_6.Size = New System.Drawing.Size(45, 25)
	Me._Label2_6.TabIndex = 20
	Me._Label2_6.Text = "LKP"
	Me._Label2_5.BackColor = System.Drawing.SystemColors.ButtonShadow
	Me._Label2_5.Cursor = System.Windows.Forms.Cursors.Default
	Me._Label2_5.ForeColor = System.Drawing.SystemColors.ControlText
	Me._Label2_5.Location = New System.Drawing.Point(441, 52)
	Me._Label2_5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
	Me._Label2_5.Name = "_Label2_5"
	Me._Label2_5.RightToLeft = System.Windows.Forms.RightToLeft.No
	Me._Label2_5.Size = New System.Drawing.Size(69, 25)
	Me._Label2_5.TabIndex = 19
	Me._Label2_5.Text = "Schiffe"
	Me._Label2_4.BackColor = System.Drawing.SystemColors.ButtonShadow
	Me._Label2_4.Cursor = System.Windows.Forms.Cursors.Default
	Me._Label2_4.ForeColor = System.Drawing.SystemColors.ControlText
	Me._Label2_4.Location = New System.Drawing.Point(346, 52)
	Me._Label2_4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
	Me._Label2_4.Name = "_Label2_4"
	Me._Label2_4.RightToLeft = System.Windows.Forms.RightToLeft.No
	Me._Label2_4.Size = New System.Drawing.Size(78, 25)
	Me._Label2_4.TabIndex = 18
	Me._Label2_4.Text = "Pferde"
	Me._Label2_3.BackColor = System.Drawing.SystemColors.ButtonShadow
	Me._Label2_3.Cursor = System.Windows.Forms.Cursors.Default
	Me._Label2_3.ForeColor = System.Drawing.SystemColors.ControlText
	Me._Label2_3.Location = New System.Drawing.Point(254, 52)
	Me._Label2_3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
	Me._Label2_3.Name = "_Label2_3"
	Me._Label2_3.RightToLeft = System.Windows.Forms.RightToLeft.No
	Me._Label2_3.Size = New System.Drawing.Size(57, 25)
	Me._Label2_3.TabIndex = 17
	Me._Label2_3.Text = "Reiter"
	Me._Label2_2.BackColor = System.Drawing.SystemColors.ButtonShadow
	Me._Label2_2.Cursor = System.Windows.Forms.Cursors.Default
	Me._Label2_2.ForeColor = System.Drawing.SystemColors.ControlText
	Me._Label2_2.Location = New System.Drawing.Point(170, 52)
	Me._Label2_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
	Me._Label2_2.Name = "_Label2_2"
	Me._Label2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
	Me._Label2_2.Size = New System.Drawing.Size(68, 25)
	Me._Label2_2.TabIndex = 16
	Me._Label2_2.Text = "Krieger"
	Me._Label2_1.BackColor = System.Drawing.SystemColors.ButtonShadow
	Me._Label2_1.Cursor = System.Windows.Forms.Cursors.Default
	Me._Label2_1.ForeColor = System.Drawing.SystemColors.ControlText
	Me._Label2_1.Location = New System.Drawing.Point(118, 52)
	Me._Label2_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
	Me._Label2_1.Name = "_Label2_1"
	Me._Label2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
	Me._Label2_1.Size = New System.Drawing.Size(38, 25)
	Me._Label2_1.TabIndex = 15
	Me._Label2_1.Text = "HF"
	Me._Label2_0.BackColor = System.Drawing.SystemColors.ButtonShadow
	Me._Label2_0.Cursor = System.Windows.Forms.Cursors.Default
	Me._Label2_0.ForeColor = System.Drawing.SystemColors.ControlText
	Me._Label2_0.Location = New System.Drawing.Point(28, 52)
	Me._Label2_0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
	Me._Label2_0.Name = "_Label2_0"
	Me._Label2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
	Me._Label2_0.Size = New System.Drawing.Size(78, 25)
	Me._Label2_0.TabIndex = 14
	Me._Label2_0.Text = "Nummer"
	Me.Label1.BackColor = System.Drawing.SystemColors.ButtonShadow
	Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
	Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
	Me.Label1.Location = New System.Drawing.Point(21, 8)
	Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
	Me.Label1.Name = "Label1"
	Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
	Me.Label1.Size = New System.Drawing.Size(350, 32)
	Me.Label1.TabIndex = 0
	Me.Label1.Text = "Folgendes wurde in diesem Rüstort gerüstet:"
	Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
	Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
	Me.AutoScroll = True
	Me.AutoSize = True
	Me.BackColor = System.Drawing.SystemColors.ButtonShadow
	Me.ClientSize = New System.Drawing.Size(992, 445)
	Me.Controls.Add(Me.btn_close)
	Me.Controls.Add(Me._rues_12)
	Me.Controls.Add(Me._rues_11)
	Me.Controls.Add(Me._rues_10)
	Me.Controls.Add(Me._rues_9)
	Me.Controls.Add(Me._rues_8)
	Me.Controls.Add(Me._rues_7)
	Me.Controls.Add(Me._rues_6)
	Me.Controls.Add(Me._rues_4)
	Me.Controls.Add(Me._rues_3)
	Me.Controls.Add(Me._rues_2)
	Me.Controls.Add(Me._rues_1)
	Me.Controls.Add(Me._rues_0)
	Me.Controls.Add(Me._rues_5)
	Me.Controls.Add(Me._Label2_12)
	Me.Controls.Add(Me._Label2_11)
	Me.Controls.Add(Me._Label2_10)
	Me.Controls.Add(Me._Label2_9)
	Me.Controls.Add(Me._Label2_8)
	Me.Controls.Add(Me._Label2_7)
	Me.Controls.Add(Me._Label2_6)
	Me.Controls.Add(Me._Label2_5)
	Me.Controls.Add(Me._Label2_4)
	Me.Controls.Add(Me._Label2_3)
	Me.Controls.Add(Me._Label2_2)
	Me.Controls.Add(Me._Label2_1)
	Me.Controls.Add(Me._Label2_0)
	Me.Controls.Add(Me.Label1)
	Me.Cursor = System.Windows.Forms.Cursors.Default
	Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
	Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
	Me.Location = New System.Drawing.Point(3, 29)
	Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
	Me.MaximizeBox = False
	Me.MinimizeBox = False
	Me.Name = "Ruestung_ruestort"
	Me.RightToLeft = System.Windows.Forms.RightToLeft.No
	Me.ShowInTaskbar = False
	Me.Text = "Gerüstete Truppen"
	Me.TopMost = True
	Me.ResumeLayout(False)
End Sub
	Friend WithEvents _rues_12 As System.Windows.Forms.ComboBox
	Friend WithEvents _rues_11 As System.Windows.Forms.ComboBox
	Friend WithEvents _rues_10 As System.Windows.Forms.ComboBox
	Friend WithEvents _rues_9 As System.Windows.Forms.ComboBox
	Friend WithEvents _rues_8 As System.Windows.Forms.ComboBox
	Friend WithEvents _rues_7 As System.Windows.Forms.ComboBox
	Friend WithEvents _rues_6 As System.Windows.Forms.ComboBox
	Friend WithEvents _rues_4 As System.Windows.Forms.ComboBox
	Friend WithEvents _rues_3 As System.Windows.Forms.ComboBox
	Friend WithEvents _rues_2 As System.Windows.Forms.ComboBox
	Friend WithEvents _rues_1 As System.Windows.Forms.ComboBox
	Friend WithEvents _rues_0 As System.Windows.Forms.ComboBox
	Friend WithEvents _rues_5 As System.Windows.Forms.ComboBox
	Friend WithEvents _Label2_12 As System.Windows.Forms.Label
	Friend WithEvents _Label2_11 As System.Windows.Forms.Label
	Friend WithEvents _Label2_10 As System.Windows.Forms.Label
	Friend WithEvents _Label2_9 As System.Windows.Forms.Label
	Friend WithEvents _Label2_8 As System.Windows.Forms.Label
	Friend WithEvents _Label2_7 As System.Windows.Forms.Label
	Friend WithEvents _Label2_6 As System.Windows.Forms.Label
	Friend WithEvents _Label2_5 As System.Windows.Forms.Label
	Friend WithEvents _Label2_4 As System.Windows.Forms.Label
	Friend WithEvents _Label2_3 As System.Windows.Forms.Label
	Friend WithEvents _Label2_2 As System.Windows.Forms.Label
	Friend WithEvents _Label2_1 As System.Windows.Forms.Label
	Friend WithEvents _Label2_0 As System.Windows.Forms.Label
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents btn_close As System.Windows.Forms.Button
#End Region
End Class
