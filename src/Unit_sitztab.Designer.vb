Imports Microsoft.VisualBasic.CompilerServices
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Unit_sitztab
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Unit_sitztab))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btn_action1 = New System.Windows.Forms.Button()
        Me.btn_close = New System.Windows.Forms.Button()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.x_pferde = New System.Windows.Forms.TextBox()
        Me.x_staerke = New System.Windows.Forms.TextBox()
        Me.x_hf = New System.Windows.Forms.TextBox()
        Me.x_nummer = New System.Windows.Forms.TextBox()
        Me._Label1_1 = New System.Windows.Forms.Label()
        Me._Label1_11 = New System.Windows.Forms.Label()
        Me._Label1_10 = New System.Windows.Forms.Label()
        Me._Label1_9 = New System.Windows.Forms.Label()
        Me.Anzeige_krsk_1 = New System.Windows.Forms.GroupBox()
        Me.staerke = New System.Windows.Forms.TextBox()
        Me.HF = New System.Windows.Forms.TextBox()
        Me.nummer = New System.Windows.Forms.TextBox()
        Me._Label1_36 = New System.Windows.Forms.Label()
        Me._Label1_35 = New System.Windows.Forms.Label()
        Me._Label1_2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Frame1.SuspendLayout()
        Me.Anzeige_krsk_1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn_action1
        '
        Me.btn_action1.BackgroundImage = CType(resources.GetObject("btn_action1.BackgroundImage"), System.Drawing.Image)
        Me.btn_action1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_action1.Location = New System.Drawing.Point(16, 262)
        Me.btn_action1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_action1.Name = "btn_action1"
        Me.btn_action1.Size = New System.Drawing.Size(60, 62)
        Me.btn_action1.TabIndex = 164
        Me.ToolTip1.SetToolTip(Me.btn_action1, "Absitzen !")
        Me.btn_action1.UseVisualStyleBackColor = True
        '
        'btn_close
        '
        Me.btn_close.BackgroundImage = CType(resources.GetObject("btn_close.BackgroundImage"), System.Drawing.Image)
        Me.btn_close.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_close.Location = New System.Drawing.Point(324, 262)
        Me.btn_close.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_close.Name = "btn_close"
        Me.btn_close.Size = New System.Drawing.Size(60, 62)
        Me.btn_close.TabIndex = 163
        Me.ToolTip1.SetToolTip(Me.btn_close, "beenden")
        Me.btn_close.UseVisualStyleBackColor = True
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Frame1.Controls.Add(Me.x_pferde)
        Me.Frame1.Controls.Add(Me.x_staerke)
        Me.Frame1.Controls.Add(Me.x_hf)
        Me.Frame1.Controls.Add(Me.x_nummer)
        Me.Frame1.Controls.Add(Me._Label1_1)
        Me.Frame1.Controls.Add(Me._Label1_11)
        Me.Frame1.Controls.Add(Me._Label1_10)
        Me.Frame1.Controls.Add(Me._Label1_9)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(18, 171)
        Me.Frame1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(368, 82)
        Me.Frame1.TabIndex = 160
        Me.Frame1.TabStop = False
        '
        'x_pferde
        '
        Me.x_pferde.AcceptsReturn = True
        Me.x_pferde.BackColor = System.Drawing.SystemColors.Menu
        Me.x_pferde.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.x_pferde.ForeColor = System.Drawing.SystemColors.WindowText
        Me.x_pferde.Location = New System.Drawing.Point(202, 15)
        Me.x_pferde.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.x_pferde.MaxLength = 0
        Me.x_pferde.Name = "x_pferde"
        Me.x_pferde.ReadOnly = True
        Me.x_pferde.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.x_pferde.Size = New System.Drawing.Size(134, 26)
        Me.x_pferde.TabIndex = 32
        '
        'x_staerke
        '
        Me.x_staerke.AcceptsReturn = True
        Me.x_staerke.BackColor = System.Drawing.SystemColors.Menu
        Me.x_staerke.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.x_staerke.ForeColor = System.Drawing.SystemColors.WindowText
        Me.x_staerke.Location = New System.Drawing.Point(78, 15)
        Me.x_staerke.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.x_staerke.MaxLength = 0
        Me.x_staerke.Name = "x_staerke"
        Me.x_staerke.ReadOnly = True
        Me.x_staerke.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.x_staerke.Size = New System.Drawing.Size(72, 26)
        Me.x_staerke.TabIndex = 25
        '
        'x_hf
        '
        Me.x_hf.AcceptsReturn = True
        Me.x_hf.BackColor = System.Drawing.SystemColors.Menu
        Me.x_hf.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.x_hf.ForeColor = System.Drawing.SystemColors.WindowText
        Me.x_hf.Location = New System.Drawing.Point(153, 15)
        Me.x_hf.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.x_hf.MaxLength = 0
        Me.x_hf.Name = "x_hf"
        Me.x_hf.ReadOnly = True
        Me.x_hf.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.x_hf.Size = New System.Drawing.Size(34, 26)
        Me.x_hf.TabIndex = 24
        '
        'x_nummer
        '
        Me.x_nummer.AcceptsReturn = True
        Me.x_nummer.BackColor = System.Drawing.SystemColors.Menu
        Me.x_nummer.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.x_nummer.ForeColor = System.Drawing.Color.Black
        Me.x_nummer.Location = New System.Drawing.Point(14, 15)
        Me.x_nummer.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.x_nummer.MaxLength = 0
        Me.x_nummer.Name = "x_nummer"
        Me.x_nummer.ReadOnly = True
        Me.x_nummer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.x_nummer.Size = New System.Drawing.Size(49, 26)
        Me.x_nummer.TabIndex = 20
        '
        '_Label1_1
        '
        Me._Label1_1.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me._Label1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_1.Location = New System.Drawing.Point(198, 52)
        Me._Label1_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._Label1_1.Name = "_Label1_1"
        Me._Label1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_1.Size = New System.Drawing.Size(62, 23)
        Me._Label1_1.TabIndex = 35
        Me._Label1_1.Text = "Pferde"
        '
        '_Label1_11
        '
        Me._Label1_11.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me._Label1_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_11.Location = New System.Drawing.Point(154, 52)
        Me._Label1_11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._Label1_11.Name = "_Label1_11"
        Me._Label1_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_11.Size = New System.Drawing.Size(34, 23)
        Me._Label1_11.TabIndex = 31
        Me._Label1_11.Text = "HF"
        '
        '_Label1_10
        '
        Me._Label1_10.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me._Label1_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_10.Location = New System.Drawing.Point(15, 52)
        Me._Label1_10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._Label1_10.Name = "_Label1_10"
        Me._Label1_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_10.Size = New System.Drawing.Size(50, 23)
        Me._Label1_10.TabIndex = 30
        Me._Label1_10.Tag = "Nummer"
        Me._Label1_10.Text = "Nr."
        '
        '_Label1_9
        '
        Me._Label1_9.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me._Label1_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_9.Location = New System.Drawing.Point(82, 52)
        Me._Label1_9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._Label1_9.Name = "_Label1_9"
        Me._Label1_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_9.Size = New System.Drawing.Size(60, 23)
        Me._Label1_9.TabIndex = 29
        Me._Label1_9.Text = "Stärke"
        '
        'Anzeige_krsk_1
        '
        Me.Anzeige_krsk_1.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Anzeige_krsk_1.Controls.Add(Me.staerke)
        Me.Anzeige_krsk_1.Controls.Add(Me.HF)
        Me.Anzeige_krsk_1.Controls.Add(Me.nummer)
        Me.Anzeige_krsk_1.Controls.Add(Me._Label1_36)
        Me.Anzeige_krsk_1.Controls.Add(Me._Label1_35)
        Me.Anzeige_krsk_1.Controls.Add(Me._Label1_2)
        Me.Anzeige_krsk_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Anzeige_krsk_1.Location = New System.Drawing.Point(18, 37)
        Me.Anzeige_krsk_1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Anzeige_krsk_1.Name = "Anzeige_krsk_1"
        Me.Anzeige_krsk_1.Padding = New System.Windows.Forms.Padding(0)
        Me.Anzeige_krsk_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Anzeige_krsk_1.Size = New System.Drawing.Size(369, 85)
        Me.Anzeige_krsk_1.TabIndex = 159
        Me.Anzeige_krsk_1.TabStop = False
        '
        'staerke
        '
        Me.staerke.AcceptsReturn = True
        Me.staerke.BackColor = System.Drawing.SystemColors.Menu
        Me.staerke.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.staerke.ForeColor = System.Drawing.SystemColors.WindowText
        Me.staerke.Location = New System.Drawing.Point(84, 15)
        Me.staerke.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.staerke.MaxLength = 0
        Me.staerke.Name = "staerke"
        Me.staerke.ReadOnly = True
        Me.staerke.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.staerke.Size = New System.Drawing.Size(72, 26)
        Me.staerke.TabIndex = 6
        '
        'HF
        '
        Me.HF.AcceptsReturn = True
        Me.HF.BackColor = System.Drawing.SystemColors.Menu
        Me.HF.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.HF.ForeColor = System.Drawing.SystemColors.WindowText
        Me.HF.Location = New System.Drawing.Point(159, 15)
        Me.HF.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.HF.MaxLength = 0
        Me.HF.Name = "HF"
        Me.HF.ReadOnly = True
        Me.HF.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.HF.Size = New System.Drawing.Size(34, 26)
        Me.HF.TabIndex = 5
        '
        'nummer
        '
        Me.nummer.AcceptsReturn = True
        Me.nummer.BackColor = System.Drawing.SystemColors.Menu
        Me.nummer.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.nummer.ForeColor = System.Drawing.Color.Black
        Me.nummer.Location = New System.Drawing.Point(18, 15)
        Me.nummer.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.nummer.MaxLength = 0
        Me.nummer.Name = "nummer"
        Me.nummer.ReadOnly = True
        Me.nummer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.nummer.Size = New System.Drawing.Size(49, 26)
        Me.nummer.TabIndex = 1
        '
        '_Label1_36
        '
        Me._Label1_36.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me._Label1_36.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_36.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_36.Location = New System.Drawing.Point(20, 52)
        Me._Label1_36.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._Label1_36.Name = "_Label1_36"
        Me._Label1_36.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_36.Size = New System.Drawing.Size(50, 23)
        Me._Label1_36.TabIndex = 12
        Me._Label1_36.Tag = "Nummer"
        Me._Label1_36.Text = "Nr."
        '
        '_Label1_35
        '
        Me._Label1_35.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me._Label1_35.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_35.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_35.Location = New System.Drawing.Point(88, 52)
        Me._Label1_35.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._Label1_35.Name = "_Label1_35"
        Me._Label1_35.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_35.Size = New System.Drawing.Size(58, 23)
        Me._Label1_35.TabIndex = 11
        Me._Label1_35.Text = "Stärke"
        '
        '_Label1_2
        '
        Me._Label1_2.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me._Label1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_2.Location = New System.Drawing.Point(162, 54)
        Me._Label1_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._Label1_2.Name = "_Label1_2"
        Me._Label1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_2.Size = New System.Drawing.Size(34, 23)
        Me._Label1_2.TabIndex = 10
        Me._Label1_2.Text = "HF"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(18, 140)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(183, 26)
        Me.Label3.TabIndex = 162
        Me.Label3.Text = "Wird zu -> Kriegereinheit:"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(18, 12)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(122, 20)
        Me.Label2.TabIndex = 161
        Me.Label2.Text = "Reitereinheit:"
        '
        'Unit_sitztab
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.ClientSize = New System.Drawing.Size(416, 349)
        Me.ControlBox = False
        Me.Controls.Add(Me.btn_action1)
        Me.Controls.Add(Me.btn_close)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.Anzeige_krsk_1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Unit_sitztab"
        Me.Text = "Zugbefehl : Sattelt ab"
        Me.TopMost = True
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.Anzeige_krsk_1.ResumeLayout(False)
        Me.Anzeige_krsk_1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btn_action1 As System.Windows.Forms.Button
    Friend WithEvents btn_close As System.Windows.Forms.Button
    Friend WithEvents Frame1 As System.Windows.Forms.GroupBox
    Friend WithEvents x_pferde As System.Windows.Forms.TextBox
    Friend WithEvents x_staerke As System.Windows.Forms.TextBox
    Friend WithEvents x_hf As System.Windows.Forms.TextBox
    Friend WithEvents x_nummer As System.Windows.Forms.TextBox
    Friend WithEvents _Label1_1 As System.Windows.Forms.Label
    Friend WithEvents _Label1_11 As System.Windows.Forms.Label
    Friend WithEvents _Label1_10 As System.Windows.Forms.Label
    Friend WithEvents _Label1_9 As System.Windows.Forms.Label
    Friend WithEvents Anzeige_krsk_1 As System.Windows.Forms.GroupBox
    Friend WithEvents staerke As System.Windows.Forms.TextBox
    Friend WithEvents HF As System.Windows.Forms.TextBox
    Friend WithEvents nummer As System.Windows.Forms.TextBox
    Friend WithEvents _Label1_36 As System.Windows.Forms.Label
    Friend WithEvents _Label1_35 As System.Windows.Forms.Label
    Friend WithEvents _Label1_2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
