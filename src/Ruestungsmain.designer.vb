Partial Class Ruestungsmain
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Ruestungsmain))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btn_ruestung_save = New System.Windows.Forms.Button
        Me.btn_close = New System.Windows.Forms.Button
        Me.btn_baurepup_loeschen = New System.Windows.Forms.Button
        Me.btn_Bauwerk_upgrade = New System.Windows.Forms.Button
        Me.btn_setbauwerkname = New System.Windows.Forms.Button
        Me.picbw_belagert = New System.Windows.Forms.PictureBox
        Me.bwrep_pic = New System.Windows.Forms.PictureBox
        Me.btn_krieger_ruestungloeschen = New System.Windows.Forms.Button
        Me.btn_krieger_dazuruesten = New System.Windows.Forms.Button
        Me.btn_krieger_neuruesten = New System.Windows.Forms.Button
        Me.btn_Reiter_ruestungloeschen = New System.Windows.Forms.Button
        Me.btn_Reiter_dazuruesten = New System.Windows.Forms.Button
        Me.btn_Reiter_Neuruestung = New System.Windows.Forms.Button
        Me.btn_schiffe_loeschen = New System.Windows.Forms.Button
        Me.btn_schiffe_dazuruestung = New System.Windows.Forms.Button
        Me.btn_schiffe_neuruestung = New System.Windows.Forms.Button
        Me.btn_zauberer_loeschen = New System.Windows.Forms.Button
        Me.btn_zauberer_ruesten = New System.Windows.Forms.Button
        Me.btn_char_loeschen = New System.Windows.Forms.Button
        Me.btn_char_ruesten = New System.Windows.Forms.Button
        Me.btn_build_Bauwerk = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.btn_Bauwerk_reparieren = New System.Windows.Forms.Button
        Me.btn_cancelall = New System.Windows.Forms.Button
        Me.btn_deleteRuestung = New System.Windows.Forms.Button
        Me.btn_cancelsingle = New System.Windows.Forms.Button
        Me.HScrollBar1 = New System.Windows.Forms.HScrollBar
        Me.TabPage9 = New System.Windows.Forms.TabPage
        Me.m_grid_neuebauten = New System.Windows.Forms.DataGridView
        Me.GCNB_Art = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GCNB_Kosten = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GCNB_GF = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GCNB_KF = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GCNB_ID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.RO_Reperatur = New System.Windows.Forms.TextBox
        Me.mirror_ausgabengesamt = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.RO_ausgaben = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.RO_Upgrade = New System.Windows.Forms.TextBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.RO_ZB = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.RO_P = New System.Windows.Forms.TextBox
        Me.RO_R = New System.Windows.Forms.TextBox
        Me.RO_S = New System.Windows.Forms.TextBox
        Me.RO_SKS = New System.Windows.Forms.TextBox
        Me.RO_K = New System.Windows.Forms.TextBox
        Me.RO_HF = New System.Windows.Forms.TextBox
        Me.RO_LKS = New System.Windows.Forms.TextBox
        Me.RO_ZA = New System.Windows.Forms.TextBox
        Me.RO_LKP = New System.Windows.Forms.TextBox
        Me.RO_SKP = New System.Windows.Forms.TextBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.tb_this_besondereEinnahmen = New System.Windows.Forms.TextBox
        Me.tb_thisbeseinnahmen_verbraucht = New System.Windows.Forms.TextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me._Label17_0 = New System.Windows.Forms.Label
        Me._Label17_1 = New System.Windows.Forms.Label
        Me._Label17_2 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me._Label1_13 = New System.Windows.Forms.Label
        Me.lbl_Kapazitaet_GS_max = New System.Windows.Forms.Label
        Me.lbl_Kapazitaet_GS = New System.Windows.Forms.Label
        Me.lbl_Kapazitaet_HF = New System.Windows.Forms.Label
        Me.lbl_Kapazitaet_Z = New System.Windows.Forms.Label
        Me._Label1_14 = New System.Windows.Forms.Label
        Me.lbl_Kapazitaet_HF_max = New System.Windows.Forms.Label
        Me._Label1_16 = New System.Windows.Forms.Label
        Me.lbl_Kapazitaet_Z_max = New System.Windows.Forms.Label
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TC_krieger = New System.Windows.Forms.TabPage
        Me.m_grid_kriegerunits = New System.Windows.Forms.DataGridView
        Me.GCKU_Nummer = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GCKU_Staerke = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GCKU_HF = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GCKU_LK = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GCKU_SK = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GCKU_Pferde = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GCKU_RP = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GCKU_Garde = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.GCKU_Kampfeinnahmen = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GCKU_GS = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TC_Reiter = New System.Windows.Forms.TabPage
        Me.m_reitergrid = New System.Windows.Forms.DataGridView
        Me.GCRU_Nummer = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GCRU_Staerke = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GCRU_HF = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GCRU_LK = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GCRU_SK = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GCRU_Pferde = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GCRU_RP = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GCRU_Garde = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.GCRU_Kampfeinnahmen = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GCRU_GS = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TC_schiffe = New System.Windows.Forms.TabPage
        Me.m_schiffegrid = New System.Windows.Forms.DataGridView
        Me.GCSU_Nummer = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GCSU_Staerke = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GCSU_HF = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GCSU_LK = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GCSU_SK = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GCSU_Pferde = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GCSU_RP = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GCSU_Garde = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.GCSU_Kampfeinnahmen = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GCSU_GS = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TC_Zauberer = New System.Windows.Forms.TabPage
        Me.m_grid_zauberer = New System.Windows.Forms.DataGridView
        Me.GCZU_Nummer = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GCZU_GP_akt = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GCZU_GP_ges = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GCZU_Name = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GCZU_Beschriftung = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TC_chars = New System.Windows.Forms.TabPage
        Me.m_grid_chars = New System.Windows.Forms.DataGridView
        Me.GCCU_Nummer = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GCCU_GP_akt = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GCCU_GP_ges = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GCCU_Name = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GCCU_Beschriftung = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.ALL_ZA = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me._Label7_2 = New System.Windows.Forms.Label
        Me.ALL_LKP = New System.Windows.Forms.TextBox
        Me.ALL_HF = New System.Windows.Forms.TextBox
        Me._Label7_1 = New System.Windows.Forms.Label
        Me._Label7_3 = New System.Windows.Forms.Label
        Me.ALL_SKP = New System.Windows.Forms.TextBox
        Me.ALL_K = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.ALL_LKS = New System.Windows.Forms.TextBox
        Me.ALL_S = New System.Windows.Forms.TextBox
        Me._Label7_0 = New System.Windows.Forms.Label
        Me._Label7_4 = New System.Windows.Forms.Label
        Me.ALL_R = New System.Windows.Forms.TextBox
        Me.ALL_ZB = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.ALL_P = New System.Windows.Forms.TextBox
        Me._Label7_5 = New System.Windows.Forms.Label
        Me.ALL_SKS = New System.Windows.Forms.TextBox
        Me._Label7_8 = New System.Windows.Forms.Label
        Me._Label14_0 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Ausgaben_bes = New System.Windows.Forms.TextBox
        Me.all_bauwerke = New System.Windows.Forms.TextBox
        Me.Reichsschatz_neu = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Ausgaben = New System.Windows.Forms.TextBox
        Me.Reichsschatz_alt = New System.Windows.Forms.TextBox
        Me.All_reperatur = New System.Windows.Forms.TextBox
        Me._Label7_7 = New System.Windows.Forms.Label
        Me.All_upgrade = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me._Label7_6 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.picbox_ishafen = New System.Windows.Forms.PictureBox
        Me.m_ruestortgrid = New System.Windows.Forms.DataGridView
        Me.GC_Bauwerkart = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GC_Bauwerkname = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GC_BP = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GC_BP_max = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GC_GF = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GC_KF = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.minimap = New System.Windows.Forms.PictureBox
        Me.TC_main = New System.Windows.Forms.TabControl
        Me.TC_dmgBW = New System.Windows.Forms.TabPage
        Me.m_grid_dmgBW = New System.Windows.Forms.DataGridView
        Me.GCDBW_Bauwerkart = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GCDBW_gf = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GCDBW_kf = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GCDBW_BP_akt = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GCDBW_BP_max = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BGCDBW_BP_Reparatur = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Panel5 = New System.Windows.Forms.Panel
        CType(Me.picbw_belagert, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bwrep_pic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage9.SuspendLayout()
        CType(Me.m_grid_neuebauten, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TC_krieger.SuspendLayout()
        CType(Me.m_grid_kriegerunits, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TC_Reiter.SuspendLayout()
        CType(Me.m_reitergrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TC_schiffe.SuspendLayout()
        CType(Me.m_schiffegrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TC_Zauberer.SuspendLayout()
        CType(Me.m_grid_zauberer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TC_chars.SuspendLayout()
        CType(Me.m_grid_chars, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.picbox_ishafen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.m_ruestortgrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.minimap, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TC_main.SuspendLayout()
        Me.TC_dmgBW.SuspendLayout()
        CType(Me.m_grid_dmgBW, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn_ruestung_save
        '
        Me.btn_ruestung_save.BackgroundImage = CType(resources.GetObject("btn_ruestung_save.BackgroundImage"), System.Drawing.Image)
        Me.btn_ruestung_save.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_ruestung_save.Location = New System.Drawing.Point(1326, 777)
        Me.btn_ruestung_save.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_ruestung_save.Name = "btn_ruestung_save"
        Me.btn_ruestung_save.Size = New System.Drawing.Size(120, 62)
        Me.btn_ruestung_save.TabIndex = 305
        Me.ToolTip1.SetToolTip(Me.btn_ruestung_save, "Rüstung übernehmen")
        Me.btn_ruestung_save.UseVisualStyleBackColor = True
        '
        'btn_close
        '
        Me.btn_close.BackgroundImage = CType(resources.GetObject("btn_close.BackgroundImage"), System.Drawing.Image)
        Me.btn_close.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_close.Location = New System.Drawing.Point(1455, 777)
        Me.btn_close.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_close.Name = "btn_close"
        Me.btn_close.Size = New System.Drawing.Size(60, 62)
        Me.btn_close.TabIndex = 69
        Me.ToolTip1.SetToolTip(Me.btn_close, "close")
        Me.btn_close.UseVisualStyleBackColor = True
        '
        'btn_baurepup_loeschen
        '
        Me.btn_baurepup_loeschen.BackgroundImage = CType(resources.GetObject("btn_baurepup_loeschen.BackgroundImage"), System.Drawing.Image)
        Me.btn_baurepup_loeschen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_baurepup_loeschen.Location = New System.Drawing.Point(84, 777)
        Me.btn_baurepup_loeschen.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_baurepup_loeschen.Name = "btn_baurepup_loeschen"
        Me.btn_baurepup_loeschen.Size = New System.Drawing.Size(60, 62)
        Me.btn_baurepup_loeschen.TabIndex = 304
        Me.ToolTip1.SetToolTip(Me.btn_baurepup_loeschen, "Upgradeaufträge löschen")
        Me.btn_baurepup_loeschen.UseVisualStyleBackColor = True
        '
        'btn_Bauwerk_upgrade
        '
        Me.btn_Bauwerk_upgrade.BackgroundImage = CType(resources.GetObject("btn_Bauwerk_upgrade.BackgroundImage"), System.Drawing.Image)
        Me.btn_Bauwerk_upgrade.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_Bauwerk_upgrade.Location = New System.Drawing.Point(18, 777)
        Me.btn_Bauwerk_upgrade.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_Bauwerk_upgrade.Name = "btn_Bauwerk_upgrade"
        Me.btn_Bauwerk_upgrade.Size = New System.Drawing.Size(60, 62)
        Me.btn_Bauwerk_upgrade.TabIndex = 303
        Me.ToolTip1.SetToolTip(Me.btn_Bauwerk_upgrade, "Bauwerk aufrüsten")
        Me.btn_Bauwerk_upgrade.UseVisualStyleBackColor = True
        '
        'btn_setbauwerkname
        '
        Me.btn_setbauwerkname.BackgroundImage = CType(resources.GetObject("btn_setbauwerkname.BackgroundImage"), System.Drawing.Image)
        Me.btn_setbauwerkname.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_setbauwerkname.Location = New System.Drawing.Point(638, 777)
        Me.btn_setbauwerkname.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_setbauwerkname.Name = "btn_setbauwerkname"
        Me.btn_setbauwerkname.Size = New System.Drawing.Size(60, 62)
        Me.btn_setbauwerkname.TabIndex = 70
        Me.ToolTip1.SetToolTip(Me.btn_setbauwerkname, "Bauwerk Namen geben")
        Me.btn_setbauwerkname.UseVisualStyleBackColor = True
        '
        'picbw_belagert
        '
        Me.picbw_belagert.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picbw_belagert.Cursor = System.Windows.Forms.Cursors.Default
        Me.picbw_belagert.Image = CType(resources.GetObject("picbw_belagert.Image"), System.Drawing.Image)
        Me.picbw_belagert.Location = New System.Drawing.Point(609, 48)
        Me.picbw_belagert.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.picbw_belagert.Name = "picbw_belagert"
        Me.picbw_belagert.Size = New System.Drawing.Size(86, 101)
        Me.picbw_belagert.TabIndex = 293
        Me.picbw_belagert.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picbw_belagert, "Bauwerk belagert")
        '
        'bwrep_pic
        '
        Me.bwrep_pic.Cursor = System.Windows.Forms.Cursors.Default
        Me.bwrep_pic.Location = New System.Drawing.Point(516, 48)
        Me.bwrep_pic.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.bwrep_pic.Name = "bwrep_pic"
        Me.bwrep_pic.Size = New System.Drawing.Size(88, 103)
        Me.bwrep_pic.TabIndex = 295
        Me.bwrep_pic.TabStop = False
        Me.ToolTip1.SetToolTip(Me.bwrep_pic, "Bauwerk beschaedigt")
        '
        'btn_krieger_ruestungloeschen
        '
        Me.btn_krieger_ruestungloeschen.BackgroundImage = CType(resources.GetObject("btn_krieger_ruestungloeschen.BackgroundImage"), System.Drawing.Image)
        Me.btn_krieger_ruestungloeschen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_krieger_ruestungloeschen.Location = New System.Drawing.Point(132, 249)
        Me.btn_krieger_ruestungloeschen.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_krieger_ruestungloeschen.Name = "btn_krieger_ruestungloeschen"
        Me.btn_krieger_ruestungloeschen.Size = New System.Drawing.Size(60, 62)
        Me.btn_krieger_ruestungloeschen.TabIndex = 75
        Me.ToolTip1.SetToolTip(Me.btn_krieger_ruestungloeschen, "Ausgewählte Einheit von Rüstung entfernen")
        Me.btn_krieger_ruestungloeschen.UseVisualStyleBackColor = True
        '
        'btn_krieger_dazuruesten
        '
        Me.btn_krieger_dazuruesten.BackgroundImage = CType(resources.GetObject("btn_krieger_dazuruesten.BackgroundImage"), System.Drawing.Image)
        Me.btn_krieger_dazuruesten.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_krieger_dazuruesten.Location = New System.Drawing.Point(70, 249)
        Me.btn_krieger_dazuruesten.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_krieger_dazuruesten.Name = "btn_krieger_dazuruesten"
        Me.btn_krieger_dazuruesten.Size = New System.Drawing.Size(60, 62)
        Me.btn_krieger_dazuruesten.TabIndex = 74
        Me.ToolTip1.SetToolTip(Me.btn_krieger_dazuruesten, "Kriegereinheit zu bestehendem Heer rüsten")
        Me.btn_krieger_dazuruesten.UseVisualStyleBackColor = True
        '
        'btn_krieger_neuruesten
        '
        Me.btn_krieger_neuruesten.BackgroundImage = CType(resources.GetObject("btn_krieger_neuruesten.BackgroundImage"), System.Drawing.Image)
        Me.btn_krieger_neuruesten.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_krieger_neuruesten.Location = New System.Drawing.Point(9, 249)
        Me.btn_krieger_neuruesten.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_krieger_neuruesten.Name = "btn_krieger_neuruesten"
        Me.btn_krieger_neuruesten.Size = New System.Drawing.Size(60, 62)
        Me.btn_krieger_neuruesten.TabIndex = 73
        Me.ToolTip1.SetToolTip(Me.btn_krieger_neuruesten, "Neurüstung Krieger")
        Me.btn_krieger_neuruesten.UseVisualStyleBackColor = True
        '
        'btn_Reiter_ruestungloeschen
        '
        Me.btn_Reiter_ruestungloeschen.BackgroundImage = CType(resources.GetObject("btn_Reiter_ruestungloeschen.BackgroundImage"), System.Drawing.Image)
        Me.btn_Reiter_ruestungloeschen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_Reiter_ruestungloeschen.Location = New System.Drawing.Point(135, 265)
        Me.btn_Reiter_ruestungloeschen.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_Reiter_ruestungloeschen.Name = "btn_Reiter_ruestungloeschen"
        Me.btn_Reiter_ruestungloeschen.Size = New System.Drawing.Size(60, 62)
        Me.btn_Reiter_ruestungloeschen.TabIndex = 81
        Me.ToolTip1.SetToolTip(Me.btn_Reiter_ruestungloeschen, "Ausgewählte Einheit von Rüstung entfernen")
        Me.btn_Reiter_ruestungloeschen.UseVisualStyleBackColor = True
        '
        'btn_Reiter_dazuruesten
        '
        Me.btn_Reiter_dazuruesten.BackgroundImage = CType(resources.GetObject("btn_Reiter_dazuruesten.BackgroundImage"), System.Drawing.Image)
        Me.btn_Reiter_dazuruesten.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_Reiter_dazuruesten.Location = New System.Drawing.Point(74, 265)
        Me.btn_Reiter_dazuruesten.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_Reiter_dazuruesten.Name = "btn_Reiter_dazuruesten"
        Me.btn_Reiter_dazuruesten.Size = New System.Drawing.Size(60, 62)
        Me.btn_Reiter_dazuruesten.TabIndex = 80
        Me.ToolTip1.SetToolTip(Me.btn_Reiter_dazuruesten, "Reitereinheit zu bestehendem Heer rüsten")
        Me.btn_Reiter_dazuruesten.UseVisualStyleBackColor = True
        '
        'btn_Reiter_Neuruestung
        '
        Me.btn_Reiter_Neuruestung.BackgroundImage = CType(resources.GetObject("btn_Reiter_Neuruestung.BackgroundImage"), System.Drawing.Image)
        Me.btn_Reiter_Neuruestung.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_Reiter_Neuruestung.Location = New System.Drawing.Point(9, 265)
        Me.btn_Reiter_Neuruestung.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_Reiter_Neuruestung.Name = "btn_Reiter_Neuruestung"
        Me.btn_Reiter_Neuruestung.Size = New System.Drawing.Size(60, 62)
        Me.btn_Reiter_Neuruestung.TabIndex = 79
        Me.ToolTip1.SetToolTip(Me.btn_Reiter_Neuruestung, "Neurüstung Reiter")
        Me.btn_Reiter_Neuruestung.UseVisualStyleBackColor = True
        '
        'btn_schiffe_loeschen
        '
        Me.btn_schiffe_loeschen.BackgroundImage = CType(resources.GetObject("btn_schiffe_loeschen.BackgroundImage"), System.Drawing.Image)
        Me.btn_schiffe_loeschen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_schiffe_loeschen.Location = New System.Drawing.Point(126, 242)
        Me.btn_schiffe_loeschen.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_schiffe_loeschen.Name = "btn_schiffe_loeschen"
        Me.btn_schiffe_loeschen.Size = New System.Drawing.Size(60, 62)
        Me.btn_schiffe_loeschen.TabIndex = 85
        Me.ToolTip1.SetToolTip(Me.btn_schiffe_loeschen, "Ausgewählte Einheit von Rüstung entfernen")
        Me.btn_schiffe_loeschen.UseVisualStyleBackColor = True
        '
        'btn_schiffe_dazuruestung
        '
        Me.btn_schiffe_dazuruestung.BackgroundImage = CType(resources.GetObject("btn_schiffe_dazuruestung.BackgroundImage"), System.Drawing.Image)
        Me.btn_schiffe_dazuruestung.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_schiffe_dazuruestung.Location = New System.Drawing.Point(68, 242)
        Me.btn_schiffe_dazuruestung.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_schiffe_dazuruestung.Name = "btn_schiffe_dazuruestung"
        Me.btn_schiffe_dazuruestung.Size = New System.Drawing.Size(60, 62)
        Me.btn_schiffe_dazuruestung.TabIndex = 84
        Me.ToolTip1.SetToolTip(Me.btn_schiffe_dazuruestung, "Schiffe zu bestehender Flotte rüsten")
        Me.btn_schiffe_dazuruestung.UseVisualStyleBackColor = True
        '
        'btn_schiffe_neuruestung
        '
        Me.btn_schiffe_neuruestung.BackgroundImage = CType(resources.GetObject("btn_schiffe_neuruestung.BackgroundImage"), System.Drawing.Image)
        Me.btn_schiffe_neuruestung.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_schiffe_neuruestung.Location = New System.Drawing.Point(9, 242)
        Me.btn_schiffe_neuruestung.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_schiffe_neuruestung.Name = "btn_schiffe_neuruestung"
        Me.btn_schiffe_neuruestung.Size = New System.Drawing.Size(60, 62)
        Me.btn_schiffe_neuruestung.TabIndex = 83
        Me.ToolTip1.SetToolTip(Me.btn_schiffe_neuruestung, "Neurüstung Schiffe")
        Me.btn_schiffe_neuruestung.UseVisualStyleBackColor = True
        '
        'btn_zauberer_loeschen
        '
        Me.btn_zauberer_loeschen.BackgroundImage = CType(resources.GetObject("btn_zauberer_loeschen.BackgroundImage"), System.Drawing.Image)
        Me.btn_zauberer_loeschen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_zauberer_loeschen.Location = New System.Drawing.Point(69, 249)
        Me.btn_zauberer_loeschen.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_zauberer_loeschen.Name = "btn_zauberer_loeschen"
        Me.btn_zauberer_loeschen.Size = New System.Drawing.Size(60, 62)
        Me.btn_zauberer_loeschen.TabIndex = 84
        Me.ToolTip1.SetToolTip(Me.btn_zauberer_loeschen, "Ausgewählte Einheit von Rüstung entfernen")
        Me.btn_zauberer_loeschen.UseVisualStyleBackColor = True
        '
        'btn_zauberer_ruesten
        '
        Me.btn_zauberer_ruesten.BackgroundImage = CType(resources.GetObject("btn_zauberer_ruesten.BackgroundImage"), System.Drawing.Image)
        Me.btn_zauberer_ruesten.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_zauberer_ruesten.Location = New System.Drawing.Point(9, 249)
        Me.btn_zauberer_ruesten.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_zauberer_ruesten.Name = "btn_zauberer_ruesten"
        Me.btn_zauberer_ruesten.Size = New System.Drawing.Size(60, 62)
        Me.btn_zauberer_ruesten.TabIndex = 82
        Me.ToolTip1.SetToolTip(Me.btn_zauberer_ruesten, "Neurüstung Zauberer")
        Me.btn_zauberer_ruesten.UseVisualStyleBackColor = True
        '
        'btn_char_loeschen
        '
        Me.btn_char_loeschen.BackgroundImage = CType(resources.GetObject("btn_char_loeschen.BackgroundImage"), System.Drawing.Image)
        Me.btn_char_loeschen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_char_loeschen.Location = New System.Drawing.Point(70, 249)
        Me.btn_char_loeschen.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_char_loeschen.Name = "btn_char_loeschen"
        Me.btn_char_loeschen.Size = New System.Drawing.Size(60, 62)
        Me.btn_char_loeschen.TabIndex = 84
        Me.ToolTip1.SetToolTip(Me.btn_char_loeschen, "Ausgewählte Einheit von Rüstung entfernen")
        Me.btn_char_loeschen.UseVisualStyleBackColor = True
        '
        'btn_char_ruesten
        '
        Me.btn_char_ruesten.BackgroundImage = CType(resources.GetObject("btn_char_ruesten.BackgroundImage"), System.Drawing.Image)
        Me.btn_char_ruesten.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_char_ruesten.Location = New System.Drawing.Point(9, 249)
        Me.btn_char_ruesten.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_char_ruesten.Name = "btn_char_ruesten"
        Me.btn_char_ruesten.Size = New System.Drawing.Size(60, 62)
        Me.btn_char_ruesten.TabIndex = 82
        Me.ToolTip1.SetToolTip(Me.btn_char_ruesten, "Neurüstung Char")
        Me.btn_char_ruesten.UseVisualStyleBackColor = True
        '
        'btn_build_Bauwerk
        '
        Me.btn_build_Bauwerk.BackgroundImage = CType(resources.GetObject("btn_build_Bauwerk.BackgroundImage"), System.Drawing.Image)
        Me.btn_build_Bauwerk.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_build_Bauwerk.Location = New System.Drawing.Point(28, 617)
        Me.btn_build_Bauwerk.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_build_Bauwerk.Name = "btn_build_Bauwerk"
        Me.btn_build_Bauwerk.Size = New System.Drawing.Size(60, 62)
        Me.btn_build_Bauwerk.TabIndex = 84
        Me.ToolTip1.SetToolTip(Me.btn_build_Bauwerk, "Bauauftrag für ein Bauwerk geben")
        Me.btn_build_Bauwerk.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.BackgroundImage = CType(resources.GetObject("Button1.BackgroundImage"), System.Drawing.Image)
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.Location = New System.Drawing.Point(644, 623)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(60, 62)
        Me.Button1.TabIndex = 305
        Me.ToolTip1.SetToolTip(Me.Button1, "Upgrade & Reperaturaufträge löschen")
        Me.Button1.UseVisualStyleBackColor = True
        '
        'btn_Bauwerk_reparieren
        '
        Me.btn_Bauwerk_reparieren.BackgroundImage = CType(resources.GetObject("btn_Bauwerk_reparieren.BackgroundImage"), System.Drawing.Image)
        Me.btn_Bauwerk_reparieren.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_Bauwerk_reparieren.Location = New System.Drawing.Point(9, 623)
        Me.btn_Bauwerk_reparieren.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_Bauwerk_reparieren.Name = "btn_Bauwerk_reparieren"
        Me.btn_Bauwerk_reparieren.Size = New System.Drawing.Size(60, 62)
        Me.btn_Bauwerk_reparieren.TabIndex = 303
        Me.ToolTip1.SetToolTip(Me.btn_Bauwerk_reparieren, "Bauwerk reparieren")
        Me.btn_Bauwerk_reparieren.UseVisualStyleBackColor = True
        '
        'btn_cancelall
        '
        Me.btn_cancelall.BackgroundImage = CType(resources.GetObject("btn_cancelall.BackgroundImage"), System.Drawing.Image)
        Me.btn_cancelall.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_cancelall.Location = New System.Drawing.Point(626, 617)
        Me.btn_cancelall.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_cancelall.Name = "btn_cancelall"
        Me.btn_cancelall.Size = New System.Drawing.Size(60, 62)
        Me.btn_cancelall.TabIndex = 86
        Me.ToolTip1.SetToolTip(Me.btn_cancelall, "Alle Aufträge löschen")
        Me.btn_cancelall.UseVisualStyleBackColor = True
        '
        'btn_deleteRuestung
        '
        Me.btn_deleteRuestung.BackgroundImage = CType(resources.GetObject("btn_deleteRuestung.BackgroundImage"), System.Drawing.Image)
        Me.btn_deleteRuestung.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_deleteRuestung.Location = New System.Drawing.Point(706, 777)
        Me.btn_deleteRuestung.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_deleteRuestung.Name = "btn_deleteRuestung"
        Me.btn_deleteRuestung.Size = New System.Drawing.Size(120, 62)
        Me.btn_deleteRuestung.TabIndex = 307
        Me.ToolTip1.SetToolTip(Me.btn_deleteRuestung, "Rüstung komplett löschen")
        Me.btn_deleteRuestung.UseVisualStyleBackColor = True
        '
        'btn_cancelsingle
        '
        Me.btn_cancelsingle.BackgroundImage = CType(resources.GetObject("btn_cancelsingle.BackgroundImage"), System.Drawing.Image)
        Me.btn_cancelsingle.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_cancelsingle.Location = New System.Drawing.Point(556, 617)
        Me.btn_cancelsingle.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_cancelsingle.Name = "btn_cancelsingle"
        Me.btn_cancelsingle.Size = New System.Drawing.Size(60, 62)
        Me.btn_cancelsingle.TabIndex = 87
        Me.ToolTip1.SetToolTip(Me.btn_cancelsingle, "Markierten Bauauftrag löschen")
        Me.btn_cancelsingle.UseVisualStyleBackColor = True
        '
        'HScrollBar1
        '
        Me.HScrollBar1.Location = New System.Drawing.Point(1395, 14)
        Me.HScrollBar1.Maximum = 110
        Me.HScrollBar1.Minimum = 50
        Me.HScrollBar1.Name = "HScrollBar1"
        Me.HScrollBar1.Size = New System.Drawing.Size(120, 17)
        Me.HScrollBar1.SmallChange = 5
        Me.HScrollBar1.TabIndex = 306
        Me.HScrollBar1.Value = 100
        '
        'TabPage9
        '
        Me.TabPage9.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.TabPage9.Controls.Add(Me.btn_cancelsingle)
        Me.TabPage9.Controls.Add(Me.btn_cancelall)
        Me.TabPage9.Controls.Add(Me.btn_build_Bauwerk)
        Me.TabPage9.Controls.Add(Me.m_grid_neuebauten)
        Me.TabPage9.Location = New System.Drawing.Point(4, 29)
        Me.TabPage9.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage9.Size = New System.Drawing.Size(800, 721)
        Me.TabPage9.TabIndex = 8
        Me.TabPage9.Text = "Neue Bauwerke"
        '
        'm_grid_neuebauten
        '
        Me.m_grid_neuebauten.AllowUserToAddRows = False
        Me.m_grid_neuebauten.AllowUserToDeleteRows = False
        Me.m_grid_neuebauten.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.m_grid_neuebauten.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.GCNB_Art, Me.GCNB_Kosten, Me.GCNB_GF, Me.GCNB_KF, Me.GCNB_ID})
        Me.m_grid_neuebauten.Location = New System.Drawing.Point(28, 38)
        Me.m_grid_neuebauten.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.m_grid_neuebauten.MultiSelect = False
        Me.m_grid_neuebauten.Name = "m_grid_neuebauten"
        Me.m_grid_neuebauten.RowHeadersWidth = 62
        Me.m_grid_neuebauten.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.m_grid_neuebauten.Size = New System.Drawing.Size(657, 569)
        Me.m_grid_neuebauten.TabIndex = 0
        '
        'GCNB_Art
        '
        Me.GCNB_Art.HeaderText = "Bauwerkart"
        Me.GCNB_Art.MinimumWidth = 8
        Me.GCNB_Art.Name = "GCNB_Art"
        Me.GCNB_Art.ReadOnly = True
        Me.GCNB_Art.Width = 150
        '
        'GCNB_Kosten
        '
        Me.GCNB_Kosten.HeaderText = "Kosten"
        Me.GCNB_Kosten.MinimumWidth = 8
        Me.GCNB_Kosten.Name = "GCNB_Kosten"
        Me.GCNB_Kosten.ReadOnly = True
        Me.GCNB_Kosten.Width = 150
        '
        'GCNB_GF
        '
        Me.GCNB_GF.HeaderText = "GF"
        Me.GCNB_GF.MinimumWidth = 8
        Me.GCNB_GF.Name = "GCNB_GF"
        Me.GCNB_GF.ReadOnly = True
        Me.GCNB_GF.Width = 50
        '
        'GCNB_KF
        '
        Me.GCNB_KF.HeaderText = "KF"
        Me.GCNB_KF.MinimumWidth = 8
        Me.GCNB_KF.Name = "GCNB_KF"
        Me.GCNB_KF.ReadOnly = True
        Me.GCNB_KF.Width = 35
        '
        'GCNB_ID
        '
        Me.GCNB_ID.HeaderText = "ID"
        Me.GCNB_ID.MinimumWidth = 8
        Me.GCNB_ID.Name = "GCNB_ID"
        Me.GCNB_ID.Width = 150
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.TabPage3.Controls.Add(Me.Panel3)
        Me.TabPage3.Controls.Add(Me.Panel2)
        Me.TabPage3.Controls.Add(Me.Panel1)
        Me.TabPage3.Controls.Add(Me.TabControl1)
        Me.TabPage3.Location = New System.Drawing.Point(4, 29)
        Me.TabPage3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage3.Size = New System.Drawing.Size(800, 721)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Ausgewählter Rüstort"
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.Label15)
        Me.Panel3.Controls.Add(Me.Label14)
        Me.Panel3.Controls.Add(Me.RO_Reperatur)
        Me.Panel3.Controls.Add(Me.mirror_ausgabengesamt)
        Me.Panel3.Controls.Add(Me.Label27)
        Me.Panel3.Controls.Add(Me.RO_ausgaben)
        Me.Panel3.Controls.Add(Me.Label28)
        Me.Panel3.Controls.Add(Me.RO_Upgrade)
        Me.Panel3.Location = New System.Drawing.Point(9, 229)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(770, 78)
        Me.Panel3.TabIndex = 3
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(4, 9)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(138, 25)
        Me.Label15.TabIndex = 420
        Me.Label15.Text = "Upgrade Kosten:"
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(4, 43)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(144, 28)
        Me.Label14.TabIndex = 423
        Me.Label14.Text = "Reperatur Kosten:"
        '
        'RO_Reperatur
        '
        Me.RO_Reperatur.AcceptsReturn = True
        Me.RO_Reperatur.BackColor = System.Drawing.SystemColors.Control
        Me.RO_Reperatur.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.RO_Reperatur.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RO_Reperatur.Location = New System.Drawing.Point(176, 38)
        Me.RO_Reperatur.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.RO_Reperatur.MaxLength = 0
        Me.RO_Reperatur.Name = "RO_Reperatur"
        Me.RO_Reperatur.ReadOnly = True
        Me.RO_Reperatur.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RO_Reperatur.Size = New System.Drawing.Size(98, 26)
        Me.RO_Reperatur.TabIndex = 422
        Me.RO_Reperatur.Text = "0"
        '
        'mirror_ausgabengesamt
        '
        Me.mirror_ausgabengesamt.AcceptsReturn = True
        Me.mirror_ausgabengesamt.BackColor = System.Drawing.SystemColors.Control
        Me.mirror_ausgabengesamt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.mirror_ausgabengesamt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.mirror_ausgabengesamt.Location = New System.Drawing.Point(528, 40)
        Me.mirror_ausgabengesamt.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.mirror_ausgabengesamt.MaxLength = 0
        Me.mirror_ausgabengesamt.Name = "mirror_ausgabengesamt"
        Me.mirror_ausgabengesamt.ReadOnly = True
        Me.mirror_ausgabengesamt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.mirror_ausgabengesamt.Size = New System.Drawing.Size(166, 26)
        Me.mirror_ausgabengesamt.TabIndex = 394
        Me.mirror_ausgabengesamt.Text = "0"
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label27.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label27.Location = New System.Drawing.Point(309, 12)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label27.Size = New System.Drawing.Size(216, 28)
        Me.Label27.TabIndex = 395
        Me.Label27.Text = "Ausgaben in diesem Rüstort:"
        '
        'RO_ausgaben
        '
        Me.RO_ausgaben.AcceptsReturn = True
        Me.RO_ausgaben.BackColor = System.Drawing.SystemColors.Control
        Me.RO_ausgaben.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.RO_ausgaben.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RO_ausgaben.Location = New System.Drawing.Point(528, 9)
        Me.RO_ausgaben.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.RO_ausgaben.MaxLength = 0
        Me.RO_ausgaben.Name = "RO_ausgaben"
        Me.RO_ausgaben.ReadOnly = True
        Me.RO_ausgaben.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RO_ausgaben.Size = New System.Drawing.Size(166, 26)
        Me.RO_ausgaben.TabIndex = 396
        Me.RO_ausgaben.Text = "0"
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label28.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label28.Location = New System.Drawing.Point(309, 40)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label28.Size = New System.Drawing.Size(150, 26)
        Me.Label28.TabIndex = 393
        Me.Label28.Text = "Ausgaben Gesamt:"
        '
        'RO_Upgrade
        '
        Me.RO_Upgrade.AcceptsReturn = True
        Me.RO_Upgrade.BackColor = System.Drawing.SystemColors.Control
        Me.RO_Upgrade.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.RO_Upgrade.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RO_Upgrade.Location = New System.Drawing.Point(176, 9)
        Me.RO_Upgrade.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.RO_Upgrade.MaxLength = 0
        Me.RO_Upgrade.Name = "RO_Upgrade"
        Me.RO_Upgrade.ReadOnly = True
        Me.RO_Upgrade.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RO_Upgrade.Size = New System.Drawing.Size(98, 26)
        Me.RO_Upgrade.TabIndex = 419
        Me.RO_Upgrade.Text = "0"
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.Label16)
        Me.Panel2.Controls.Add(Me.Label19)
        Me.Panel2.Controls.Add(Me.RO_ZB)
        Me.Panel2.Controls.Add(Me.Label20)
        Me.Panel2.Controls.Add(Me.Label18)
        Me.Panel2.Controls.Add(Me.Label21)
        Me.Panel2.Controls.Add(Me.Label17)
        Me.Panel2.Controls.Add(Me.Label22)
        Me.Panel2.Controls.Add(Me.Label23)
        Me.Panel2.Controls.Add(Me.Label24)
        Me.Panel2.Controls.Add(Me.Label25)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.Label26)
        Me.Panel2.Controls.Add(Me.RO_P)
        Me.Panel2.Controls.Add(Me.RO_R)
        Me.Panel2.Controls.Add(Me.RO_S)
        Me.Panel2.Controls.Add(Me.RO_SKS)
        Me.Panel2.Controls.Add(Me.RO_K)
        Me.Panel2.Controls.Add(Me.RO_HF)
        Me.Panel2.Controls.Add(Me.RO_LKS)
        Me.Panel2.Controls.Add(Me.RO_ZA)
        Me.Panel2.Controls.Add(Me.RO_LKP)
        Me.Panel2.Controls.Add(Me.RO_SKP)
        Me.Panel2.Location = New System.Drawing.Point(346, 8)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(433, 215)
        Me.Panel2.TabIndex = 2
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(104, 3)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(230, 23)
        Me.Label16.TabIndex = 411
        Me.Label16.Text = "In diesem Rüstort gerüstet:"
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(230, 63)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(68, 25)
        Me.Label19.TabIndex = 404
        Me.Label19.Text = "LKS:"
        '
        'RO_ZB
        '
        Me.RO_ZB.AcceptsReturn = True
        Me.RO_ZB.BackColor = System.Drawing.SystemColors.Control
        Me.RO_ZB.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.RO_ZB.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RO_ZB.Location = New System.Drawing.Point(315, 148)
        Me.RO_ZB.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.RO_ZB.MaxLength = 0
        Me.RO_ZB.Name = "RO_ZB"
        Me.RO_ZB.ReadOnly = True
        Me.RO_ZB.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RO_ZB.Size = New System.Drawing.Size(98, 26)
        Me.RO_ZB.TabIndex = 424
        Me.RO_ZB.Text = "0"
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(230, 32)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label20.Size = New System.Drawing.Size(68, 25)
        Me.Label20.TabIndex = 403
        Me.Label20.Text = "SKP:"
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(230, 94)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.Size = New System.Drawing.Size(68, 25)
        Me.Label18.TabIndex = 405
        Me.Label18.Text = "SKS:"
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(8, 182)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label21.Size = New System.Drawing.Size(68, 25)
        Me.Label21.TabIndex = 402
        Me.Label21.Text = "LKP:"
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(230, 122)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(68, 25)
        Me.Label17.TabIndex = 406
        Me.Label17.Text = "ZA:"
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label22.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label22.Location = New System.Drawing.Point(8, 152)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label22.Size = New System.Drawing.Size(68, 25)
        Me.Label22.TabIndex = 401
        Me.Label22.Text = "Pferde:"
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label23.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.Location = New System.Drawing.Point(8, 125)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label23.Size = New System.Drawing.Size(68, 25)
        Me.Label23.TabIndex = 400
        Me.Label23.Text = "HF:"
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label24.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24.Location = New System.Drawing.Point(8, 94)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label24.Size = New System.Drawing.Size(68, 25)
        Me.Label24.TabIndex = 399
        Me.Label24.Text = "Schiffe:"
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label25.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Location = New System.Drawing.Point(8, 63)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label25.Size = New System.Drawing.Size(68, 25)
        Me.Label25.TabIndex = 398
        Me.Label25.Text = "Reiter:"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(230, 152)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(68, 25)
        Me.Label9.TabIndex = 425
        Me.Label9.Text = "ZB:"
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label26.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label26.Location = New System.Drawing.Point(8, 34)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label26.Size = New System.Drawing.Size(68, 25)
        Me.Label26.TabIndex = 397
        Me.Label26.Text = "Krieger:"
        '
        'RO_P
        '
        Me.RO_P.AcceptsReturn = True
        Me.RO_P.BackColor = System.Drawing.SystemColors.Control
        Me.RO_P.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.RO_P.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RO_P.Location = New System.Drawing.Point(92, 148)
        Me.RO_P.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.RO_P.MaxLength = 0
        Me.RO_P.Name = "RO_P"
        Me.RO_P.ReadOnly = True
        Me.RO_P.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RO_P.Size = New System.Drawing.Size(98, 26)
        Me.RO_P.TabIndex = 417
        Me.RO_P.Text = "0"
        '
        'RO_R
        '
        Me.RO_R.AcceptsReturn = True
        Me.RO_R.BackColor = System.Drawing.SystemColors.Control
        Me.RO_R.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.RO_R.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RO_R.Location = New System.Drawing.Point(92, 60)
        Me.RO_R.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.RO_R.MaxLength = 0
        Me.RO_R.Name = "RO_R"
        Me.RO_R.ReadOnly = True
        Me.RO_R.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RO_R.Size = New System.Drawing.Size(98, 26)
        Me.RO_R.TabIndex = 407
        Me.RO_R.Text = "0"
        '
        'RO_S
        '
        Me.RO_S.AcceptsReturn = True
        Me.RO_S.BackColor = System.Drawing.SystemColors.Control
        Me.RO_S.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.RO_S.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RO_S.Location = New System.Drawing.Point(92, 89)
        Me.RO_S.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.RO_S.MaxLength = 0
        Me.RO_S.Name = "RO_S"
        Me.RO_S.ReadOnly = True
        Me.RO_S.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RO_S.Size = New System.Drawing.Size(98, 26)
        Me.RO_S.TabIndex = 408
        Me.RO_S.Text = "0"
        '
        'RO_SKS
        '
        Me.RO_SKS.AcceptsReturn = True
        Me.RO_SKS.BackColor = System.Drawing.SystemColors.Control
        Me.RO_SKS.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.RO_SKS.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RO_SKS.Location = New System.Drawing.Point(315, 89)
        Me.RO_SKS.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.RO_SKS.MaxLength = 0
        Me.RO_SKS.Name = "RO_SKS"
        Me.RO_SKS.ReadOnly = True
        Me.RO_SKS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RO_SKS.Size = New System.Drawing.Size(98, 26)
        Me.RO_SKS.TabIndex = 416
        Me.RO_SKS.Text = "0"
        '
        'RO_K
        '
        Me.RO_K.AcceptsReturn = True
        Me.RO_K.BackColor = System.Drawing.SystemColors.Control
        Me.RO_K.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.RO_K.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RO_K.Location = New System.Drawing.Point(92, 31)
        Me.RO_K.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.RO_K.MaxLength = 0
        Me.RO_K.Name = "RO_K"
        Me.RO_K.ReadOnly = True
        Me.RO_K.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RO_K.Size = New System.Drawing.Size(98, 26)
        Me.RO_K.TabIndex = 409
        Me.RO_K.Text = "0"
        '
        'RO_HF
        '
        Me.RO_HF.AcceptsReturn = True
        Me.RO_HF.BackColor = System.Drawing.SystemColors.Control
        Me.RO_HF.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.RO_HF.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RO_HF.Location = New System.Drawing.Point(92, 118)
        Me.RO_HF.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.RO_HF.MaxLength = 0
        Me.RO_HF.Name = "RO_HF"
        Me.RO_HF.ReadOnly = True
        Me.RO_HF.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RO_HF.Size = New System.Drawing.Size(98, 26)
        Me.RO_HF.TabIndex = 410
        Me.RO_HF.Text = "0"
        '
        'RO_LKS
        '
        Me.RO_LKS.AcceptsReturn = True
        Me.RO_LKS.BackColor = System.Drawing.SystemColors.Control
        Me.RO_LKS.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.RO_LKS.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RO_LKS.Location = New System.Drawing.Point(315, 58)
        Me.RO_LKS.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.RO_LKS.MaxLength = 0
        Me.RO_LKS.Name = "RO_LKS"
        Me.RO_LKS.ReadOnly = True
        Me.RO_LKS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RO_LKS.Size = New System.Drawing.Size(98, 26)
        Me.RO_LKS.TabIndex = 415
        Me.RO_LKS.Text = "0"
        '
        'RO_ZA
        '
        Me.RO_ZA.AcceptsReturn = True
        Me.RO_ZA.BackColor = System.Drawing.SystemColors.Control
        Me.RO_ZA.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.RO_ZA.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RO_ZA.Location = New System.Drawing.Point(315, 118)
        Me.RO_ZA.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.RO_ZA.MaxLength = 0
        Me.RO_ZA.Name = "RO_ZA"
        Me.RO_ZA.ReadOnly = True
        Me.RO_ZA.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RO_ZA.Size = New System.Drawing.Size(98, 26)
        Me.RO_ZA.TabIndex = 412
        Me.RO_ZA.Text = "0"
        '
        'RO_LKP
        '
        Me.RO_LKP.AcceptsReturn = True
        Me.RO_LKP.BackColor = System.Drawing.SystemColors.Control
        Me.RO_LKP.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.RO_LKP.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RO_LKP.Location = New System.Drawing.Point(92, 177)
        Me.RO_LKP.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.RO_LKP.MaxLength = 0
        Me.RO_LKP.Name = "RO_LKP"
        Me.RO_LKP.ReadOnly = True
        Me.RO_LKP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RO_LKP.Size = New System.Drawing.Size(98, 26)
        Me.RO_LKP.TabIndex = 413
        Me.RO_LKP.Text = "0"
        '
        'RO_SKP
        '
        Me.RO_SKP.AcceptsReturn = True
        Me.RO_SKP.BackColor = System.Drawing.SystemColors.Control
        Me.RO_SKP.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.RO_SKP.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RO_SKP.Location = New System.Drawing.Point(315, 29)
        Me.RO_SKP.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.RO_SKP.MaxLength = 0
        Me.RO_SKP.Name = "RO_SKP"
        Me.RO_SKP.ReadOnly = True
        Me.RO_SKP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RO_SKP.Size = New System.Drawing.Size(98, 26)
        Me.RO_SKP.TabIndex = 414
        Me.RO_SKP.Text = "0"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.tb_this_besondereEinnahmen)
        Me.Panel1.Controls.Add(Me.tb_thisbeseinnahmen_verbraucht)
        Me.Panel1.Controls.Add(Me.Label34)
        Me.Panel1.Controls.Add(Me._Label17_0)
        Me.Panel1.Controls.Add(Me._Label17_1)
        Me.Panel1.Controls.Add(Me._Label17_2)
        Me.Panel1.Controls.Add(Me.Label35)
        Me.Panel1.Controls.Add(Me._Label1_13)
        Me.Panel1.Controls.Add(Me.lbl_Kapazitaet_GS_max)
        Me.Panel1.Controls.Add(Me.lbl_Kapazitaet_GS)
        Me.Panel1.Controls.Add(Me.lbl_Kapazitaet_HF)
        Me.Panel1.Controls.Add(Me.lbl_Kapazitaet_Z)
        Me.Panel1.Controls.Add(Me._Label1_14)
        Me.Panel1.Controls.Add(Me.lbl_Kapazitaet_HF_max)
        Me.Panel1.Controls.Add(Me._Label1_16)
        Me.Panel1.Controls.Add(Me.lbl_Kapazitaet_Z_max)
        Me.Panel1.Location = New System.Drawing.Point(10, 11)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(306, 162)
        Me.Panel1.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(178, 43)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(14, 25)
        Me.Label1.TabIndex = 426
        Me.Label1.Text = "/"
        '
        'tb_this_besondereEinnahmen
        '
        Me.tb_this_besondereEinnahmen.AcceptsReturn = True
        Me.tb_this_besondereEinnahmen.BackColor = System.Drawing.SystemColors.Control
        Me.tb_this_besondereEinnahmen.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.tb_this_besondereEinnahmen.ForeColor = System.Drawing.SystemColors.WindowText
        Me.tb_this_besondereEinnahmen.Location = New System.Drawing.Point(196, 37)
        Me.tb_this_besondereEinnahmen.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tb_this_besondereEinnahmen.MaxLength = 0
        Me.tb_this_besondereEinnahmen.Name = "tb_this_besondereEinnahmen"
        Me.tb_this_besondereEinnahmen.ReadOnly = True
        Me.tb_this_besondereEinnahmen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tb_this_besondereEinnahmen.Size = New System.Drawing.Size(98, 26)
        Me.tb_this_besondereEinnahmen.TabIndex = 425
        Me.tb_this_besondereEinnahmen.Text = "0"
        '
        'tb_thisbeseinnahmen_verbraucht
        '
        Me.tb_thisbeseinnahmen_verbraucht.AcceptsReturn = True
        Me.tb_thisbeseinnahmen_verbraucht.BackColor = System.Drawing.SystemColors.Control
        Me.tb_thisbeseinnahmen_verbraucht.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.tb_thisbeseinnahmen_verbraucht.ForeColor = System.Drawing.SystemColors.WindowText
        Me.tb_thisbeseinnahmen_verbraucht.Location = New System.Drawing.Point(80, 37)
        Me.tb_thisbeseinnahmen_verbraucht.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tb_thisbeseinnahmen_verbraucht.MaxLength = 0
        Me.tb_thisbeseinnahmen_verbraucht.Name = "tb_thisbeseinnahmen_verbraucht"
        Me.tb_thisbeseinnahmen_verbraucht.ReadOnly = True
        Me.tb_thisbeseinnahmen_verbraucht.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tb_thisbeseinnahmen_verbraucht.Size = New System.Drawing.Size(94, 26)
        Me.tb_thisbeseinnahmen_verbraucht.TabIndex = 424
        Me.tb_thisbeseinnahmen_verbraucht.Text = "0"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(9, 5)
        Me.Label34.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(207, 20)
        Me.Label34.TabIndex = 392
        Me.Label34.Text = "Rüstung in diesem Bauwerk"
        '
        '_Label17_0
        '
        Me._Label17_0.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me._Label17_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label17_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label17_0.Location = New System.Drawing.Point(3, 82)
        Me._Label17_0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._Label17_0.Name = "_Label17_0"
        Me._Label17_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label17_0.Size = New System.Drawing.Size(122, 20)
        Me._Label17_0.TabIndex = 378
        Me._Label17_0.Text = "Goldkapazitaet:"
        '
        '_Label17_1
        '
        Me._Label17_1.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me._Label17_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label17_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label17_1.Location = New System.Drawing.Point(4, 129)
        Me._Label17_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._Label17_1.Name = "_Label17_1"
        Me._Label17_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label17_1.Size = New System.Drawing.Size(122, 20)
        Me._Label17_1.TabIndex = 379
        Me._Label17_1.Text = "Z:"
        '
        '_Label17_2
        '
        Me._Label17_2.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me._Label17_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label17_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label17_2.Location = New System.Drawing.Point(3, 106)
        Me._Label17_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._Label17_2.Name = "_Label17_2"
        Me._Label17_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label17_2.Size = New System.Drawing.Size(122, 20)
        Me._Label17_2.TabIndex = 380
        Me._Label17_2.Text = "HF:"
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label35.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label35.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label35.Location = New System.Drawing.Point(3, 42)
        Me.Label35.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label35.Size = New System.Drawing.Size(128, 26)
        Me.Label35.TabIndex = 381
        Me.Label35.Text = "Bes. GS:"
        '
        '_Label1_13
        '
        Me._Label1_13.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me._Label1_13.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_13.Location = New System.Drawing.Point(208, 82)
        Me._Label1_13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._Label1_13.Name = "_Label1_13"
        Me._Label1_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_13.Size = New System.Drawing.Size(14, 25)
        Me._Label1_13.TabIndex = 383
        Me._Label1_13.Text = "/"
        '
        'lbl_Kapazitaet_GS_max
        '
        Me.lbl_Kapazitaet_GS_max.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.lbl_Kapazitaet_GS_max.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_Kapazitaet_GS_max.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_Kapazitaet_GS_max.Location = New System.Drawing.Point(225, 82)
        Me.lbl_Kapazitaet_GS_max.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_Kapazitaet_GS_max.Name = "lbl_Kapazitaet_GS_max"
        Me.lbl_Kapazitaet_GS_max.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_Kapazitaet_GS_max.Size = New System.Drawing.Size(57, 25)
        Me.lbl_Kapazitaet_GS_max.TabIndex = 384
        Me.lbl_Kapazitaet_GS_max.Text = "0"
        '
        'lbl_Kapazitaet_GS
        '
        Me.lbl_Kapazitaet_GS.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.lbl_Kapazitaet_GS.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_Kapazitaet_GS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_Kapazitaet_GS.Location = New System.Drawing.Point(136, 80)
        Me.lbl_Kapazitaet_GS.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_Kapazitaet_GS.Name = "lbl_Kapazitaet_GS"
        Me.lbl_Kapazitaet_GS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_Kapazitaet_GS.Size = New System.Drawing.Size(69, 25)
        Me.lbl_Kapazitaet_GS.TabIndex = 385
        Me.lbl_Kapazitaet_GS.Text = "xxxxx"
        '
        'lbl_Kapazitaet_HF
        '
        Me.lbl_Kapazitaet_HF.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.lbl_Kapazitaet_HF.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_Kapazitaet_HF.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_Kapazitaet_HF.Location = New System.Drawing.Point(136, 103)
        Me.lbl_Kapazitaet_HF.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_Kapazitaet_HF.Name = "lbl_Kapazitaet_HF"
        Me.lbl_Kapazitaet_HF.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_Kapazitaet_HF.Size = New System.Drawing.Size(69, 26)
        Me.lbl_Kapazitaet_HF.TabIndex = 386
        Me.lbl_Kapazitaet_HF.Text = "xxxxx"
        '
        'lbl_Kapazitaet_Z
        '
        Me.lbl_Kapazitaet_Z.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.lbl_Kapazitaet_Z.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_Kapazitaet_Z.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_Kapazitaet_Z.Location = New System.Drawing.Point(136, 128)
        Me.lbl_Kapazitaet_Z.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_Kapazitaet_Z.Name = "lbl_Kapazitaet_Z"
        Me.lbl_Kapazitaet_Z.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_Kapazitaet_Z.Size = New System.Drawing.Size(68, 25)
        Me.lbl_Kapazitaet_Z.TabIndex = 387
        Me.lbl_Kapazitaet_Z.Text = "xxxxx"
        '
        '_Label1_14
        '
        Me._Label1_14.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me._Label1_14.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_14.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_14.Location = New System.Drawing.Point(208, 105)
        Me._Label1_14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._Label1_14.Name = "_Label1_14"
        Me._Label1_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_14.Size = New System.Drawing.Size(14, 26)
        Me._Label1_14.TabIndex = 388
        Me._Label1_14.Text = "/"
        '
        'lbl_Kapazitaet_HF_max
        '
        Me.lbl_Kapazitaet_HF_max.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.lbl_Kapazitaet_HF_max.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_Kapazitaet_HF_max.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_Kapazitaet_HF_max.Location = New System.Drawing.Point(225, 105)
        Me.lbl_Kapazitaet_HF_max.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_Kapazitaet_HF_max.Name = "lbl_Kapazitaet_HF_max"
        Me.lbl_Kapazitaet_HF_max.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_Kapazitaet_HF_max.Size = New System.Drawing.Size(57, 26)
        Me.lbl_Kapazitaet_HF_max.TabIndex = 389
        Me.lbl_Kapazitaet_HF_max.Text = "0"
        '
        '_Label1_16
        '
        Me._Label1_16.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me._Label1_16.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_16.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_16.Location = New System.Drawing.Point(207, 129)
        Me._Label1_16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._Label1_16.Name = "_Label1_16"
        Me._Label1_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_16.Size = New System.Drawing.Size(16, 25)
        Me._Label1_16.TabIndex = 390
        Me._Label1_16.Text = "/"
        '
        'lbl_Kapazitaet_Z_max
        '
        Me.lbl_Kapazitaet_Z_max.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.lbl_Kapazitaet_Z_max.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_Kapazitaet_Z_max.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_Kapazitaet_Z_max.Location = New System.Drawing.Point(225, 129)
        Me.lbl_Kapazitaet_Z_max.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_Kapazitaet_Z_max.Name = "lbl_Kapazitaet_Z_max"
        Me.lbl_Kapazitaet_Z_max.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_Kapazitaet_Z_max.Size = New System.Drawing.Size(57, 25)
        Me.lbl_Kapazitaet_Z_max.TabIndex = 391
        Me.lbl_Kapazitaet_Z_max.Text = "0"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TC_krieger)
        Me.TabControl1.Controls.Add(Me.TC_Reiter)
        Me.TabControl1.Controls.Add(Me.TC_schiffe)
        Me.TabControl1.Controls.Add(Me.TC_Zauberer)
        Me.TabControl1.Controls.Add(Me.TC_chars)
        Me.TabControl1.Location = New System.Drawing.Point(4, 318)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(788, 358)
        Me.TabControl1.TabIndex = 0
        '
        'TC_krieger
        '
        Me.TC_krieger.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.TC_krieger.Controls.Add(Me.btn_krieger_ruestungloeschen)
        Me.TC_krieger.Controls.Add(Me.btn_krieger_dazuruesten)
        Me.TC_krieger.Controls.Add(Me.btn_krieger_neuruesten)
        Me.TC_krieger.Controls.Add(Me.m_grid_kriegerunits)
        Me.TC_krieger.Location = New System.Drawing.Point(4, 29)
        Me.TC_krieger.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TC_krieger.Name = "TC_krieger"
        Me.TC_krieger.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TC_krieger.Size = New System.Drawing.Size(780, 325)
        Me.TC_krieger.TabIndex = 10
        Me.TC_krieger.Text = "Krieger"
        '
        'm_grid_kriegerunits
        '
        Me.m_grid_kriegerunits.AllowUserToAddRows = False
        Me.m_grid_kriegerunits.AllowUserToDeleteRows = False
        Me.m_grid_kriegerunits.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.m_grid_kriegerunits.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.GCKU_Nummer, Me.GCKU_Staerke, Me.GCKU_HF, Me.GCKU_LK, Me.GCKU_SK, Me.GCKU_Pferde, Me.GCKU_RP, Me.GCKU_Garde, Me.GCKU_Kampfeinnahmen, Me.GCKU_GS})
        Me.m_grid_kriegerunits.Location = New System.Drawing.Point(9, 9)
        Me.m_grid_kriegerunits.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.m_grid_kriegerunits.Name = "m_grid_kriegerunits"
        Me.m_grid_kriegerunits.RowHeadersWidth = 62
        Me.m_grid_kriegerunits.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.m_grid_kriegerunits.Size = New System.Drawing.Size(753, 231)
        Me.m_grid_kriegerunits.TabIndex = 1
        '
        'GCKU_Nummer
        '
        Me.GCKU_Nummer.HeaderText = "Nr"
        Me.GCKU_Nummer.MinimumWidth = 8
        Me.GCKU_Nummer.Name = "GCKU_Nummer"
        Me.GCKU_Nummer.ReadOnly = True
        Me.GCKU_Nummer.Width = 35
        '
        'GCKU_Staerke
        '
        Me.GCKU_Staerke.HeaderText = "Stärke"
        Me.GCKU_Staerke.MinimumWidth = 8
        Me.GCKU_Staerke.Name = "GCKU_Staerke"
        Me.GCKU_Staerke.ReadOnly = True
        Me.GCKU_Staerke.Width = 60
        '
        'GCKU_HF
        '
        Me.GCKU_HF.HeaderText = "HF"
        Me.GCKU_HF.MinimumWidth = 8
        Me.GCKU_HF.Name = "GCKU_HF"
        Me.GCKU_HF.ReadOnly = True
        Me.GCKU_HF.Width = 30
        '
        'GCKU_LK
        '
        Me.GCKU_LK.HeaderText = "LK"
        Me.GCKU_LK.MinimumWidth = 8
        Me.GCKU_LK.Name = "GCKU_LK"
        Me.GCKU_LK.ReadOnly = True
        Me.GCKU_LK.Width = 30
        '
        'GCKU_SK
        '
        Me.GCKU_SK.HeaderText = "SK"
        Me.GCKU_SK.MinimumWidth = 8
        Me.GCKU_SK.Name = "GCKU_SK"
        Me.GCKU_SK.ReadOnly = True
        Me.GCKU_SK.Width = 30
        '
        'GCKU_Pferde
        '
        Me.GCKU_Pferde.HeaderText = "Pferde"
        Me.GCKU_Pferde.MinimumWidth = 8
        Me.GCKU_Pferde.Name = "GCKU_Pferde"
        Me.GCKU_Pferde.ReadOnly = True
        Me.GCKU_Pferde.Width = 55
        '
        'GCKU_RP
        '
        Me.GCKU_RP.HeaderText = "RP"
        Me.GCKU_RP.MinimumWidth = 8
        Me.GCKU_RP.Name = "GCKU_RP"
        Me.GCKU_RP.ReadOnly = True
        Me.GCKU_RP.Width = 55
        '
        'GCKU_Garde
        '
        Me.GCKU_Garde.HeaderText = "Garde"
        Me.GCKU_Garde.MinimumWidth = 8
        Me.GCKU_Garde.Name = "GCKU_Garde"
        Me.GCKU_Garde.ReadOnly = True
        Me.GCKU_Garde.Width = 50
        '
        'GCKU_Kampfeinnahmen
        '
        Me.GCKU_Kampfeinnahmen.HeaderText = "Kampfeinnahmen"
        Me.GCKU_Kampfeinnahmen.MinimumWidth = 8
        Me.GCKU_Kampfeinnahmen.Name = "GCKU_Kampfeinnahmen"
        Me.GCKU_Kampfeinnahmen.ReadOnly = True
        Me.GCKU_Kampfeinnahmen.Width = 55
        '
        'GCKU_GS
        '
        Me.GCKU_GS.HeaderText = "GS"
        Me.GCKU_GS.MinimumWidth = 8
        Me.GCKU_GS.Name = "GCKU_GS"
        Me.GCKU_GS.ReadOnly = True
        Me.GCKU_GS.Width = 55
        '
        'TC_Reiter
        '
        Me.TC_Reiter.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.TC_Reiter.Controls.Add(Me.m_reitergrid)
        Me.TC_Reiter.Controls.Add(Me.btn_Reiter_ruestungloeschen)
        Me.TC_Reiter.Controls.Add(Me.btn_Reiter_dazuruesten)
        Me.TC_Reiter.Controls.Add(Me.btn_Reiter_Neuruestung)
        Me.TC_Reiter.Location = New System.Drawing.Point(4, 29)
        Me.TC_Reiter.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TC_Reiter.Name = "TC_Reiter"
        Me.TC_Reiter.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TC_Reiter.Size = New System.Drawing.Size(780, 325)
        Me.TC_Reiter.TabIndex = 5
        Me.TC_Reiter.Text = "Reiter"
        '
        'm_reitergrid
        '
        Me.m_reitergrid.AllowUserToAddRows = False
        Me.m_reitergrid.AllowUserToDeleteRows = False
        Me.m_reitergrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.m_reitergrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.GCRU_Nummer, Me.GCRU_Staerke, Me.GCRU_HF, Me.GCRU_LK, Me.GCRU_SK, Me.GCRU_Pferde, Me.GCRU_RP, Me.GCRU_Garde, Me.GCRU_Kampfeinnahmen, Me.GCRU_GS})
        Me.m_reitergrid.Location = New System.Drawing.Point(9, 9)
        Me.m_reitergrid.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.m_reitergrid.Name = "m_reitergrid"
        Me.m_reitergrid.RowHeadersWidth = 62
        Me.m_reitergrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.m_reitergrid.Size = New System.Drawing.Size(753, 246)
        Me.m_reitergrid.TabIndex = 82
        '
        'GCRU_Nummer
        '
        Me.GCRU_Nummer.HeaderText = "Nr"
        Me.GCRU_Nummer.MinimumWidth = 8
        Me.GCRU_Nummer.Name = "GCRU_Nummer"
        Me.GCRU_Nummer.ReadOnly = True
        Me.GCRU_Nummer.Width = 35
        '
        'GCRU_Staerke
        '
        Me.GCRU_Staerke.HeaderText = "Stärke"
        Me.GCRU_Staerke.MinimumWidth = 8
        Me.GCRU_Staerke.Name = "GCRU_Staerke"
        Me.GCRU_Staerke.ReadOnly = True
        Me.GCRU_Staerke.Width = 60
        '
        'GCRU_HF
        '
        Me.GCRU_HF.HeaderText = "HF"
        Me.GCRU_HF.MinimumWidth = 8
        Me.GCRU_HF.Name = "GCRU_HF"
        Me.GCRU_HF.ReadOnly = True
        Me.GCRU_HF.Width = 30
        '
        'GCRU_LK
        '
        Me.GCRU_LK.HeaderText = "LK"
        Me.GCRU_LK.MinimumWidth = 8
        Me.GCRU_LK.Name = "GCRU_LK"
        Me.GCRU_LK.ReadOnly = True
        Me.GCRU_LK.Width = 30
        '
        'GCRU_SK
        '
        Me.GCRU_SK.HeaderText = "SK"
        Me.GCRU_SK.MinimumWidth = 8
        Me.GCRU_SK.Name = "GCRU_SK"
        Me.GCRU_SK.ReadOnly = True
        Me.GCRU_SK.Width = 30
        '
        'GCRU_Pferde
        '
        Me.GCRU_Pferde.HeaderText = "Pferde"
        Me.GCRU_Pferde.MinimumWidth = 8
        Me.GCRU_Pferde.Name = "GCRU_Pferde"
        Me.GCRU_Pferde.ReadOnly = True
        Me.GCRU_Pferde.Width = 55
        '
        'GCRU_RP
        '
        Me.GCRU_RP.HeaderText = "RP"
        Me.GCRU_RP.MinimumWidth = 8
        Me.GCRU_RP.Name = "GCRU_RP"
        Me.GCRU_RP.ReadOnly = True
        Me.GCRU_RP.Width = 55
        '
        'GCRU_Garde
        '
        Me.GCRU_Garde.HeaderText = "Garde"
        Me.GCRU_Garde.MinimumWidth = 8
        Me.GCRU_Garde.Name = "GCRU_Garde"
        Me.GCRU_Garde.ReadOnly = True
        Me.GCRU_Garde.Width = 50
        '
        'GCRU_Kampfeinnahmen
        '
        Me.GCRU_Kampfeinnahmen.HeaderText = "Kampfeinnahmen"
        Me.GCRU_Kampfeinnahmen.MinimumWidth = 8
        Me.GCRU_Kampfeinnahmen.Name = "GCRU_Kampfeinnahmen"
        Me.GCRU_Kampfeinnahmen.ReadOnly = True
        Me.GCRU_Kampfeinnahmen.Width = 55
        '
        'GCRU_GS
        '
        Me.GCRU_GS.HeaderText = "GS"
        Me.GCRU_GS.MinimumWidth = 8
        Me.GCRU_GS.Name = "GCRU_GS"
        Me.GCRU_GS.ReadOnly = True
        Me.GCRU_GS.Width = 55
        '
        'TC_schiffe
        '
        Me.TC_schiffe.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.TC_schiffe.Controls.Add(Me.m_schiffegrid)
        Me.TC_schiffe.Controls.Add(Me.btn_schiffe_loeschen)
        Me.TC_schiffe.Controls.Add(Me.btn_schiffe_dazuruestung)
        Me.TC_schiffe.Controls.Add(Me.btn_schiffe_neuruestung)
        Me.TC_schiffe.Location = New System.Drawing.Point(4, 29)
        Me.TC_schiffe.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TC_schiffe.Name = "TC_schiffe"
        Me.TC_schiffe.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TC_schiffe.Size = New System.Drawing.Size(780, 325)
        Me.TC_schiffe.TabIndex = 7
        Me.TC_schiffe.Text = "Schiffe"
        '
        'm_schiffegrid
        '
        Me.m_schiffegrid.AllowUserToAddRows = False
        Me.m_schiffegrid.AllowUserToDeleteRows = False
        Me.m_schiffegrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.m_schiffegrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.GCSU_Nummer, Me.GCSU_Staerke, Me.GCSU_HF, Me.GCSU_LK, Me.GCSU_SK, Me.GCSU_Pferde, Me.GCSU_RP, Me.GCSU_Garde, Me.GCSU_Kampfeinnahmen, Me.GCSU_GS})
        Me.m_schiffegrid.Location = New System.Drawing.Point(9, 9)
        Me.m_schiffegrid.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.m_schiffegrid.Name = "m_schiffegrid"
        Me.m_schiffegrid.RowHeadersWidth = 62
        Me.m_schiffegrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.m_schiffegrid.Size = New System.Drawing.Size(753, 223)
        Me.m_schiffegrid.TabIndex = 86
        '
        'GCSU_Nummer
        '
        Me.GCSU_Nummer.HeaderText = "Nr"
        Me.GCSU_Nummer.MinimumWidth = 8
        Me.GCSU_Nummer.Name = "GCSU_Nummer"
        Me.GCSU_Nummer.ReadOnly = True
        Me.GCSU_Nummer.Width = 35
        '
        'GCSU_Staerke
        '
        Me.GCSU_Staerke.HeaderText = "Stärke"
        Me.GCSU_Staerke.MinimumWidth = 8
        Me.GCSU_Staerke.Name = "GCSU_Staerke"
        Me.GCSU_Staerke.ReadOnly = True
        Me.GCSU_Staerke.Width = 60
        '
        'GCSU_HF
        '
        Me.GCSU_HF.HeaderText = "HF"
        Me.GCSU_HF.MinimumWidth = 8
        Me.GCSU_HF.Name = "GCSU_HF"
        Me.GCSU_HF.ReadOnly = True
        Me.GCSU_HF.Width = 30
        '
        'GCSU_LK
        '
        Me.GCSU_LK.HeaderText = "LK"
        Me.GCSU_LK.MinimumWidth = 8
        Me.GCSU_LK.Name = "GCSU_LK"
        Me.GCSU_LK.ReadOnly = True
        Me.GCSU_LK.Width = 30
        '
        'GCSU_SK
        '
        Me.GCSU_SK.HeaderText = "SK"
        Me.GCSU_SK.MinimumWidth = 8
        Me.GCSU_SK.Name = "GCSU_SK"
        Me.GCSU_SK.ReadOnly = True
        Me.GCSU_SK.Width = 30
        '
        'GCSU_Pferde
        '
        Me.GCSU_Pferde.HeaderText = "Pferde"
        Me.GCSU_Pferde.MinimumWidth = 8
        Me.GCSU_Pferde.Name = "GCSU_Pferde"
        Me.GCSU_Pferde.ReadOnly = True
        Me.GCSU_Pferde.Width = 55
        '
        'GCSU_RP
        '
        Me.GCSU_RP.HeaderText = "RP"
        Me.GCSU_RP.MinimumWidth = 8
        Me.GCSU_RP.Name = "GCSU_RP"
        Me.GCSU_RP.ReadOnly = True
        Me.GCSU_RP.Width = 55
        '
        'GCSU_Garde
        '
        Me.GCSU_Garde.HeaderText = "Garde"
        Me.GCSU_Garde.MinimumWidth = 8
        Me.GCSU_Garde.Name = "GCSU_Garde"
        Me.GCSU_Garde.ReadOnly = True
        Me.GCSU_Garde.Width = 50
        '
        'GCSU_Kampfeinnahmen
        '
        Me.GCSU_Kampfeinnahmen.HeaderText = "Kampfeinnahmen"
        Me.GCSU_Kampfeinnahmen.MinimumWidth = 8
        Me.GCSU_Kampfeinnahmen.Name = "GCSU_Kampfeinnahmen"
        Me.GCSU_Kampfeinnahmen.ReadOnly = True
        Me.GCSU_Kampfeinnahmen.Width = 55
        '
        'GCSU_GS
        '
        Me.GCSU_GS.HeaderText = "GS"
        Me.GCSU_GS.MinimumWidth = 8
        Me.GCSU_GS.Name = "GCSU_GS"
        Me.GCSU_GS.ReadOnly = True
        Me.GCSU_GS.Width = 55
        '
        'TC_Zauberer
        '
        Me.TC_Zauberer.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.TC_Zauberer.Controls.Add(Me.m_grid_zauberer)
        Me.TC_Zauberer.Controls.Add(Me.btn_zauberer_loeschen)
        Me.TC_Zauberer.Controls.Add(Me.btn_zauberer_ruesten)
        Me.TC_Zauberer.Location = New System.Drawing.Point(4, 29)
        Me.TC_Zauberer.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TC_Zauberer.Name = "TC_Zauberer"
        Me.TC_Zauberer.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TC_Zauberer.Size = New System.Drawing.Size(780, 325)
        Me.TC_Zauberer.TabIndex = 8
        Me.TC_Zauberer.Text = "Zauberer"
        '
        'm_grid_zauberer
        '
        Me.m_grid_zauberer.AllowUserToAddRows = False
        Me.m_grid_zauberer.AllowUserToDeleteRows = False
        Me.m_grid_zauberer.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.m_grid_zauberer.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.GCZU_Nummer, Me.GCZU_GP_akt, Me.GCZU_GP_ges, Me.GCZU_Name, Me.GCZU_Beschriftung})
        Me.m_grid_zauberer.Location = New System.Drawing.Point(9, 9)
        Me.m_grid_zauberer.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.m_grid_zauberer.Name = "m_grid_zauberer"
        Me.m_grid_zauberer.RowHeadersWidth = 62
        Me.m_grid_zauberer.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.m_grid_zauberer.Size = New System.Drawing.Size(758, 231)
        Me.m_grid_zauberer.TabIndex = 85
        '
        'GCZU_Nummer
        '
        Me.GCZU_Nummer.HeaderText = "Nr."
        Me.GCZU_Nummer.MinimumWidth = 8
        Me.GCZU_Nummer.Name = "GCZU_Nummer"
        Me.GCZU_Nummer.ReadOnly = True
        Me.GCZU_Nummer.Width = 50
        '
        'GCZU_GP_akt
        '
        Me.GCZU_GP_akt.HeaderText = "GP akt."
        Me.GCZU_GP_akt.MinimumWidth = 8
        Me.GCZU_GP_akt.Name = "GCZU_GP_akt"
        Me.GCZU_GP_akt.ReadOnly = True
        Me.GCZU_GP_akt.Width = 50
        '
        'GCZU_GP_ges
        '
        Me.GCZU_GP_ges.HeaderText = "GP ges."
        Me.GCZU_GP_ges.MinimumWidth = 8
        Me.GCZU_GP_ges.Name = "GCZU_GP_ges"
        Me.GCZU_GP_ges.ReadOnly = True
        Me.GCZU_GP_ges.Width = 50
        '
        'GCZU_Name
        '
        Me.GCZU_Name.HeaderText = "Spielername"
        Me.GCZU_Name.MinimumWidth = 8
        Me.GCZU_Name.Name = "GCZU_Name"
        Me.GCZU_Name.ReadOnly = True
        Me.GCZU_Name.Width = 150
        '
        'GCZU_Beschriftung
        '
        Me.GCZU_Beschriftung.HeaderText = "Beschriftung"
        Me.GCZU_Beschriftung.MinimumWidth = 8
        Me.GCZU_Beschriftung.Name = "GCZU_Beschriftung"
        Me.GCZU_Beschriftung.ReadOnly = True
        Me.GCZU_Beschriftung.Width = 150
        '
        'TC_chars
        '
        Me.TC_chars.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.TC_chars.Controls.Add(Me.m_grid_chars)
        Me.TC_chars.Controls.Add(Me.btn_char_loeschen)
        Me.TC_chars.Controls.Add(Me.btn_char_ruesten)
        Me.TC_chars.Location = New System.Drawing.Point(4, 29)
        Me.TC_chars.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TC_chars.Name = "TC_chars"
        Me.TC_chars.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TC_chars.Size = New System.Drawing.Size(780, 325)
        Me.TC_chars.TabIndex = 9
        Me.TC_chars.Text = "Chars"
        '
        'm_grid_chars
        '
        Me.m_grid_chars.AllowUserToAddRows = False
        Me.m_grid_chars.AllowUserToDeleteRows = False
        Me.m_grid_chars.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.m_grid_chars.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.GCCU_Nummer, Me.GCCU_GP_akt, Me.GCCU_GP_ges, Me.GCCU_Name, Me.GCCU_Beschriftung})
        Me.m_grid_chars.Location = New System.Drawing.Point(9, 9)
        Me.m_grid_chars.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.m_grid_chars.Name = "m_grid_chars"
        Me.m_grid_chars.RowHeadersWidth = 62
        Me.m_grid_chars.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.m_grid_chars.Size = New System.Drawing.Size(758, 231)
        Me.m_grid_chars.TabIndex = 87
        '
        'GCCU_Nummer
        '
        Me.GCCU_Nummer.HeaderText = "Nr."
        Me.GCCU_Nummer.MinimumWidth = 8
        Me.GCCU_Nummer.Name = "GCCU_Nummer"
        Me.GCCU_Nummer.ReadOnly = True
        Me.GCCU_Nummer.Width = 50
        '
        'GCCU_GP_akt
        '
        Me.GCCU_GP_akt.HeaderText = "GP akt."
        Me.GCCU_GP_akt.MinimumWidth = 8
        Me.GCCU_GP_akt.Name = "GCCU_GP_akt"
        Me.GCCU_GP_akt.ReadOnly = True
        Me.GCCU_GP_akt.Width = 50
        '
        'GCCU_GP_ges
        '
        Me.GCCU_GP_ges.HeaderText = "GP ges."
        Me.GCCU_GP_ges.MinimumWidth = 8
        Me.GCCU_GP_ges.Name = "GCCU_GP_ges"
        Me.GCCU_GP_ges.ReadOnly = True
        Me.GCCU_GP_ges.Width = 50
        '
        'GCCU_Name
        '
        Me.GCCU_Name.HeaderText = "Spielername"
        Me.GCCU_Name.MinimumWidth = 8
        Me.GCCU_Name.Name = "GCCU_Name"
        Me.GCCU_Name.ReadOnly = True
        Me.GCCU_Name.Width = 150
        '
        'GCCU_Beschriftung
        '
        Me.GCCU_Beschriftung.HeaderText = "Beschriftung"
        Me.GCCU_Beschriftung.MinimumWidth = 8
        Me.GCCU_Beschriftung.Name = "GCCU_Beschriftung"
        Me.GCCU_Beschriftung.ReadOnly = True
        Me.GCCU_Beschriftung.Width = 150
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel4.Controls.Add(Me.ALL_ZA)
        Me.Panel4.Controls.Add(Me.Label11)
        Me.Panel4.Controls.Add(Me._Label7_2)
        Me.Panel4.Controls.Add(Me.ALL_LKP)
        Me.Panel4.Controls.Add(Me.ALL_HF)
        Me.Panel4.Controls.Add(Me._Label7_1)
        Me.Panel4.Controls.Add(Me._Label7_3)
        Me.Panel4.Controls.Add(Me.ALL_SKP)
        Me.Panel4.Controls.Add(Me.ALL_K)
        Me.Panel4.Controls.Add(Me.Label10)
        Me.Panel4.Controls.Add(Me.Label12)
        Me.Panel4.Controls.Add(Me.ALL_LKS)
        Me.Panel4.Controls.Add(Me.ALL_S)
        Me.Panel4.Controls.Add(Me._Label7_0)
        Me.Panel4.Controls.Add(Me._Label7_4)
        Me.Panel4.Controls.Add(Me.ALL_R)
        Me.Panel4.Controls.Add(Me.ALL_ZB)
        Me.Panel4.Controls.Add(Me.Label13)
        Me.Panel4.Controls.Add(Me.ALL_P)
        Me.Panel4.Controls.Add(Me._Label7_5)
        Me.Panel4.Controls.Add(Me.ALL_SKS)
        Me.Panel4.Controls.Add(Me._Label7_8)
        Me.Panel4.Controls.Add(Me._Label14_0)
        Me.Panel4.Location = New System.Drawing.Point(489, 157)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(206, 369)
        Me.Panel4.TabIndex = 307
        '
        'ALL_ZA
        '
        Me.ALL_ZA.AcceptsReturn = True
        Me.ALL_ZA.BackColor = System.Drawing.SystemColors.Control
        Me.ALL_ZA.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ALL_ZA.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ALL_ZA.Location = New System.Drawing.Point(96, 298)
        Me.ALL_ZA.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ALL_ZA.MaxLength = 0
        Me.ALL_ZA.Name = "ALL_ZA"
        Me.ALL_ZA.ReadOnly = True
        Me.ALL_ZA.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ALL_ZA.Size = New System.Drawing.Size(98, 26)
        Me.ALL_ZA.TabIndex = 276
        Me.ALL_ZA.Text = "0"
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(20, 125)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(68, 25)
        Me.Label11.TabIndex = 264
        Me.Label11.Text = "HF:"
        '
        '_Label7_2
        '
        Me._Label7_2.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me._Label7_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label7_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label7_2.Location = New System.Drawing.Point(20, 152)
        Me._Label7_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._Label7_2.Name = "_Label7_2"
        Me._Label7_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label7_2.Size = New System.Drawing.Size(68, 25)
        Me._Label7_2.TabIndex = 265
        Me._Label7_2.Text = "Pferde:"
        '
        'ALL_LKP
        '
        Me.ALL_LKP.AcceptsReturn = True
        Me.ALL_LKP.BackColor = System.Drawing.SystemColors.Control
        Me.ALL_LKP.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ALL_LKP.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ALL_LKP.Location = New System.Drawing.Point(96, 180)
        Me.ALL_LKP.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ALL_LKP.MaxLength = 0
        Me.ALL_LKP.Name = "ALL_LKP"
        Me.ALL_LKP.ReadOnly = True
        Me.ALL_LKP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ALL_LKP.Size = New System.Drawing.Size(98, 26)
        Me.ALL_LKP.TabIndex = 277
        Me.ALL_LKP.Text = "0"
        '
        'ALL_HF
        '
        Me.ALL_HF.AcceptsReturn = True
        Me.ALL_HF.BackColor = System.Drawing.SystemColors.Control
        Me.ALL_HF.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ALL_HF.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ALL_HF.Location = New System.Drawing.Point(96, 122)
        Me.ALL_HF.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ALL_HF.MaxLength = 0
        Me.ALL_HF.Name = "ALL_HF"
        Me.ALL_HF.ReadOnly = True
        Me.ALL_HF.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ALL_HF.Size = New System.Drawing.Size(98, 26)
        Me.ALL_HF.TabIndex = 274
        Me.ALL_HF.Text = "0"
        '
        '_Label7_1
        '
        Me._Label7_1.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me._Label7_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label7_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label7_1.Location = New System.Drawing.Point(20, 94)
        Me._Label7_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._Label7_1.Name = "_Label7_1"
        Me._Label7_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label7_1.Size = New System.Drawing.Size(68, 25)
        Me._Label7_1.TabIndex = 263
        Me._Label7_1.Text = "Schiffe:"
        '
        '_Label7_3
        '
        Me._Label7_3.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me._Label7_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label7_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label7_3.Location = New System.Drawing.Point(20, 182)
        Me._Label7_3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._Label7_3.Name = "_Label7_3"
        Me._Label7_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label7_3.Size = New System.Drawing.Size(68, 25)
        Me._Label7_3.TabIndex = 266
        Me._Label7_3.Text = "LKP:"
        '
        'ALL_SKP
        '
        Me.ALL_SKP.AcceptsReturn = True
        Me.ALL_SKP.BackColor = System.Drawing.SystemColors.Control
        Me.ALL_SKP.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ALL_SKP.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ALL_SKP.Location = New System.Drawing.Point(96, 209)
        Me.ALL_SKP.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ALL_SKP.MaxLength = 0
        Me.ALL_SKP.Name = "ALL_SKP"
        Me.ALL_SKP.ReadOnly = True
        Me.ALL_SKP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ALL_SKP.Size = New System.Drawing.Size(98, 26)
        Me.ALL_SKP.TabIndex = 278
        Me.ALL_SKP.Text = "0"
        '
        'ALL_K
        '
        Me.ALL_K.AcceptsReturn = True
        Me.ALL_K.BackColor = System.Drawing.SystemColors.Control
        Me.ALL_K.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ALL_K.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ALL_K.Location = New System.Drawing.Point(96, 34)
        Me.ALL_K.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ALL_K.MaxLength = 0
        Me.ALL_K.Name = "ALL_K"
        Me.ALL_K.ReadOnly = True
        Me.ALL_K.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ALL_K.Size = New System.Drawing.Size(98, 26)
        Me.ALL_K.TabIndex = 273
        Me.ALL_K.Text = "0"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(20, 63)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(68, 25)
        Me.Label10.TabIndex = 262
        Me.Label10.Text = "Reiter:"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(20, 211)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(68, 25)
        Me.Label12.TabIndex = 267
        Me.Label12.Text = "SKP:"
        '
        'ALL_LKS
        '
        Me.ALL_LKS.AcceptsReturn = True
        Me.ALL_LKS.BackColor = System.Drawing.SystemColors.Control
        Me.ALL_LKS.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ALL_LKS.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ALL_LKS.Location = New System.Drawing.Point(96, 238)
        Me.ALL_LKS.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ALL_LKS.MaxLength = 0
        Me.ALL_LKS.Name = "ALL_LKS"
        Me.ALL_LKS.ReadOnly = True
        Me.ALL_LKS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ALL_LKS.Size = New System.Drawing.Size(98, 26)
        Me.ALL_LKS.TabIndex = 279
        Me.ALL_LKS.Text = "0"
        '
        'ALL_S
        '
        Me.ALL_S.AcceptsReturn = True
        Me.ALL_S.BackColor = System.Drawing.SystemColors.Control
        Me.ALL_S.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ALL_S.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ALL_S.Location = New System.Drawing.Point(96, 92)
        Me.ALL_S.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ALL_S.MaxLength = 0
        Me.ALL_S.Name = "ALL_S"
        Me.ALL_S.ReadOnly = True
        Me.ALL_S.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ALL_S.Size = New System.Drawing.Size(98, 26)
        Me.ALL_S.TabIndex = 272
        Me.ALL_S.Text = "0"
        '
        '_Label7_0
        '
        Me._Label7_0.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me._Label7_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label7_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label7_0.Location = New System.Drawing.Point(20, 34)
        Me._Label7_0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._Label7_0.Name = "_Label7_0"
        Me._Label7_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label7_0.Size = New System.Drawing.Size(68, 25)
        Me._Label7_0.TabIndex = 261
        Me._Label7_0.Text = "Krieger:"
        '
        '_Label7_4
        '
        Me._Label7_4.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me._Label7_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label7_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label7_4.Location = New System.Drawing.Point(20, 242)
        Me._Label7_4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._Label7_4.Name = "_Label7_4"
        Me._Label7_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label7_4.Size = New System.Drawing.Size(68, 25)
        Me._Label7_4.TabIndex = 268
        Me._Label7_4.Text = "LKS:"
        '
        'ALL_R
        '
        Me.ALL_R.AcceptsReturn = True
        Me.ALL_R.BackColor = System.Drawing.SystemColors.Control
        Me.ALL_R.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ALL_R.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ALL_R.Location = New System.Drawing.Point(96, 63)
        Me.ALL_R.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ALL_R.MaxLength = 0
        Me.ALL_R.Name = "ALL_R"
        Me.ALL_R.ReadOnly = True
        Me.ALL_R.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ALL_R.Size = New System.Drawing.Size(98, 26)
        Me.ALL_R.TabIndex = 271
        Me.ALL_R.Text = "0"
        '
        'ALL_ZB
        '
        Me.ALL_ZB.AcceptsReturn = True
        Me.ALL_ZB.BackColor = System.Drawing.SystemColors.Control
        Me.ALL_ZB.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ALL_ZB.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ALL_ZB.Location = New System.Drawing.Point(96, 328)
        Me.ALL_ZB.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ALL_ZB.MaxLength = 0
        Me.ALL_ZB.Name = "ALL_ZB"
        Me.ALL_ZB.ReadOnly = True
        Me.ALL_ZB.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ALL_ZB.Size = New System.Drawing.Size(98, 26)
        Me.ALL_ZB.TabIndex = 295
        Me.ALL_ZB.Text = "0"
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(20, 272)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(68, 25)
        Me.Label13.TabIndex = 269
        Me.Label13.Text = "SKS:"
        '
        'ALL_P
        '
        Me.ALL_P.AcceptsReturn = True
        Me.ALL_P.BackColor = System.Drawing.SystemColors.Control
        Me.ALL_P.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ALL_P.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ALL_P.Location = New System.Drawing.Point(96, 151)
        Me.ALL_P.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ALL_P.MaxLength = 0
        Me.ALL_P.Name = "ALL_P"
        Me.ALL_P.ReadOnly = True
        Me.ALL_P.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ALL_P.Size = New System.Drawing.Size(98, 26)
        Me.ALL_P.TabIndex = 281
        Me.ALL_P.Text = "0"
        '
        '_Label7_5
        '
        Me._Label7_5.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me._Label7_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label7_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label7_5.Location = New System.Drawing.Point(20, 300)
        Me._Label7_5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._Label7_5.Name = "_Label7_5"
        Me._Label7_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label7_5.Size = New System.Drawing.Size(68, 25)
        Me._Label7_5.TabIndex = 270
        Me._Label7_5.Text = "ZA:"
        '
        'ALL_SKS
        '
        Me.ALL_SKS.AcceptsReturn = True
        Me.ALL_SKS.BackColor = System.Drawing.SystemColors.Control
        Me.ALL_SKS.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ALL_SKS.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ALL_SKS.Location = New System.Drawing.Point(96, 269)
        Me.ALL_SKS.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ALL_SKS.MaxLength = 0
        Me.ALL_SKS.Name = "ALL_SKS"
        Me.ALL_SKS.ReadOnly = True
        Me.ALL_SKS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ALL_SKS.Size = New System.Drawing.Size(98, 26)
        Me.ALL_SKS.TabIndex = 280
        Me.ALL_SKS.Text = "0"
        '
        '_Label7_8
        '
        Me._Label7_8.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me._Label7_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label7_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label7_8.Location = New System.Drawing.Point(20, 331)
        Me._Label7_8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._Label7_8.Name = "_Label7_8"
        Me._Label7_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label7_8.Size = New System.Drawing.Size(68, 25)
        Me._Label7_8.TabIndex = 296
        Me._Label7_8.Text = "ZB:"
        '
        '_Label14_0
        '
        Me._Label14_0.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me._Label14_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label14_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label14_0.Location = New System.Drawing.Point(92, 11)
        Me._Label14_0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._Label14_0.Name = "_Label14_0"
        Me._Label14_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label14_0.Size = New System.Drawing.Size(75, 23)
        Me._Label14_0.TabIndex = 275
        Me._Label14_0.Text = "Gesamt:"
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label37.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label37.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label37.Location = New System.Drawing.Point(180, 131)
        Me.Label37.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label37.Size = New System.Drawing.Size(76, 28)
        Me.Label37.TabIndex = 307
        Me.Label37.Text = "bes. GS:"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(10, 132)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(70, 28)
        Me.Label8.TabIndex = 306
        Me.Label8.Text = "Gesamt:"
        '
        'Ausgaben_bes
        '
        Me.Ausgaben_bes.AcceptsReturn = True
        Me.Ausgaben_bes.BackColor = System.Drawing.SystemColors.Control
        Me.Ausgaben_bes.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ausgaben_bes.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ausgaben_bes.Location = New System.Drawing.Point(252, 126)
        Me.Ausgaben_bes.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Ausgaben_bes.MaxLength = 0
        Me.Ausgaben_bes.Name = "Ausgaben_bes"
        Me.Ausgaben_bes.ReadOnly = True
        Me.Ausgaben_bes.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ausgaben_bes.Size = New System.Drawing.Size(80, 26)
        Me.Ausgaben_bes.TabIndex = 305
        Me.Ausgaben_bes.Text = "0"
        '
        'all_bauwerke
        '
        Me.all_bauwerke.AcceptsReturn = True
        Me.all_bauwerke.BackColor = System.Drawing.SystemColors.Control
        Me.all_bauwerke.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.all_bauwerke.ForeColor = System.Drawing.SystemColors.WindowText
        Me.all_bauwerke.Location = New System.Drawing.Point(146, 68)
        Me.all_bauwerke.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.all_bauwerke.MaxLength = 0
        Me.all_bauwerke.Name = "all_bauwerke"
        Me.all_bauwerke.ReadOnly = True
        Me.all_bauwerke.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.all_bauwerke.Size = New System.Drawing.Size(98, 26)
        Me.all_bauwerke.TabIndex = 302
        Me.all_bauwerke.Text = "0"
        '
        'Reichsschatz_neu
        '
        Me.Reichsschatz_neu.AcceptsReturn = True
        Me.Reichsschatz_neu.BackColor = System.Drawing.SystemColors.Control
        Me.Reichsschatz_neu.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Reichsschatz_neu.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Reichsschatz_neu.Location = New System.Drawing.Point(274, 88)
        Me.Reichsschatz_neu.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Reichsschatz_neu.MaxLength = 0
        Me.Reichsschatz_neu.Name = "Reichsschatz_neu"
        Me.Reichsschatz_neu.ReadOnly = True
        Me.Reichsschatz_neu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Reichsschatz_neu.Size = New System.Drawing.Size(178, 26)
        Me.Reichsschatz_neu.TabIndex = 300
        Me.Reichsschatz_neu.Text = "0"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(4, 72)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(132, 25)
        Me.Label5.TabIndex = 303
        Me.Label5.Text = "Neue BW:"
        '
        'Ausgaben
        '
        Me.Ausgaben.AcceptsReturn = True
        Me.Ausgaben.BackColor = System.Drawing.SystemColors.Control
        Me.Ausgaben.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ausgaben.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ausgaben.Location = New System.Drawing.Point(88, 128)
        Me.Ausgaben.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Ausgaben.MaxLength = 0
        Me.Ausgaben.Name = "Ausgaben"
        Me.Ausgaben.ReadOnly = True
        Me.Ausgaben.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ausgaben.Size = New System.Drawing.Size(80, 26)
        Me.Ausgaben.TabIndex = 257
        Me.Ausgaben.Text = "0"
        '
        'Reichsschatz_alt
        '
        Me.Reichsschatz_alt.AcceptsReturn = True
        Me.Reichsschatz_alt.BackColor = System.Drawing.SystemColors.Control
        Me.Reichsschatz_alt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Reichsschatz_alt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Reichsschatz_alt.Location = New System.Drawing.Point(274, 29)
        Me.Reichsschatz_alt.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Reichsschatz_alt.MaxLength = 0
        Me.Reichsschatz_alt.Name = "Reichsschatz_alt"
        Me.Reichsschatz_alt.ReadOnly = True
        Me.Reichsschatz_alt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Reichsschatz_alt.Size = New System.Drawing.Size(178, 26)
        Me.Reichsschatz_alt.TabIndex = 297
        Me.Reichsschatz_alt.Text = "0"
        '
        'All_reperatur
        '
        Me.All_reperatur.AcceptsReturn = True
        Me.All_reperatur.BackColor = System.Drawing.SystemColors.Control
        Me.All_reperatur.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.All_reperatur.ForeColor = System.Drawing.SystemColors.WindowText
        Me.All_reperatur.Location = New System.Drawing.Point(146, 37)
        Me.All_reperatur.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.All_reperatur.MaxLength = 0
        Me.All_reperatur.Name = "All_reperatur"
        Me.All_reperatur.ReadOnly = True
        Me.All_reperatur.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.All_reperatur.Size = New System.Drawing.Size(98, 26)
        Me.All_reperatur.TabIndex = 292
        Me.All_reperatur.Text = "0"
        '
        '_Label7_7
        '
        Me._Label7_7.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me._Label7_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label7_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label7_7.Location = New System.Drawing.Point(4, 42)
        Me._Label7_7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._Label7_7.Name = "_Label7_7"
        Me._Label7_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label7_7.Size = New System.Drawing.Size(132, 26)
        Me._Label7_7.TabIndex = 293
        Me._Label7_7.Text = "Rep. Kosten:"
        '
        'All_upgrade
        '
        Me.All_upgrade.AcceptsReturn = True
        Me.All_upgrade.BackColor = System.Drawing.SystemColors.Control
        Me.All_upgrade.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.All_upgrade.ForeColor = System.Drawing.SystemColors.WindowText
        Me.All_upgrade.Location = New System.Drawing.Point(146, 6)
        Me.All_upgrade.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.All_upgrade.MaxLength = 0
        Me.All_upgrade.Name = "All_upgrade"
        Me.All_upgrade.ReadOnly = True
        Me.All_upgrade.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.All_upgrade.Size = New System.Drawing.Size(98, 26)
        Me.All_upgrade.TabIndex = 289
        Me.All_upgrade.Text = "0"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(273, 6)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(135, 25)
        Me.Label3.TabIndex = 298
        Me.Label3.Text = "Reichsschatz alt:"
        '
        '_Label7_6
        '
        Me._Label7_6.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me._Label7_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label7_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label7_6.Location = New System.Drawing.Point(4, 11)
        Me._Label7_6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._Label7_6.Name = "_Label7_6"
        Me._Label7_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label7_6.Size = New System.Drawing.Size(132, 25)
        Me._Label7_6.TabIndex = 290
        Me._Label7_6.Text = "Upgrade Kosten:"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(276, 63)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(144, 25)
        Me.Label4.TabIndex = 299
        Me.Label4.Text = "Reichsschatz neu:"
        '
        'picbox_ishafen
        '
        Me.picbox_ishafen.Location = New System.Drawing.Point(444, 11)
        Me.picbox_ishafen.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.picbox_ishafen.Name = "picbox_ishafen"
        Me.picbox_ishafen.Size = New System.Drawing.Size(70, 72)
        Me.picbox_ishafen.TabIndex = 305
        Me.picbox_ishafen.TabStop = False
        '
        'm_ruestortgrid
        '
        Me.m_ruestortgrid.AllowUserToAddRows = False
        Me.m_ruestortgrid.AllowUserToDeleteRows = False
        Me.m_ruestortgrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.m_ruestortgrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.GC_Bauwerkart, Me.GC_Bauwerkname, Me.GC_BP, Me.GC_BP_max, Me.GC_GF, Me.GC_KF})
        Me.m_ruestortgrid.Location = New System.Drawing.Point(18, 537)
        Me.m_ruestortgrid.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.m_ruestortgrid.Name = "m_ruestortgrid"
        Me.m_ruestortgrid.RowHeadersWidth = 62
        Me.m_ruestortgrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.m_ruestortgrid.Size = New System.Drawing.Size(680, 231)
        Me.m_ruestortgrid.TabIndex = 301
        '
        'GC_Bauwerkart
        '
        Me.GC_Bauwerkart.HeaderText = "Bauwerkart"
        Me.GC_Bauwerkart.MinimumWidth = 8
        Me.GC_Bauwerkart.Name = "GC_Bauwerkart"
        Me.GC_Bauwerkart.ReadOnly = True
        Me.GC_Bauwerkart.Width = 150
        '
        'GC_Bauwerkname
        '
        Me.GC_Bauwerkname.HeaderText = "Bauwerkname"
        Me.GC_Bauwerkname.MinimumWidth = 8
        Me.GC_Bauwerkname.Name = "GC_Bauwerkname"
        Me.GC_Bauwerkname.ReadOnly = True
        Me.GC_Bauwerkname.Width = 150
        '
        'GC_BP
        '
        Me.GC_BP.HeaderText = "BP akt."
        Me.GC_BP.MinimumWidth = 8
        Me.GC_BP.Name = "GC_BP"
        Me.GC_BP.ReadOnly = True
        Me.GC_BP.Width = 50
        '
        'GC_BP_max
        '
        Me.GC_BP_max.HeaderText = "BP max."
        Me.GC_BP_max.MinimumWidth = 8
        Me.GC_BP_max.Name = "GC_BP_max"
        Me.GC_BP_max.ReadOnly = True
        Me.GC_BP_max.Width = 50
        '
        'GC_GF
        '
        Me.GC_GF.HeaderText = "GF"
        Me.GC_GF.MinimumWidth = 8
        Me.GC_GF.Name = "GC_GF"
        Me.GC_GF.ReadOnly = True
        Me.GC_GF.Width = 40
        '
        'GC_KF
        '
        Me.GC_KF.HeaderText = "KF"
        Me.GC_KF.MinimumWidth = 8
        Me.GC_KF.Name = "GC_KF"
        Me.GC_KF.ReadOnly = True
        Me.GC_KF.Width = 25
        '
        'minimap
        '
        Me.minimap.Location = New System.Drawing.Point(18, 15)
        Me.minimap.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.minimap.Name = "minimap"
        Me.minimap.Size = New System.Drawing.Size(465, 322)
        Me.minimap.TabIndex = 0
        Me.minimap.TabStop = False
        '
        'TC_main
        '
        Me.TC_main.Controls.Add(Me.TabPage3)
        Me.TC_main.Controls.Add(Me.TabPage9)
        Me.TC_main.Controls.Add(Me.TC_dmgBW)
        Me.TC_main.Location = New System.Drawing.Point(706, 14)
        Me.TC_main.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TC_main.Name = "TC_main"
        Me.TC_main.SelectedIndex = 0
        Me.TC_main.Size = New System.Drawing.Size(808, 754)
        Me.TC_main.TabIndex = 0
        '
        'TC_dmgBW
        '
        Me.TC_dmgBW.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.TC_dmgBW.Controls.Add(Me.Button1)
        Me.TC_dmgBW.Controls.Add(Me.btn_Bauwerk_reparieren)
        Me.TC_dmgBW.Controls.Add(Me.m_grid_dmgBW)
        Me.TC_dmgBW.Location = New System.Drawing.Point(4, 29)
        Me.TC_dmgBW.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TC_dmgBW.Name = "TC_dmgBW"
        Me.TC_dmgBW.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TC_dmgBW.Size = New System.Drawing.Size(800, 721)
        Me.TC_dmgBW.TabIndex = 9
        Me.TC_dmgBW.Text = "beschädigte Bauwerke"
        '
        'm_grid_dmgBW
        '
        Me.m_grid_dmgBW.AllowUserToAddRows = False
        Me.m_grid_dmgBW.AllowUserToDeleteRows = False
        Me.m_grid_dmgBW.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.m_grid_dmgBW.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.GCDBW_Bauwerkart, Me.GCDBW_gf, Me.GCDBW_kf, Me.GCDBW_BP_akt, Me.GCDBW_BP_max, Me.BGCDBW_BP_Reparatur})
        Me.m_grid_dmgBW.Location = New System.Drawing.Point(9, 29)
        Me.m_grid_dmgBW.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.m_grid_dmgBW.Name = "m_grid_dmgBW"
        Me.m_grid_dmgBW.RowHeadersWidth = 62
        Me.m_grid_dmgBW.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.m_grid_dmgBW.Size = New System.Drawing.Size(694, 585)
        Me.m_grid_dmgBW.TabIndex = 0
        '
        'GCDBW_Bauwerkart
        '
        Me.GCDBW_Bauwerkart.HeaderText = "Bauwerkart"
        Me.GCDBW_Bauwerkart.MinimumWidth = 8
        Me.GCDBW_Bauwerkart.Name = "GCDBW_Bauwerkart"
        Me.GCDBW_Bauwerkart.ReadOnly = True
        Me.GCDBW_Bauwerkart.Width = 150
        '
        'GCDBW_gf
        '
        Me.GCDBW_gf.HeaderText = "GF"
        Me.GCDBW_gf.MinimumWidth = 8
        Me.GCDBW_gf.Name = "GCDBW_gf"
        Me.GCDBW_gf.ReadOnly = True
        Me.GCDBW_gf.Width = 50
        '
        'GCDBW_kf
        '
        Me.GCDBW_kf.HeaderText = "KF"
        Me.GCDBW_kf.MinimumWidth = 8
        Me.GCDBW_kf.Name = "GCDBW_kf"
        Me.GCDBW_kf.ReadOnly = True
        Me.GCDBW_kf.Width = 35
        '
        'GCDBW_BP_akt
        '
        Me.GCDBW_BP_akt.HeaderText = "BP akt"
        Me.GCDBW_BP_akt.MinimumWidth = 8
        Me.GCDBW_BP_akt.Name = "GCDBW_BP_akt"
        Me.GCDBW_BP_akt.ReadOnly = True
        Me.GCDBW_BP_akt.Width = 60
        '
        'GCDBW_BP_max
        '
        Me.GCDBW_BP_max.HeaderText = "BP max"
        Me.GCDBW_BP_max.MinimumWidth = 8
        Me.GCDBW_BP_max.Name = "GCDBW_BP_max"
        Me.GCDBW_BP_max.ReadOnly = True
        Me.GCDBW_BP_max.Width = 60
        '
        'BGCDBW_BP_Reparatur
        '
        Me.BGCDBW_BP_Reparatur.HeaderText = "BP Reparatur"
        Me.BGCDBW_BP_Reparatur.MinimumWidth = 8
        Me.BGCDBW_BP_Reparatur.Name = "BGCDBW_BP_Reparatur"
        Me.BGCDBW_BP_Reparatur.ReadOnly = True
        Me.BGCDBW_BP_Reparatur.Width = 150
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(0, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(100, 23)
        Me.Label30.TabIndex = 0
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(0, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(100, 23)
        Me.Label29.TabIndex = 0
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel5.Controls.Add(Me.Reichsschatz_neu)
        Me.Panel5.Controls.Add(Me.Ausgaben_bes)
        Me.Panel5.Controls.Add(Me.Label37)
        Me.Panel5.Controls.Add(Me._Label7_6)
        Me.Panel5.Controls.Add(Me.Label8)
        Me.Panel5.Controls.Add(Me.All_upgrade)
        Me.Panel5.Controls.Add(Me.All_reperatur)
        Me.Panel5.Controls.Add(Me.all_bauwerke)
        Me.Panel5.Controls.Add(Me._Label7_7)
        Me.Panel5.Controls.Add(Me.Label5)
        Me.Panel5.Controls.Add(Me.Ausgaben)
        Me.Panel5.Controls.Add(Me.Reichsschatz_alt)
        Me.Panel5.Controls.Add(Me.Label3)
        Me.Panel5.Controls.Add(Me.Label4)
        Me.Panel5.Location = New System.Drawing.Point(18, 349)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(463, 176)
        Me.Panel5.TabIndex = 308
        '
        'Ruestungsmain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.ClientSize = New System.Drawing.Size(1526, 849)
        Me.Controls.Add(Me.btn_setbauwerkname)
        Me.Controls.Add(Me.btn_baurepup_loeschen)
        Me.Controls.Add(Me.picbox_ishafen)
        Me.Controls.Add(Me.btn_Bauwerk_upgrade)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.btn_deleteRuestung)
        Me.Controls.Add(Me.HScrollBar1)
        Me.Controls.Add(Me.btn_ruestung_save)
        Me.Controls.Add(Me.m_ruestortgrid)
        Me.Controls.Add(Me.btn_close)
        Me.Controls.Add(Me.bwrep_pic)
        Me.Controls.Add(Me.picbw_belagert)
        Me.Controls.Add(Me.TC_main)
        Me.Controls.Add(Me.minimap)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Ruestungsmain"
        Me.Text = "Rüstungskammer"
        Me.TopMost = True
        CType(Me.picbw_belagert, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bwrep_pic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage9.ResumeLayout(False)
        CType(Me.m_grid_neuebauten, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TC_krieger.ResumeLayout(False)
        CType(Me.m_grid_kriegerunits, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TC_Reiter.ResumeLayout(False)
        CType(Me.m_reitergrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TC_schiffe.ResumeLayout(False)
        CType(Me.m_schiffegrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TC_Zauberer.ResumeLayout(False)
        CType(Me.m_grid_zauberer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TC_chars.ResumeLayout(False)
        CType(Me.m_grid_chars, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.picbox_ishafen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.m_ruestortgrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.minimap, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TC_main.ResumeLayout(False)
        Me.TC_dmgBW.ResumeLayout(False)
        CType(Me.m_grid_dmgBW, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
