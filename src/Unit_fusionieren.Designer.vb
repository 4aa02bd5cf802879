<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Unit_fusionieren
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
Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Unit_fusionieren))
Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
Me.Button3 = New System.Windows.Forms.Button()
Me.btn_action = New System.Windows.Forms.Button()
Me.src_nummer = New System.Windows.Forms.TextBox()
Me.trg_nummer = New System.Windows.Forms.ComboBox()
Me.Label1 = New System.Windows.Forms.Label()
Me.Label2 = New System.Windows.Forms.Label()
Me.Label3 = New System.Windows.Forms.Label()
Me.src_staerke = New System.Windows.Forms.TextBox()
Me.src_hf = New System.Windows.Forms.TextBox()
Me.src_lk = New System.Windows.Forms.TextBox()
Me.src_sk = New System.Windows.Forms.TextBox()
Me.Label4 = New System.Windows.Forms.Label()
Me.Label5 = New System.Windows.Forms.Label()
Me.Label6 = New System.Windows.Forms.Label()
Me.Label7 = New System.Windows.Forms.Label()
Me.src_pferde = New System.Windows.Forms.TextBox()
Me.Label8 = New System.Windows.Forms.Label()
Me.src_gs = New System.Windows.Forms.TextBox()
Me.Label9 = New System.Windows.Forms.Label()
Me.src_kampfeinnahmen = New System.Windows.Forms.TextBox()
Me.Label10 = New System.Windows.Forms.Label()
Me.Label11 = New System.Windows.Forms.Label()
Me.src_hs = New System.Windows.Forms.TextBox()
Me.src_bp = New System.Windows.Forms.TextBox()
Me.GroupBox1 = New System.Windows.Forms.GroupBox()
Me.src_fusmit = New System.Windows.Forms.TextBox()
Me.Label21 = New System.Windows.Forms.Label()
Me.Label23 = New System.Windows.Forms.Label()
Me.src_aufFlotte = New System.Windows.Forms.TextBox()
Me.srckfnach = New System.Windows.Forms.TextBox()
Me.Label24 = New System.Windows.Forms.Label()
Me.src_gfnach = New System.Windows.Forms.TextBox()
Me.src_kfvon = New System.Windows.Forms.TextBox()
Me.Label25 = New System.Windows.Forms.Label()
Me.src_gfvon = New System.Windows.Forms.TextBox()
Me.GroupBox2 = New System.Windows.Forms.GroupBox()
Me.trg_fusmit = New System.Windows.Forms.TextBox()
Me.Label26 = New System.Windows.Forms.Label()
Me.Label22 = New System.Windows.Forms.Label()
Me.trg_kfnach = New System.Windows.Forms.TextBox()
Me.trg_kampfeinnahmen = New System.Windows.Forms.TextBox()
Me.Label27 = New System.Windows.Forms.Label()
Me.trg_aufFlotte = New System.Windows.Forms.TextBox()
Me.trg_gfnach = New System.Windows.Forms.TextBox()
Me.Label12 = New System.Windows.Forms.Label()
Me.TextBox4 = New System.Windows.Forms.TextBox()
Me.trg_staerke = New System.Windows.Forms.TextBox()
Me.trg_kfvon = New System.Windows.Forms.TextBox()
Me.Label13 = New System.Windows.Forms.Label()
Me.Label28 = New System.Windows.Forms.Label()
Me.Label14 = New System.Windows.Forms.Label()
Me.trg_gfvon = New System.Windows.Forms.TextBox()
Me.trg_hs = New System.Windows.Forms.TextBox()
Me.trg_hf = New System.Windows.Forms.TextBox()
Me.trg_bp = New System.Windows.Forms.TextBox()
Me.trg_lk = New System.Windows.Forms.TextBox()
Me.Label15 = New System.Windows.Forms.Label()
Me.trg_sk = New System.Windows.Forms.TextBox()
Me.Label16 = New System.Windows.Forms.Label()
Me.Label17 = New System.Windows.Forms.Label()
Me.Label18 = New System.Windows.Forms.Label()
Me.trg_gs = New System.Windows.Forms.TextBox()
Me.Label19 = New System.Windows.Forms.Label()
Me.Label20 = New System.Windows.Forms.Label()
Me.trg_pferde = New System.Windows.Forms.TextBox()
Me.src_spaltetab = New System.Windows.Forms.TextBox()
Me.trg_spaltetab = New System.Windows.Forms.TextBox()
Me.GroupBox1.SuspendLayout()
Me.GroupBox2.SuspendLayout()
Me.SuspendLayout()
'
'Button3
'
Me.Button3.BackgroundImage = CType(resources.GetObject("Button3.BackgroundImage"), System.Drawing.Image)
Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
Me.Button3.Location = New System.Drawing.Point(423, 580)
Me.Button3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
Me.Button3.Name = "Button3"
Me.Button3.Size = New System.Drawing.Size(60, 62)
Me.Button3.TabIndex = 37
Me.ToolTip1.SetToolTip(Me.Button3, "beenden")
Me.Button3.UseVisualStyleBackColor = True
'
'btn_action
'
Me.btn_action.BackgroundImage = CType(resources.GetObject("btn_action.BackgroundImage"), System.Drawing.Image)
Me.btn_action.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
Me.btn_action.Location = New System.Drawing.Point(358, 580)
Me.btn_action.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
Me.btn_action.Name = "btn_action"
Me.btn_action.Size = New System.Drawing.Size(60, 62)
Me.btn_action.TabIndex = 36
Me.ToolTip1.SetToolTip(Me.btn_action, "Einheit fusionieren")
Me.btn_action.UseVisualStyleBackColor = True
'
'src_nummer
'
Me.src_nummer.BackColor = System.Drawing.Color.Gainsboro
Me.src_nummer.Location = New System.Drawing.Point(81, 32)
Me.src_nummer.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
Me.src_nummer.Name = "src_nummer"
Me.src_nummer.ReadOnly = True
Me.src_nummer.Size = New System.Drawing.Size(55, 26)
Me.src_nummer.TabIndex = 38
'
'trg_nummer
'
Me.trg_nummer.FormattingEnabled = True
Me.trg_nummer.Location = New System.Drawing.Point(268, 30)
Me.trg_nummer.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
Me.trg_nummer.Name = "trg_nummer"
Me.trg_nummer.Size = New System.Drawing.Size(216, 28)
Me.trg_nummer.TabIndex = 39
'
'Label1
'
Me.Label1.AutoSize = True
Me.Label1.Location = New System.Drawing.Point(18, 37)
Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
Me.Label1.Name = "Label1"
Me.Label1.Size = New System.Drawing.Size(62, 20)
Me.Label1.TabIndex = 40
Me.Label1.Text = "Einheit:"
'
'Label2
'
Me.Label2.AutoSize = True
Me.Label2.BackColor = System.Drawing.SystemColors.ControlDarkDark
Me.Label2.Location = New System.Drawing.Point(144, 35)
Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
Me.Label2.Name = "Label2"
Me.Label2.Size = New System.Drawing.Size(116, 20)
Me.Label2.TabIndex = 41
Me.Label2.Text = "fusionieren mit:"
'
'Label3
'
Me.Label3.AutoSize = True
Me.Label3.Location = New System.Drawing.Point(15, 26)
Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
Me.Label3.Name = "Label3"
Me.Label3.Size = New System.Drawing.Size(60, 20)
Me.Label3.TabIndex = 43
Me.Label3.Text = "Stärke:"
'
'src_staerke
'
Me.src_staerke.BackColor = System.Drawing.Color.Gainsboro
Me.src_staerke.Location = New System.Drawing.Point(92, 22)
Me.src_staerke.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
Me.src_staerke.Name = "src_staerke"
Me.src_staerke.ReadOnly = True
Me.src_staerke.Size = New System.Drawing.Size(116, 26)
Me.src_staerke.TabIndex = 42
Me.src_staerke.Text = "0"
'
'src_hf
'
Me.src_hf.BackColor = System.Drawing.Color.Gainsboro
Me.src_hf.Location = New System.Drawing.Point(21, 85)
Me.src_hf.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
Me.src_hf.Name = "src_hf"
Me.src_hf.ReadOnly = True
Me.src_hf.Size = New System.Drawing.Size(55, 26)
Me.src_hf.TabIndex = 44
Me.src_hf.Text = "0"
'
'src_lk
'
Me.src_lk.BackColor = System.Drawing.Color.Gainsboro
Me.src_lk.Location = New System.Drawing.Point(87, 85)
Me.src_lk.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
Me.src_lk.Name = "src_lk"
Me.src_lk.ReadOnly = True
Me.src_lk.Size = New System.Drawing.Size(55, 26)
Me.src_lk.TabIndex = 45
Me.src_lk.Text = "0"
'
'src_sk
'
Me.src_sk.BackColor = System.Drawing.Color.Gainsboro
Me.src_sk.Location = New System.Drawing.Point(153, 85)
Me.src_sk.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
Me.src_sk.Name = "src_sk"
Me.src_sk.ReadOnly = True
Me.src_sk.Size = New System.Drawing.Size(55, 26)
Me.src_sk.TabIndex = 46
Me.src_sk.Text = "0"
'
'Label4
'
Me.Label4.AutoSize = True
Me.Label4.Location = New System.Drawing.Point(16, 60)
Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
Me.Label4.Name = "Label4"
Me.Label4.Size = New System.Drawing.Size(35, 20)
Me.Label4.TabIndex = 47
Me.Label4.Text = "HF:"
'
'Label5
'
Me.Label5.AutoSize = True
Me.Label5.Location = New System.Drawing.Point(88, 60)
Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
Me.Label5.Name = "Label5"
Me.Label5.Size = New System.Drawing.Size(32, 20)
Me.Label5.TabIndex = 48
Me.Label5.Text = "LK:"
'
'Label6
'
Me.Label6.AutoSize = True
Me.Label6.Location = New System.Drawing.Point(148, 60)
Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
Me.Label6.Name = "Label6"
Me.Label6.Size = New System.Drawing.Size(34, 20)
Me.Label6.TabIndex = 49
Me.Label6.Text = "SK:"
'
'Label7
'
Me.Label7.AutoSize = True
Me.Label7.Location = New System.Drawing.Point(16, 130)
Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
Me.Label7.Name = "Label7"
Me.Label7.Size = New System.Drawing.Size(60, 20)
Me.Label7.TabIndex = 51
Me.Label7.Text = "Pferde:"
'
'src_pferde
'
Me.src_pferde.BackColor = System.Drawing.Color.Gainsboro
Me.src_pferde.Location = New System.Drawing.Point(93, 125)
Me.src_pferde.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
Me.src_pferde.Name = "src_pferde"
Me.src_pferde.ReadOnly = True
Me.src_pferde.Size = New System.Drawing.Size(116, 26)
Me.src_pferde.TabIndex = 50
Me.src_pferde.Text = "0"
'
'Label8
'
Me.Label8.AutoSize = True
Me.Label8.Location = New System.Drawing.Point(16, 162)
Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
Me.Label8.Name = "Label8"
Me.Label8.Size = New System.Drawing.Size(37, 20)
Me.Label8.TabIndex = 53
Me.Label8.Text = "GS:"
'
'src_gs
'
Me.src_gs.BackColor = System.Drawing.Color.Gainsboro
Me.src_gs.Location = New System.Drawing.Point(93, 157)
Me.src_gs.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
Me.src_gs.Name = "src_gs"
Me.src_gs.ReadOnly = True
Me.src_gs.Size = New System.Drawing.Size(116, 26)
Me.src_gs.TabIndex = 52
Me.src_gs.Text = "0"
'
'Label9
'
Me.Label9.AutoSize = True
Me.Label9.Location = New System.Drawing.Point(16, 194)
Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
Me.Label9.Name = "Label9"
Me.Label9.Size = New System.Drawing.Size(67, 20)
Me.Label9.TabIndex = 55
Me.Label9.Text = "bes.GS:"
'
'src_kampfeinnahmen
'
Me.src_kampfeinnahmen.BackColor = System.Drawing.Color.Gainsboro
Me.src_kampfeinnahmen.Location = New System.Drawing.Point(93, 190)
Me.src_kampfeinnahmen.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
Me.src_kampfeinnahmen.Name = "src_kampfeinnahmen"
Me.src_kampfeinnahmen.ReadOnly = True
Me.src_kampfeinnahmen.Size = New System.Drawing.Size(116, 26)
Me.src_kampfeinnahmen.TabIndex = 54
Me.src_kampfeinnahmen.Text = "0"
'
'Label10
'
Me.Label10.AutoSize = True
Me.Label10.Location = New System.Drawing.Point(87, 230)
Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
Me.Label10.Name = "Label10"
Me.Label10.Size = New System.Drawing.Size(36, 20)
Me.Label10.TabIndex = 59
Me.Label10.Text = "HS:"
'
'Label11
'
Me.Label11.AutoSize = True
Me.Label11.Location = New System.Drawing.Point(15, 230)
Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
Me.Label11.Name = "Label11"
Me.Label11.Size = New System.Drawing.Size(34, 20)
Me.Label11.TabIndex = 58
Me.Label11.Text = "BP:"
'
'src_hs
'
Me.src_hs.BackColor = System.Drawing.Color.Gainsboro
Me.src_hs.Location = New System.Drawing.Point(86, 255)
Me.src_hs.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
Me.src_hs.Name = "src_hs"
Me.src_hs.ReadOnly = True
Me.src_hs.Size = New System.Drawing.Size(55, 26)
Me.src_hs.TabIndex = 57
Me.src_hs.Text = "0"
'
'src_bp
'
Me.src_bp.BackColor = System.Drawing.Color.Gainsboro
Me.src_bp.Location = New System.Drawing.Point(20, 255)
Me.src_bp.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
Me.src_bp.Name = "src_bp"
Me.src_bp.ReadOnly = True
Me.src_bp.Size = New System.Drawing.Size(55, 26)
Me.src_bp.TabIndex = 56
Me.src_bp.Text = "0"
'
'GroupBox1
'
Me.GroupBox1.BackColor = System.Drawing.Color.Silver
Me.GroupBox1.Controls.Add(Me.src_fusmit)
Me.GroupBox1.Controls.Add(Me.Label21)
Me.GroupBox1.Controls.Add(Me.Label23)
Me.GroupBox1.Controls.Add(Me.src_aufFlotte)
Me.GroupBox1.Controls.Add(Me.srckfnach)
Me.GroupBox1.Controls.Add(Me.Label24)
Me.GroupBox1.Controls.Add(Me.src_kampfeinnahmen)
Me.GroupBox1.Controls.Add(Me.src_gfnach)
Me.GroupBox1.Controls.Add(Me.Label10)
Me.GroupBox1.Controls.Add(Me.src_kfvon)
Me.GroupBox1.Controls.Add(Me.src_staerke)
Me.GroupBox1.Controls.Add(Me.Label25)
Me.GroupBox1.Controls.Add(Me.Label11)
Me.GroupBox1.Controls.Add(Me.src_gfvon)
Me.GroupBox1.Controls.Add(Me.Label3)
Me.GroupBox1.Controls.Add(Me.src_hs)
Me.GroupBox1.Controls.Add(Me.src_hf)
Me.GroupBox1.Controls.Add(Me.src_bp)
Me.GroupBox1.Controls.Add(Me.src_lk)
Me.GroupBox1.Controls.Add(Me.Label9)
Me.GroupBox1.Controls.Add(Me.src_sk)
Me.GroupBox1.Controls.Add(Me.Label4)
Me.GroupBox1.Controls.Add(Me.Label8)
Me.GroupBox1.Controls.Add(Me.Label5)
Me.GroupBox1.Controls.Add(Me.src_gs)
Me.GroupBox1.Controls.Add(Me.Label6)
Me.GroupBox1.Controls.Add(Me.Label7)
Me.GroupBox1.Controls.Add(Me.src_pferde)
Me.GroupBox1.Location = New System.Drawing.Point(18, 72)
Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
Me.GroupBox1.Name = "GroupBox1"
Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
Me.GroupBox1.Size = New System.Drawing.Size(228, 475)
Me.GroupBox1.TabIndex = 60
Me.GroupBox1.TabStop = False
'
'src_fusmit
'
Me.src_fusmit.BackColor = System.Drawing.Color.Gainsboro
Me.src_fusmit.Location = New System.Drawing.Point(14, 406)
Me.src_fusmit.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
Me.src_fusmit.Multiline = True
Me.src_fusmit.Name = "src_fusmit"
Me.src_fusmit.ReadOnly = True
Me.src_fusmit.Size = New System.Drawing.Size(193, 54)
Me.src_fusmit.TabIndex = 69
'
'Label21
'
Me.Label21.AutoSize = True
Me.Label21.Location = New System.Drawing.Point(142, 230)
Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
Me.Label21.Name = "Label21"
Me.Label21.Size = New System.Drawing.Size(81, 20)
Me.Label21.TabIndex = 61
Me.Label21.Text = "auf Flotte:"
'
'Label23
'
Me.Label23.AutoSize = True
Me.Label23.Location = New System.Drawing.Point(9, 382)
Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
Me.Label23.Name = "Label23"
Me.Label23.Size = New System.Drawing.Size(111, 20)
Me.Label23.TabIndex = 70
Me.Label23.Text = "Befehl Fusion:"
'
'src_aufFlotte
'
Me.src_aufFlotte.BackColor = System.Drawing.Color.Gainsboro
Me.src_aufFlotte.Location = New System.Drawing.Point(152, 255)
Me.src_aufFlotte.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
Me.src_aufFlotte.Name = "src_aufFlotte"
Me.src_aufFlotte.ReadOnly = True
Me.src_aufFlotte.Size = New System.Drawing.Size(55, 26)
Me.src_aufFlotte.TabIndex = 60
Me.src_aufFlotte.Text = "0"
'
'srckfnach
'
Me.srckfnach.BackColor = System.Drawing.Color.Gainsboro
Me.srckfnach.Enabled = False
Me.srckfnach.Location = New System.Drawing.Point(165, 332)
Me.srckfnach.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
Me.srckfnach.Name = "srckfnach"
Me.srckfnach.Size = New System.Drawing.Size(43, 26)
Me.srckfnach.TabIndex = 68
'
'Label24
'
Me.Label24.AutoSize = True
Me.Label24.Location = New System.Drawing.Point(30, 337)
Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
Me.Label24.Name = "Label24"
Me.Label24.Size = New System.Drawing.Size(48, 20)
Me.Label24.TabIndex = 67
Me.Label24.Text = "nach:"
'
'src_gfnach
'
Me.src_gfnach.BackColor = System.Drawing.Color.Gainsboro
Me.src_gfnach.Enabled = False
Me.src_gfnach.Location = New System.Drawing.Point(102, 332)
Me.src_gfnach.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
Me.src_gfnach.Name = "src_gfnach"
Me.src_gfnach.Size = New System.Drawing.Size(60, 26)
Me.src_gfnach.TabIndex = 66
'
'src_kfvon
'
Me.src_kfvon.BackColor = System.Drawing.Color.Gainsboro
Me.src_kfvon.Enabled = False
Me.src_kfvon.Location = New System.Drawing.Point(165, 300)
Me.src_kfvon.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
Me.src_kfvon.Name = "src_kfvon"
Me.src_kfvon.Size = New System.Drawing.Size(43, 26)
Me.src_kfvon.TabIndex = 65
'
'Label25
'
Me.Label25.AutoSize = True
Me.Label25.Location = New System.Drawing.Point(30, 305)
Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
Me.Label25.Name = "Label25"
Me.Label25.Size = New System.Drawing.Size(38, 20)
Me.Label25.TabIndex = 64
Me.Label25.Text = "von:"
'
'src_gfvon
'
Me.src_gfvon.BackColor = System.Drawing.Color.Gainsboro
Me.src_gfvon.Enabled = False
Me.src_gfvon.Location = New System.Drawing.Point(102, 300)
Me.src_gfvon.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
Me.src_gfvon.Name = "src_gfvon"
Me.src_gfvon.Size = New System.Drawing.Size(60, 26)
Me.src_gfvon.TabIndex = 63
'
'GroupBox2
'
Me.GroupBox2.BackColor = System.Drawing.Color.Silver
Me.GroupBox2.Controls.Add(Me.trg_fusmit)
Me.GroupBox2.Controls.Add(Me.Label26)
Me.GroupBox2.Controls.Add(Me.Label22)
Me.GroupBox2.Controls.Add(Me.trg_kfnach)
Me.GroupBox2.Controls.Add(Me.trg_kampfeinnahmen)
Me.GroupBox2.Controls.Add(Me.Label27)
Me.GroupBox2.Controls.Add(Me.trg_aufFlotte)
Me.GroupBox2.Controls.Add(Me.trg_gfnach)
Me.GroupBox2.Controls.Add(Me.Label12)
Me.GroupBox2.Controls.Add(Me.TextBox4)
Me.GroupBox2.Controls.Add(Me.trg_staerke)
Me.GroupBox2.Controls.Add(Me.trg_kfvon)
Me.GroupBox2.Controls.Add(Me.Label13)
Me.GroupBox2.Controls.Add(Me.Label28)
Me.GroupBox2.Controls.Add(Me.Label14)
Me.GroupBox2.Controls.Add(Me.trg_gfvon)
Me.GroupBox2.Controls.Add(Me.trg_hs)
Me.GroupBox2.Controls.Add(Me.trg_hf)
Me.GroupBox2.Controls.Add(Me.trg_bp)
Me.GroupBox2.Controls.Add(Me.trg_lk)
Me.GroupBox2.Controls.Add(Me.Label15)
Me.GroupBox2.Controls.Add(Me.trg_sk)
Me.GroupBox2.Controls.Add(Me.Label16)
Me.GroupBox2.Controls.Add(Me.Label17)
Me.GroupBox2.Controls.Add(Me.Label18)
Me.GroupBox2.Controls.Add(Me.trg_gs)
Me.GroupBox2.Controls.Add(Me.Label19)
Me.GroupBox2.Controls.Add(Me.Label20)
Me.GroupBox2.Controls.Add(Me.trg_pferde)
Me.GroupBox2.Location = New System.Drawing.Point(255, 74)
Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
Me.GroupBox2.Name = "GroupBox2"
Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
Me.GroupBox2.Size = New System.Drawing.Size(228, 474)
Me.GroupBox2.TabIndex = 61
Me.GroupBox2.TabStop = False
'
'trg_fusmit
'
Me.trg_fusmit.BackColor = System.Drawing.Color.Gainsboro
Me.trg_fusmit.Location = New System.Drawing.Point(14, 405)
Me.trg_fusmit.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
Me.trg_fusmit.Multiline = True
Me.trg_fusmit.Name = "trg_fusmit"
Me.trg_fusmit.ReadOnly = True
Me.trg_fusmit.Size = New System.Drawing.Size(193, 54)
Me.trg_fusmit.TabIndex = 78
'
'Label26
'
Me.Label26.AutoSize = True
Me.Label26.Location = New System.Drawing.Point(9, 380)
Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
Me.Label26.Name = "Label26"
Me.Label26.Size = New System.Drawing.Size(111, 20)
Me.Label26.TabIndex = 79
Me.Label26.Text = "Befehl Fusion:"
'
'Label22
'
Me.Label22.AutoSize = True
Me.Label22.Location = New System.Drawing.Point(142, 230)
Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
Me.Label22.Name = "Label22"
Me.Label22.Size = New System.Drawing.Size(81, 20)
Me.Label22.TabIndex = 63
Me.Label22.Text = "auf Flotte:"
'
'trg_kfnach
'
Me.trg_kfnach.BackColor = System.Drawing.Color.Gainsboro
Me.trg_kfnach.Enabled = False
Me.trg_kfnach.Location = New System.Drawing.Point(165, 330)
Me.trg_kfnach.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
Me.trg_kfnach.Name = "trg_kfnach"
Me.trg_kfnach.Size = New System.Drawing.Size(43, 26)
Me.trg_kfnach.TabIndex = 77
'
'trg_kampfeinnahmen
'
Me.trg_kampfeinnahmen.BackColor = System.Drawing.Color.Gainsboro
Me.trg_kampfeinnahmen.Location = New System.Drawing.Point(93, 190)
Me.trg_kampfeinnahmen.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
Me.trg_kampfeinnahmen.Name = "trg_kampfeinnahmen"
Me.trg_kampfeinnahmen.ReadOnly = True
Me.trg_kampfeinnahmen.Size = New System.Drawing.Size(116, 26)
Me.trg_kampfeinnahmen.TabIndex = 54
Me.trg_kampfeinnahmen.Text = "0"
'
'Label27
'
Me.Label27.AutoSize = True
Me.Label27.Location = New System.Drawing.Point(30, 335)
Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
Me.Label27.Name = "Label27"
Me.Label27.Size = New System.Drawing.Size(48, 20)
Me.Label27.TabIndex = 76
Me.Label27.Text = "nach:"
'
'trg_aufFlotte
'
Me.trg_aufFlotte.BackColor = System.Drawing.Color.Gainsboro
Me.trg_aufFlotte.Location = New System.Drawing.Point(152, 255)
Me.trg_aufFlotte.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
Me.trg_aufFlotte.Name = "trg_aufFlotte"
Me.trg_aufFlotte.ReadOnly = True
Me.trg_aufFlotte.Size = New System.Drawing.Size(55, 26)
Me.trg_aufFlotte.TabIndex = 62
Me.trg_aufFlotte.Text = "0"
'
'trg_gfnach
'
Me.trg_gfnach.BackColor = System.Drawing.Color.Gainsboro
Me.trg_gfnach.Enabled = False
Me.trg_gfnach.Location = New System.Drawing.Point(102, 330)
Me.trg_gfnach.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
Me.trg_gfnach.Name = "trg_gfnach"
Me.trg_gfnach.Size = New System.Drawing.Size(60, 26)
Me.trg_gfnach.TabIndex = 75
'
'Label12
'
Me.Label12.AutoSize = True
Me.Label12.Location = New System.Drawing.Point(87, 230)
Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
Me.Label12.Name = "Label12"
Me.Label12.Size = New System.Drawing.Size(36, 20)
Me.Label12.TabIndex = 59
Me.Label12.Text = "HS:"
'
'TextBox4
'
Me.TextBox4.Location = New System.Drawing.Point(81, 555)
Me.TextBox4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
Me.TextBox4.Name = "TextBox4"
Me.TextBox4.Size = New System.Drawing.Size(148, 26)
Me.TextBox4.TabIndex = 71
Me.TextBox4.Visible = False
'
'trg_staerke
'
Me.trg_staerke.BackColor = System.Drawing.Color.Gainsboro
Me.trg_staerke.Location = New System.Drawing.Point(92, 22)
Me.trg_staerke.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
Me.trg_staerke.Name = "trg_staerke"
Me.trg_staerke.ReadOnly = True
Me.trg_staerke.Size = New System.Drawing.Size(116, 26)
Me.trg_staerke.TabIndex = 42
Me.trg_staerke.Text = "0"
'
'trg_kfvon
'
Me.trg_kfvon.BackColor = System.Drawing.Color.Gainsboro
Me.trg_kfvon.Enabled = False
Me.trg_kfvon.Location = New System.Drawing.Point(165, 298)
Me.trg_kfvon.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
Me.trg_kfvon.Name = "trg_kfvon"
Me.trg_kfvon.Size = New System.Drawing.Size(43, 26)
Me.trg_kfvon.TabIndex = 74
'
'Label13
'
Me.Label13.AutoSize = True
Me.Label13.Location = New System.Drawing.Point(15, 230)
Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
Me.Label13.Name = "Label13"
Me.Label13.Size = New System.Drawing.Size(34, 20)
Me.Label13.TabIndex = 58
Me.Label13.Text = "BP:"
'
'Label28
'
Me.Label28.AutoSize = True
Me.Label28.Location = New System.Drawing.Point(30, 303)
Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
Me.Label28.Name = "Label28"
Me.Label28.Size = New System.Drawing.Size(38, 20)
Me.Label28.TabIndex = 73
Me.Label28.Text = "von:"
'
'Label14
'
Me.Label14.AutoSize = True
Me.Label14.Location = New System.Drawing.Point(15, 26)
Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
Me.Label14.Name = "Label14"
Me.Label14.Size = New System.Drawing.Size(60, 20)
Me.Label14.TabIndex = 43
Me.Label14.Text = "Stärke:"
'
'trg_gfvon
'
Me.trg_gfvon.BackColor = System.Drawing.Color.Gainsboro
Me.trg_gfvon.Enabled = False
Me.trg_gfvon.Location = New System.Drawing.Point(102, 298)
Me.trg_gfvon.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
Me.trg_gfvon.Name = "trg_gfvon"
Me.trg_gfvon.Size = New System.Drawing.Size(60, 26)
Me.trg_gfvon.TabIndex = 72
'
'trg_hs
'
Me.trg_hs.BackColor = System.Drawing.Color.Gainsboro
Me.trg_hs.Location = New System.Drawing.Point(86, 255)
Me.trg_hs.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
Me.trg_hs.Name = "trg_hs"
Me.trg_hs.ReadOnly = True
Me.trg_hs.Size = New System.Drawing.Size(55, 26)
Me.trg_hs.TabIndex = 57
Me.trg_hs.Text = "0"
'
'trg_hf
'
Me.trg_hf.BackColor = System.Drawing.Color.Gainsboro
Me.trg_hf.Location = New System.Drawing.Point(21, 85)
Me.trg_hf.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
Me.trg_hf.Name = "trg_hf"
Me.trg_hf.ReadOnly = True
Me.trg_hf.Size = New System.Drawing.Size(55, 26)
Me.trg_hf.TabIndex = 44
Me.trg_hf.Text = "0"
'
'trg_bp
'
Me.trg_bp.BackColor = System.Drawing.Color.Gainsboro
Me.trg_bp.Location = New System.Drawing.Point(20, 255)
Me.trg_bp.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
Me.trg_bp.Name = "trg_bp"
Me.trg_bp.ReadOnly = True
Me.trg_bp.Size = New System.Drawing.Size(55, 26)
Me.trg_bp.TabIndex = 56
Me.trg_bp.Text = "0"
'
'trg_lk
'
Me.trg_lk.BackColor = System.Drawing.Color.Gainsboro
Me.trg_lk.Location = New System.Drawing.Point(87, 85)
Me.trg_lk.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
Me.trg_lk.Name = "trg_lk"
Me.trg_lk.ReadOnly = True
Me.trg_lk.Size = New System.Drawing.Size(55, 26)
Me.trg_lk.TabIndex = 45
Me.trg_lk.Text = "0"
'
'Label15
'
Me.Label15.AutoSize = True
Me.Label15.Location = New System.Drawing.Point(16, 194)
Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
Me.Label15.Name = "Label15"
Me.Label15.Size = New System.Drawing.Size(67, 20)
Me.Label15.TabIndex = 55
Me.Label15.Text = "bes.GS:"
'
'trg_sk
'
Me.trg_sk.BackColor = System.Drawing.Color.Gainsboro
Me.trg_sk.Location = New System.Drawing.Point(153, 85)
Me.trg_sk.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
Me.trg_sk.Name = "trg_sk"
Me.trg_sk.ReadOnly = True
Me.trg_sk.Size = New System.Drawing.Size(55, 26)
Me.trg_sk.TabIndex = 46
Me.trg_sk.Text = "0"
'
'Label16
'
Me.Label16.AutoSize = True
Me.Label16.Location = New System.Drawing.Point(16, 60)
Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
Me.Label16.Name = "Label16"
Me.Label16.Size = New System.Drawing.Size(35, 20)
Me.Label16.TabIndex = 47
Me.Label16.Text = "HF:"
'
'Label17
'
Me.Label17.AutoSize = True
Me.Label17.Location = New System.Drawing.Point(16, 162)
Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
Me.Label17.Name = "Label17"
Me.Label17.Size = New System.Drawing.Size(37, 20)
Me.Label17.TabIndex = 53
Me.Label17.Text = "GS:"
'
'Label18
'
Me.Label18.AutoSize = True
Me.Label18.Location = New System.Drawing.Point(88, 60)
Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
Me.Label18.Name = "Label18"
Me.Label18.Size = New System.Drawing.Size(32, 20)
Me.Label18.TabIndex = 48
Me.Label18.Text = "LK:"
'
'trg_gs
'
Me.trg_gs.BackColor = System.Drawing.Color.Gainsboro
Me.trg_gs.Location = New System.Drawing.Point(93, 157)
Me.trg_gs.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
Me.trg_gs.Name = "trg_gs"
Me.trg_gs.ReadOnly = True
Me.trg_gs.Size = New System.Drawing.Size(116, 26)
Me.trg_gs.TabIndex = 52
Me.trg_gs.Text = "0"
'
'Label19
'
Me.Label19.AutoSize = True
Me.Label19.Location = New System.Drawing.Point(148, 60)
Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
Me.Label19.Name = "Label19"
Me.Label19.Size = New System.Drawing.Size(34, 20)
Me.Label19.TabIndex = 49
Me.Label19.Text = "SK:"
'
'Label20
'
Me.Label20.AutoSize = True
Me.Label20.Location = New System.Drawing.Point(16, 130)
Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
Me.Label20.Name = "Label20"
Me.Label20.Size = New System.Drawing.Size(60, 20)
Me.Label20.TabIndex = 51
Me.Label20.Text = "Pferde:"
'
'trg_pferde
'
Me.trg_pferde.BackColor = System.Drawing.Color.Gainsboro
Me.trg_pferde.Location = New System.Drawing.Point(93, 125)
Me.trg_pferde.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
Me.trg_pferde.Name = "trg_pferde"
Me.trg_pferde.ReadOnly = True
Me.trg_pferde.Size = New System.Drawing.Size(116, 26)
Me.trg_pferde.TabIndex = 50
Me.trg_pferde.Text = "0"
'
'src_spaltetab
'
Me.src_spaltetab.BackColor = System.Drawing.Color.Gainsboro
Me.src_spaltetab.Location = New System.Drawing.Point(81, 557)
Me.src_spaltetab.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
Me.src_spaltetab.Name = "src_spaltetab"
Me.src_spaltetab.Size = New System.Drawing.Size(148, 26)
Me.src_spaltetab.TabIndex = 62
Me.src_spaltetab.Visible = False
'
'trg_spaltetab
'
Me.trg_spaltetab.BackColor = System.Drawing.Color.Gainsboro
Me.trg_spaltetab.Location = New System.Drawing.Point(81, 587)
Me.trg_spaltetab.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
Me.trg_spaltetab.Name = "trg_spaltetab"
Me.trg_spaltetab.Size = New System.Drawing.Size(148, 26)
Me.trg_spaltetab.TabIndex = 63
Me.trg_spaltetab.Visible = False
'
'Unit_fusionieren
'
Me.AcceptButton = Me.btn_action
Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
Me.AutoScroll = True
Me.AutoSize = True
Me.BackColor = System.Drawing.SystemColors.ButtonShadow
Me.ClientSize = New System.Drawing.Size(517, 666)
Me.Controls.Add(Me.trg_spaltetab)
Me.Controls.Add(Me.src_spaltetab)
Me.Controls.Add(Me.GroupBox2)
Me.Controls.Add(Me.GroupBox1)
Me.Controls.Add(Me.Label2)
Me.Controls.Add(Me.Label1)
Me.Controls.Add(Me.trg_nummer)
Me.Controls.Add(Me.src_nummer)
Me.Controls.Add(Me.Button3)
Me.Controls.Add(Me.btn_action)
Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
Me.MaximizeBox = False
Me.MinimizeBox = False
Me.Name = "Unit_fusionieren"
Me.Text = "Zugbewegung - Fusion"
Me.TopMost = True
Me.GroupBox1.ResumeLayout(False)
Me.GroupBox1.PerformLayout()
Me.GroupBox2.ResumeLayout(False)
Me.GroupBox2.PerformLayout()
Me.ResumeLayout(False)
Me.PerformLayout()

