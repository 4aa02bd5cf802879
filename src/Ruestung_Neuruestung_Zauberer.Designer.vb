<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Ruestung_Neuruestung_Zauberer
#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        Try
            If Disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(Disposing)
        End Try
    End Sub
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Ruestung_Neuruestung_Zauberer))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btn_action = New System.Windows.Forms.Button
        Me.btn_close = New System.Windows.Forms.Button
        Me.Reichsschatz_alt = New System.Windows.Forms.TextBox
        Me.Reichsschatz_neu = New System.Windows.Forms.TextBox
        Me.ausgaben_ruestort = New System.Windows.Forms.TextBox
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.cb_beseinnahmenruesten = New System.Windows.Forms.CheckBox
        Me.ZB = New System.Windows.Forms.CheckBox
        Me.Charakter = New System.Windows.Forms.CheckBox
        Me.nummer = New System.Windows.Forms.TextBox
        Me.GP_akt = New System.Windows.Forms.TextBox
        Me.GP_ges = New System.Windows.Forms.TextBox
        Me.Beschriftung = New System.Windows.Forms.TextBox
        Me.ZName = New System.Windows.Forms.TextBox
        Me.gf = New System.Windows.Forms.TextBox
        Me.kf = New System.Windows.Forms.TextBox
        Me._Label11_0 = New System.Windows.Forms.Label
        Me._Label6_0 = New System.Windows.Forms.Label
        Me._Label4_0 = New System.Windows.Forms.Label
        Me._Label3_0 = New System.Windows.Forms.Label
        Me._Label2_0 = New System.Windows.Forms.Label
        Me._Label5_0 = New System.Windows.Forms.Label
        Me.kapa_max_Z = New System.Windows.Forms.Label
        Me._Label1_2 = New System.Windows.Forms.Label
        Me.kapa_max_HF = New System.Windows.Forms.Label
        Me._Label1_1 = New System.Windows.Forms.Label
        Me._Label1_0 = New System.Windows.Forms.Label
        Me.kapa_max_gs = New System.Windows.Forms.Label
        Me._Label3_1 = New System.Windows.Forms.Label
        Me._Label4_1 = New System.Windows.Forms.Label
        Me._Label5_1 = New System.Windows.Forms.Label
        Me._Label17_0 = New System.Windows.Forms.Label
        Me._Label17_1 = New System.Windows.Forms.Label
        Me._Label17_2 = New System.Windows.Forms.Label
        Me.kapa_inuse_GS = New System.Windows.Forms.Label
        Me.kapa_inuse_HF = New System.Windows.Forms.Label
        Me.kapa_inuse_Z = New System.Windows.Forms.Label
        Me.lbl_besondereEinahmen = New System.Windows.Forms.Label
        Me.ausgaben_gesamt = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.tb_this_besondereEinnahmen = New System.Windows.Forms.TextBox
        Me.tb_thisbeseinnahmen_verbraucht = New System.Windows.Forms.TextBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.Frame1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn_action
        '
        Me.btn_action.BackgroundImage = CType(resources.GetObject("btn_action.BackgroundImage"), System.Drawing.Image)
        Me.btn_action.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_action.Location = New System.Drawing.Point(612, 302)
        Me.btn_action.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_action.Name = "btn_action"
        Me.btn_action.Size = New System.Drawing.Size(60, 62)
        Me.btn_action.TabIndex = 182
        Me.ToolTip1.SetToolTip(Me.btn_action, "Zauberer rüsten")
        Me.btn_action.UseVisualStyleBackColor = True
        '
        'btn_close
        '
        Me.btn_close.BackgroundImage = CType(resources.GetObject("btn_close.BackgroundImage"), System.Drawing.Image)
        Me.btn_close.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_close.Location = New System.Drawing.Point(681, 302)
        Me.btn_close.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_close.Name = "btn_close"
        Me.btn_close.Size = New System.Drawing.Size(60, 62)
        Me.btn_close.TabIndex = 181
        Me.ToolTip1.SetToolTip(Me.btn_close, "close")
        Me.btn_close.UseVisualStyleBackColor = True
        '
        'Reichsschatz_alt
        '
        Me.Reichsschatz_alt.AcceptsReturn = True
        Me.Reichsschatz_alt.BackColor = System.Drawing.SystemColors.Control
        Me.Reichsschatz_alt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Reichsschatz_alt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Reichsschatz_alt.Location = New System.Drawing.Point(573, 117)
        Me.Reichsschatz_alt.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Reichsschatz_alt.MaxLength = 0
        Me.Reichsschatz_alt.Name = "Reichsschatz_alt"
        Me.Reichsschatz_alt.ReadOnly = True
        Me.Reichsschatz_alt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Reichsschatz_alt.Size = New System.Drawing.Size(166, 26)
        Me.Reichsschatz_alt.TabIndex = 171
        '
        'Reichsschatz_neu
        '
        Me.Reichsschatz_neu.AcceptsReturn = True
        Me.Reichsschatz_neu.BackColor = System.Drawing.SystemColors.Control
        Me.Reichsschatz_neu.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Reichsschatz_neu.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Reichsschatz_neu.Location = New System.Drawing.Point(573, 182)
        Me.Reichsschatz_neu.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Reichsschatz_neu.MaxLength = 0
        Me.Reichsschatz_neu.Name = "Reichsschatz_neu"
        Me.Reichsschatz_neu.ReadOnly = True
        Me.Reichsschatz_neu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Reichsschatz_neu.Size = New System.Drawing.Size(166, 26)
        Me.Reichsschatz_neu.TabIndex = 170
        '
        'ausgaben_ruestort
        '
        Me.ausgaben_ruestort.AcceptsReturn = True
        Me.ausgaben_ruestort.BackColor = System.Drawing.SystemColors.Control
        Me.ausgaben_ruestort.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ausgaben_ruestort.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ausgaben_ruestort.Location = New System.Drawing.Point(573, 55)
        Me.ausgaben_ruestort.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ausgaben_ruestort.MaxLength = 0
        Me.ausgaben_ruestort.Name = "ausgaben_ruestort"
        Me.ausgaben_ruestort.ReadOnly = True
        Me.ausgaben_ruestort.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ausgaben_ruestort.Size = New System.Drawing.Size(166, 26)
        Me.ausgaben_ruestort.TabIndex = 160
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Frame1.Controls.Add(Me.cb_beseinnahmenruesten)
        Me.Frame1.Controls.Add(Me.ZB)
        Me.Frame1.Controls.Add(Me.Charakter)
        Me.Frame1.Controls.Add(Me.nummer)
        Me.Frame1.Controls.Add(Me.GP_akt)
        Me.Frame1.Controls.Add(Me.GP_ges)
        Me.Frame1.Controls.Add(Me.Beschriftung)
        Me.Frame1.Controls.Add(Me.ZName)
        Me.Frame1.Controls.Add(Me.gf)
        Me.Frame1.Controls.Add(Me.kf)
        Me.Frame1.Controls.Add(Me._Label11_0)
        Me.Frame1.Controls.Add(Me._Label6_0)
        Me.Frame1.Controls.Add(Me._Label4_0)
        Me.Frame1.Controls.Add(Me._Label3_0)
        Me.Frame1.Controls.Add(Me._Label2_0)
        Me.Frame1.Controls.Add(Me._Label5_0)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(18, 9)
        Me.Frame1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(536, 208)
        Me.Frame1.TabIndex = 159
        Me.Frame1.TabStop = False
        '
        'cb_beseinnahmenruesten
        '
        Me.cb_beseinnahmenruesten.AutoSize = True
        Me.cb_beseinnahmenruesten.Location = New System.Drawing.Point(9, 175)
        Me.cb_beseinnahmenruesten.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cb_beseinnahmenruesten.Name = "cb_beseinnahmenruesten"
        Me.cb_beseinnahmenruesten.Size = New System.Drawing.Size(240, 24)
        Me.cb_beseinnahmenruesten.TabIndex = 441
        Me.cb_beseinnahmenruesten.Text = "Rüstung mit bes. Einnahmen"
        Me.cb_beseinnahmenruesten.UseVisualStyleBackColor = True
        '
        'ZB
        '
        Me.ZB.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.ZB.Cursor = System.Windows.Forms.Cursors.Default
        Me.ZB.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ZB.Location = New System.Drawing.Point(327, 125)
        Me.ZB.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ZB.Name = "ZB"
        Me.ZB.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ZB.Size = New System.Drawing.Size(60, 25)
        Me.ZB.TabIndex = 183
        Me.ZB.Text = "ZB"
        Me.ZB.UseVisualStyleBackColor = False
        Me.ZB.Visible = False
        '
        'Charakter
        '
        Me.Charakter.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Charakter.Cursor = System.Windows.Forms.Cursors.Default
        Me.Charakter.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Charakter.Location = New System.Drawing.Point(208, 125)
        Me.Charakter.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Charakter.Name = "Charakter"
        Me.Charakter.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Charakter.Size = New System.Drawing.Size(114, 25)
        Me.Charakter.TabIndex = 181
        Me.Charakter.Text = "Charakter"
        Me.Charakter.UseVisualStyleBackColor = False
        '
        'nummer
        '
        Me.nummer.AcceptsReturn = True
        Me.nummer.BackColor = System.Drawing.SystemColors.Control
        Me.nummer.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.nummer.Enabled = False
        Me.nummer.ForeColor = System.Drawing.SystemColors.WindowText
        Me.nummer.Location = New System.Drawing.Point(76, 25)
        Me.nummer.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.nummer.MaxLength = 0
        Me.nummer.Name = "nummer"
        Me.nummer.ReadOnly = True
        Me.nummer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.nummer.Size = New System.Drawing.Size(102, 26)
        Me.nummer.TabIndex = 8
        Me.nummer.Text = "599"
        '
        'GP_akt
        '
        Me.GP_akt.AcceptsReturn = True
        Me.GP_akt.BackColor = System.Drawing.SystemColors.Control
        Me.GP_akt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.GP_akt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GP_akt.Location = New System.Drawing.Point(76, 57)
        Me.GP_akt.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GP_akt.MaxLength = 0
        Me.GP_akt.Name = "GP_akt"
        Me.GP_akt.ReadOnly = True
        Me.GP_akt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GP_akt.Size = New System.Drawing.Size(102, 26)
        Me.GP_akt.TabIndex = 7
        Me.GP_akt.Text = "0"
        '
        'GP_ges
        '
        Me.GP_ges.AcceptsReturn = True
        Me.GP_ges.BackColor = System.Drawing.SystemColors.Control
        Me.GP_ges.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.GP_ges.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GP_ges.Location = New System.Drawing.Point(76, 88)
        Me.GP_ges.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GP_ges.MaxLength = 0
        Me.GP_ges.Name = "GP_ges"
        Me.GP_ges.ReadOnly = True
        Me.GP_ges.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GP_ges.Size = New System.Drawing.Size(102, 26)
        Me.GP_ges.TabIndex = 5
        Me.GP_ges.Text = "0"
        '
        'Beschriftung
        '
        Me.Beschriftung.AcceptsReturn = True
        Me.Beschriftung.BackColor = System.Drawing.SystemColors.Window
        Me.Beschriftung.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Beschriftung.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Beschriftung.Location = New System.Drawing.Point(312, 55)
        Me.Beschriftung.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Beschriftung.MaxLength = 0
        Me.Beschriftung.Name = "Beschriftung"
        Me.Beschriftung.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Beschriftung.Size = New System.Drawing.Size(202, 26)
        Me.Beschriftung.TabIndex = 4
        Me.Beschriftung.Text = "ZX"
        '
        'ZName
        '
        Me.ZName.AcceptsReturn = True
        Me.ZName.BackColor = System.Drawing.SystemColors.Window
        Me.ZName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ZName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ZName.Location = New System.Drawing.Point(272, 25)
        Me.ZName.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ZName.MaxLength = 0
        Me.ZName.Name = "ZName"
        Me.ZName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ZName.Size = New System.Drawing.Size(242, 26)
        Me.ZName.TabIndex = 3
        Me.ZName.Text = "Noname"
        '
        'gf
        '
        Me.gf.AcceptsReturn = True
        Me.gf.BackColor = System.Drawing.SystemColors.Control
        Me.gf.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.gf.Enabled = False
        Me.gf.ForeColor = System.Drawing.SystemColors.WindowText
        Me.gf.Location = New System.Drawing.Point(76, 123)
        Me.gf.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gf.MaxLength = 0
        Me.gf.Name = "gf"
        Me.gf.ReadOnly = True
        Me.gf.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.gf.Size = New System.Drawing.Size(54, 26)
        Me.gf.TabIndex = 2
        Me.gf.Text = "Text1"
        '
        'kf
        '
        Me.kf.AcceptsReturn = True
        Me.kf.BackColor = System.Drawing.SystemColors.Control
        Me.kf.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.kf.Enabled = False
        Me.kf.ForeColor = System.Drawing.SystemColors.WindowText
        Me.kf.Location = New System.Drawing.Point(132, 123)
        Me.kf.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.kf.MaxLength = 0
        Me.kf.Name = "kf"
        Me.kf.ReadOnly = True
        Me.kf.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.kf.Size = New System.Drawing.Size(46, 26)
        Me.kf.TabIndex = 1
        Me.kf.Text = "Text1"
        '
        '_Label11_0
        '
        Me._Label11_0.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me._Label11_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label11_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label11_0.Location = New System.Drawing.Point(4, 128)
        Me._Label11_0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._Label11_0.Name = "_Label11_0"
        Me._Label11_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label11_0.Size = New System.Drawing.Size(54, 26)
        Me._Label11_0.TabIndex = 15
        Me._Label11_0.Text = "Von:"
        '
        '_Label6_0
        '
        Me._Label6_0.AutoSize = True
        Me._Label6_0.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me._Label6_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label6_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label6_0.Location = New System.Drawing.Point(204, 58)
        Me._Label6_0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._Label6_0.Name = "_Label6_0"
        Me._Label6_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label6_0.Size = New System.Drawing.Size(103, 20)
        Me._Label6_0.TabIndex = 13
        Me._Label6_0.Text = "Beschriftung:"
        '
        '_Label4_0
        '
        Me._Label4_0.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me._Label4_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label4_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label4_0.Location = New System.Drawing.Point(4, 92)
        Me._Label4_0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._Label4_0.Name = "_Label4_0"
        Me._Label4_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label4_0.Size = New System.Drawing.Size(74, 26)
        Me._Label4_0.TabIndex = 12
        Me._Label4_0.Text = "Gp ges::"
        '
        '_Label3_0
        '
        Me._Label3_0.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me._Label3_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label3_0.Location = New System.Drawing.Point(4, 23)
        Me._Label3_0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._Label3_0.Name = "_Label3_0"
        Me._Label3_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_0.Size = New System.Drawing.Size(54, 26)
        Me._Label3_0.TabIndex = 11
        Me._Label3_0.Text = "Heer:"
        '
        '_Label2_0
        '
        Me._Label2_0.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me._Label2_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_0.Location = New System.Drawing.Point(4, 58)
        Me._Label2_0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._Label2_0.Name = "_Label2_0"
        Me._Label2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_0.Size = New System.Drawing.Size(74, 26)
        Me._Label2_0.TabIndex = 10
        Me._Label2_0.Text = "GP akt:"
        '
        '_Label5_0
        '
        Me._Label5_0.AutoSize = True
        Me._Label5_0.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me._Label5_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label5_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label5_0.Location = New System.Drawing.Point(204, 29)
        Me._Label5_0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._Label5_0.Name = "_Label5_0"
        Me._Label5_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label5_0.Size = New System.Drawing.Size(55, 20)
        Me._Label5_0.TabIndex = 9
        Me._Label5_0.Text = "Name:"
        '
        'kapa_max_Z
        '
        Me.kapa_max_Z.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.kapa_max_Z.Cursor = System.Windows.Forms.Cursors.Default
        Me.kapa_max_Z.ForeColor = System.Drawing.SystemColors.ControlText
        Me.kapa_max_Z.Location = New System.Drawing.Point(234, 334)
        Me.kapa_max_Z.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.kapa_max_Z.Name = "kapa_max_Z"
        Me.kapa_max_Z.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.kapa_max_Z.Size = New System.Drawing.Size(57, 25)
        Me.kapa_max_Z.TabIndex = 179
        Me.kapa_max_Z.Text = "xxxxx"
        '
        '_Label1_2
        '
        Me._Label1_2.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me._Label1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_2.Location = New System.Drawing.Point(206, 334)
        Me._Label1_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._Label1_2.Name = "_Label1_2"
        Me._Label1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_2.Size = New System.Drawing.Size(14, 25)
        Me._Label1_2.TabIndex = 178
        Me._Label1_2.Text = "/"
        '
        'kapa_max_HF
        '
        Me.kapa_max_HF.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.kapa_max_HF.Cursor = System.Windows.Forms.Cursors.Default
        Me.kapa_max_HF.ForeColor = System.Drawing.SystemColors.ControlText
        Me.kapa_max_HF.Location = New System.Drawing.Point(236, 305)
        Me.kapa_max_HF.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.kapa_max_HF.Name = "kapa_max_HF"
        Me.kapa_max_HF.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.kapa_max_HF.Size = New System.Drawing.Size(57, 26)
        Me.kapa_max_HF.TabIndex = 177
        Me.kapa_max_HF.Text = "xxxxx"
        '
        '_Label1_1
        '
        Me._Label1_1.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me._Label1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_1.Location = New System.Drawing.Point(207, 305)
        Me._Label1_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._Label1_1.Name = "_Label1_1"
        Me._Label1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_1.Size = New System.Drawing.Size(14, 26)
        Me._Label1_1.TabIndex = 176
        Me._Label1_1.Text = "/"
        '
        '_Label1_0
        '
        Me._Label1_0.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me._Label1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_0.Location = New System.Drawing.Point(207, 280)
        Me._Label1_0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._Label1_0.Name = "_Label1_0"
        Me._Label1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_0.Size = New System.Drawing.Size(15, 25)
        Me._Label1_0.TabIndex = 175
        Me._Label1_0.Text = "/"
        '
        'kapa_max_gs
        '
        Me.kapa_max_gs.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.kapa_max_gs.Cursor = System.Windows.Forms.Cursors.Default
        Me.kapa_max_gs.ForeColor = System.Drawing.SystemColors.ControlText
        Me.kapa_max_gs.Location = New System.Drawing.Point(236, 278)
        Me.kapa_max_gs.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.kapa_max_gs.Name = "kapa_max_gs"
        Me.kapa_max_gs.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.kapa_max_gs.Size = New System.Drawing.Size(57, 25)
        Me.kapa_max_gs.TabIndex = 174
        Me.kapa_max_gs.Text = "xxxxx"
        '
        '_Label3_1
        '
        Me._Label3_1.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me._Label3_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label3_1.Location = New System.Drawing.Point(574, 91)
        Me._Label3_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._Label3_1.Name = "_Label3_1"
        Me._Label3_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_1.Size = New System.Drawing.Size(134, 29)
        Me._Label3_1.TabIndex = 173
        Me._Label3_1.Text = "Reichsschatz alt:"
        '
        '_Label4_1
        '
        Me._Label4_1.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me._Label4_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label4_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label4_1.Location = New System.Drawing.Point(573, 152)
        Me._Label4_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._Label4_1.Name = "_Label4_1"
        Me._Label4_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label4_1.Size = New System.Drawing.Size(150, 32)
        Me._Label4_1.TabIndex = 172
        Me._Label4_1.Text = "Reichsschatz neu:"
        '
        '_Label5_1
        '
        Me._Label5_1.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me._Label5_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label5_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label5_1.Location = New System.Drawing.Point(576, 11)
        Me._Label5_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._Label5_1.Name = "_Label5_1"
        Me._Label5_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label5_1.Size = New System.Drawing.Size(132, 40)
        Me._Label5_1.TabIndex = 169
        Me._Label5_1.Text = "Ausgaben in diesem Rüstort:"
        '
        '_Label17_0
        '
        Me._Label17_0.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me._Label17_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label17_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label17_0.Location = New System.Drawing.Point(20, 283)
        Me._Label17_0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._Label17_0.Name = "_Label17_0"
        Me._Label17_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label17_0.Size = New System.Drawing.Size(122, 20)
        Me._Label17_0.TabIndex = 168
        Me._Label17_0.Text = "Goldkapazitaet:"
        '
        '_Label17_1
        '
        Me._Label17_1.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me._Label17_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label17_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label17_1.Location = New System.Drawing.Point(20, 338)
        Me._Label17_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._Label17_1.Name = "_Label17_1"
        Me._Label17_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label17_1.Size = New System.Drawing.Size(122, 20)
        Me._Label17_1.TabIndex = 167
        Me._Label17_1.Text = "Z:"
        '
        '_Label17_2
        '
        Me._Label17_2.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me._Label17_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label17_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label17_2.Location = New System.Drawing.Point(20, 311)
        Me._Label17_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._Label17_2.Name = "_Label17_2"
        Me._Label17_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label17_2.Size = New System.Drawing.Size(122, 20)
        Me._Label17_2.TabIndex = 166
        Me._Label17_2.Text = "HF:"
        '
        'kapa_inuse_GS
        '
        Me.kapa_inuse_GS.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.kapa_inuse_GS.Cursor = System.Windows.Forms.Cursors.Default
        Me.kapa_inuse_GS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.kapa_inuse_GS.Location = New System.Drawing.Point(147, 278)
        Me.kapa_inuse_GS.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.kapa_inuse_GS.Name = "kapa_inuse_GS"
        Me.kapa_inuse_GS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.kapa_inuse_GS.Size = New System.Drawing.Size(70, 25)
        Me.kapa_inuse_GS.TabIndex = 165
        Me.kapa_inuse_GS.Text = "xxxxx"
        '
        'kapa_inuse_HF
        '
        Me.kapa_inuse_HF.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.kapa_inuse_HF.Cursor = System.Windows.Forms.Cursors.Default
        Me.kapa_inuse_HF.ForeColor = System.Drawing.SystemColors.ControlText
        Me.kapa_inuse_HF.Location = New System.Drawing.Point(146, 306)
        Me.kapa_inuse_HF.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.kapa_inuse_HF.Name = "kapa_inuse_HF"
        Me.kapa_inuse_HF.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.kapa_inuse_HF.Size = New System.Drawing.Size(74, 25)
        Me.kapa_inuse_HF.TabIndex = 164
        Me.kapa_inuse_HF.Text = "xxxxx"
        '
        'kapa_inuse_Z
        '
        Me.kapa_inuse_Z.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.kapa_inuse_Z.Cursor = System.Windows.Forms.Cursors.Default
        Me.kapa_inuse_Z.ForeColor = System.Drawing.SystemColors.ControlText
        Me.kapa_inuse_Z.Location = New System.Drawing.Point(146, 334)
        Me.kapa_inuse_Z.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.kapa_inuse_Z.Name = "kapa_inuse_Z"
        Me.kapa_inuse_Z.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.kapa_inuse_Z.Size = New System.Drawing.Size(68, 25)
        Me.kapa_inuse_Z.TabIndex = 163
        Me.kapa_inuse_Z.Text = "xxxxx"
        '
        'lbl_besondereEinahmen
        '
        Me.lbl_besondereEinahmen.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.lbl_besondereEinahmen.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_besondereEinahmen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_besondereEinahmen.Location = New System.Drawing.Point(147, 275)
        Me.lbl_besondereEinahmen.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_besondereEinahmen.Name = "lbl_besondereEinahmen"
        Me.lbl_besondereEinahmen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_besondereEinahmen.Size = New System.Drawing.Size(106, 28)
        Me.lbl_besondereEinahmen.TabIndex = 161
        Me.lbl_besondereEinahmen.Text = "xxxx"
        '
        'ausgaben_gesamt
        '
        Me.ausgaben_gesamt.AcceptsReturn = True
        Me.ausgaben_gesamt.BackColor = System.Drawing.SystemColors.Control
        Me.ausgaben_gesamt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ausgaben_gesamt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ausgaben_gesamt.Location = New System.Drawing.Point(573, 246)
        Me.ausgaben_gesamt.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ausgaben_gesamt.MaxLength = 0
        Me.ausgaben_gesamt.Name = "ausgaben_gesamt"
        Me.ausgaben_gesamt.ReadOnly = True
        Me.ausgaben_gesamt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ausgaben_gesamt.Size = New System.Drawing.Size(166, 26)
        Me.ausgaben_gesamt.TabIndex = 184
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(573, 218)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(168, 28)
        Me.Label1.TabIndex = 185
        Me.Label1.Text = "Ausgaben Gesamt:"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(204, 252)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(14, 25)
        Me.Label2.TabIndex = 440
        Me.Label2.Text = "/"
        '
        'tb_this_besondereEinnahmen
        '
        Me.tb_this_besondereEinnahmen.AcceptsReturn = True
        Me.tb_this_besondereEinnahmen.BackColor = System.Drawing.SystemColors.Control
        Me.tb_this_besondereEinnahmen.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.tb_this_besondereEinnahmen.ForeColor = System.Drawing.SystemColors.WindowText
        Me.tb_this_besondereEinnahmen.Location = New System.Drawing.Point(228, 246)
        Me.tb_this_besondereEinnahmen.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tb_this_besondereEinnahmen.MaxLength = 0
        Me.tb_this_besondereEinnahmen.Name = "tb_this_besondereEinnahmen"
        Me.tb_this_besondereEinnahmen.ReadOnly = True
        Me.tb_this_besondereEinnahmen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tb_this_besondereEinnahmen.Size = New System.Drawing.Size(98, 26)
        Me.tb_this_besondereEinnahmen.TabIndex = 439
        Me.tb_this_besondereEinnahmen.Text = "0"
        '
        'tb_thisbeseinnahmen_verbraucht
        '
        Me.tb_thisbeseinnahmen_verbraucht.AcceptsReturn = True
        Me.tb_thisbeseinnahmen_verbraucht.BackColor = System.Drawing.SystemColors.Control
        Me.tb_thisbeseinnahmen_verbraucht.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.tb_thisbeseinnahmen_verbraucht.ForeColor = System.Drawing.SystemColors.WindowText
        Me.tb_thisbeseinnahmen_verbraucht.Location = New System.Drawing.Point(106, 246)
        Me.tb_thisbeseinnahmen_verbraucht.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tb_thisbeseinnahmen_verbraucht.MaxLength = 0
        Me.tb_thisbeseinnahmen_verbraucht.Name = "tb_thisbeseinnahmen_verbraucht"
        Me.tb_thisbeseinnahmen_verbraucht.ReadOnly = True
        Me.tb_thisbeseinnahmen_verbraucht.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tb_thisbeseinnahmen_verbraucht.Size = New System.Drawing.Size(94, 26)
        Me.tb_thisbeseinnahmen_verbraucht.TabIndex = 438
        Me.tb_thisbeseinnahmen_verbraucht.Text = "0"
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label35.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label35.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label35.Location = New System.Drawing.Point(20, 252)
        Me.Label35.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label35.Size = New System.Drawing.Size(96, 25)
        Me.Label35.TabIndex = 437
        Me.Label35.Text = "Bes. GS:"
        '
        'Ruestung_Neuruestung_Zauberer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.ClientSize = New System.Drawing.Size(762, 380)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.tb_this_besondereEinnahmen)
        Me.Controls.Add(Me.tb_thisbeseinnahmen_verbraucht)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.ausgaben_gesamt)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btn_action)
        Me.Controls.Add(Me.btn_close)
        Me.Controls.Add(Me.Reichsschatz_alt)
        Me.Controls.Add(Me.Reichsschatz_neu)
        Me.Controls.Add(Me.ausgaben_ruestort)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.kapa_max_Z)
        Me.Controls.Add(Me._Label1_2)
        Me.Controls.Add(Me.kapa_max_HF)
        Me.Controls.Add(Me._Label1_1)
        Me.Controls.Add(Me._Label1_0)
        Me.Controls.Add(Me.kapa_max_gs)
        Me.Controls.Add(Me._Label3_1)
        Me.Controls.Add(Me._Label4_1)
        Me.Controls.Add(Me._Label5_1)
        Me.Controls.Add(Me._Label17_0)
        Me.Controls.Add(Me._Label17_1)
        Me.Controls.Add(Me._Label17_2)
        Me.Controls.Add(Me.kapa_inuse_GS)
        Me.Controls.Add(Me.kapa_inuse_HF)
        Me.Controls.Add(Me.kapa_inuse_Z)
        Me.Controls.Add(Me.lbl_besondereEinahmen)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Ruestung_Neuruestung_Zauberer"
        Me.Text = "Neurüstung Zauberer"
        Me.TopMost = True
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
	Friend WithEvents btn_action As System.Windows.Forms.Button
	Friend WithEvents btn_close As System.Windows.Forms.Button
	Friend WithEvents Reichsschatz_alt As System.Windows.Forms.TextBox
	Friend WithEvents Reichsschatz_neu As System.Windows.Forms.TextBox
	Friend WithEvents ausgaben_ruestort As System.Windows.Forms.TextBox
	Friend WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents nummer As System.Windows.Forms.TextBox
	Public WithEvents GP_akt As System.Windows.Forms.TextBox
	Public WithEvents GP_ges As System.Windows.Forms.TextBox
	Public WithEvents Beschriftung As System.Windows.Forms.TextBox
	Public WithEvents ZName As System.Windows.Forms.TextBox
	Public WithEvents gf As System.Windows.Forms.TextBox
	Public WithEvents kf As System.Windows.Forms.TextBox
	Public WithEvents _Label11_0 As System.Windows.Forms.Label
	Public WithEvents _Label6_0 As System.Windows.Forms.Label
	Public WithEvents _Label4_0 As System.Windows.Forms.Label
	Public WithEvents _Label3_0 As System.Windows.Forms.Label
	Public WithEvents _Label2_0 As System.Windows.Forms.Label
	Public WithEvents _Label5_0 As System.Windows.Forms.Label
	Friend WithEvents kapa_max_Z As System.Windows.Forms.Label
	Friend WithEvents _Label1_2 As System.Windows.Forms.Label
	Friend WithEvents kapa_max_HF As System.Windows.Forms.Label
	Friend WithEvents _Label1_1 As System.Windows.Forms.Label
	Friend WithEvents _Label1_0 As System.Windows.Forms.Label
	Friend WithEvents kapa_max_gs As System.Windows.Forms.Label
	Friend WithEvents _Label3_1 As System.Windows.Forms.Label
	Friend WithEvents _Label4_1 As System.Windows.Forms.Label
	Friend WithEvents _Label5_1 As System.Windows.Forms.Label
	Friend WithEvents _Label17_0 As System.Windows.Forms.Label
	Friend WithEvents _Label17_1 As System.Windows.Forms.Label
	Friend WithEvents _Label17_2 As System.Windows.Forms.Label
	Friend WithEvents kapa_inuse_GS As System.Windows.Forms.Label
	Friend WithEvents kapa_inuse_HF As System.Windows.Forms.Label
	Friend WithEvents kapa_inuse_Z As System.Windows.Forms.Label
	Friend WithEvents lbl_besondereEinahmen As System.Windows.Forms.Label
	Friend WithEvents ausgaben_gesamt As System.Windows.Forms.TextBox
	Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ZB As System.Windows.Forms.CheckBox
    Friend WithEvents Charakter As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tb_this_besondereEinnahmen As System.Windows.Forms.TextBox
    Friend WithEvents tb_thisbeseinnahmen_verbraucht As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
	Friend WithEvents cb_beseinnahmenruesten As System.Windows.Forms.CheckBox
#End Region
End Class
