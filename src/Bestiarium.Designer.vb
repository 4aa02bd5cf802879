<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Bestiarium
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Bestiarium))
        Me.btn_close = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Kreaturenname = New System.Windows.Forms.TextBox()
        Me.PictureBox = New System.Windows.Forms.PictureBox()
        Me.bp = New System.Windows.Forms.TextBox()
        Me.staerke = New System.Windows.Forms.TextBox()
        Me.HF = New System.Windows.Forms.TextBox()
        Me.GP = New System.Windows.Forms.TextBox()
        Me.Waffengattung = New System.Windows.Forms.TextBox()
        Me.Beschreibung2 = New System.Windows.Forms.TextBox()
        Me.Beschreibung3 = New System.Windows.Forms.TextBox()
        Me.Beschreibung4 = New System.Windows.Forms.TextBox()
        Me.Beschreibung1 = New System.Windows.Forms.TextBox()
        Me.VScroll1 = New System.Windows.Forms.VScrollBar()
        Me.lst_Kreaturenname = New System.Windows.Forms.ListBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        CType(Me.PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn_close
        '
        Me.btn_close.BackgroundImage = CType(resources.GetObject("btn_close.BackgroundImage"), System.Drawing.Image)
        Me.btn_close.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_close.Location = New System.Drawing.Point(1159, 468)
        Me.btn_close.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_close.Name = "btn_close"
        Me.btn_close.Size = New System.Drawing.Size(60, 62)
        Me.btn_close.TabIndex = 68
        Me.ToolTip1.SetToolTip(Me.btn_close, "close")
        Me.btn_close.UseVisualStyleBackColor = True
        '
        'Kreaturenname
        '
        Me.Kreaturenname.AcceptsReturn = True
        Me.Kreaturenname.BackColor = System.Drawing.SystemColors.Window
        Me.Kreaturenname.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Kreaturenname.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Kreaturenname.Location = New System.Drawing.Point(857, 28)
        Me.Kreaturenname.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Kreaturenname.MaxLength = 0
        Me.Kreaturenname.Name = "Kreaturenname"
        Me.Kreaturenname.ReadOnly = True
        Me.Kreaturenname.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Kreaturenname.Size = New System.Drawing.Size(358, 26)
        Me.Kreaturenname.TabIndex = 88
        '
        'PictureBox
        '
        Me.PictureBox.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PictureBox.Location = New System.Drawing.Point(63, 29)
        Me.PictureBox.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PictureBox.Name = "PictureBox"
        Me.PictureBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PictureBox.Size = New System.Drawing.Size(468, 502)
        Me.PictureBox.TabIndex = 87
        Me.PictureBox.TabStop = False
        '
        'bp
        '
        Me.bp.AcceptsReturn = True
        Me.bp.BackColor = System.Drawing.SystemColors.Window
        Me.bp.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.bp.ForeColor = System.Drawing.SystemColors.WindowText
        Me.bp.Location = New System.Drawing.Point(861, 368)
        Me.bp.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.bp.MaxLength = 0
        Me.bp.Name = "bp"
        Me.bp.ReadOnly = True
        Me.bp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.bp.Size = New System.Drawing.Size(120, 26)
        Me.bp.TabIndex = 86
        '
        'staerke
        '
        Me.staerke.AcceptsReturn = True
        Me.staerke.BackColor = System.Drawing.SystemColors.Window
        Me.staerke.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.staerke.ForeColor = System.Drawing.SystemColors.WindowText
        Me.staerke.Location = New System.Drawing.Point(861, 336)
        Me.staerke.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.staerke.MaxLength = 0
        Me.staerke.Name = "staerke"
        Me.staerke.ReadOnly = True
        Me.staerke.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.staerke.Size = New System.Drawing.Size(120, 26)
        Me.staerke.TabIndex = 85
        '
        'HF
        '
        Me.HF.AcceptsReturn = True
        Me.HF.BackColor = System.Drawing.SystemColors.Window
        Me.HF.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.HF.ForeColor = System.Drawing.SystemColors.WindowText
        Me.HF.Location = New System.Drawing.Point(861, 303)
        Me.HF.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.HF.MaxLength = 0
        Me.HF.Name = "HF"
        Me.HF.ReadOnly = True
        Me.HF.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.HF.Size = New System.Drawing.Size(120, 26)
        Me.HF.TabIndex = 84
        '
        'GP
        '
        Me.GP.AcceptsReturn = True
        Me.GP.BackColor = System.Drawing.SystemColors.Window
        Me.GP.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.GP.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GP.Location = New System.Drawing.Point(861, 271)
        Me.GP.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GP.MaxLength = 0
        Me.GP.Name = "GP"
        Me.GP.ReadOnly = True
        Me.GP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GP.Size = New System.Drawing.Size(120, 26)
        Me.GP.TabIndex = 83
        '
        'Waffengattung
        '
        Me.Waffengattung.AcceptsReturn = True
        Me.Waffengattung.BackColor = System.Drawing.SystemColors.Window
        Me.Waffengattung.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Waffengattung.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Waffengattung.Location = New System.Drawing.Point(859, 213)
        Me.Waffengattung.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Waffengattung.MaxLength = 0
        Me.Waffengattung.Name = "Waffengattung"
        Me.Waffengattung.ReadOnly = True
        Me.Waffengattung.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Waffengattung.Size = New System.Drawing.Size(355, 26)
        Me.Waffengattung.TabIndex = 78
        '
        'Beschreibung2
        '
        Me.Beschreibung2.AcceptsReturn = True
        Me.Beschreibung2.BackColor = System.Drawing.SystemColors.Window
        Me.Beschreibung2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Beschreibung2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Beschreibung2.Location = New System.Drawing.Point(859, 105)
        Me.Beschreibung2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Beschreibung2.MaxLength = 0
        Me.Beschreibung2.Name = "Beschreibung2"
        Me.Beschreibung2.ReadOnly = True
        Me.Beschreibung2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Beschreibung2.Size = New System.Drawing.Size(355, 26)
        Me.Beschreibung2.TabIndex = 76
        '
        'Beschreibung3
        '
        Me.Beschreibung3.AcceptsReturn = True
        Me.Beschreibung3.BackColor = System.Drawing.SystemColors.Window
        Me.Beschreibung3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Beschreibung3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Beschreibung3.Location = New System.Drawing.Point(859, 139)
        Me.Beschreibung3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Beschreibung3.MaxLength = 0
        Me.Beschreibung3.Name = "Beschreibung3"
        Me.Beschreibung3.ReadOnly = True
        Me.Beschreibung3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Beschreibung3.Size = New System.Drawing.Size(355, 26)
        Me.Beschreibung3.TabIndex = 75
        '
        'Beschreibung4
        '
        Me.Beschreibung4.AcceptsReturn = True
        Me.Beschreibung4.BackColor = System.Drawing.SystemColors.Window
        Me.Beschreibung4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Beschreibung4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Beschreibung4.Location = New System.Drawing.Point(859, 173)
        Me.Beschreibung4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Beschreibung4.MaxLength = 0
        Me.Beschreibung4.Name = "Beschreibung4"
        Me.Beschreibung4.ReadOnly = True
        Me.Beschreibung4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Beschreibung4.Size = New System.Drawing.Size(355, 26)
        Me.Beschreibung4.TabIndex = 74
        '
        'Beschreibung1
        '
        Me.Beschreibung1.AcceptsReturn = True
        Me.Beschreibung1.BackColor = System.Drawing.SystemColors.Window
        Me.Beschreibung1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Beschreibung1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Beschreibung1.Location = New System.Drawing.Point(859, 73)
        Me.Beschreibung1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Beschreibung1.MaxLength = 0
        Me.Beschreibung1.Name = "Beschreibung1"
        Me.Beschreibung1.ReadOnly = True
        Me.Beschreibung1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Beschreibung1.Size = New System.Drawing.Size(355, 26)
        Me.Beschreibung1.TabIndex = 73
        '
        'VScroll1
        '
        Me.VScroll1.Cursor = System.Windows.Forms.Cursors.Default
        Me.VScroll1.LargeChange = 1
        Me.VScroll1.Location = New System.Drawing.Point(697, 28)
        Me.VScroll1.Maximum = 32767
        Me.VScroll1.Name = "VScroll1"
        Me.VScroll1.Size = New System.Drawing.Size(20, 506)
        Me.VScroll1.TabIndex = 70
        Me.VScroll1.TabStop = True
        '
        'lst_Kreaturenname
        '
        Me.lst_Kreaturenname.BackColor = System.Drawing.SystemColors.Window
        Me.lst_Kreaturenname.Cursor = System.Windows.Forms.Cursors.Default
        Me.lst_Kreaturenname.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lst_Kreaturenname.ItemHeight = 20
        Me.lst_Kreaturenname.Location = New System.Drawing.Point(540, 28)
        Me.lst_Kreaturenname.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lst_Kreaturenname.Name = "lst_Kreaturenname"
        Me.lst_Kreaturenname.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lst_Kreaturenname.Size = New System.Drawing.Size(152, 504)
        Me.lst_Kreaturenname.TabIndex = 69
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(792, 374)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(60, 23)
        Me.Label7.TabIndex = 82
        Me.Label7.Text = "BP:"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(791, 339)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(60, 23)
        Me.Label6.TabIndex = 81
        Me.Label6.Text = "Stärke:"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(792, 308)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(60, 23)
        Me.Label5.TabIndex = 80
        Me.Label5.Text = "HF:"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(792, 276)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(60, 23)
        Me.Label4.TabIndex = 79
        Me.Label4.Text = "GP:"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(732, 220)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(130, 37)
        Me.Label3.TabIndex = 77
        Me.Label3.Text = "Waffengattung:"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(732, 77)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(112, 38)
        Me.Label2.TabIndex = 72
        Me.Label2.Text = "Beschreibung:"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(733, 33)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(88, 31)
        Me.Label1.TabIndex = 71
        Me.Label1.Text = "Kreatur:"
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.Controls.Add(Me.PictureBox)
        Me.Panel1.Controls.Add(Me.Kreaturenname)
        Me.Panel1.Controls.Add(Me.btn_close)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.bp)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.staerke)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.HF)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.GP)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Waffengattung)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Beschreibung2)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Beschreibung3)
        Me.Panel1.Controls.Add(Me.lst_Kreaturenname)
        Me.Panel1.Controls.Add(Me.Beschreibung4)
        Me.Panel1.Controls.Add(Me.VScroll1)
        Me.Panel1.Controls.Add(Me.Beschreibung1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1299, 586)
        Me.Panel1.TabIndex = 89
        '
        'Bestiarium
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.ClientSize = New System.Drawing.Size(1299, 586)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Bestiarium"
        Me.Text = "Bestiarium"
        Me.TopMost = True
        CType(Me.PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btn_close As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Kreaturenname As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents bp As System.Windows.Forms.TextBox
    Friend WithEvents staerke As System.Windows.Forms.TextBox
    Friend WithEvents HF As System.Windows.Forms.TextBox
    Friend WithEvents GP As System.Windows.Forms.TextBox
    Friend WithEvents Waffengattung As System.Windows.Forms.TextBox
    Friend WithEvents Beschreibung2 As System.Windows.Forms.TextBox
    Friend WithEvents Beschreibung3 As System.Windows.Forms.TextBox
    Friend WithEvents Beschreibung4 As System.Windows.Forms.TextBox
    Friend WithEvents Beschreibung1 As System.Windows.Forms.TextBox
    Friend WithEvents VScroll1 As System.Windows.Forms.VScrollBar
    Friend WithEvents lst_Kreaturenname As System.Windows.Forms.ListBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
End Class
