<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Zauber_Wanderrichten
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Zauber_Wanderrichten))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btn_action = New System.Windows.Forms.Button
        Me.btn_close = New System.Windows.Forms.Button
        Me.gf = New System.Windows.Forms.TextBox
        Me.kf = New System.Windows.Forms.TextBox
        Me.Wand_start = New System.Windows.Forms.ComboBox
        Me.GP_AKT = New System.Windows.Forms.TextBox
        Me.Richtung = New System.Windows.Forms.ComboBox
        Me.Entfernung = New System.Windows.Forms.TextBox
        Me.GP_kosten = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.feldWahl = New WELRIVIA.NET.Feldauswahl
        Me.SuspendLayout()
        '
        'btn_action
        '
        Me.btn_action.BackgroundImage = CType(resources.GetObject("btn_action.BackgroundImage"), System.Drawing.Image)
        Me.btn_action.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_action.Location = New System.Drawing.Point(537, 330)
        Me.btn_action.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_action.Name = "btn_action"
        Me.btn_action.Size = New System.Drawing.Size(60, 62)
        Me.btn_action.TabIndex = 179
        Me.ToolTip1.SetToolTip(Me.btn_action, "mag. Wand errichten")
        Me.btn_action.UseVisualStyleBackColor = True
        '
        'btn_close
        '
        Me.btn_close.BackgroundImage = CType(resources.GetObject("btn_close.BackgroundImage"), System.Drawing.Image)
        Me.btn_close.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_close.Location = New System.Drawing.Point(786, 330)
        Me.btn_close.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_close.Name = "btn_close"
        Me.btn_close.Size = New System.Drawing.Size(60, 62)
        Me.btn_close.TabIndex = 178
        Me.ToolTip1.SetToolTip(Me.btn_close, "beenden")
        Me.btn_close.UseVisualStyleBackColor = True
        '
        'gf
        '
        Me.gf.AcceptsReturn = True
        Me.gf.BackColor = System.Drawing.Color.Gainsboro
        Me.gf.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.gf.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gf.ForeColor = System.Drawing.SystemColors.WindowText
        Me.gf.Location = New System.Drawing.Point(677, 24)
        Me.gf.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gf.MaxLength = 0
        Me.gf.Name = "gf"
        Me.gf.ReadOnly = True
        Me.gf.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.gf.Size = New System.Drawing.Size(64, 31)
        Me.gf.TabIndex = 169
        '
        'kf
        '
        Me.kf.AcceptsReturn = True
        Me.kf.BackColor = System.Drawing.Color.Gainsboro
        Me.kf.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.kf.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.kf.ForeColor = System.Drawing.SystemColors.WindowText
        Me.kf.Location = New System.Drawing.Point(744, 24)
        Me.kf.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.kf.MaxLength = 0
        Me.kf.Name = "kf"
        Me.kf.ReadOnly = True
        Me.kf.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.kf.Size = New System.Drawing.Size(46, 31)
        Me.kf.TabIndex = 168
        '
        'Wand_start
        '
        Me.Wand_start.BackColor = System.Drawing.SystemColors.Window
        Me.Wand_start.Cursor = System.Windows.Forms.Cursors.Default
        Me.Wand_start.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Wand_start.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Wand_start.Location = New System.Drawing.Point(688, 127)
        Me.Wand_start.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Wand_start.Name = "Wand_start"
        Me.Wand_start.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Wand_start.Size = New System.Drawing.Size(159, 33)
        Me.Wand_start.TabIndex = 167
        '
        'GP_AKT
        '
        Me.GP_AKT.AcceptsReturn = True
        Me.GP_AKT.BackColor = System.Drawing.Color.Gainsboro
        Me.GP_AKT.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.GP_AKT.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GP_AKT.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GP_AKT.Location = New System.Drawing.Point(677, 58)
        Me.GP_AKT.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GP_AKT.MaxLength = 0
        Me.GP_AKT.Name = "GP_AKT"
        Me.GP_AKT.ReadOnly = True
        Me.GP_AKT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GP_AKT.Size = New System.Drawing.Size(64, 31)
        Me.GP_AKT.TabIndex = 166
        '
        'Richtung
        '
        Me.Richtung.BackColor = System.Drawing.SystemColors.Window
        Me.Richtung.Cursor = System.Windows.Forms.Cursors.Default
        Me.Richtung.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Richtung.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Richtung.Items.AddRange(New Object() {"NW", "NO", "W", "O", "SW", "SO"})
        Me.Richtung.Location = New System.Drawing.Point(688, 167)
        Me.Richtung.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Richtung.Name = "Richtung"
        Me.Richtung.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Richtung.Size = New System.Drawing.Size(158, 33)
        Me.Richtung.TabIndex = 165
        '
        'Entfernung
        '
        Me.Entfernung.AcceptsReturn = True
        Me.Entfernung.BackColor = System.Drawing.Color.Gainsboro
        Me.Entfernung.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Entfernung.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Entfernung.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Entfernung.Location = New System.Drawing.Point(647, 215)
        Me.Entfernung.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Entfernung.MaxLength = 0
        Me.Entfernung.Name = "Entfernung"
        Me.Entfernung.ReadOnly = True
        Me.Entfernung.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Entfernung.Size = New System.Drawing.Size(55, 31)
        Me.Entfernung.TabIndex = 164
        '
        'GP_kosten
        '
        Me.GP_kosten.AcceptsReturn = True
        Me.GP_kosten.BackColor = System.Drawing.Color.Gainsboro
        Me.GP_kosten.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.GP_kosten.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GP_kosten.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GP_kosten.Location = New System.Drawing.Point(647, 247)
        Me.GP_kosten.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GP_kosten.MaxLength = 0
        Me.GP_kosten.Name = "GP_kosten"
        Me.GP_kosten.ReadOnly = True
        Me.GP_kosten.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GP_kosten.Size = New System.Drawing.Size(55, 31)
        Me.GP_kosten.TabIndex = 163
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(532, 27)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(146, 26)
        Me.Label1.TabIndex = 177
        Me.Label1.Text = "Standort Zauberer:"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(532, 130)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(144, 31)
        Me.Label2.TabIndex = 176
        Me.Label2.Text = "errichte Wand auf:"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(532, 167)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(132, 34)
        Me.Label3.TabIndex = 175
        Me.Label3.Text = "Richtung:"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(532, 62)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(132, 25)
        Me.Label4.TabIndex = 174
        Me.Label4.Text = "Aktuelle GP:"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(532, 219)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(100, 28)
        Me.Label5.TabIndex = 173
        Me.Label5.Text = "Entfernung:"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(532, 247)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(93, 28)
        Me.Label7.TabIndex = 171
        Me.Label7.Text = "GP Kosten:"
        '
        'feldWahl
        '
        Me.feldWahl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.feldWahl.Location = New System.Drawing.Point(12, 12)
        Me.feldWahl.Name = "feldWahl"
        Me.feldWahl.Size = New System.Drawing.Size(467, 409)
        Me.feldWahl.TabIndex = 182
        '
        'Zauber_Wanderrichten
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.ClientSize = New System.Drawing.Size(894, 433)
        Me.ControlBox = False
        Me.Controls.Add(Me.feldWahl)
        Me.Controls.Add(Me.btn_action)
        Me.Controls.Add(Me.btn_close)
        Me.Controls.Add(Me.gf)
        Me.Controls.Add(Me.kf)
        Me.Controls.Add(Me.Wand_start)
        Me.Controls.Add(Me.GP_AKT)
        Me.Controls.Add(Me.Richtung)
        Me.Controls.Add(Me.Entfernung)
        Me.Controls.Add(Me.GP_kosten)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label7)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Zauber_Wanderrichten"
        Me.Text = "Zauberbefehl: errichte Wand"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btn_action As System.Windows.Forms.Button
    Friend WithEvents btn_close As System.Windows.Forms.Button
    Friend WithEvents gf As System.Windows.Forms.TextBox
    Friend WithEvents kf As System.Windows.Forms.TextBox
    Friend WithEvents Wand_start As System.Windows.Forms.ComboBox
    Friend WithEvents GP_AKT As System.Windows.Forms.TextBox
    Friend WithEvents Richtung As System.Windows.Forms.ComboBox
    Friend WithEvents Entfernung As System.Windows.Forms.TextBox
    Friend WithEvents GP_kosten As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents feldWahl As WELRIVIA.NET.Feldauswahl
End Class