End Sub
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents btn_action As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents src_nummer As System.Windows.Forms.TextBox
    Friend WithEvents trg_nummer As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents src_staerke As System.Windows.Forms.TextBox
    Friend WithEvents src_hf As System.Windows.Forms.TextBox
    Friend WithEvents src_lk As System.Windows.Forms.TextBox
    Friend WithEvents src_sk As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents src_pferde As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents src_gs As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents src_kampfeinnahmen As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents src_hs As System.Windows.Forms.TextBox
    Friend WithEvents src_bp As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents trg_kampfeinnahmen As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents trg_staerke As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents trg_hs As System.Windows.Forms.TextBox
    Friend WithEvents trg_hf As System.Windows.Forms.TextBox
    Friend WithEvents trg_bp As System.Windows.Forms.TextBox
    Friend WithEvents trg_lk As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents trg_sk As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents trg_gs As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents trg_pferde As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents src_aufFlotte As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents trg_aufFlotte As System.Windows.Forms.TextBox
    Friend WithEvents src_spaltetab As System.Windows.Forms.TextBox
    Friend WithEvents srckfnach As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents src_gfnach As System.Windows.Forms.TextBox
    Friend WithEvents src_kfvon As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents src_gfvon As System.Windows.Forms.TextBox
    Friend WithEvents src_fusmit As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents trg_fusmit As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents trg_kfnach As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents trg_gfnach As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents trg_kfvon As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents trg_gfvon As System.Windows.Forms.TextBox
    Friend WithEvents trg_spaltetab As System.Windows.Forms.TextBox
End Class
