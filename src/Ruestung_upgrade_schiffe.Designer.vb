<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Ruestung_upgrade_schiffe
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Ruestung_upgrade_schiffe))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btn_action = New System.Windows.Forms.Button()
        Me.btn_close = New System.Windows.Forms.Button()
        Me.Garde = New System.Windows.Forms.CheckBox()
        Me.Reichsschatz_alt = New System.Windows.Forms.TextBox()
        Me.Reichsschatz_neu = New System.Windows.Forms.TextBox()
        Me.ausgaben_ruestort = New System.Windows.Forms.TextBox()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.nummer = New System.Windows.Forms.TextBox()
        Me.staerke = New System.Windows.Forms.TextBox()
        Me.pferde = New System.Windows.Forms.TextBox()
        Me.hf = New System.Windows.Forms.TextBox()
        Me.sk = New System.Windows.Forms.TextBox()
        Me.lk = New System.Windows.Forms.TextBox()
        Me.gf = New System.Windows.Forms.TextBox()
        Me.kf = New System.Windows.Forms.TextBox()
        Me._Label11_0 = New System.Windows.Forms.Label()
        Me._Label8_0 = New System.Windows.Forms.Label()
        Me._Label6_0 = New System.Windows.Forms.Label()
        Me._Label4_0 = New System.Windows.Forms.Label()
        Me._Label3_0 = New System.Windows.Forms.Label()
        Me._Label2_0 = New System.Windows.Forms.Label()
        Me._Label5_0 = New System.Windows.Forms.Label()
        Me.kapa_max_Z = New System.Windows.Forms.Label()
        Me._Label1_2 = New System.Windows.Forms.Label()
        Me.kapa_max_HF = New System.Windows.Forms.Label()
        Me._Label1_1 = New System.Windows.Forms.Label()
        Me._Label1_0 = New System.Windows.Forms.Label()
        Me.kapa_max_gs = New System.Windows.Forms.Label()
        Me._Label3_1 = New System.Windows.Forms.Label()
        Me._Label4_1 = New System.Windows.Forms.Label()
        Me._Label5_1 = New System.Windows.Forms.Label()
        Me._Label17_0 = New System.Windows.Forms.Label()
        Me._Label17_1 = New System.Windows.Forms.Label()
        Me._Label17_2 = New System.Windows.Forms.Label()
        Me.kapa_inuse_GS = New System.Windows.Forms.Label()
        Me.kapa_inuse_HF = New System.Windows.Forms.Label()
        Me.kapa_inuse_Z = New System.Windows.Forms.Label()
        Me.lbl_besondereEinahmen = New System.Windows.Forms.Label()
        Me.ausgaben_gesamt = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.src_nummer = New System.Windows.Forms.TextBox()
        Me.src_staerke = New System.Windows.Forms.TextBox()
        Me.src_pferde = New System.Windows.Forms.TextBox()
        Me.src_garde = New System.Windows.Forms.CheckBox()
        Me.src_HF = New System.Windows.Forms.TextBox()
        Me.src_sk = New System.Windows.Forms.TextBox()
        Me.src_lk = New System.Windows.Forms.TextBox()
        Me.src_gf = New System.Windows.Forms.TextBox()
        Me.src_kf = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.tb_this_besondereEinnahmen = New System.Windows.Forms.TextBox()
        Me.tb_thisbeseinnahmen_verbraucht = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.cb_beseinnahmenruesten = New System.Windows.Forms.CheckBox()
        Me.Frame1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn_action
        '
        Me.btn_action.BackgroundImage = CType(resources.GetObject("btn_action.BackgroundImage"), System.Drawing.Image)
        Me.btn_action.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_action.Location = New System.Drawing.Point(482, 366)
        Me.btn_action.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_action.Name = "btn_action"
        Me.btn_action.Size = New System.Drawing.Size(60, 62)
        Me.btn_action.TabIndex = 186
        Me.ToolTip1.SetToolTip(Me.btn_action, "Flotte rüsten")
        Me.btn_action.UseVisualStyleBackColor = True
        '
        'btn_close
        '
        Me.btn_close.BackgroundImage = CType(resources.GetObject("btn_close.BackgroundImage"), System.Drawing.Image)
        Me.btn_close.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_close.Location = New System.Drawing.Point(550, 366)
        Me.btn_close.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_close.Name = "btn_close"
        Me.btn_close.Size = New System.Drawing.Size(60, 62)
        Me.btn_close.TabIndex = 181
        Me.ToolTip1.SetToolTip(Me.btn_close, "close")
        Me.btn_close.UseVisualStyleBackColor = True
        '
        'Garde
        '
        Me.Garde.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Garde.Cursor = System.Windows.Forms.Cursors.Default
        Me.Garde.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Garde.Location = New System.Drawing.Point(93, 249)
        Me.Garde.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Garde.Name = "Garde"
        Me.Garde.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Garde.Size = New System.Drawing.Size(87, 23)
        Me.Garde.TabIndex = 180
        Me.Garde.Text = "Garde"
        Me.Garde.UseVisualStyleBackColor = False
        '
        'Reichsschatz_alt
        '
        Me.Reichsschatz_alt.AcceptsReturn = True
        Me.Reichsschatz_alt.BackColor = System.Drawing.SystemColors.Control
        Me.Reichsschatz_alt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Reichsschatz_alt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Reichsschatz_alt.Location = New System.Drawing.Point(442, 145)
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
        Me.Reichsschatz_neu.Location = New System.Drawing.Point(442, 209)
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
        Me.ausgaben_ruestort.Location = New System.Drawing.Point(442, 83)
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
        Me.Frame1.Controls.Add(Me.nummer)
        Me.Frame1.Controls.Add(Me.staerke)
        Me.Frame1.Controls.Add(Me.pferde)
        Me.Frame1.Controls.Add(Me.Garde)
        Me.Frame1.Controls.Add(Me.hf)
        Me.Frame1.Controls.Add(Me.sk)
        Me.Frame1.Controls.Add(Me.lk)
        Me.Frame1.Controls.Add(Me.gf)
        Me.Frame1.Controls.Add(Me.kf)
        Me.Frame1.Controls.Add(Me._Label11_0)
        Me.Frame1.Controls.Add(Me._Label8_0)
        Me.Frame1.Controls.Add(Me._Label6_0)
        Me.Frame1.Controls.Add(Me._Label4_0)
        Me.Frame1.Controls.Add(Me._Label3_0)
        Me.Frame1.Controls.Add(Me._Label2_0)
        Me.Frame1.Controls.Add(Me._Label5_0)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(224, 25)
        Me.Frame1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(210, 283)
        Me.Frame1.TabIndex = 159
        Me.Frame1.TabStop = False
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
        Me.nummer.Text = "199"
        '
        'staerke
        '
        Me.staerke.AcceptsReturn = True
        Me.staerke.BackColor = System.Drawing.SystemColors.Window
        Me.staerke.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.staerke.ForeColor = System.Drawing.SystemColors.WindowText
        Me.staerke.Location = New System.Drawing.Point(76, 55)
        Me.staerke.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.staerke.MaxLength = 0
        Me.staerke.Name = "staerke"
        Me.staerke.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.staerke.Size = New System.Drawing.Size(102, 26)
        Me.staerke.TabIndex = 7
        Me.staerke.Text = "0"
        '
        'pferde
        '
        Me.pferde.AcceptsReturn = True
        Me.pferde.BackColor = System.Drawing.SystemColors.Window
        Me.pferde.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.pferde.ForeColor = System.Drawing.SystemColors.WindowText
        Me.pferde.Location = New System.Drawing.Point(76, 178)
        Me.pferde.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pferde.MaxLength = 0
        Me.pferde.Name = "pferde"
        Me.pferde.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.pferde.Size = New System.Drawing.Size(102, 26)
        Me.pferde.TabIndex = 6
        Me.pferde.Text = "0"
        Me.pferde.Visible = False
        '
        'hf
        '
        Me.hf.AcceptsReturn = True
        Me.hf.BackColor = System.Drawing.SystemColors.Window
        Me.hf.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.hf.ForeColor = System.Drawing.SystemColors.WindowText
        Me.hf.Location = New System.Drawing.Point(76, 86)
        Me.hf.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.hf.MaxLength = 0
        Me.hf.Name = "hf"
        Me.hf.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.hf.Size = New System.Drawing.Size(102, 26)
        Me.hf.TabIndex = 5
        Me.hf.Text = "0"
        '
        'sk
        '
        Me.sk.AcceptsReturn = True
        Me.sk.BackColor = System.Drawing.SystemColors.Window
        Me.sk.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.sk.ForeColor = System.Drawing.SystemColors.WindowText
        Me.sk.Location = New System.Drawing.Point(76, 148)
        Me.sk.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.sk.MaxLength = 0
        Me.sk.Name = "sk"
        Me.sk.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.sk.Size = New System.Drawing.Size(102, 26)
        Me.sk.TabIndex = 4
        Me.sk.Text = "0"
        '
        'lk
        '
        Me.lk.AcceptsReturn = True
        Me.lk.BackColor = System.Drawing.SystemColors.Window
        Me.lk.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.lk.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lk.Location = New System.Drawing.Point(76, 117)
        Me.lk.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lk.MaxLength = 0
        Me.lk.Name = "lk"
        Me.lk.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lk.Size = New System.Drawing.Size(102, 26)
        Me.lk.TabIndex = 3
        Me.lk.Text = "0"
        '
        'gf
        '
        Me.gf.AcceptsReturn = True
        Me.gf.BackColor = System.Drawing.SystemColors.Control
        Me.gf.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.gf.Enabled = False
        Me.gf.ForeColor = System.Drawing.SystemColors.WindowText
        Me.gf.Location = New System.Drawing.Point(76, 209)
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
        Me.kf.Location = New System.Drawing.Point(132, 209)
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
        Me._Label11_0.Location = New System.Drawing.Point(16, 212)
        Me._Label11_0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._Label11_0.Name = "_Label11_0"
        Me._Label11_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label11_0.Size = New System.Drawing.Size(54, 26)
        Me._Label11_0.TabIndex = 15
        Me._Label11_0.Text = "Von:"
        '
        '_Label8_0
        '
        Me._Label8_0.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me._Label8_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label8_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label8_0.Location = New System.Drawing.Point(16, 182)
        Me._Label8_0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._Label8_0.Name = "_Label8_0"
        Me._Label8_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label8_0.Size = New System.Drawing.Size(62, 26)
        Me._Label8_0.TabIndex = 14
        Me._Label8_0.Text = "Pferde:"
        Me._Label8_0.Visible = False
        '
        '_Label6_0
        '
        Me._Label6_0.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me._Label6_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label6_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label6_0.Location = New System.Drawing.Point(16, 151)
        Me._Label6_0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._Label6_0.Name = "_Label6_0"
        Me._Label6_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label6_0.Size = New System.Drawing.Size(38, 26)
        Me._Label6_0.TabIndex = 13
        Me._Label6_0.Text = "SK:"
        '
        '_Label4_0
        '
        Me._Label4_0.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me._Label4_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label4_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label4_0.Location = New System.Drawing.Point(16, 92)
        Me._Label4_0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._Label4_0.Name = "_Label4_0"
        Me._Label4_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label4_0.Size = New System.Drawing.Size(36, 26)
        Me._Label4_0.TabIndex = 12
        Me._Label4_0.Text = "HF:"
        '
        '_Label3_0
        '
        Me._Label3_0.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me._Label3_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label3_0.Location = New System.Drawing.Point(16, 28)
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
        Me._Label2_0.Location = New System.Drawing.Point(16, 58)
        Me._Label2_0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._Label2_0.Name = "_Label2_0"
        Me._Label2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_0.Size = New System.Drawing.Size(62, 26)
        Me._Label2_0.TabIndex = 10
        Me._Label2_0.Text = "Stärke:"
        '
        '_Label5_0
        '
        Me._Label5_0.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me._Label5_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label5_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label5_0.Location = New System.Drawing.Point(16, 122)
        Me._Label5_0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._Label5_0.Name = "_Label5_0"
        Me._Label5_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label5_0.Size = New System.Drawing.Size(36, 26)
        Me._Label5_0.TabIndex = 9
        Me._Label5_0.Text = "LK:"
        '
        'kapa_max_Z
        '
        Me.kapa_max_Z.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.kapa_max_Z.Cursor = System.Windows.Forms.Cursors.Default
        Me.kapa_max_Z.ForeColor = System.Drawing.SystemColors.ControlText
        Me.kapa_max_Z.Location = New System.Drawing.Point(238, 409)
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
        Me._Label1_2.Location = New System.Drawing.Point(210, 409)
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
        Me.kapa_max_HF.Location = New System.Drawing.Point(240, 380)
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
        Me._Label1_1.Location = New System.Drawing.Point(212, 380)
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
        Me._Label1_0.Location = New System.Drawing.Point(212, 355)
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
        Me.kapa_max_gs.Location = New System.Drawing.Point(240, 354)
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
        Me._Label3_1.Location = New System.Drawing.Point(444, 118)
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
        Me._Label4_1.Location = New System.Drawing.Point(442, 180)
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
        Me._Label5_1.Location = New System.Drawing.Point(446, 38)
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
        Me._Label17_0.Location = New System.Drawing.Point(14, 357)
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
        Me._Label17_1.Location = New System.Drawing.Point(14, 412)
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
        Me._Label17_2.Location = New System.Drawing.Point(14, 385)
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
        Me.kapa_inuse_GS.Location = New System.Drawing.Point(152, 354)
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
        Me.kapa_inuse_HF.Location = New System.Drawing.Point(150, 382)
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
        Me.kapa_inuse_Z.Location = New System.Drawing.Point(150, 409)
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
        Me.lbl_besondereEinahmen.Location = New System.Drawing.Point(152, 351)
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
        Me.ausgaben_gesamt.Location = New System.Drawing.Point(442, 274)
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
        Me.Label1.Location = New System.Drawing.Point(442, 246)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(168, 28)
        Me.Label1.TabIndex = 185
        Me.Label1.Text = "Ausgaben Gesamt:"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.GroupBox1.Controls.Add(Me.src_nummer)
        Me.GroupBox1.Controls.Add(Me.src_staerke)
        Me.GroupBox1.Controls.Add(Me.src_pferde)
        Me.GroupBox1.Controls.Add(Me.src_garde)
        Me.GroupBox1.Controls.Add(Me.src_HF)
        Me.GroupBox1.Controls.Add(Me.src_sk)
        Me.GroupBox1.Controls.Add(Me.src_lk)
        Me.GroupBox1.Controls.Add(Me.src_gf)
        Me.GroupBox1.Controls.Add(Me.src_kf)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox1.Location = New System.Drawing.Point(8, 25)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupBox1.Size = New System.Drawing.Size(210, 283)
        Me.GroupBox1.TabIndex = 187
        Me.GroupBox1.TabStop = False
        '
        'src_nummer
        '
        Me.src_nummer.AcceptsReturn = True
        Me.src_nummer.BackColor = System.Drawing.SystemColors.Control
        Me.src_nummer.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.src_nummer.Enabled = False
        Me.src_nummer.ForeColor = System.Drawing.SystemColors.WindowText
        Me.src_nummer.Location = New System.Drawing.Point(76, 25)
        Me.src_nummer.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.src_nummer.MaxLength = 0
        Me.src_nummer.Name = "src_nummer"
        Me.src_nummer.ReadOnly = True
        Me.src_nummer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.src_nummer.Size = New System.Drawing.Size(102, 26)
        Me.src_nummer.TabIndex = 8
        Me.src_nummer.Text = "199"
        '
        'src_staerke
        '
        Me.src_staerke.AcceptsReturn = True
        Me.src_staerke.BackColor = System.Drawing.SystemColors.Control
        Me.src_staerke.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.src_staerke.ForeColor = System.Drawing.SystemColors.WindowText
        Me.src_staerke.Location = New System.Drawing.Point(76, 55)
        Me.src_staerke.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.src_staerke.MaxLength = 0
        Me.src_staerke.Name = "src_staerke"
        Me.src_staerke.ReadOnly = True
        Me.src_staerke.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.src_staerke.Size = New System.Drawing.Size(102, 26)
        Me.src_staerke.TabIndex = 7
        Me.src_staerke.Text = "0"
        '
        'src_pferde
        '
        Me.src_pferde.AcceptsReturn = True
        Me.src_pferde.BackColor = System.Drawing.SystemColors.Control
        Me.src_pferde.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.src_pferde.ForeColor = System.Drawing.SystemColors.WindowText
        Me.src_pferde.Location = New System.Drawing.Point(76, 178)
        Me.src_pferde.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.src_pferde.MaxLength = 0
        Me.src_pferde.Name = "src_pferde"
        Me.src_pferde.ReadOnly = True
        Me.src_pferde.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.src_pferde.Size = New System.Drawing.Size(102, 26)
        Me.src_pferde.TabIndex = 6
        Me.src_pferde.Text = "0"
        Me.src_pferde.Visible = False
        '
        'src_garde
        '
        Me.src_garde.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.src_garde.Cursor = System.Windows.Forms.Cursors.Default
        Me.src_garde.ForeColor = System.Drawing.SystemColors.ControlText
        Me.src_garde.Location = New System.Drawing.Point(93, 249)
        Me.src_garde.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.src_garde.Name = "src_garde"
        Me.src_garde.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.src_garde.Size = New System.Drawing.Size(87, 23)
        Me.src_garde.TabIndex = 180
        Me.src_garde.Text = "Garde"
        Me.src_garde.UseVisualStyleBackColor = False
        '
        'src_HF
        '
        Me.src_HF.AcceptsReturn = True
        Me.src_HF.BackColor = System.Drawing.SystemColors.Control
        Me.src_HF.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.src_HF.ForeColor = System.Drawing.SystemColors.WindowText
        Me.src_HF.Location = New System.Drawing.Point(76, 86)
        Me.src_HF.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.src_HF.MaxLength = 0
        Me.src_HF.Name = "src_HF"
        Me.src_HF.ReadOnly = True
        Me.src_HF.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.src_HF.Size = New System.Drawing.Size(102, 26)
        Me.src_HF.TabIndex = 5
        Me.src_HF.Text = "0"
        '
        'src_sk
        '
        Me.src_sk.AcceptsReturn = True
        Me.src_sk.BackColor = System.Drawing.SystemColors.Control
        Me.src_sk.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.src_sk.ForeColor = System.Drawing.SystemColors.WindowText
        Me.src_sk.Location = New System.Drawing.Point(76, 148)
        Me.src_sk.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.src_sk.MaxLength = 0
        Me.src_sk.Name = "src_sk"
        Me.src_sk.ReadOnly = True
        Me.src_sk.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.src_sk.Size = New System.Drawing.Size(102, 26)
        Me.src_sk.TabIndex = 4
        Me.src_sk.Text = "0"
        '
        'src_lk
        '
        Me.src_lk.AcceptsReturn = True
        Me.src_lk.BackColor = System.Drawing.SystemColors.Control
        Me.src_lk.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.src_lk.ForeColor = System.Drawing.SystemColors.WindowText
        Me.src_lk.Location = New System.Drawing.Point(76, 117)
        Me.src_lk.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.src_lk.MaxLength = 0
        Me.src_lk.Name = "src_lk"
        Me.src_lk.ReadOnly = True
        Me.src_lk.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.src_lk.Size = New System.Drawing.Size(102, 26)
        Me.src_lk.TabIndex = 3
        Me.src_lk.Text = "0"
        '
        'src_gf
        '
        Me.src_gf.AcceptsReturn = True
        Me.src_gf.BackColor = System.Drawing.SystemColors.Control
        Me.src_gf.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.src_gf.Enabled = False
        Me.src_gf.ForeColor = System.Drawing.SystemColors.WindowText
        Me.src_gf.Location = New System.Drawing.Point(76, 209)
        Me.src_gf.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.src_gf.MaxLength = 0
        Me.src_gf.Name = "src_gf"
        Me.src_gf.ReadOnly = True
        Me.src_gf.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.src_gf.Size = New System.Drawing.Size(54, 26)
        Me.src_gf.TabIndex = 2
        Me.src_gf.Text = "Text1"
        '
        'src_kf
        '
        Me.src_kf.AcceptsReturn = True
        Me.src_kf.BackColor = System.Drawing.SystemColors.Control
        Me.src_kf.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.src_kf.Enabled = False
        Me.src_kf.ForeColor = System.Drawing.SystemColors.WindowText
        Me.src_kf.Location = New System.Drawing.Point(132, 209)
        Me.src_kf.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.src_kf.MaxLength = 0
        Me.src_kf.Name = "src_kf"
        Me.src_kf.ReadOnly = True
        Me.src_kf.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.src_kf.Size = New System.Drawing.Size(46, 26)
        Me.src_kf.TabIndex = 1
        Me.src_kf.Text = "Text1"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(16, 212)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(54, 26)
        Me.Label2.TabIndex = 15
        Me.Label2.Text = "Von:"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(16, 182)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(62, 26)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "Pferde:"
        Me.Label3.Visible = False
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(16, 151)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(38, 26)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "SK:"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(16, 92)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(36, 26)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "HF:"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(16, 28)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(54, 26)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Heer:"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(16, 58)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(62, 26)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "Stärke:"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(16, 122)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(36, 26)
        Me.Label8.TabIndex = 9
        Me.Label8.Text = "LK:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(12, 8)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(96, 20)
        Me.Label9.TabIndex = 188
        Me.Label9.Text = "Quelleinheit:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(228, 8)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(95, 20)
        Me.Label10.TabIndex = 189
        Me.Label10.Text = "Rüste dazu:"
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(208, 332)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(14, 25)
        Me.Label11.TabIndex = 441
        Me.Label11.Text = "/"
        '
        'tb_this_besondereEinnahmen
        '
        Me.tb_this_besondereEinnahmen.AcceptsReturn = True
        Me.tb_this_besondereEinnahmen.BackColor = System.Drawing.SystemColors.Control
        Me.tb_this_besondereEinnahmen.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.tb_this_besondereEinnahmen.ForeColor = System.Drawing.SystemColors.WindowText
        Me.tb_this_besondereEinnahmen.Location = New System.Drawing.Point(232, 326)
        Me.tb_this_besondereEinnahmen.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tb_this_besondereEinnahmen.MaxLength = 0
        Me.tb_this_besondereEinnahmen.Name = "tb_this_besondereEinnahmen"
        Me.tb_this_besondereEinnahmen.ReadOnly = True
        Me.tb_this_besondereEinnahmen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tb_this_besondereEinnahmen.Size = New System.Drawing.Size(98, 26)
        Me.tb_this_besondereEinnahmen.TabIndex = 440
        Me.tb_this_besondereEinnahmen.Text = "0"
        '
        'tb_thisbeseinnahmen_verbraucht
        '
        Me.tb_thisbeseinnahmen_verbraucht.AcceptsReturn = True
        Me.tb_thisbeseinnahmen_verbraucht.BackColor = System.Drawing.SystemColors.Control
        Me.tb_thisbeseinnahmen_verbraucht.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.tb_thisbeseinnahmen_verbraucht.ForeColor = System.Drawing.SystemColors.WindowText
        Me.tb_thisbeseinnahmen_verbraucht.Location = New System.Drawing.Point(111, 326)
        Me.tb_thisbeseinnahmen_verbraucht.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tb_thisbeseinnahmen_verbraucht.MaxLength = 0
        Me.tb_thisbeseinnahmen_verbraucht.Name = "tb_thisbeseinnahmen_verbraucht"
        Me.tb_thisbeseinnahmen_verbraucht.ReadOnly = True
        Me.tb_thisbeseinnahmen_verbraucht.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tb_thisbeseinnahmen_verbraucht.Size = New System.Drawing.Size(94, 26)
        Me.tb_thisbeseinnahmen_verbraucht.TabIndex = 439
        Me.tb_thisbeseinnahmen_verbraucht.Text = "0"
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label35.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label35.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label35.Location = New System.Drawing.Point(14, 331)
        Me.Label35.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label35.Size = New System.Drawing.Size(96, 25)
        Me.Label35.TabIndex = 438
        Me.Label35.Text = "Bes. GS:"
        '
        'cb_beseinnahmenruesten
        '
        Me.cb_beseinnahmenruesten.AutoSize = True
        Me.cb_beseinnahmenruesten.Location = New System.Drawing.Point(356, 329)
        Me.cb_beseinnahmenruesten.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cb_beseinnahmenruesten.Name = "cb_beseinnahmenruesten"
        Me.cb_beseinnahmenruesten.Size = New System.Drawing.Size(240, 24)
        Me.cb_beseinnahmenruesten.TabIndex = 437
        Me.cb_beseinnahmenruesten.Text = "Rüstung mit bes. Einnahmen"
        Me.cb_beseinnahmenruesten.UseVisualStyleBackColor = True
        '
        'Ruestung_upgrade_schiffe
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.ClientSize = New System.Drawing.Size(630, 442)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.tb_this_besondereEinnahmen)
        Me.Controls.Add(Me.tb_thisbeseinnahmen_verbraucht)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.cb_beseinnahmenruesten)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btn_action)
        Me.Controls.Add(Me.ausgaben_gesamt)
        Me.Controls.Add(Me.Label1)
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
        Me.Name = "Ruestung_upgrade_schiffe"
        Me.Text = "Upgrade Flotte"
        Me.TopMost = True
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btn_close As System.Windows.Forms.Button
    Friend WithEvents Garde As System.Windows.Forms.CheckBox
    Friend WithEvents Reichsschatz_alt As System.Windows.Forms.TextBox
    Friend WithEvents Reichsschatz_neu As System.Windows.Forms.TextBox
    Friend WithEvents ausgaben_ruestort As System.Windows.Forms.TextBox
    Friend WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents nummer As System.Windows.Forms.TextBox
    Public WithEvents staerke As System.Windows.Forms.TextBox
    Public WithEvents pferde As System.Windows.Forms.TextBox
    Public WithEvents hf As System.Windows.Forms.TextBox
    Public WithEvents sk As System.Windows.Forms.TextBox
    Public WithEvents lk As System.Windows.Forms.TextBox
    Public WithEvents gf As System.Windows.Forms.TextBox
    Public WithEvents kf As System.Windows.Forms.TextBox
    Public WithEvents _Label11_0 As System.Windows.Forms.Label
    Public WithEvents _Label8_0 As System.Windows.Forms.Label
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
    Friend WithEvents btn_action As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Public WithEvents src_nummer As System.Windows.Forms.TextBox
    Public WithEvents src_staerke As System.Windows.Forms.TextBox
    Public WithEvents src_pferde As System.Windows.Forms.TextBox
    Friend WithEvents src_garde As System.Windows.Forms.CheckBox
    Public WithEvents src_HF As System.Windows.Forms.TextBox
    Public WithEvents src_sk As System.Windows.Forms.TextBox
    Public WithEvents src_lk As System.Windows.Forms.TextBox
    Public WithEvents src_gf As System.Windows.Forms.TextBox
    Public WithEvents src_kf As System.Windows.Forms.TextBox
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents tb_this_besondereEinnahmen As System.Windows.Forms.TextBox
    Friend WithEvents tb_thisbeseinnahmen_verbraucht As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents cb_beseinnahmenruesten As System.Windows.Forms.CheckBox
End Class
