<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Zauber_zauberduell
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Zauber_zauberduell))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btn_action = New System.Windows.Forms.Button()
        Me.btn_close = New System.Windows.Forms.Button()
        Me.GP_AKT = New System.Windows.Forms.TextBox()
        Me.cbZielfeld = New System.Windows.Forms.ComboBox()
        Me.kf = New System.Windows.Forms.TextBox()
        Me.gf = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.feldWahl = New Global.WELRIVIA.NET.Feldauswahl()
        Me.Entfernung = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'btn_action
        '
        Me.btn_action.BackgroundImage = CType(resources.GetObject("btn_action.BackgroundImage"), System.Drawing.Image)
        Me.btn_action.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_action.Location = New System.Drawing.Point(496, 359)
        Me.btn_action.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_action.Name = "btn_action"
        Me.btn_action.Size = New System.Drawing.Size(60, 62)
        Me.btn_action.TabIndex = 167
        Me.ToolTip1.SetToolTip(Me.btn_action, "Zauberduell")
        Me.btn_action.UseVisualStyleBackColor = True
        '
        'btn_close
        '
        Me.btn_close.BackgroundImage = CType(resources.GetObject("btn_close.BackgroundImage"), System.Drawing.Image)
        Me.btn_close.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_close.Location = New System.Drawing.Point(766, 359)
        Me.btn_close.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_close.Name = "btn_close"
        Me.btn_close.Size = New System.Drawing.Size(60, 62)
        Me.btn_close.TabIndex = 166
        Me.ToolTip1.SetToolTip(Me.btn_close, "beenden")
        Me.btn_close.UseVisualStyleBackColor = True
        '
        'GP_AKT
        '
        Me.GP_AKT.AcceptsReturn = True
        Me.GP_AKT.BackColor = System.Drawing.Color.Gainsboro
        Me.GP_AKT.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.GP_AKT.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GP_AKT.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GP_AKT.Location = New System.Drawing.Point(648, 88)
        Me.GP_AKT.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GP_AKT.MaxLength = 0
        Me.GP_AKT.Name = "GP_AKT"
        Me.GP_AKT.ReadOnly = True
        Me.GP_AKT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GP_AKT.Size = New System.Drawing.Size(64, 37)
        Me.GP_AKT.TabIndex = 162
        '
        'cbZielfeld
        '
        Me.cbZielfeld.BackColor = System.Drawing.SystemColors.Window
        Me.cbZielfeld.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbZielfeld.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbZielfeld.Location = New System.Drawing.Point(648, 162)
        Me.cbZielfeld.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbZielfeld.Name = "cbZielfeld"
        Me.cbZielfeld.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbZielfeld.Size = New System.Drawing.Size(136, 28)
        Me.cbZielfeld.TabIndex = 161
        '
        'kf
        '
        Me.kf.AcceptsReturn = True
        Me.kf.BackColor = System.Drawing.Color.Gainsboro
        Me.kf.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.kf.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.kf.ForeColor = System.Drawing.SystemColors.WindowText
        Me.kf.Location = New System.Drawing.Point(716, 49)
        Me.kf.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.kf.MaxLength = 0
        Me.kf.Name = "kf"
        Me.kf.ReadOnly = True
        Me.kf.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.kf.Size = New System.Drawing.Size(68, 37)
        Me.kf.TabIndex = 160
        '
        'gf
        '
        Me.gf.AcceptsReturn = True
        Me.gf.BackColor = System.Drawing.Color.Gainsboro
        Me.gf.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.gf.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gf.ForeColor = System.Drawing.SystemColors.WindowText
        Me.gf.Location = New System.Drawing.Point(648, 49)
        Me.gf.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gf.MaxLength = 0
        Me.gf.Name = "gf"
        Me.gf.ReadOnly = True
        Me.gf.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.gf.Size = New System.Drawing.Size(64, 37)
        Me.gf.TabIndex = 159
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(503, 95)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(132, 25)
        Me.Label4.TabIndex = 165
        Me.Label4.Text = "Aktuelle GP:"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(503, 162)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(120, 31)
        Me.Label2.TabIndex = 164
        Me.Label2.Text = "Wunschziel:"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(503, 52)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(146, 26)
        Me.Label1.TabIndex = 163
        Me.Label1.Text = "Standort Zauberer:"
        '
        'feldWahl
        '
        Me.feldWahl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.feldWahl.Location = New System.Drawing.Point(12, 12)
        Me.feldWahl.Name = "feldWahl"
        Me.feldWahl.Size = New System.Drawing.Size(467, 409)
        Me.feldWahl.TabIndex = 183
        '
        'Entfernung
        '
        Me.Entfernung.AcceptsReturn = True
        Me.Entfernung.BackColor = System.Drawing.Color.Gainsboro
        Me.Entfernung.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Entfernung.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Entfernung.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Entfernung.Location = New System.Drawing.Point(650, 211)
        Me.Entfernung.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Entfernung.MaxLength = 0
        Me.Entfernung.Name = "Entfernung"
        Me.Entfernung.ReadOnly = True
        Me.Entfernung.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Entfernung.Size = New System.Drawing.Size(55, 31)
        Me.Entfernung.TabIndex = 184
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(502, 214)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(100, 28)
        Me.Label5.TabIndex = 185
        Me.Label5.Text = "Entfernung:"
        '
        'Zauber_zauberduell
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.ClientSize = New System.Drawing.Size(858, 459)
        Me.ControlBox = False
        Me.Controls.Add(Me.Entfernung)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.feldWahl)
        Me.Controls.Add(Me.btn_action)
        Me.Controls.Add(Me.btn_close)
        Me.Controls.Add(Me.GP_AKT)
        Me.Controls.Add(Me.cbZielfeld)
        Me.Controls.Add(Me.kf)
        Me.Controls.Add(Me.gf)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Zauber_zauberduell"
        Me.Text = "Zauberei: Yeah !"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btn_action As System.Windows.Forms.Button
    Friend WithEvents btn_close As System.Windows.Forms.Button
    Friend WithEvents GP_AKT As System.Windows.Forms.TextBox
    Friend WithEvents cbZielfeld As System.Windows.Forms.ComboBox
    Friend WithEvents kf As System.Windows.Forms.TextBox
    Friend WithEvents gf As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents feldWahl As Global.WELRIVIA.NET.Feldauswahl
    Friend WithEvents Entfernung As TextBox
    Friend WithEvents Label5 As Label
End Class
