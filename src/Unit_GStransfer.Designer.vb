<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Unit_GStransfer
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Unit_GStransfer))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Nummer = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Kampfeinnahmen = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GS = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.RS = New System.Windows.Forms.TextBox()
        Me.Ruestortcheck = New System.Windows.Forms.CheckBox()
        Me.Auswahl = New System.Windows.Forms.ComboBox()
        Me.Reichsgebietcheck = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Transfersumme = New System.Windows.Forms.TextBox()
        Me.l_zieleinheit = New System.Windows.Forms.Label()
        Me.m_zieleinheit = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'Button3
        '
        Me.Button3.BackgroundImage = CType(resources.GetObject("Button3.BackgroundImage"), System.Drawing.Image)
        Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button3.Location = New System.Drawing.Point(261, 440)
        Me.Button3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(60, 62)
        Me.Button3.TabIndex = 72
        Me.ToolTip1.SetToolTip(Me.Button3, "beenden")
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.BackgroundImage = CType(resources.GetObject("Button1.BackgroundImage"), System.Drawing.Image)
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.Location = New System.Drawing.Point(10, 440)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(60, 62)
        Me.Button1.TabIndex = 87
        Me.ToolTip1.SetToolTip(Me.Button1, "Transfer starten")
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Nummer
        '
        Me.Nummer.Location = New System.Drawing.Point(78, 15)
        Me.Nummer.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Nummer.Name = "Nummer"
        Me.Nummer.ReadOnly = True
        Me.Nummer.Size = New System.Drawing.Size(115, 26)
        Me.Nummer.TabIndex = 73
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 20)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(62, 20)
        Me.Label1.TabIndex = 74
        Me.Label1.Text = "Einheit:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(183, 60)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(138, 20)
        Me.Label2.TabIndex = 76
        Me.Label2.Text = "Kampfeinnahmen:"
        '
        'Kampfeinnahmen
        '
        Me.Kampfeinnahmen.Location = New System.Drawing.Point(188, 85)
        Me.Kampfeinnahmen.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Kampfeinnahmen.Name = "Kampfeinnahmen"
        Me.Kampfeinnahmen.ReadOnly = True
        Me.Kampfeinnahmen.Size = New System.Drawing.Size(132, 26)
        Me.Kampfeinnahmen.TabIndex = 75
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 60)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(37, 20)
        Me.Label3.TabIndex = 78
        Me.Label3.Text = "GS:"
        '
        'GS
        '
        Me.GS.Location = New System.Drawing.Point(10, 85)
        Me.GS.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GS.Name = "GS"
        Me.GS.ReadOnly = True
        Me.GS.Size = New System.Drawing.Size(130, 26)
        Me.GS.TabIndex = 77
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 120)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(109, 20)
        Me.Label4.TabIndex = 79
        Me.Label4.Text = "Reichsschatz:"
        '
        'RS
        '
        Me.RS.Location = New System.Drawing.Point(10, 145)
        Me.RS.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.RS.Name = "RS"
        Me.RS.ReadOnly = True
        Me.RS.Size = New System.Drawing.Size(308, 26)
        Me.RS.TabIndex = 80
        '
        'Ruestortcheck
        '
        Me.Ruestortcheck.AutoSize = True
        Me.Ruestortcheck.Enabled = False
        Me.Ruestortcheck.Location = New System.Drawing.Point(10, 185)
        Me.Ruestortcheck.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Ruestortcheck.Name = "Ruestortcheck"
        Me.Ruestortcheck.Size = New System.Drawing.Size(130, 24)
        Me.Ruestortcheck.TabIndex = 82
        Me.Ruestortcheck.Text = "Rüstortcheck"
        Me.Ruestortcheck.UseVisualStyleBackColor = True
        '
        'Auswahl
        '
        Me.Auswahl.FormattingEnabled = True
        Me.Auswahl.Items.AddRange(New Object() {"GS von Einheit in RS", "Kampfeinnahmen  von Einheit in RS", "GS von RS zur Einheit", "bes. GS von Einheit zu Einheit"})
        Me.Auswahl.Location = New System.Drawing.Point(10, 306)
        Me.Auswahl.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Auswahl.Name = "Auswahl"
        Me.Auswahl.Size = New System.Drawing.Size(308, 28)
        Me.Auswahl.TabIndex = 83
        '
        'Reichsgebietcheck
        '
        Me.Reichsgebietcheck.AutoSize = True
        Me.Reichsgebietcheck.Enabled = False
        Me.Reichsgebietcheck.Location = New System.Drawing.Point(144, 185)
        Me.Reichsgebietcheck.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Reichsgebietcheck.Name = "Reichsgebietcheck"
        Me.Reichsgebietcheck.Size = New System.Drawing.Size(170, 24)
        Me.Reichsgebietcheck.TabIndex = 84
        Me.Reichsgebietcheck.Text = "Reichsgebietcheck"
        Me.Reichsgebietcheck.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(84, 235)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(157, 20)
        Me.Label5.TabIndex = 85
        Me.Label5.Text = "Transferiere Summe:"
        '
        'Transfersumme
        '
        Me.Transfersumme.Location = New System.Drawing.Point(104, 260)
        Me.Transfersumme.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Transfersumme.Name = "Transfersumme"
        Me.Transfersumme.Size = New System.Drawing.Size(115, 26)
        Me.Transfersumme.TabIndex = 86
        '
        'l_zieleinheit
        '
        Me.l_zieleinheit.AutoSize = True
        Me.l_zieleinheit.Location = New System.Drawing.Point(16, 352)
        Me.l_zieleinheit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.l_zieleinheit.Name = "l_zieleinheit"
        Me.l_zieleinheit.Size = New System.Drawing.Size(91, 20)
        Me.l_zieleinheit.TabIndex = 89
        Me.l_zieleinheit.Text = "Ziel Einheit:"
        '
        'm_zieleinheit
        '
        Me.m_zieleinheit.Location = New System.Drawing.Point(118, 348)
        Me.m_zieleinheit.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.m_zieleinheit.Name = "m_zieleinheit"
        Me.m_zieleinheit.Size = New System.Drawing.Size(115, 26)
        Me.m_zieleinheit.TabIndex = 90
        '
        'Unit_GStransfer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.ClientSize = New System.Drawing.Size(334, 520)
        Me.ControlBox = False
        Me.Controls.Add(Me.m_zieleinheit)
        Me.Controls.Add(Me.l_zieleinheit)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Transfersumme)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Reichsgebietcheck)
        Me.Controls.Add(Me.Auswahl)
        Me.Controls.Add(Me.Ruestortcheck)
        Me.Controls.Add(Me.RS)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.GS)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Kampfeinnahmen)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Nummer)
        Me.Controls.Add(Me.Button3)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Unit_GStransfer"
        Me.Text = "Gold bei Einheit verwalten"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Nummer As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Kampfeinnahmen As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GS As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents RS As System.Windows.Forms.TextBox
    Friend WithEvents Ruestortcheck As System.Windows.Forms.CheckBox
    Friend WithEvents Auswahl As System.Windows.Forms.ComboBox
    Friend WithEvents Reichsgebietcheck As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Transfersumme As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents l_zieleinheit As System.Windows.Forms.Label
    Friend WithEvents m_zieleinheit As System.Windows.Forms.TextBox
End Class
