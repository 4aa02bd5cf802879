<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Ruestung_neuesBauwerk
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Ruestung_neuesBauwerk))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btn_close = New System.Windows.Forms.Button()
        Me.btn_bauebruecke = New System.Windows.Forms.Button()
        Me.btn_baueDorf = New System.Windows.Forms.Button()
        Me.btn_action = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.btn_buildharbor = New System.Windows.Forms.Button()
        Me.Richtung = New System.Windows.Forms.ComboBox()
        Me.tbGf = New System.Windows.Forms.TextBox()
        Me.tbKF = New System.Windows.Forms.TextBox()
        Me._Label2_2 = New System.Windows.Forms.Label()
        Me._Label2_0 = New System.Windows.Forms.Label()
        Me._Label2_1 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tbBauwerkart = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn_close
        '
        Me.btn_close.BackgroundImage = CType(resources.GetObject("btn_close.BackgroundImage"), System.Drawing.Image)
        Me.btn_close.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_close.Location = New System.Drawing.Point(452, 228)
        Me.btn_close.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_close.Name = "btn_close"
        Me.btn_close.Size = New System.Drawing.Size(60, 62)
        Me.btn_close.TabIndex = 82
        Me.ToolTip1.SetToolTip(Me.btn_close, "close")
        Me.btn_close.UseVisualStyleBackColor = True
        '
        'btn_bauebruecke
        '
        Me.btn_bauebruecke.BackgroundImage = CType(resources.GetObject("btn_bauebruecke.BackgroundImage"), System.Drawing.Image)
        Me.btn_bauebruecke.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_bauebruecke.Location = New System.Drawing.Point(294, 228)
        Me.btn_bauebruecke.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_bauebruecke.Name = "btn_bauebruecke"
        Me.btn_bauebruecke.Size = New System.Drawing.Size(60, 62)
        Me.btn_bauebruecke.TabIndex = 90
        Me.ToolTip1.SetToolTip(Me.btn_bauebruecke, "errichte Bruecke")
        Me.btn_bauebruecke.UseVisualStyleBackColor = True
        '
        'btn_baueDorf
        '
        Me.btn_baueDorf.BackgroundImage = CType(resources.GetObject("btn_baueDorf.BackgroundImage"), System.Drawing.Image)
        Me.btn_baueDorf.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_baueDorf.Location = New System.Drawing.Point(224, 228)
        Me.btn_baueDorf.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_baueDorf.Name = "btn_baueDorf"
        Me.btn_baueDorf.Size = New System.Drawing.Size(60, 62)
        Me.btn_baueDorf.TabIndex = 97
        Me.ToolTip1.SetToolTip(Me.btn_baueDorf, "errichte Burg")
        Me.btn_baueDorf.UseVisualStyleBackColor = True
        '
        'btn_action
        '
        Me.btn_action.BackgroundImage = CType(resources.GetObject("btn_action.BackgroundImage"), System.Drawing.Image)
        Me.btn_action.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_action.Location = New System.Drawing.Point(86, 228)
        Me.btn_action.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_action.Name = "btn_action"
        Me.btn_action.Size = New System.Drawing.Size(60, 62)
        Me.btn_action.TabIndex = 159
        Me.ToolTip1.SetToolTip(Me.btn_action, "Strasse errichten")
        Me.btn_action.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.BackgroundImage = CType(resources.GetObject("Button1.BackgroundImage"), System.Drawing.Image)
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.Location = New System.Drawing.Point(18, 228)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(60, 62)
        Me.Button1.TabIndex = 160
        Me.ToolTip1.SetToolTip(Me.Button1, "Wall errichten")
        Me.Button1.UseVisualStyleBackColor = True
        '
        'btn_buildharbor
        '
        Me.btn_buildharbor.BackgroundImage = CType(resources.GetObject("btn_buildharbor.BackgroundImage"), System.Drawing.Image)
        Me.btn_buildharbor.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_buildharbor.Location = New System.Drawing.Point(156, 228)
        Me.btn_buildharbor.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_buildharbor.Name = "btn_buildharbor"
        Me.btn_buildharbor.Size = New System.Drawing.Size(60, 62)
        Me.btn_buildharbor.TabIndex = 161
        Me.ToolTip1.SetToolTip(Me.btn_buildharbor, "Kaianlage errichten")
        Me.btn_buildharbor.UseVisualStyleBackColor = True
        '
        'Richtung
        '
        Me.Richtung.BackColor = System.Drawing.SystemColors.Window
        Me.Richtung.Cursor = System.Windows.Forms.Cursors.Default
        Me.Richtung.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Richtung.Items.AddRange(New Object() {"NW", "NO", "O", "W", "SW", "SO"})
        Me.Richtung.Location = New System.Drawing.Point(171, 38)
        Me.Richtung.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Richtung.Name = "Richtung"
        Me.Richtung.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Richtung.Size = New System.Drawing.Size(120, 28)
        Me.Richtung.TabIndex = 95
        Me.Richtung.Text = "NW"
        '
        'tbGf
        '
        Me.tbGf.AcceptsReturn = True
        Me.tbGf.BackColor = System.Drawing.SystemColors.Window
        Me.tbGf.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.tbGf.ForeColor = System.Drawing.SystemColors.WindowText
        Me.tbGf.Location = New System.Drawing.Point(20, 38)
        Me.tbGf.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tbGf.MaxLength = 0
        Me.tbGf.Name = "tbGf"
        Me.tbGf.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tbGf.Size = New System.Drawing.Size(84, 26)
        Me.tbGf.TabIndex = 92
        Me.tbGf.Text = "0"
        '
        'tbKF
        '
        Me.tbKF.AcceptsReturn = True
        Me.tbKF.BackColor = System.Drawing.SystemColors.Window
        Me.tbKF.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.tbKF.ForeColor = System.Drawing.SystemColors.WindowText
        Me.tbKF.Location = New System.Drawing.Point(106, 38)
        Me.tbKF.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tbKF.MaxLength = 0
        Me.tbKF.Name = "tbKF"
        Me.tbKF.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tbKF.Size = New System.Drawing.Size(50, 26)
        Me.tbKF.TabIndex = 91
        Me.tbKF.Text = "0"
        '
        '_Label2_2
        '
        Me._Label2_2.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me._Label2_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_2.Location = New System.Drawing.Point(166, 11)
        Me._Label2_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._Label2_2.Name = "_Label2_2"
        Me._Label2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_2.Size = New System.Drawing.Size(80, 23)
        Me._Label2_2.TabIndex = 96
        Me._Label2_2.Text = "Richtung:"
        '
        '_Label2_0
        '
        Me._Label2_0.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me._Label2_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_0.Location = New System.Drawing.Point(20, 11)
        Me._Label2_0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._Label2_0.Name = "_Label2_0"
        Me._Label2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_0.Size = New System.Drawing.Size(81, 23)
        Me._Label2_0.TabIndex = 94
        Me._Label2_0.Text = "GF:"
        '
        '_Label2_1
        '
        Me._Label2_1.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me._Label2_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_1.Location = New System.Drawing.Point(102, 11)
        Me._Label2_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._Label2_1.Name = "_Label2_1"
        Me._Label2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_1.Size = New System.Drawing.Size(46, 23)
        Me._Label2_1.TabIndex = 93
        Me._Label2_1.Text = "KF:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(303, 11)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(94, 20)
        Me.Label1.TabIndex = 162
        Me.Label1.Text = "Bauwerkart:"
        '
        'tbBauwerkart
        '
        Me.tbBauwerkart.Location = New System.Drawing.Point(308, 40)
        Me.tbBauwerkart.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tbBauwerkart.Name = "tbBauwerkart"
        Me.tbBauwerkart.ReadOnly = True
        Me.tbBauwerkart.Size = New System.Drawing.Size(148, 26)
        Me.tbBauwerkart.TabIndex = 163
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.tbGf)
        Me.Panel1.Controls.Add(Me.tbBauwerkart)
        Me.Panel1.Controls.Add(Me._Label2_1)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me._Label2_0)
        Me.Panel1.Controls.Add(Me._Label2_2)
        Me.Panel1.Controls.Add(Me.tbKF)
        Me.Panel1.Controls.Add(Me.Richtung)
        Me.Panel1.Location = New System.Drawing.Point(20, 20)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(493, 152)
        Me.Panel1.TabIndex = 164
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(13, 200)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(80, 23)
        Me.Label2.TabIndex = 164
        Me.Label2.Text = "Wall"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(82, 200)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(80, 23)
        Me.Label3.TabIndex = 165
        Me.Label3.Text = "Straße"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(152, 200)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(80, 23)
        Me.Label4.TabIndex = 166
        Me.Label4.Text = "Kai"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(220, 200)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(80, 23)
        Me.Label5.TabIndex = 167
        Me.Label5.Text = "Dorf"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(299, 200)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(80, 23)
        Me.Label6.TabIndex = 168
        Me.Label6.Text = "Brücke"
        '
        'Ruestung_neuesBauwerk
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.ClientSize = New System.Drawing.Size(532, 304)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.btn_buildharbor)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.btn_action)
        Me.Controls.Add(Me.btn_baueDorf)
        Me.Controls.Add(Me.btn_bauebruecke)
        Me.Controls.Add(Me.btn_close)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Ruestung_neuesBauwerk"
        Me.Text = "Bauwerk errichten"
        Me.TopMost = True
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btn_close As System.Windows.Forms.Button
    Friend WithEvents btn_bauebruecke As System.Windows.Forms.Button
    Friend WithEvents Richtung As System.Windows.Forms.ComboBox
    Friend WithEvents tbGf As System.Windows.Forms.TextBox
    Friend WithEvents tbKF As System.Windows.Forms.TextBox
    Friend WithEvents _Label2_2 As System.Windows.Forms.Label
    Friend WithEvents _Label2_0 As System.Windows.Forms.Label
    Friend WithEvents _Label2_1 As System.Windows.Forms.Label
    Friend WithEvents btn_baueDorf As System.Windows.Forms.Button
    Friend WithEvents btn_action As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents btn_buildharbor As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tbBauwerkart As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
End Class
