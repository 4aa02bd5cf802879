<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UI_Folienzugsetting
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UI_Folienzugsetting))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button3 = New System.Windows.Forms.Button()
        Me.btn_setlayer = New System.Windows.Forms.Button()
        Me.cb_krieger = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cb_reiter = New System.Windows.Forms.CheckBox()
        Me.cb_schiffe = New System.Windows.Forms.CheckBox()
        Me.cb_Kreaturen = New System.Windows.Forms.CheckBox()
        Me.cb_zauberer = New System.Windows.Forms.CheckBox()
        Me.cb_chars = New System.Windows.Forms.CheckBox()
        Me.Farbe_Krieger = New System.Windows.Forms.ComboBox()
        Me.Farbe_Reiter = New System.Windows.Forms.ComboBox()
        Me.Farbe_Schiffe = New System.Windows.Forms.ComboBox()
        Me.Farbe_Kreaturen = New System.Windows.Forms.ComboBox()
        Me.Farbe_Zauberer = New System.Windows.Forms.ComboBox()
        Me.Farbe_Chars = New System.Windows.Forms.ComboBox()
        Me.cb_schriftbreite = New System.Windows.Forms.CheckBox()
        Me.cb_linien = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cb_schriftgroesse = New System.Windows.Forms.ComboBox()
        Me.cb_startpos = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Button3
        '
        Me.Button3.BackgroundImage = CType(resources.GetObject("Button3.BackgroundImage"), System.Drawing.Image)
        Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button3.Location = New System.Drawing.Point(478, 297)
        Me.Button3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(60, 62)
        Me.Button3.TabIndex = 72
        Me.ToolTip1.SetToolTip(Me.Button3, "beenden")
        Me.Button3.UseVisualStyleBackColor = True
        '
        'btn_setlayer
        '
        Me.btn_setlayer.BackColor = System.Drawing.SystemColors.Control
        Me.btn_setlayer.Location = New System.Drawing.Point(18, 297)
        Me.btn_setlayer.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_setlayer.Name = "btn_setlayer"
        Me.btn_setlayer.Size = New System.Drawing.Size(153, 62)
        Me.btn_setlayer.TabIndex = 73
        Me.btn_setlayer.Text = "Layer anwenden"
        Me.btn_setlayer.UseVisualStyleBackColor = False
        '
        'cb_krieger
        '
        Me.cb_krieger.AutoSize = True
        Me.cb_krieger.Checked = True
        Me.cb_krieger.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cb_krieger.Location = New System.Drawing.Point(18, 62)
        Me.cb_krieger.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cb_krieger.Name = "cb_krieger"
        Me.cb_krieger.Size = New System.Drawing.Size(85, 24)
        Me.cb_krieger.TabIndex = 74
        Me.cb_krieger.Text = "Krieger"
        Me.cb_krieger.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(18, 17)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(73, 20)
        Me.Label1.TabIndex = 75
        Me.Label1.Text = "zeige an:"
        '
        'cb_reiter
        '
        Me.cb_reiter.AutoSize = True
        Me.cb_reiter.Checked = True
        Me.cb_reiter.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cb_reiter.Location = New System.Drawing.Point(18, 97)
        Me.cb_reiter.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cb_reiter.Name = "cb_reiter"
        Me.cb_reiter.Size = New System.Drawing.Size(78, 24)
        Me.cb_reiter.TabIndex = 76
        Me.cb_reiter.Text = "Reiter"
        Me.cb_reiter.UseVisualStyleBackColor = True
        '
        'cb_schiffe
        '
        Me.cb_schiffe.AutoSize = True
        Me.cb_schiffe.Checked = True
        Me.cb_schiffe.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cb_schiffe.Location = New System.Drawing.Point(18, 132)
        Me.cb_schiffe.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cb_schiffe.Name = "cb_schiffe"
        Me.cb_schiffe.Size = New System.Drawing.Size(85, 24)
        Me.cb_schiffe.TabIndex = 77
        Me.cb_schiffe.Text = "Schiffe"
        Me.cb_schiffe.UseVisualStyleBackColor = True
        '
        'cb_Kreaturen
        '
        Me.cb_Kreaturen.AutoSize = True
        Me.cb_Kreaturen.Checked = True
        Me.cb_Kreaturen.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cb_Kreaturen.Location = New System.Drawing.Point(18, 168)
        Me.cb_Kreaturen.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cb_Kreaturen.Name = "cb_Kreaturen"
        Me.cb_Kreaturen.Size = New System.Drawing.Size(105, 24)
        Me.cb_Kreaturen.TabIndex = 78
        Me.cb_Kreaturen.Text = "Kreaturen"
        Me.cb_Kreaturen.UseVisualStyleBackColor = True
        '
        'cb_zauberer
        '
        Me.cb_zauberer.AutoSize = True
        Me.cb_zauberer.Enabled = False
        Me.cb_zauberer.Location = New System.Drawing.Point(18, 203)
        Me.cb_zauberer.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cb_zauberer.Name = "cb_zauberer"
        Me.cb_zauberer.Size = New System.Drawing.Size(100, 24)
        Me.cb_zauberer.TabIndex = 79
        Me.cb_zauberer.Text = "Zauberer"
        Me.cb_zauberer.UseVisualStyleBackColor = True
        '
        'cb_chars
        '
        Me.cb_chars.AutoSize = True
        Me.cb_chars.Enabled = False
        Me.cb_chars.Location = New System.Drawing.Point(18, 238)
        Me.cb_chars.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cb_chars.Name = "cb_chars"
        Me.cb_chars.Size = New System.Drawing.Size(77, 24)
        Me.cb_chars.TabIndex = 80
        Me.cb_chars.Text = "Chars"
        Me.cb_chars.UseVisualStyleBackColor = True
        '
        'Farbe_Krieger
        '
        Me.Farbe_Krieger.FormattingEnabled = True
        Me.Farbe_Krieger.Items.AddRange(New Object() {"schwarz", "weiss", "blau", "orange", "rot", "gelb", "gruen", "lila"})
        Me.Farbe_Krieger.Location = New System.Drawing.Point(132, 58)
        Me.Farbe_Krieger.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Farbe_Krieger.Name = "Farbe_Krieger"
        Me.Farbe_Krieger.Size = New System.Drawing.Size(100, 28)
        Me.Farbe_Krieger.TabIndex = 81
        Me.Farbe_Krieger.Text = "schwarz"
        '
        'Farbe_Reiter
        '
        Me.Farbe_Reiter.FormattingEnabled = True
        Me.Farbe_Reiter.Items.AddRange(New Object() {"schwarz", "weiss", "blau", "orange", "rot", "gelb", "gruen", "lila"})
        Me.Farbe_Reiter.Location = New System.Drawing.Point(132, 94)
        Me.Farbe_Reiter.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Farbe_Reiter.Name = "Farbe_Reiter"
        Me.Farbe_Reiter.Size = New System.Drawing.Size(100, 28)
        Me.Farbe_Reiter.TabIndex = 82
        Me.Farbe_Reiter.Text = "weiss"
        '
        'Farbe_Schiffe
        '
        Me.Farbe_Schiffe.FormattingEnabled = True
        Me.Farbe_Schiffe.Items.AddRange(New Object() {"schwarz", "weiss", "blau", "orange", "rot", "gelb", "gruen", "lila"})
        Me.Farbe_Schiffe.Location = New System.Drawing.Point(132, 129)
        Me.Farbe_Schiffe.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Farbe_Schiffe.Name = "Farbe_Schiffe"
        Me.Farbe_Schiffe.Size = New System.Drawing.Size(100, 28)
        Me.Farbe_Schiffe.TabIndex = 83
        Me.Farbe_Schiffe.Text = "orange"
        '
        'Farbe_Kreaturen
        '
        Me.Farbe_Kreaturen.FormattingEnabled = True
        Me.Farbe_Kreaturen.Items.AddRange(New Object() {"schwarz", "weiss", "blau", "orange", "rot", "gelb", "gruen", "lila"})
        Me.Farbe_Kreaturen.Location = New System.Drawing.Point(132, 165)
        Me.Farbe_Kreaturen.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Farbe_Kreaturen.Name = "Farbe_Kreaturen"
        Me.Farbe_Kreaturen.Size = New System.Drawing.Size(100, 28)
        Me.Farbe_Kreaturen.TabIndex = 84
        Me.Farbe_Kreaturen.Text = "blau"
        '
        'Farbe_Zauberer
        '
        Me.Farbe_Zauberer.Enabled = False
        Me.Farbe_Zauberer.FormattingEnabled = True
        Me.Farbe_Zauberer.Items.AddRange(New Object() {"schwarz", "weiss", "blau", "orange", "rot", "gelb", "gruen", "lila"})
        Me.Farbe_Zauberer.Location = New System.Drawing.Point(132, 200)
        Me.Farbe_Zauberer.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Farbe_Zauberer.Name = "Farbe_Zauberer"
        Me.Farbe_Zauberer.Size = New System.Drawing.Size(100, 28)
        Me.Farbe_Zauberer.TabIndex = 85
        Me.Farbe_Zauberer.Text = "lila"
        '
        'Farbe_Chars
        '
        Me.Farbe_Chars.Enabled = False
        Me.Farbe_Chars.FormattingEnabled = True
        Me.Farbe_Chars.Items.AddRange(New Object() {"schwarz", "weiss", "blau", "orange", "rot", "gelb", "gruen", "lila"})
        Me.Farbe_Chars.Location = New System.Drawing.Point(132, 235)
        Me.Farbe_Chars.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Farbe_Chars.Name = "Farbe_Chars"
        Me.Farbe_Chars.Size = New System.Drawing.Size(100, 28)
        Me.Farbe_Chars.TabIndex = 86
        Me.Farbe_Chars.Text = "rot"
        '
        'cb_schriftbreite
        '
        Me.cb_schriftbreite.AutoSize = True
        Me.cb_schriftbreite.Checked = True
        Me.cb_schriftbreite.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cb_schriftbreite.Location = New System.Drawing.Point(315, 62)
        Me.cb_schriftbreite.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cb_schriftbreite.Name = "cb_schriftbreite"
        Me.cb_schriftbreite.Size = New System.Drawing.Size(188, 24)
        Me.cb_schriftbreite.TabIndex = 87
        Me.cb_schriftbreite.Text = "Fettschrift verwenden"
        Me.cb_schriftbreite.UseVisualStyleBackColor = True
        '
        'cb_linien
        '
        Me.cb_linien.AutoSize = True
        Me.cb_linien.Checked = True
        Me.cb_linien.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cb_linien.Location = New System.Drawing.Point(315, 94)
        Me.cb_linien.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cb_linien.Name = "cb_linien"
        Me.cb_linien.Size = New System.Drawing.Size(218, 24)
        Me.cb_linien.TabIndex = 88
        Me.cb_linien.Text = "Breitere Linien verwenden"
        Me.cb_linien.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(310, 138)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(107, 20)
        Me.Label2.TabIndex = 89
        Me.Label2.Text = "Schriftgrösse:"
        '
        'cb_schriftgroesse
        '
        Me.cb_schriftgroesse.FormattingEnabled = True
        Me.cb_schriftgroesse.Items.AddRange(New Object() {"8", "10", "12", "14"})
        Me.cb_schriftgroesse.Location = New System.Drawing.Point(430, 132)
        Me.cb_schriftgroesse.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cb_schriftgroesse.Name = "cb_schriftgroesse"
        Me.cb_schriftgroesse.Size = New System.Drawing.Size(100, 28)
        Me.cb_schriftgroesse.TabIndex = 90
        Me.cb_schriftgroesse.Text = "10"
        '
        'cb_startpos
        '
        Me.cb_startpos.Checked = True
        Me.cb_startpos.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cb_startpos.Location = New System.Drawing.Point(315, 200)
        Me.cb_startpos.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cb_startpos.Name = "cb_startpos"
        Me.cb_startpos.Size = New System.Drawing.Size(224, 51)
        Me.cb_startpos.TabIndex = 91
        Me.cb_startpos.Text = "Startpositionen anzeigen als Text:"
        Me.cb_startpos.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(182, 272)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(288, 86)
        Me.Label3.TabIndex = 92
        Me.Label3.Text = "Achtung ! Die Aktion baut nochmals eine Karte über die Karte und braucht ein wenig" & _
            " Zeit zum aktualisieren der Karte."
        '
        'UI_Folienzugsetting
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.ClientSize = New System.Drawing.Size(608, 423)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cb_startpos)
        Me.Controls.Add(Me.cb_schriftgroesse)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cb_linien)
        Me.Controls.Add(Me.cb_schriftbreite)
        Me.Controls.Add(Me.Farbe_Chars)
        Me.Controls.Add(Me.Farbe_Zauberer)
        Me.Controls.Add(Me.Farbe_Kreaturen)
        Me.Controls.Add(Me.Farbe_Schiffe)
        Me.Controls.Add(Me.Farbe_Reiter)
        Me.Controls.Add(Me.Farbe_Krieger)
        Me.Controls.Add(Me.cb_chars)
        Me.Controls.Add(Me.cb_zauberer)
        Me.Controls.Add(Me.cb_Kreaturen)
        Me.Controls.Add(Me.cb_schiffe)
        Me.Controls.Add(Me.cb_reiter)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cb_krieger)
        Me.Controls.Add(Me.btn_setlayer)
        Me.Controls.Add(Me.Button3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "UI_Folienzugsetting"
        Me.Text = "Einstellungen Folienzug"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents btn_setlayer As System.Windows.Forms.Button
    Friend WithEvents cb_krieger As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cb_reiter As System.Windows.Forms.CheckBox
    Friend WithEvents cb_schiffe As System.Windows.Forms.CheckBox
    Friend WithEvents cb_Kreaturen As System.Windows.Forms.CheckBox
    Friend WithEvents cb_zauberer As System.Windows.Forms.CheckBox
    Friend WithEvents cb_chars As System.Windows.Forms.CheckBox
    Friend WithEvents Farbe_Krieger As System.Windows.Forms.ComboBox
    Friend WithEvents Farbe_Reiter As System.Windows.Forms.ComboBox
    Friend WithEvents Farbe_Schiffe As System.Windows.Forms.ComboBox
    Friend WithEvents Farbe_Kreaturen As System.Windows.Forms.ComboBox
    Friend WithEvents Farbe_Zauberer As System.Windows.Forms.ComboBox
    Friend WithEvents Farbe_Chars As System.Windows.Forms.ComboBox
    Friend WithEvents cb_schriftbreite As System.Windows.Forms.CheckBox
    Friend WithEvents cb_linien As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cb_schriftgroesse As System.Windows.Forms.ComboBox
    Friend WithEvents cb_startpos As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
