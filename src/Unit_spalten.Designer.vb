<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Unit_spalten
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Unit_spalten))
        Me.org_nummer = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.org_staerke = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.org_hf = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.org_lk = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.org_sk = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.org_pferde = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.org_gs = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.org_kampeinnahmen = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.org_gfvon = New System.Windows.Forms.TextBox()
        Me.org_kfvon = New System.Windows.Forms.TextBox()
        Me.org_kfnach = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.org_gfnach = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.org_aufFlotte = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.org_chars = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.org_spaltetab = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.org_hs = New System.Windows.Forms.TextBox()
        Me.org_bp = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.ziel_spaltetab = New System.Windows.Forms.TextBox()
        Me.ziel_hs = New System.Windows.Forms.TextBox()
        Me.ziel_bp = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.ziel_nummer = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.ziel_staerke = New System.Windows.Forms.TextBox()
        Me.ziel_chars = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.ziel_hf = New System.Windows.Forms.TextBox()
        Me.ziel_aufflotte = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.ziel_lk = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.ziel_sk = New System.Windows.Forms.TextBox()
        Me.ziel_kf_von = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.ziel_pferde = New System.Windows.Forms.TextBox()
        Me.Ziel_gfvon = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.ziel_gs = New System.Windows.Forms.TextBox()
        Me.ziel_kampfeinnahmen = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button3 = New System.Windows.Forms.Button()
        Me.btn_action = New System.Windows.Forms.Button()
        Me.src_fusmit = New System.Windows.Forms.TextBox()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'org_nummer
        '
        Me.org_nummer.BackColor = System.Drawing.Color.Gainsboro
        Me.org_nummer.Location = New System.Drawing.Point(92, 54)
        Me.org_nummer.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.org_nummer.Name = "org_nummer"
        Me.org_nummer.ReadOnly = True
        Me.org_nummer.Size = New System.Drawing.Size(118, 26)
        Me.org_nummer.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(18, 58)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(33, 20)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Nr.:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(18, 92)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 20)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Stärke:"
        '
        'org_staerke
        '
        Me.org_staerke.BackColor = System.Drawing.Color.Gainsboro
        Me.org_staerke.Location = New System.Drawing.Point(92, 88)
        Me.org_staerke.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.org_staerke.Name = "org_staerke"
        Me.org_staerke.ReadOnly = True
        Me.org_staerke.Size = New System.Drawing.Size(118, 26)
        Me.org_staerke.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(16, 129)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(35, 20)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "HF:"
        '
        'org_hf
        '
        Me.org_hf.BackColor = System.Drawing.Color.Gainsboro
        Me.org_hf.Location = New System.Drawing.Point(22, 154)
        Me.org_hf.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.org_hf.Name = "org_hf"
        Me.org_hf.ReadOnly = True
        Me.org_hf.Size = New System.Drawing.Size(58, 26)
        Me.org_hf.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(88, 129)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(32, 20)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "LK:"
        '
        'org_lk
        '
        Me.org_lk.BackColor = System.Drawing.Color.Gainsboro
        Me.org_lk.Location = New System.Drawing.Point(87, 154)
        Me.org_lk.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.org_lk.Name = "org_lk"
        Me.org_lk.ReadOnly = True
        Me.org_lk.Size = New System.Drawing.Size(58, 26)
        Me.org_lk.TabIndex = 6
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(153, 129)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(34, 20)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "SK:"
        '
        'org_sk
        '
        Me.org_sk.BackColor = System.Drawing.Color.Gainsboro
        Me.org_sk.Location = New System.Drawing.Point(152, 154)
        Me.org_sk.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.org_sk.Name = "org_sk"
        Me.org_sk.ReadOnly = True
        Me.org_sk.Size = New System.Drawing.Size(58, 26)
        Me.org_sk.TabIndex = 8
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(20, 286)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(60, 20)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Pferde:"
        '
        'org_pferde
        '
        Me.org_pferde.BackColor = System.Drawing.Color.Gainsboro
        Me.org_pferde.Location = New System.Drawing.Point(93, 282)
        Me.org_pferde.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.org_pferde.Name = "org_pferde"
        Me.org_pferde.ReadOnly = True
        Me.org_pferde.Size = New System.Drawing.Size(97, 26)
        Me.org_pferde.TabIndex = 10
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(20, 318)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(37, 20)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "GS:"
        '
        'org_gs
        '
        Me.org_gs.BackColor = System.Drawing.Color.Gainsboro
        Me.org_gs.Location = New System.Drawing.Point(93, 314)
        Me.org_gs.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.org_gs.Name = "org_gs"
        Me.org_gs.ReadOnly = True
        Me.org_gs.Size = New System.Drawing.Size(97, 26)
        Me.org_gs.TabIndex = 12
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(20, 351)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(67, 20)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "bes.GS:"
        '
        'org_kampeinnahmen
        '
        Me.org_kampeinnahmen.BackColor = System.Drawing.Color.Gainsboro
        Me.org_kampeinnahmen.Location = New System.Drawing.Point(93, 346)
        Me.org_kampeinnahmen.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.org_kampeinnahmen.Name = "org_kampeinnahmen"
        Me.org_kampeinnahmen.ReadOnly = True
        Me.org_kampeinnahmen.Size = New System.Drawing.Size(97, 26)
        Me.org_kampeinnahmen.TabIndex = 14
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(18, 206)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(38, 20)
        Me.Label10.TabIndex = 19
        Me.Label10.Text = "von:"
        '
        'org_gfvon
        '
        Me.org_gfvon.BackColor = System.Drawing.Color.Gainsboro
        Me.org_gfvon.Location = New System.Drawing.Point(90, 202)
        Me.org_gfvon.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.org_gfvon.Name = "org_gfvon"
        Me.org_gfvon.ReadOnly = True
        Me.org_gfvon.Size = New System.Drawing.Size(60, 26)
        Me.org_gfvon.TabIndex = 18
        '
        'org_kfvon
        '
        Me.org_kfvon.BackColor = System.Drawing.Color.Gainsboro
        Me.org_kfvon.Location = New System.Drawing.Point(153, 202)
        Me.org_kfvon.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.org_kfvon.Name = "org_kfvon"
        Me.org_kfvon.ReadOnly = True
        Me.org_kfvon.Size = New System.Drawing.Size(43, 26)
        Me.org_kfvon.TabIndex = 20
        '
        'org_kfnach
        '
        Me.org_kfnach.BackColor = System.Drawing.Color.Gainsboro
        Me.org_kfnach.Location = New System.Drawing.Point(153, 234)
        Me.org_kfnach.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.org_kfnach.Name = "org_kfnach"
        Me.org_kfnach.ReadOnly = True
        Me.org_kfnach.Size = New System.Drawing.Size(43, 26)
        Me.org_kfnach.TabIndex = 23
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(18, 238)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(48, 20)
        Me.Label9.TabIndex = 22
        Me.Label9.Text = "nach:"
        '
        'org_gfnach
        '
        Me.org_gfnach.BackColor = System.Drawing.Color.Gainsboro
        Me.org_gfnach.Location = New System.Drawing.Point(90, 234)
        Me.org_gfnach.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.org_gfnach.Name = "org_gfnach"
        Me.org_gfnach.ReadOnly = True
        Me.org_gfnach.Size = New System.Drawing.Size(60, 26)
        Me.org_gfnach.TabIndex = 21
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(18, 423)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(81, 20)
        Me.Label11.TabIndex = 25
        Me.Label11.Text = "auf Flotte:"
        '
        'org_aufFlotte
        '
        Me.org_aufFlotte.BackColor = System.Drawing.Color.Gainsboro
        Me.org_aufFlotte.Location = New System.Drawing.Point(120, 418)
        Me.org_aufFlotte.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.org_aufFlotte.Name = "org_aufFlotte"
        Me.org_aufFlotte.ReadOnly = True
        Me.org_aufFlotte.Size = New System.Drawing.Size(90, 26)
        Me.org_aufFlotte.TabIndex = 24
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(16, 389)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(100, 20)
        Me.Label12.TabIndex = 27
        Me.Label12.Text = "verb. Einheit:"
        '
        'org_chars
        '
        Me.org_chars.BackColor = System.Drawing.Color.Gainsboro
        Me.org_chars.Location = New System.Drawing.Point(120, 385)
        Me.org_chars.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.org_chars.Name = "org_chars"
        Me.org_chars.ReadOnly = True
        Me.org_chars.Size = New System.Drawing.Size(90, 26)
        Me.org_chars.TabIndex = 26
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(16, 495)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(91, 20)
        Me.Label13.TabIndex = 29
        Me.Label13.Text = "Befehl Zug:"
        '
        'org_spaltetab
        '
        Me.org_spaltetab.BackColor = System.Drawing.Color.Gainsboro
        Me.org_spaltetab.Location = New System.Drawing.Point(21, 520)
        Me.org_spaltetab.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.org_spaltetab.Multiline = True
        Me.org_spaltetab.Name = "org_spaltetab"
        Me.org_spaltetab.ReadOnly = True
        Me.org_spaltetab.Size = New System.Drawing.Size(188, 69)
        Me.org_spaltetab.TabIndex = 28
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label30)
        Me.Panel1.Controls.Add(Me.Label29)
        Me.Panel1.Controls.Add(Me.org_hs)
        Me.Panel1.Controls.Add(Me.org_bp)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.org_spaltetab)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.org_nummer)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.org_staerke)
        Me.Panel1.Controls.Add(Me.org_chars)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.org_hf)
        Me.Panel1.Controls.Add(Me.org_aufFlotte)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.org_kfnach)
        Me.Panel1.Controls.Add(Me.org_lk)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.org_gfnach)
        Me.Panel1.Controls.Add(Me.org_sk)
        Me.Panel1.Controls.Add(Me.org_kfvon)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.org_pferde)
        Me.Panel1.Controls.Add(Me.org_gfvon)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.org_gs)
        Me.Panel1.Controls.Add(Me.org_kampeinnahmen)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Panel1.Location = New System.Drawing.Point(18, 18)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(251, 599)
        Me.Panel1.TabIndex = 30
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(111, 465)
        Me.Label30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(36, 20)
        Me.Label30.TabIndex = 34
        Me.Label30.Text = "HS:"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(21, 465)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(34, 20)
        Me.Label29.TabIndex = 33
        Me.Label29.Text = "BP:"
        '
        'org_hs
        '
        Me.org_hs.BackColor = System.Drawing.Color.Gainsboro
        Me.org_hs.Location = New System.Drawing.Point(153, 460)
        Me.org_hs.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.org_hs.Name = "org_hs"
        Me.org_hs.ReadOnly = True
        Me.org_hs.Size = New System.Drawing.Size(46, 26)
        Me.org_hs.TabIndex = 32
        '
        'org_bp
        '
        Me.org_bp.BackColor = System.Drawing.Color.Gainsboro
        Me.org_bp.Location = New System.Drawing.Point(62, 460)
        Me.org_bp.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.org_bp.Name = "org_bp"
        Me.org_bp.ReadOnly = True
        Me.org_bp.Size = New System.Drawing.Size(46, 26)
        Me.org_bp.TabIndex = 31
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(16, 18)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(110, 20)
        Me.Label14.TabIndex = 30
        Me.Label14.Text = "Orginaleinheit:"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label31)
        Me.Panel2.Controls.Add(Me.Label15)
        Me.Panel2.Controls.Add(Me.Label32)
        Me.Panel2.Controls.Add(Me.ziel_spaltetab)
        Me.Panel2.Controls.Add(Me.ziel_hs)
        Me.Panel2.Controls.Add(Me.ziel_bp)
        Me.Panel2.Controls.Add(Me.Label16)
        Me.Panel2.Controls.Add(Me.ziel_nummer)
        Me.Panel2.Controls.Add(Me.Label17)
        Me.Panel2.Controls.Add(Me.Label18)
        Me.Panel2.Controls.Add(Me.ziel_staerke)
        Me.Panel2.Controls.Add(Me.ziel_chars)
        Me.Panel2.Controls.Add(Me.Label19)
        Me.Panel2.Controls.Add(Me.Label20)
        Me.Panel2.Controls.Add(Me.ziel_hf)
        Me.Panel2.Controls.Add(Me.ziel_aufflotte)
        Me.Panel2.Controls.Add(Me.Label21)
        Me.Panel2.Controls.Add(Me.ziel_lk)
        Me.Panel2.Controls.Add(Me.Label23)
        Me.Panel2.Controls.Add(Me.ziel_sk)
        Me.Panel2.Controls.Add(Me.ziel_kf_von)
        Me.Panel2.Controls.Add(Me.Label24)
        Me.Panel2.Controls.Add(Me.Label25)
        Me.Panel2.Controls.Add(Me.ziel_pferde)
        Me.Panel2.Controls.Add(Me.Ziel_gfvon)
        Me.Panel2.Controls.Add(Me.Label26)
        Me.Panel2.Controls.Add(Me.Label27)
        Me.Panel2.Controls.Add(Me.ziel_gs)
        Me.Panel2.Controls.Add(Me.ziel_kampfeinnahmen)
        Me.Panel2.Controls.Add(Me.Label28)
        Me.Panel2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Panel2.Location = New System.Drawing.Point(279, 18)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(251, 599)
        Me.Panel2.TabIndex = 31
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(110, 465)
        Me.Label31.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(36, 20)
        Me.Label31.TabIndex = 38
        Me.Label31.Text = "HS:"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(16, 18)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(85, 20)
        Me.Label15.TabIndex = 30
        Me.Label15.Text = "Zieleinheit:"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(20, 465)
        Me.Label32.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(34, 20)
        Me.Label32.TabIndex = 37
        Me.Label32.Text = "BP:"
        '
        'ziel_spaltetab
        '
        Me.ziel_spaltetab.BackColor = System.Drawing.Color.Gainsboro
        Me.ziel_spaltetab.Location = New System.Drawing.Point(21, 520)
        Me.ziel_spaltetab.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ziel_spaltetab.Multiline = True
        Me.ziel_spaltetab.Name = "ziel_spaltetab"
        Me.ziel_spaltetab.ReadOnly = True
        Me.ziel_spaltetab.Size = New System.Drawing.Size(188, 69)
        Me.ziel_spaltetab.TabIndex = 28
        '
        'ziel_hs
        '
        Me.ziel_hs.BackColor = System.Drawing.Color.Gainsboro
        Me.ziel_hs.Location = New System.Drawing.Point(152, 460)
        Me.ziel_hs.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ziel_hs.Name = "ziel_hs"
        Me.ziel_hs.ReadOnly = True
        Me.ziel_hs.Size = New System.Drawing.Size(46, 26)
        Me.ziel_hs.TabIndex = 36
        '
        'ziel_bp
        '
        Me.ziel_bp.BackColor = System.Drawing.Color.Gainsboro
        Me.ziel_bp.Location = New System.Drawing.Point(60, 460)
        Me.ziel_bp.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ziel_bp.Name = "ziel_bp"
        Me.ziel_bp.ReadOnly = True
        Me.ziel_bp.Size = New System.Drawing.Size(46, 26)
        Me.ziel_bp.TabIndex = 35
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(16, 495)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(91, 20)
        Me.Label16.TabIndex = 29
        Me.Label16.Text = "Befehl Zug:"
        '
        'ziel_nummer
        '
        Me.ziel_nummer.BackColor = System.Drawing.SystemColors.Control
        Me.ziel_nummer.Location = New System.Drawing.Point(92, 54)
        Me.ziel_nummer.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ziel_nummer.Name = "ziel_nummer"
        Me.ziel_nummer.ReadOnly = True
        Me.ziel_nummer.Size = New System.Drawing.Size(118, 26)
        Me.ziel_nummer.TabIndex = 0
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(18, 58)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(33, 20)
        Me.Label17.TabIndex = 1
        Me.Label17.Text = "Nr.:"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(16, 389)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(100, 20)
        Me.Label18.TabIndex = 27
        Me.Label18.Text = "verb. Einheit:"
        '
        'ziel_staerke
        '
        Me.ziel_staerke.Location = New System.Drawing.Point(92, 88)
        Me.ziel_staerke.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ziel_staerke.Name = "ziel_staerke"
        Me.ziel_staerke.Size = New System.Drawing.Size(118, 26)
        Me.ziel_staerke.TabIndex = 2
        Me.ziel_staerke.Text = "0"
        '
        'ziel_chars
        '
        Me.ziel_chars.BackColor = System.Drawing.Color.Gainsboro
        Me.ziel_chars.Location = New System.Drawing.Point(120, 385)
        Me.ziel_chars.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ziel_chars.Name = "ziel_chars"
        Me.ziel_chars.ReadOnly = True
        Me.ziel_chars.Size = New System.Drawing.Size(90, 26)
        Me.ziel_chars.TabIndex = 26
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(18, 92)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(60, 20)
        Me.Label19.TabIndex = 3
        Me.Label19.Text = "Stärke:"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(18, 423)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(81, 20)
        Me.Label20.TabIndex = 25
        Me.Label20.Text = "auf Flotte:"
        '
        'ziel_hf
        '
        Me.ziel_hf.Location = New System.Drawing.Point(22, 154)
        Me.ziel_hf.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ziel_hf.Name = "ziel_hf"
        Me.ziel_hf.Size = New System.Drawing.Size(58, 26)
        Me.ziel_hf.TabIndex = 4
        Me.ziel_hf.Text = "0"
        '
        'ziel_aufflotte
        '
        Me.ziel_aufflotte.BackColor = System.Drawing.Color.Gainsboro
        Me.ziel_aufflotte.Location = New System.Drawing.Point(120, 418)
        Me.ziel_aufflotte.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ziel_aufflotte.Name = "ziel_aufflotte"
        Me.ziel_aufflotte.ReadOnly = True
        Me.ziel_aufflotte.Size = New System.Drawing.Size(90, 26)
        Me.ziel_aufflotte.TabIndex = 24
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(16, 129)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(35, 20)
        Me.Label21.TabIndex = 5
        Me.Label21.Text = "HF:"
        '
        'ziel_lk
        '
        Me.ziel_lk.Location = New System.Drawing.Point(87, 154)
        Me.ziel_lk.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ziel_lk.Name = "ziel_lk"
        Me.ziel_lk.Size = New System.Drawing.Size(58, 26)
        Me.ziel_lk.TabIndex = 6
        Me.ziel_lk.Text = "0"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(88, 129)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(32, 20)
        Me.Label23.TabIndex = 7
        Me.Label23.Text = "LK:"
        '
        'ziel_sk
        '
        Me.ziel_sk.Location = New System.Drawing.Point(152, 154)
        Me.ziel_sk.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ziel_sk.Name = "ziel_sk"
        Me.ziel_sk.Size = New System.Drawing.Size(58, 26)
        Me.ziel_sk.TabIndex = 8
        Me.ziel_sk.Text = "0"
        '
        'ziel_kf_von
        '
        Me.ziel_kf_von.BackColor = System.Drawing.Color.Gainsboro
        Me.ziel_kf_von.Location = New System.Drawing.Point(153, 202)
        Me.ziel_kf_von.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ziel_kf_von.Name = "ziel_kf_von"
        Me.ziel_kf_von.ReadOnly = True
        Me.ziel_kf_von.Size = New System.Drawing.Size(43, 26)
        Me.ziel_kf_von.TabIndex = 20
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(153, 129)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(34, 20)
        Me.Label24.TabIndex = 9
        Me.Label24.Text = "SK:"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(18, 206)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(38, 20)
        Me.Label25.TabIndex = 19
        Me.Label25.Text = "von:"
        '
        'ziel_pferde
        '
        Me.ziel_pferde.Location = New System.Drawing.Point(93, 282)
        Me.ziel_pferde.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ziel_pferde.Name = "ziel_pferde"
        Me.ziel_pferde.Size = New System.Drawing.Size(97, 26)
        Me.ziel_pferde.TabIndex = 10
        Me.ziel_pferde.Text = "0"
        '
        'Ziel_gfvon
        '
        Me.Ziel_gfvon.BackColor = System.Drawing.Color.Gainsboro
        Me.Ziel_gfvon.Location = New System.Drawing.Point(90, 202)
        Me.Ziel_gfvon.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Ziel_gfvon.Name = "Ziel_gfvon"
        Me.Ziel_gfvon.ReadOnly = True
        Me.Ziel_gfvon.Size = New System.Drawing.Size(60, 26)
        Me.Ziel_gfvon.TabIndex = 18
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(20, 286)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(60, 20)
        Me.Label26.TabIndex = 11
        Me.Label26.Text = "Pferde:"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(20, 351)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(67, 20)
        Me.Label27.TabIndex = 15
        Me.Label27.Text = "bes.GS:"
        '
        'ziel_gs
        '
        Me.ziel_gs.Location = New System.Drawing.Point(93, 314)
        Me.ziel_gs.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ziel_gs.Name = "ziel_gs"
        Me.ziel_gs.Size = New System.Drawing.Size(97, 26)
        Me.ziel_gs.TabIndex = 12
        Me.ziel_gs.Text = "0"
        '
        'ziel_kampfeinnahmen
        '
        Me.ziel_kampfeinnahmen.Location = New System.Drawing.Point(93, 346)
        Me.ziel_kampfeinnahmen.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ziel_kampfeinnahmen.Name = "ziel_kampfeinnahmen"
        Me.ziel_kampfeinnahmen.Size = New System.Drawing.Size(97, 26)
        Me.ziel_kampfeinnahmen.TabIndex = 14
        Me.ziel_kampfeinnahmen.Text = "0"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(20, 318)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(37, 20)
        Me.Label28.TabIndex = 13
        Me.Label28.Text = "GS:"
        '
        'Button3
        '
        Me.Button3.BackgroundImage = CType(resources.GetObject("Button3.BackgroundImage"), System.Drawing.Image)
        Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button3.Location = New System.Drawing.Point(470, 626)
        Me.Button3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(60, 62)
        Me.Button3.TabIndex = 35
        Me.ToolTip1.SetToolTip(Me.Button3, "verlassen")
        Me.Button3.UseVisualStyleBackColor = True
        '
        'btn_action
        '
        Me.btn_action.BackColor = System.Drawing.Color.Chartreuse
        Me.btn_action.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_action.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_action.Location = New System.Drawing.Point(268, 626)
        Me.btn_action.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_action.Name = "btn_action"
        Me.btn_action.Size = New System.Drawing.Size(194, 62)
        Me.btn_action.TabIndex = 34
        Me.btn_action.Text = "Abspalten"
        Me.ToolTip1.SetToolTip(Me.btn_action, "Heer spalten")
        Me.btn_action.UseVisualStyleBackColor = False
        '
        'src_fusmit
        '
        Me.src_fusmit.BackColor = System.Drawing.Color.Gainsboro
        Me.src_fusmit.Enabled = False
        Me.src_fusmit.Location = New System.Drawing.Point(40, 643)
        Me.src_fusmit.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.src_fusmit.Multiline = True
        Me.src_fusmit.Name = "src_fusmit"
        Me.src_fusmit.Size = New System.Drawing.Size(188, 32)
        Me.src_fusmit.TabIndex = 36
        Me.src_fusmit.Visible = False
        '
        'Unit_spalten
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.ClientSize = New System.Drawing.Size(544, 729)
        Me.Controls.Add(Me.src_fusmit)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.btn_action)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Unit_spalten"
        Me.Text = "Zugbewegung - Befehl: spaltet ab"
        Me.TopMost = True
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents org_nummer As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents org_staerke As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents org_hf As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents org_lk As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents org_sk As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents org_pferde As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents org_gs As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents org_kampeinnahmen As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents org_gfvon As System.Windows.Forms.TextBox
    Friend WithEvents org_kfvon As System.Windows.Forms.TextBox
    Friend WithEvents org_kfnach As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents org_gfnach As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents org_aufFlotte As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents org_chars As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents org_spaltetab As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents ziel_spaltetab As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents ziel_nummer As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents ziel_staerke As System.Windows.Forms.TextBox
    Friend WithEvents ziel_chars As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents ziel_hf As System.Windows.Forms.TextBox
    Friend WithEvents ziel_aufflotte As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents ziel_lk As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents ziel_sk As System.Windows.Forms.TextBox
    Friend WithEvents ziel_kf_von As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents ziel_pferde As System.Windows.Forms.TextBox
    Friend WithEvents Ziel_gfvon As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents ziel_gs As System.Windows.Forms.TextBox
    Friend WithEvents ziel_kampfeinnahmen As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btn_action As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents org_hs As System.Windows.Forms.TextBox
    Friend WithEvents org_bp As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents ziel_hs As System.Windows.Forms.TextBox
    Friend WithEvents ziel_bp As System.Windows.Forms.TextBox
    Friend WithEvents src_fusmit As System.Windows.Forms.TextBox
End Class
