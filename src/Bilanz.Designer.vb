<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Bilanz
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Bilanz))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btn_close = New System.Windows.Forms.Button
        Me.GS_Burgen = New System.Windows.Forms.TextBox
        Me.s_lkp = New System.Windows.Forms.TextBox
        Me.s_hf = New System.Windows.Forms.TextBox
        Me.GS_Städte = New System.Windows.Forms.TextBox
        Me.GS_Festungen = New System.Windows.Forms.TextBox
        Me.GS_Haupstadt = New System.Windows.Forms.TextBox
        Me.s_skp = New System.Windows.Forms.TextBox
        Me.GS_GESAMT = New System.Windows.Forms.TextBox
        Me.Felder_Tieflandwald = New System.Windows.Forms.TextBox
        Me.Felder_Tieflandwueste = New System.Windows.Forms.TextBox
        Me.S_staerke = New System.Windows.Forms.TextBox
        Me.R_pferde = New System.Windows.Forms.TextBox
        Me.Felder_Tieflandsumpf = New System.Windows.Forms.TextBox
        Me.Felder_Hochland = New System.Windows.Forms.TextBox
        Me.Felder_Bergland = New System.Windows.Forms.TextBox
        Me.HF_Ges = New System.Windows.Forms.TextBox
        Me.Felder_Gebirge = New System.Windows.Forms.TextBox
        Me.R_skp = New System.Windows.Forms.TextBox
        Me.Felder_Burgen = New System.Windows.Forms.TextBox
        Me.Felder_Staedte = New System.Windows.Forms.TextBox
        Me.R_lkp = New System.Windows.Forms.TextBox
        Me.R_hf = New System.Windows.Forms.TextBox
        Me.R_staerke = New System.Windows.Forms.TextBox
        Me.K_Pferde = New System.Windows.Forms.TextBox
        Me.k_lkp = New System.Windows.Forms.TextBox
        Me.Felder_Festungen = New System.Windows.Forms.TextBox
        Me._Label1_7 = New System.Windows.Forms.Label
        Me.K_skp = New System.Windows.Forms.TextBox
        Me._Label1_10 = New System.Windows.Forms.Label
        Me._Label1_8 = New System.Windows.Forms.Label
        Me.k_HF = New System.Windows.Forms.TextBox
        Me.k_staerke = New System.Windows.Forms.TextBox
        Me._Label1_9 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me._Label1_6 = New System.Windows.Forms.Label
        Me._Label1_5 = New System.Windows.Forms.Label
        Me._Label1_4 = New System.Windows.Forms.Label
        Me._Label1_3 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me._Label1_11 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me._Label1_13 = New System.Windows.Forms.Label
        Me.Felder_Haupstadt = New System.Windows.Forms.TextBox
        Me.GS_Tiefland = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.GS_Tieflandwald = New System.Windows.Forms.TextBox
        Me._Label1_1 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.GS_Gebirge = New System.Windows.Forms.TextBox
        Me.Felder_Tiefland = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me._Label1_12 = New System.Windows.Forms.Label
        Me.zf = New System.Windows.Forms.TextBox
        Me.ze = New System.Windows.Forms.TextBox
        Me.zd = New System.Windows.Forms.TextBox
        Me.zc = New System.Windows.Forms.TextBox
        Me.zb = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.za = New System.Windows.Forms.TextBox
        Me.GS_bergland = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.GS_Tieflandwueste = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.GS_Tieflandsumpf = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.GS_Hochland = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.GS_FSHauptstaedte = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Felder_FSHauptstaedte = New System.Windows.Forms.TextBox
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me._Label1_2 = New System.Windows.Forms.Label
        Me.lay_gelaendeeinnahmen = New System.Windows.Forms.GroupBox
        Me._Label1_0 = New System.Windows.Forms.Label
        Me.m_nachExcelkopieren = New System.Windows.Forms.Button
        Me.Frame2.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.lay_gelaendeeinnahmen.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn_close
        '
        Me.btn_close.BackgroundImage = CType(resources.GetObject("btn_close.BackgroundImage"), System.Drawing.Image)
        Me.btn_close.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_close.Location = New System.Drawing.Point(834, 545)
        Me.btn_close.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_close.Name = "btn_close"
        Me.btn_close.Size = New System.Drawing.Size(60, 62)
        Me.btn_close.TabIndex = 80
        Me.ToolTip1.SetToolTip(Me.btn_close, "close")
        Me.btn_close.UseVisualStyleBackColor = True
        '
        'GS_Burgen
        '
        Me.GS_Burgen.AcceptsReturn = True
        Me.GS_Burgen.BackColor = System.Drawing.SystemColors.Window
        Me.GS_Burgen.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.GS_Burgen.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GS_Burgen.Location = New System.Drawing.Point(322, 252)
        Me.GS_Burgen.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GS_Burgen.MaxLength = 0
        Me.GS_Burgen.Name = "GS_Burgen"
        Me.GS_Burgen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GS_Burgen.Size = New System.Drawing.Size(174, 26)
        Me.GS_Burgen.TabIndex = 29
        Me.GS_Burgen.Text = "Text1"
        '
        's_lkp
        '
        Me.s_lkp.AcceptsReturn = True
        Me.s_lkp.BackColor = System.Drawing.SystemColors.Window
        Me.s_lkp.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.s_lkp.ForeColor = System.Drawing.SystemColors.WindowText
        Me.s_lkp.Location = New System.Drawing.Point(146, 286)
        Me.s_lkp.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.s_lkp.MaxLength = 0
        Me.s_lkp.Name = "s_lkp"
        Me.s_lkp.ReadOnly = True
        Me.s_lkp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.s_lkp.Size = New System.Drawing.Size(48, 26)
        Me.s_lkp.TabIndex = 49
        '
        's_hf
        '
        Me.s_hf.AcceptsReturn = True
        Me.s_hf.BackColor = System.Drawing.SystemColors.Window
        Me.s_hf.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.s_hf.ForeColor = System.Drawing.SystemColors.WindowText
        Me.s_hf.Location = New System.Drawing.Point(87, 286)
        Me.s_hf.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.s_hf.MaxLength = 0
        Me.s_hf.Name = "s_hf"
        Me.s_hf.ReadOnly = True
        Me.s_hf.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.s_hf.Size = New System.Drawing.Size(52, 26)
        Me.s_hf.TabIndex = 48
        '
        'GS_Städte
        '
        Me.GS_Städte.AcceptsReturn = True
        Me.GS_Städte.BackColor = System.Drawing.SystemColors.Window
        Me.GS_Städte.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.GS_Städte.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GS_Städte.Location = New System.Drawing.Point(322, 285)
        Me.GS_Städte.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GS_Städte.MaxLength = 0
        Me.GS_Städte.Name = "GS_Städte"
        Me.GS_Städte.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GS_Städte.Size = New System.Drawing.Size(174, 26)
        Me.GS_Städte.TabIndex = 28
        Me.GS_Städte.Text = "Text1"
        '
        'GS_Festungen
        '
        Me.GS_Festungen.AcceptsReturn = True
        Me.GS_Festungen.BackColor = System.Drawing.SystemColors.Window
        Me.GS_Festungen.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.GS_Festungen.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GS_Festungen.Location = New System.Drawing.Point(322, 317)
        Me.GS_Festungen.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GS_Festungen.MaxLength = 0
        Me.GS_Festungen.Name = "GS_Festungen"
        Me.GS_Festungen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GS_Festungen.Size = New System.Drawing.Size(174, 26)
        Me.GS_Festungen.TabIndex = 27
        Me.GS_Festungen.Text = "Text1"
        '
        'GS_Haupstadt
        '
        Me.GS_Haupstadt.AcceptsReturn = True
        Me.GS_Haupstadt.BackColor = System.Drawing.SystemColors.Window
        Me.GS_Haupstadt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.GS_Haupstadt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GS_Haupstadt.Location = New System.Drawing.Point(322, 351)
        Me.GS_Haupstadt.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GS_Haupstadt.MaxLength = 0
        Me.GS_Haupstadt.Name = "GS_Haupstadt"
        Me.GS_Haupstadt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GS_Haupstadt.Size = New System.Drawing.Size(174, 26)
        Me.GS_Haupstadt.TabIndex = 26
        Me.GS_Haupstadt.Text = "Text1"
        '
        's_skp
        '
        Me.s_skp.AcceptsReturn = True
        Me.s_skp.BackColor = System.Drawing.SystemColors.Window
        Me.s_skp.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.s_skp.ForeColor = System.Drawing.SystemColors.WindowText
        Me.s_skp.Location = New System.Drawing.Point(200, 286)
        Me.s_skp.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.s_skp.MaxLength = 0
        Me.s_skp.Name = "s_skp"
        Me.s_skp.ReadOnly = True
        Me.s_skp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.s_skp.Size = New System.Drawing.Size(44, 26)
        Me.s_skp.TabIndex = 50
        '
        'GS_GESAMT
        '
        Me.GS_GESAMT.AcceptsReturn = True
        Me.GS_GESAMT.BackColor = System.Drawing.SystemColors.Window
        Me.GS_GESAMT.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.GS_GESAMT.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GS_GESAMT.Location = New System.Drawing.Point(309, 465)
        Me.GS_GESAMT.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GS_GESAMT.MaxLength = 0
        Me.GS_GESAMT.Name = "GS_GESAMT"
        Me.GS_GESAMT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GS_GESAMT.Size = New System.Drawing.Size(190, 26)
        Me.GS_GESAMT.TabIndex = 25
        Me.GS_GESAMT.Text = "0"
        '
        'Felder_Tieflandwald
        '
        Me.Felder_Tieflandwald.AcceptsReturn = True
        Me.Felder_Tieflandwald.BackColor = System.Drawing.SystemColors.Window
        Me.Felder_Tieflandwald.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Felder_Tieflandwald.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Felder_Tieflandwald.Location = New System.Drawing.Point(192, 58)
        Me.Felder_Tieflandwald.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Felder_Tieflandwald.MaxLength = 0
        Me.Felder_Tieflandwald.Name = "Felder_Tieflandwald"
        Me.Felder_Tieflandwald.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Felder_Tieflandwald.Size = New System.Drawing.Size(127, 26)
        Me.Felder_Tieflandwald.TabIndex = 24
        Me.Felder_Tieflandwald.Text = "Text1"
        '
        'Felder_Tieflandwueste
        '
        Me.Felder_Tieflandwueste.AcceptsReturn = True
        Me.Felder_Tieflandwueste.BackColor = System.Drawing.SystemColors.Window
        Me.Felder_Tieflandwueste.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Felder_Tieflandwueste.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Felder_Tieflandwueste.Location = New System.Drawing.Point(192, 91)
        Me.Felder_Tieflandwueste.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Felder_Tieflandwueste.MaxLength = 0
        Me.Felder_Tieflandwueste.Name = "Felder_Tieflandwueste"
        Me.Felder_Tieflandwueste.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Felder_Tieflandwueste.Size = New System.Drawing.Size(127, 26)
        Me.Felder_Tieflandwueste.TabIndex = 23
        Me.Felder_Tieflandwueste.Text = "Text1"
        '
        'S_staerke
        '
        Me.S_staerke.AcceptsReturn = True
        Me.S_staerke.BackColor = System.Drawing.SystemColors.Window
        Me.S_staerke.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.S_staerke.ForeColor = System.Drawing.SystemColors.WindowText
        Me.S_staerke.Location = New System.Drawing.Point(16, 286)
        Me.S_staerke.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.S_staerke.MaxLength = 0
        Me.S_staerke.Name = "S_staerke"
        Me.S_staerke.ReadOnly = True
        Me.S_staerke.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.S_staerke.Size = New System.Drawing.Size(66, 26)
        Me.S_staerke.TabIndex = 47
        '
        'R_pferde
        '
        Me.R_pferde.AcceptsReturn = True
        Me.R_pferde.BackColor = System.Drawing.SystemColors.Window
        Me.R_pferde.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.R_pferde.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R_pferde.Location = New System.Drawing.Point(250, 189)
        Me.R_pferde.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.R_pferde.MaxLength = 0
        Me.R_pferde.Name = "R_pferde"
        Me.R_pferde.ReadOnly = True
        Me.R_pferde.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.R_pferde.Size = New System.Drawing.Size(58, 26)
        Me.R_pferde.TabIndex = 46
        '
        'Felder_Tieflandsumpf
        '
        Me.Felder_Tieflandsumpf.AcceptsReturn = True
        Me.Felder_Tieflandsumpf.BackColor = System.Drawing.SystemColors.Window
        Me.Felder_Tieflandsumpf.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Felder_Tieflandsumpf.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Felder_Tieflandsumpf.Location = New System.Drawing.Point(192, 123)
        Me.Felder_Tieflandsumpf.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Felder_Tieflandsumpf.MaxLength = 0
        Me.Felder_Tieflandsumpf.Name = "Felder_Tieflandsumpf"
        Me.Felder_Tieflandsumpf.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Felder_Tieflandsumpf.Size = New System.Drawing.Size(127, 26)
        Me.Felder_Tieflandsumpf.TabIndex = 22
        Me.Felder_Tieflandsumpf.Text = "Text1"
        '
        'Felder_Hochland
        '
        Me.Felder_Hochland.AcceptsReturn = True
        Me.Felder_Hochland.BackColor = System.Drawing.SystemColors.Window
        Me.Felder_Hochland.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Felder_Hochland.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Felder_Hochland.Location = New System.Drawing.Point(192, 155)
        Me.Felder_Hochland.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Felder_Hochland.MaxLength = 0
        Me.Felder_Hochland.Name = "Felder_Hochland"
        Me.Felder_Hochland.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Felder_Hochland.Size = New System.Drawing.Size(127, 26)
        Me.Felder_Hochland.TabIndex = 21
        Me.Felder_Hochland.Text = "Text1"
        '
        'Felder_Bergland
        '
        Me.Felder_Bergland.AcceptsReturn = True
        Me.Felder_Bergland.BackColor = System.Drawing.SystemColors.Window
        Me.Felder_Bergland.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Felder_Bergland.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Felder_Bergland.Location = New System.Drawing.Point(192, 188)
        Me.Felder_Bergland.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Felder_Bergland.MaxLength = 0
        Me.Felder_Bergland.Name = "Felder_Bergland"
        Me.Felder_Bergland.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Felder_Bergland.Size = New System.Drawing.Size(127, 26)
        Me.Felder_Bergland.TabIndex = 20
        Me.Felder_Bergland.Text = "Text1"
        '
        'HF_Ges
        '
        Me.HF_Ges.AcceptsReturn = True
        Me.HF_Ges.BackColor = System.Drawing.SystemColors.Window
        Me.HF_Ges.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.HF_Ges.ForeColor = System.Drawing.SystemColors.WindowText
        Me.HF_Ges.Location = New System.Drawing.Point(122, 331)
        Me.HF_Ges.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.HF_Ges.MaxLength = 0
        Me.HF_Ges.Name = "HF_Ges"
        Me.HF_Ges.ReadOnly = True
        Me.HF_Ges.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.HF_Ges.Size = New System.Drawing.Size(66, 26)
        Me.HF_Ges.TabIndex = 51
        '
        'Felder_Gebirge
        '
        Me.Felder_Gebirge.AcceptsReturn = True
        Me.Felder_Gebirge.BackColor = System.Drawing.SystemColors.Window
        Me.Felder_Gebirge.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Felder_Gebirge.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Felder_Gebirge.Location = New System.Drawing.Point(192, 220)
        Me.Felder_Gebirge.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Felder_Gebirge.MaxLength = 0
        Me.Felder_Gebirge.Name = "Felder_Gebirge"
        Me.Felder_Gebirge.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Felder_Gebirge.Size = New System.Drawing.Size(127, 26)
        Me.Felder_Gebirge.TabIndex = 19
        Me.Felder_Gebirge.Text = "Text1"
        '
        'R_skp
        '
        Me.R_skp.AcceptsReturn = True
        Me.R_skp.BackColor = System.Drawing.SystemColors.Window
        Me.R_skp.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.R_skp.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R_skp.Location = New System.Drawing.Point(201, 189)
        Me.R_skp.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.R_skp.MaxLength = 0
        Me.R_skp.Name = "R_skp"
        Me.R_skp.ReadOnly = True
        Me.R_skp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.R_skp.Size = New System.Drawing.Size(44, 26)
        Me.R_skp.TabIndex = 45
        '
        'Felder_Burgen
        '
        Me.Felder_Burgen.AcceptsReturn = True
        Me.Felder_Burgen.BackColor = System.Drawing.SystemColors.Window
        Me.Felder_Burgen.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Felder_Burgen.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Felder_Burgen.Location = New System.Drawing.Point(192, 252)
        Me.Felder_Burgen.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Felder_Burgen.MaxLength = 0
        Me.Felder_Burgen.Name = "Felder_Burgen"
        Me.Felder_Burgen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Felder_Burgen.Size = New System.Drawing.Size(127, 26)
        Me.Felder_Burgen.TabIndex = 18
        Me.Felder_Burgen.Text = "Text1"
        '
        'Felder_Staedte
        '
        Me.Felder_Staedte.AcceptsReturn = True
        Me.Felder_Staedte.BackColor = System.Drawing.SystemColors.Window
        Me.Felder_Staedte.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Felder_Staedte.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Felder_Staedte.Location = New System.Drawing.Point(192, 285)
        Me.Felder_Staedte.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Felder_Staedte.MaxLength = 0
        Me.Felder_Staedte.Name = "Felder_Staedte"
        Me.Felder_Staedte.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Felder_Staedte.Size = New System.Drawing.Size(127, 26)
        Me.Felder_Staedte.TabIndex = 17
        Me.Felder_Staedte.Text = "Text1"
        '
        'R_lkp
        '
        Me.R_lkp.AcceptsReturn = True
        Me.R_lkp.BackColor = System.Drawing.SystemColors.Window
        Me.R_lkp.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.R_lkp.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R_lkp.Location = New System.Drawing.Point(147, 189)
        Me.R_lkp.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.R_lkp.MaxLength = 0
        Me.R_lkp.Name = "R_lkp"
        Me.R_lkp.ReadOnly = True
        Me.R_lkp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.R_lkp.Size = New System.Drawing.Size(48, 26)
        Me.R_lkp.TabIndex = 44
        '
        'R_hf
        '
        Me.R_hf.AcceptsReturn = True
        Me.R_hf.BackColor = System.Drawing.SystemColors.Window
        Me.R_hf.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.R_hf.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R_hf.Location = New System.Drawing.Point(88, 189)
        Me.R_hf.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.R_hf.MaxLength = 0
        Me.R_hf.Name = "R_hf"
        Me.R_hf.ReadOnly = True
        Me.R_hf.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.R_hf.Size = New System.Drawing.Size(52, 26)
        Me.R_hf.TabIndex = 43
        '
        'R_staerke
        '
        Me.R_staerke.AcceptsReturn = True
        Me.R_staerke.BackColor = System.Drawing.SystemColors.Window
        Me.R_staerke.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.R_staerke.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R_staerke.Location = New System.Drawing.Point(16, 189)
        Me.R_staerke.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.R_staerke.MaxLength = 0
        Me.R_staerke.Name = "R_staerke"
        Me.R_staerke.ReadOnly = True
        Me.R_staerke.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.R_staerke.Size = New System.Drawing.Size(66, 26)
        Me.R_staerke.TabIndex = 42
        '
        'K_Pferde
        '
        Me.K_Pferde.AcceptsReturn = True
        Me.K_Pferde.BackColor = System.Drawing.SystemColors.Window
        Me.K_Pferde.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.K_Pferde.ForeColor = System.Drawing.SystemColors.WindowText
        Me.K_Pferde.Location = New System.Drawing.Point(252, 94)
        Me.K_Pferde.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.K_Pferde.MaxLength = 0
        Me.K_Pferde.Name = "K_Pferde"
        Me.K_Pferde.ReadOnly = True
        Me.K_Pferde.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.K_Pferde.Size = New System.Drawing.Size(58, 26)
        Me.K_Pferde.TabIndex = 41
        '
        'k_lkp
        '
        Me.k_lkp.AcceptsReturn = True
        Me.k_lkp.BackColor = System.Drawing.SystemColors.Window
        Me.k_lkp.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.k_lkp.ForeColor = System.Drawing.SystemColors.WindowText
        Me.k_lkp.Location = New System.Drawing.Point(148, 94)
        Me.k_lkp.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.k_lkp.MaxLength = 0
        Me.k_lkp.Name = "k_lkp"
        Me.k_lkp.ReadOnly = True
        Me.k_lkp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.k_lkp.Size = New System.Drawing.Size(48, 26)
        Me.k_lkp.TabIndex = 39
        '
        'Felder_Festungen
        '
        Me.Felder_Festungen.AcceptsReturn = True
        Me.Felder_Festungen.BackColor = System.Drawing.SystemColors.Window
        Me.Felder_Festungen.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Felder_Festungen.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Felder_Festungen.Location = New System.Drawing.Point(192, 317)
        Me.Felder_Festungen.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Felder_Festungen.MaxLength = 0
        Me.Felder_Festungen.Name = "Felder_Festungen"
        Me.Felder_Festungen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Felder_Festungen.Size = New System.Drawing.Size(127, 26)
        Me.Felder_Festungen.TabIndex = 16
        Me.Felder_Festungen.Text = "Text1"
        '
        '_Label1_7
        '
        Me._Label1_7.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me._Label1_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_7.Location = New System.Drawing.Point(10, 191)
        Me._Label1_7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._Label1_7.Name = "_Label1_7"
        Me._Label1_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_7.Size = New System.Drawing.Size(172, 26)
        Me._Label1_7.TabIndex = 7
        Me._Label1_7.Text = "Bergland (500 GS):"
        '
        'K_skp
        '
        Me.K_skp.AcceptsReturn = True
        Me.K_skp.BackColor = System.Drawing.SystemColors.Window
        Me.K_skp.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.K_skp.ForeColor = System.Drawing.SystemColors.WindowText
        Me.K_skp.Location = New System.Drawing.Point(202, 94)
        Me.K_skp.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.K_skp.MaxLength = 0
        Me.K_skp.Name = "K_skp"
        Me.K_skp.ReadOnly = True
        Me.K_skp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.K_skp.Size = New System.Drawing.Size(44, 26)
        Me.K_skp.TabIndex = 40
        '
        '_Label1_10
        '
        Me._Label1_10.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me._Label1_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_10.Location = New System.Drawing.Point(10, 63)
        Me._Label1_10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._Label1_10.Name = "_Label1_10"
        Me._Label1_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_10.Size = New System.Drawing.Size(172, 26)
        Me._Label1_10.TabIndex = 10
        Me._Label1_10.Text = "Tieflandwald (800 GS):"
        '
        '_Label1_8
        '
        Me._Label1_8.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me._Label1_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_8.Location = New System.Drawing.Point(10, 160)
        Me._Label1_8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._Label1_8.Name = "_Label1_8"
        Me._Label1_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_8.Size = New System.Drawing.Size(172, 26)
        Me._Label1_8.TabIndex = 8
        Me._Label1_8.Text = "Hochland (800 GS):"
        '
        'k_HF
        '
        Me.k_HF.AcceptsReturn = True
        Me.k_HF.BackColor = System.Drawing.SystemColors.Window
        Me.k_HF.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.k_HF.ForeColor = System.Drawing.SystemColors.WindowText
        Me.k_HF.Location = New System.Drawing.Point(90, 94)
        Me.k_HF.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.k_HF.MaxLength = 0
        Me.k_HF.Name = "k_HF"
        Me.k_HF.ReadOnly = True
        Me.k_HF.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.k_HF.Size = New System.Drawing.Size(52, 26)
        Me.k_HF.TabIndex = 38
        '
        'k_staerke
        '
        Me.k_staerke.AcceptsReturn = True
        Me.k_staerke.BackColor = System.Drawing.SystemColors.Window
        Me.k_staerke.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.k_staerke.ForeColor = System.Drawing.SystemColors.WindowText
        Me.k_staerke.Location = New System.Drawing.Point(18, 94)
        Me.k_staerke.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.k_staerke.MaxLength = 0
        Me.k_staerke.Name = "k_staerke"
        Me.k_staerke.ReadOnly = True
        Me.k_staerke.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.k_staerke.Size = New System.Drawing.Size(66, 26)
        Me.k_staerke.TabIndex = 37
        '
        '_Label1_9
        '
        Me._Label1_9.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me._Label1_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_9.Location = New System.Drawing.Point(10, 97)
        Me._Label1_9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._Label1_9.Name = "_Label1_9"
        Me._Label1_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_9.Size = New System.Drawing.Size(172, 26)
        Me._Label1_9.TabIndex = 9
        Me._Label1_9.Text = "Tieflandwüste (300 GS):"
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(16, 334)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(96, 26)
        Me.Label19.TabIndex = 69
        Me.Label19.Text = "HF Gesamt:"
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(204, 262)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(57, 22)
        Me.Label17.TabIndex = 68
        Me.Label17.Text = "SKS"
        '
        '_Label1_6
        '
        Me._Label1_6.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me._Label1_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_6.Location = New System.Drawing.Point(10, 129)
        Me._Label1_6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._Label1_6.Name = "_Label1_6"
        Me._Label1_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_6.Size = New System.Drawing.Size(172, 26)
        Me._Label1_6.TabIndex = 6
        Me._Label1_6.Text = "Tieflandsumpf (300 GS):"
        '
        '_Label1_5
        '
        Me._Label1_5.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me._Label1_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_5.Location = New System.Drawing.Point(10, 225)
        Me._Label1_5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._Label1_5.Name = "_Label1_5"
        Me._Label1_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_5.Size = New System.Drawing.Size(172, 26)
        Me._Label1_5.TabIndex = 5
        Me._Label1_5.Text = "Gebirge (200 GS):"
        '
        '_Label1_4
        '
        Me._Label1_4.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me._Label1_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_4.Location = New System.Drawing.Point(10, 289)
        Me._Label1_4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._Label1_4.Name = "_Label1_4"
        Me._Label1_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_4.Size = New System.Drawing.Size(172, 26)
        Me._Label1_4.TabIndex = 4
        Me._Label1_4.Text = "Städte (2000 GS):"
        '
        '_Label1_3
        '
        Me._Label1_3.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me._Label1_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_3.Location = New System.Drawing.Point(10, 320)
        Me._Label1_3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._Label1_3.Name = "_Label1_3"
        Me._Label1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_3.Size = New System.Drawing.Size(172, 26)
        Me._Label1_3.TabIndex = 3
        Me._Label1_3.Text = "Festungen (3000 GS):"
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(153, 262)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(33, 22)
        Me.Label16.TabIndex = 67
        Me.Label16.Text = "LKS"
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(94, 262)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(44, 22)
        Me.Label15.TabIndex = 66
        Me.Label15.Text = "HF"
        '
        '_Label1_11
        '
        Me._Label1_11.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me._Label1_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_11.Location = New System.Drawing.Point(10, 354)
        Me._Label1_11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._Label1_11.Name = "_Label1_11"
        Me._Label1_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_11.Size = New System.Drawing.Size(172, 26)
        Me._Label1_11.TabIndex = 11
        Me._Label1_11.Text = "Hauptstadt (5000 GS):"
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(18, 262)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(62, 22)
        Me.Label14.TabIndex = 65
        Me.Label14.Text = "Schiffe:"
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(15, 232)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(216, 26)
        Me.Label13.TabIndex = 64
        Me.Label13.Text = "Gesamtstärken bei Schiffen:"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(255, 165)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(82, 22)
        Me.Label12.TabIndex = 63
        Me.Label12.Text = "Pferde"
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(206, 165)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(42, 22)
        Me.Label11.TabIndex = 62
        Me.Label11.Text = "SKP"
        '
        '_Label1_13
        '
        Me._Label1_13.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me._Label1_13.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_13.Location = New System.Drawing.Point(10, 257)
        Me._Label1_13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._Label1_13.Name = "_Label1_13"
        Me._Label1_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_13.Size = New System.Drawing.Size(172, 26)
        Me._Label1_13.TabIndex = 12
        Me._Label1_13.Text = "Burgen (1000 GS):"
        '
        'Felder_Haupstadt
        '
        Me.Felder_Haupstadt.AcceptsReturn = True
        Me.Felder_Haupstadt.BackColor = System.Drawing.SystemColors.Window
        Me.Felder_Haupstadt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Felder_Haupstadt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Felder_Haupstadt.Location = New System.Drawing.Point(192, 349)
        Me.Felder_Haupstadt.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Felder_Haupstadt.MaxLength = 0
        Me.Felder_Haupstadt.Name = "Felder_Haupstadt"
        Me.Felder_Haupstadt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Felder_Haupstadt.Size = New System.Drawing.Size(127, 26)
        Me.Felder_Haupstadt.TabIndex = 15
        Me.Felder_Haupstadt.Text = "Text1"
        '
        'GS_Tiefland
        '
        Me.GS_Tiefland.AcceptsReturn = True
        Me.GS_Tiefland.BackColor = System.Drawing.SystemColors.Window
        Me.GS_Tiefland.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.GS_Tiefland.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GS_Tiefland.Location = New System.Drawing.Point(322, 26)
        Me.GS_Tiefland.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GS_Tiefland.MaxLength = 0
        Me.GS_Tiefland.Name = "GS_Tiefland"
        Me.GS_Tiefland.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GS_Tiefland.Size = New System.Drawing.Size(174, 26)
        Me.GS_Tiefland.TabIndex = 14
        Me.GS_Tiefland.Text = "Text1"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(154, 165)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(40, 22)
        Me.Label10.TabIndex = 61
        Me.Label10.Text = "LKP"
        '
        'GS_Tieflandwald
        '
        Me.GS_Tieflandwald.AcceptsReturn = True
        Me.GS_Tieflandwald.BackColor = System.Drawing.SystemColors.Window
        Me.GS_Tieflandwald.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.GS_Tieflandwald.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GS_Tieflandwald.Location = New System.Drawing.Point(322, 58)
        Me.GS_Tieflandwald.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GS_Tieflandwald.MaxLength = 0
        Me.GS_Tieflandwald.Name = "GS_Tieflandwald"
        Me.GS_Tieflandwald.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GS_Tieflandwald.Size = New System.Drawing.Size(174, 26)
        Me.GS_Tieflandwald.TabIndex = 13
        Me.GS_Tieflandwald.Text = "Text1"
        '
        '_Label1_1
        '
        Me._Label1_1.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me._Label1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_1.Location = New System.Drawing.Point(18, 455)
        Me._Label1_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._Label1_1.Name = "_Label1_1"
        Me._Label1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_1.Size = New System.Drawing.Size(172, 48)
        Me._Label1_1.TabIndex = 35
        Me._Label1_1.Text = "Geländeeinahmen gesamt:"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(96, 165)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(44, 22)
        Me.Label9.TabIndex = 60
        Me.Label9.Text = "HF"
        '
        'GS_Gebirge
        '
        Me.GS_Gebirge.AcceptsReturn = True
        Me.GS_Gebirge.BackColor = System.Drawing.SystemColors.Window
        Me.GS_Gebirge.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.GS_Gebirge.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GS_Gebirge.Location = New System.Drawing.Point(322, 220)
        Me.GS_Gebirge.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GS_Gebirge.MaxLength = 0
        Me.GS_Gebirge.Name = "GS_Gebirge"
        Me.GS_Gebirge.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GS_Gebirge.Size = New System.Drawing.Size(174, 26)
        Me.GS_Gebirge.TabIndex = 30
        Me.GS_Gebirge.Text = "Text1"
        '
        'Felder_Tiefland
        '
        Me.Felder_Tiefland.AcceptsReturn = True
        Me.Felder_Tiefland.BackColor = System.Drawing.SystemColors.Window
        Me.Felder_Tiefland.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Felder_Tiefland.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Felder_Tiefland.Location = New System.Drawing.Point(192, 26)
        Me.Felder_Tiefland.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Felder_Tiefland.MaxLength = 0
        Me.Felder_Tiefland.Name = "Felder_Tiefland"
        Me.Felder_Tiefland.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Felder_Tiefland.Size = New System.Drawing.Size(127, 26)
        Me.Felder_Tiefland.TabIndex = 1
        Me.Felder_Tiefland.Text = "Text1"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(18, 165)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(62, 22)
        Me.Label8.TabIndex = 59
        Me.Label8.Text = "Reiter:"
        '
        '_Label1_12
        '
        Me._Label1_12.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me._Label1_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_12.Location = New System.Drawing.Point(10, 386)
        Me._Label1_12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._Label1_12.Name = "_Label1_12"
        Me._Label1_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_12.Size = New System.Drawing.Size(172, 26)
        Me._Label1_12.TabIndex = 85
        Me._Label1_12.Text = "FSHpsdt (6000 GS):"
        '
        'zf
        '
        Me.zf.AcceptsReturn = True
        Me.zf.BackColor = System.Drawing.SystemColors.Window
        Me.zf.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.zf.ForeColor = System.Drawing.SystemColors.WindowText
        Me.zf.Location = New System.Drawing.Point(261, 60)
        Me.zf.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.zf.MaxLength = 0
        Me.zf.Name = "zf"
        Me.zf.ReadOnly = True
        Me.zf.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.zf.Size = New System.Drawing.Size(54, 26)
        Me.zf.TabIndex = 76
        '
        'ze
        '
        Me.ze.AcceptsReturn = True
        Me.ze.BackColor = System.Drawing.SystemColors.Window
        Me.ze.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ze.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ze.Location = New System.Drawing.Point(261, 29)
        Me.ze.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ze.MaxLength = 0
        Me.ze.Name = "ze"
        Me.ze.ReadOnly = True
        Me.ze.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ze.Size = New System.Drawing.Size(54, 26)
        Me.ze.TabIndex = 75
        '
        'zd
        '
        Me.zd.AcceptsReturn = True
        Me.zd.BackColor = System.Drawing.SystemColors.Window
        Me.zd.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.zd.ForeColor = System.Drawing.SystemColors.WindowText
        Me.zd.Location = New System.Drawing.Point(153, 60)
        Me.zd.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.zd.MaxLength = 0
        Me.zd.Name = "zd"
        Me.zd.ReadOnly = True
        Me.zd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.zd.Size = New System.Drawing.Size(54, 26)
        Me.zd.TabIndex = 74
        '
        'zc
        '
        Me.zc.AcceptsReturn = True
        Me.zc.BackColor = System.Drawing.SystemColors.Window
        Me.zc.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.zc.ForeColor = System.Drawing.SystemColors.WindowText
        Me.zc.Location = New System.Drawing.Point(153, 29)
        Me.zc.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.zc.MaxLength = 0
        Me.zc.Name = "zc"
        Me.zc.ReadOnly = True
        Me.zc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.zc.Size = New System.Drawing.Size(54, 26)
        Me.zc.TabIndex = 73
        '
        'zb
        '
        Me.zb.AcceptsReturn = True
        Me.zb.BackColor = System.Drawing.SystemColors.Window
        Me.zb.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.zb.ForeColor = System.Drawing.SystemColors.WindowText
        Me.zb.Location = New System.Drawing.Point(56, 60)
        Me.zb.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.zb.MaxLength = 0
        Me.zb.Name = "zb"
        Me.zb.ReadOnly = True
        Me.zb.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.zb.Size = New System.Drawing.Size(54, 26)
        Me.zb.TabIndex = 72
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label24.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24.Location = New System.Drawing.Point(219, 65)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label24.Size = New System.Drawing.Size(32, 22)
        Me.Label24.TabIndex = 82
        Me.Label24.Text = "ZF"
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label22.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label22.Location = New System.Drawing.Point(117, 65)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label22.Size = New System.Drawing.Size(33, 22)
        Me.Label22.TabIndex = 80
        Me.Label22.Text = "ZD"
        '
        'za
        '
        Me.za.AcceptsReturn = True
        Me.za.BackColor = System.Drawing.SystemColors.Window
        Me.za.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.za.ForeColor = System.Drawing.SystemColors.WindowText
        Me.za.Location = New System.Drawing.Point(56, 29)
        Me.za.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.za.MaxLength = 0
        Me.za.Name = "za"
        Me.za.ReadOnly = True
        Me.za.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.za.Size = New System.Drawing.Size(54, 26)
        Me.za.TabIndex = 71
        '
        'GS_bergland
        '
        Me.GS_bergland.AcceptsReturn = True
        Me.GS_bergland.BackColor = System.Drawing.SystemColors.Window
        Me.GS_bergland.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.GS_bergland.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GS_bergland.Location = New System.Drawing.Point(322, 188)
        Me.GS_bergland.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GS_bergland.MaxLength = 0
        Me.GS_bergland.Name = "GS_bergland"
        Me.GS_bergland.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GS_bergland.Size = New System.Drawing.Size(174, 26)
        Me.GS_bergland.TabIndex = 31
        Me.GS_bergland.Text = "Text1"
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label23.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.Location = New System.Drawing.Point(219, 32)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label23.Size = New System.Drawing.Size(33, 22)
        Me.Label23.TabIndex = 81
        Me.Label23.Text = "ZE"
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(117, 32)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label21.Size = New System.Drawing.Size(33, 22)
        Me.Label21.TabIndex = 79
        Me.Label21.Text = "ZC"
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(14, 65)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label20.Size = New System.Drawing.Size(33, 22)
        Me.Label20.TabIndex = 78
        Me.Label20.Text = "ZB"
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Frame2.Controls.Add(Me.zf)
        Me.Frame2.Controls.Add(Me.ze)
        Me.Frame2.Controls.Add(Me.zd)
        Me.Frame2.Controls.Add(Me.zc)
        Me.Frame2.Controls.Add(Me.zb)
        Me.Frame2.Controls.Add(Me.za)
        Me.Frame2.Controls.Add(Me.Label24)
        Me.Frame2.Controls.Add(Me.Label23)
        Me.Frame2.Controls.Add(Me.Label22)
        Me.Frame2.Controls.Add(Me.Label21)
        Me.Frame2.Controls.Add(Me.Label20)
        Me.Frame2.Controls.Add(Me.Label18)
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(552, 431)
        Me.Frame2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(342, 105)
        Me.Frame2.TabIndex = 76
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Zauberer "
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(15, 32)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.Size = New System.Drawing.Size(32, 22)
        Me.Label18.TabIndex = 77
        Me.Label18.Text = "ZA"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(16, 135)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(216, 26)
        Me.Label7.TabIndex = 58
        Me.Label7.Text = "Gesamtstärken bei Reitern:"
        '
        'GS_Tieflandwueste
        '
        Me.GS_Tieflandwueste.AcceptsReturn = True
        Me.GS_Tieflandwueste.BackColor = System.Drawing.SystemColors.Window
        Me.GS_Tieflandwueste.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.GS_Tieflandwueste.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GS_Tieflandwueste.Location = New System.Drawing.Point(322, 91)
        Me.GS_Tieflandwueste.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GS_Tieflandwueste.MaxLength = 0
        Me.GS_Tieflandwueste.Name = "GS_Tieflandwueste"
        Me.GS_Tieflandwueste.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GS_Tieflandwueste.Size = New System.Drawing.Size(174, 26)
        Me.GS_Tieflandwueste.TabIndex = 34
        Me.GS_Tieflandwueste.Text = "Text1"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(256, 66)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(82, 22)
        Me.Label6.TabIndex = 57
        Me.Label6.Text = "Pferde"
        '
        'GS_Tieflandsumpf
        '
        Me.GS_Tieflandsumpf.AcceptsReturn = True
        Me.GS_Tieflandsumpf.BackColor = System.Drawing.SystemColors.Window
        Me.GS_Tieflandsumpf.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.GS_Tieflandsumpf.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GS_Tieflandsumpf.Location = New System.Drawing.Point(322, 123)
        Me.GS_Tieflandsumpf.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GS_Tieflandsumpf.MaxLength = 0
        Me.GS_Tieflandsumpf.Name = "GS_Tieflandsumpf"
        Me.GS_Tieflandsumpf.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GS_Tieflandsumpf.Size = New System.Drawing.Size(174, 26)
        Me.GS_Tieflandsumpf.TabIndex = 33
        Me.GS_Tieflandsumpf.Text = "Text1"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(207, 66)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(39, 22)
        Me.Label5.TabIndex = 56
        Me.Label5.Text = "SKP"
        '
        'GS_Hochland
        '
        Me.GS_Hochland.AcceptsReturn = True
        Me.GS_Hochland.BackColor = System.Drawing.SystemColors.Window
        Me.GS_Hochland.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.GS_Hochland.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GS_Hochland.Location = New System.Drawing.Point(322, 155)
        Me.GS_Hochland.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GS_Hochland.MaxLength = 0
        Me.GS_Hochland.Name = "GS_Hochland"
        Me.GS_Hochland.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GS_Hochland.Size = New System.Drawing.Size(174, 26)
        Me.GS_Hochland.TabIndex = 32
        Me.GS_Hochland.Text = "Text1"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(98, 66)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(44, 22)
        Me.Label3.TabIndex = 54
        Me.Label3.Text = "HF"
        '
        'GS_FSHauptstaedte
        '
        Me.GS_FSHauptstaedte.AcceptsReturn = True
        Me.GS_FSHauptstaedte.BackColor = System.Drawing.SystemColors.Window
        Me.GS_FSHauptstaedte.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.GS_FSHauptstaedte.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GS_FSHauptstaedte.Location = New System.Drawing.Point(322, 382)
        Me.GS_FSHauptstaedte.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GS_FSHauptstaedte.MaxLength = 0
        Me.GS_FSHauptstaedte.Name = "GS_FSHauptstaedte"
        Me.GS_FSHauptstaedte.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GS_FSHauptstaedte.Size = New System.Drawing.Size(174, 26)
        Me.GS_FSHauptstaedte.TabIndex = 83
        Me.GS_FSHauptstaedte.Text = "Text1"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(156, 66)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(42, 22)
        Me.Label4.TabIndex = 55
        Me.Label4.Text = "LKP"
        '
        'Felder_FSHauptstaedte
        '
        Me.Felder_FSHauptstaedte.AcceptsReturn = True
        Me.Felder_FSHauptstaedte.BackColor = System.Drawing.SystemColors.Window
        Me.Felder_FSHauptstaedte.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Felder_FSHauptstaedte.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Felder_FSHauptstaedte.Location = New System.Drawing.Point(192, 382)
        Me.Felder_FSHauptstaedte.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Felder_FSHauptstaedte.MaxLength = 0
        Me.Felder_FSHauptstaedte.Name = "Felder_FSHauptstaedte"
        Me.Felder_FSHauptstaedte.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Felder_FSHauptstaedte.Size = New System.Drawing.Size(127, 26)
        Me.Felder_FSHauptstaedte.TabIndex = 84
        Me.Felder_FSHauptstaedte.Text = "Text1"
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Frame1.Controls.Add(Me.HF_Ges)
        Me.Frame1.Controls.Add(Me.s_skp)
        Me.Frame1.Controls.Add(Me.s_lkp)
        Me.Frame1.Controls.Add(Me.s_hf)
        Me.Frame1.Controls.Add(Me.S_staerke)
        Me.Frame1.Controls.Add(Me.R_pferde)
        Me.Frame1.Controls.Add(Me.R_skp)
        Me.Frame1.Controls.Add(Me.R_lkp)
        Me.Frame1.Controls.Add(Me.R_hf)
        Me.Frame1.Controls.Add(Me.R_staerke)
        Me.Frame1.Controls.Add(Me.K_Pferde)
        Me.Frame1.Controls.Add(Me.K_skp)
        Me.Frame1.Controls.Add(Me.k_lkp)
        Me.Frame1.Controls.Add(Me.k_HF)
        Me.Frame1.Controls.Add(Me.k_staerke)
        Me.Frame1.Controls.Add(Me.Label19)
        Me.Frame1.Controls.Add(Me.Label17)
        Me.Frame1.Controls.Add(Me.Label16)
        Me.Frame1.Controls.Add(Me.Label15)
        Me.Frame1.Controls.Add(Me.Label14)
        Me.Frame1.Controls.Add(Me.Label13)
        Me.Frame1.Controls.Add(Me.Label12)
        Me.Frame1.Controls.Add(Me.Label11)
        Me.Frame1.Controls.Add(Me.Label10)
        Me.Frame1.Controls.Add(Me.Label9)
        Me.Frame1.Controls.Add(Me.Label8)
        Me.Frame1.Controls.Add(Me.Label7)
        Me.Frame1.Controls.Add(Me.Label6)
        Me.Frame1.Controls.Add(Me.Label5)
        Me.Frame1.Controls.Add(Me.Label4)
        Me.Frame1.Controls.Add(Me.Label3)
        Me.Frame1.Controls.Add(Me.Label2)
        Me.Frame1.Controls.Add(Me._Label1_2)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(552, 23)
        Me.Frame1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(344, 377)
        Me.Frame1.TabIndex = 75
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Truppen "
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(20, 66)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(62, 22)
        Me.Label2.TabIndex = 53
        Me.Label2.Text = "Krieger:"
        '
        '_Label1_2
        '
        Me._Label1_2.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me._Label1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_2.Location = New System.Drawing.Point(18, 37)
        Me._Label1_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._Label1_2.Name = "_Label1_2"
        Me._Label1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_2.Size = New System.Drawing.Size(216, 26)
        Me._Label1_2.TabIndex = 52
        Me._Label1_2.Text = "Gesamtstärken bei Kriegern:"
        '
        'lay_gelaendeeinnahmen
        '
        Me.lay_gelaendeeinnahmen.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.lay_gelaendeeinnahmen.Controls.Add(Me.Felder_FSHauptstaedte)
        Me.lay_gelaendeeinnahmen.Controls.Add(Me.GS_FSHauptstaedte)
        Me.lay_gelaendeeinnahmen.Controls.Add(Me.GS_Tieflandwueste)
        Me.lay_gelaendeeinnahmen.Controls.Add(Me.GS_Tieflandsumpf)
        Me.lay_gelaendeeinnahmen.Controls.Add(Me.GS_Hochland)
        Me.lay_gelaendeeinnahmen.Controls.Add(Me.GS_bergland)
        Me.lay_gelaendeeinnahmen.Controls.Add(Me.GS_Gebirge)
        Me.lay_gelaendeeinnahmen.Controls.Add(Me.GS_Burgen)
        Me.lay_gelaendeeinnahmen.Controls.Add(Me.GS_Städte)
        Me.lay_gelaendeeinnahmen.Controls.Add(Me.GS_Festungen)
        Me.lay_gelaendeeinnahmen.Controls.Add(Me.GS_Haupstadt)
        Me.lay_gelaendeeinnahmen.Controls.Add(Me.GS_GESAMT)
        Me.lay_gelaendeeinnahmen.Controls.Add(Me.Felder_Tieflandwald)
        Me.lay_gelaendeeinnahmen.Controls.Add(Me.Felder_Tieflandwueste)
        Me.lay_gelaendeeinnahmen.Controls.Add(Me.Felder_Tieflandsumpf)
        Me.lay_gelaendeeinnahmen.Controls.Add(Me.Felder_Hochland)
        Me.lay_gelaendeeinnahmen.Controls.Add(Me.Felder_Bergland)
        Me.lay_gelaendeeinnahmen.Controls.Add(Me.Felder_Gebirge)
        Me.lay_gelaendeeinnahmen.Controls.Add(Me.Felder_Burgen)
        Me.lay_gelaendeeinnahmen.Controls.Add(Me.Felder_Staedte)
        Me.lay_gelaendeeinnahmen.Controls.Add(Me.Felder_Festungen)
        Me.lay_gelaendeeinnahmen.Controls.Add(Me.Felder_Haupstadt)
        Me.lay_gelaendeeinnahmen.Controls.Add(Me.GS_Tiefland)
        Me.lay_gelaendeeinnahmen.Controls.Add(Me.GS_Tieflandwald)
        Me.lay_gelaendeeinnahmen.Controls.Add(Me.Felder_Tiefland)
        Me.lay_gelaendeeinnahmen.Controls.Add(Me._Label1_12)
        Me.lay_gelaendeeinnahmen.Controls.Add(Me._Label1_1)
        Me.lay_gelaendeeinnahmen.Controls.Add(Me._Label1_13)
        Me.lay_gelaendeeinnahmen.Controls.Add(Me._Label1_11)
        Me.lay_gelaendeeinnahmen.Controls.Add(Me._Label1_10)
        Me.lay_gelaendeeinnahmen.Controls.Add(Me._Label1_9)
        Me.lay_gelaendeeinnahmen.Controls.Add(Me._Label1_8)
        Me.lay_gelaendeeinnahmen.Controls.Add(Me._Label1_7)
        Me.lay_gelaendeeinnahmen.Controls.Add(Me._Label1_6)
        Me.lay_gelaendeeinnahmen.Controls.Add(Me._Label1_5)
        Me.lay_gelaendeeinnahmen.Controls.Add(Me._Label1_4)
        Me.lay_gelaendeeinnahmen.Controls.Add(Me._Label1_3)
        Me.lay_gelaendeeinnahmen.Controls.Add(Me._Label1_0)
        Me.lay_gelaendeeinnahmen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lay_gelaendeeinnahmen.Location = New System.Drawing.Point(18, 18)
        Me.lay_gelaendeeinnahmen.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lay_gelaendeeinnahmen.Name = "lay_gelaendeeinnahmen"
        Me.lay_gelaendeeinnahmen.Padding = New System.Windows.Forms.Padding(0)
        Me.lay_gelaendeeinnahmen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lay_gelaendeeinnahmen.Size = New System.Drawing.Size(525, 517)
        Me.lay_gelaendeeinnahmen.TabIndex = 74
        Me.lay_gelaendeeinnahmen.TabStop = False
        Me.lay_gelaendeeinnahmen.Text = "Geländeeinnahmen"
        '
        '_Label1_0
        '
        Me._Label1_0.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me._Label1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_0.Location = New System.Drawing.Point(10, 31)
        Me._Label1_0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._Label1_0.Name = "_Label1_0"
        Me._Label1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_0.Size = New System.Drawing.Size(172, 26)
        Me._Label1_0.TabIndex = 2
        Me._Label1_0.Text = "Tiefland (1000 GS):"
        '
        'm_nachExcelkopieren
        '
        Me.m_nachExcelkopieren.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.m_nachExcelkopieren.Location = New System.Drawing.Point(18, 545)
        Me.m_nachExcelkopieren.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.m_nachExcelkopieren.Name = "m_nachExcelkopieren"
        Me.m_nachExcelkopieren.Size = New System.Drawing.Size(183, 49)
        Me.m_nachExcelkopieren.TabIndex = 81
        Me.m_nachExcelkopieren.Text = "In eine Textdatei ausgeben"
        Me.m_nachExcelkopieren.UseVisualStyleBackColor = False
        '
        'Bilanz
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.ClientSize = New System.Drawing.Size(904, 612)
        Me.Controls.Add(Me.m_nachExcelkopieren)
        Me.Controls.Add(Me.btn_close)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.lay_gelaendeeinnahmen)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Bilanz"
        Me.Text = "Bilanz"
        Me.TopMost = True
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.lay_gelaendeeinnahmen.ResumeLayout(False)
        Me.lay_gelaendeeinnahmen.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents GS_Burgen As System.Windows.Forms.TextBox
    Public WithEvents s_lkp As System.Windows.Forms.TextBox
    Public WithEvents s_hf As System.Windows.Forms.TextBox
    Public WithEvents GS_Städte As System.Windows.Forms.TextBox
    Public WithEvents GS_Festungen As System.Windows.Forms.TextBox
    Public WithEvents GS_Haupstadt As System.Windows.Forms.TextBox
    Public WithEvents s_skp As System.Windows.Forms.TextBox
    Public WithEvents GS_GESAMT As System.Windows.Forms.TextBox
    Public WithEvents Felder_Tieflandwald As System.Windows.Forms.TextBox
    Public WithEvents Felder_Tieflandwueste As System.Windows.Forms.TextBox
    Public WithEvents S_staerke As System.Windows.Forms.TextBox
    Public WithEvents R_pferde As System.Windows.Forms.TextBox
    Public WithEvents Felder_Tieflandsumpf As System.Windows.Forms.TextBox
    Public WithEvents Felder_Hochland As System.Windows.Forms.TextBox
    Public WithEvents Felder_Bergland As System.Windows.Forms.TextBox
    Public WithEvents HF_Ges As System.Windows.Forms.TextBox
    Public WithEvents Felder_Gebirge As System.Windows.Forms.TextBox
    Public WithEvents R_skp As System.Windows.Forms.TextBox
    Public WithEvents Felder_Burgen As System.Windows.Forms.TextBox
    Public WithEvents Felder_Staedte As System.Windows.Forms.TextBox
    Public WithEvents R_lkp As System.Windows.Forms.TextBox
    Public WithEvents R_hf As System.Windows.Forms.TextBox
    Public WithEvents R_staerke As System.Windows.Forms.TextBox
    Public WithEvents K_Pferde As System.Windows.Forms.TextBox
    Public WithEvents k_lkp As System.Windows.Forms.TextBox
    Public WithEvents Felder_Festungen As System.Windows.Forms.TextBox
    Public WithEvents _Label1_7 As System.Windows.Forms.Label
    Public WithEvents K_skp As System.Windows.Forms.TextBox
    Public WithEvents _Label1_10 As System.Windows.Forms.Label
    Public WithEvents _Label1_8 As System.Windows.Forms.Label
    Public WithEvents k_HF As System.Windows.Forms.TextBox
    Public WithEvents k_staerke As System.Windows.Forms.TextBox
    Public WithEvents _Label1_9 As System.Windows.Forms.Label
    Public WithEvents Label19 As System.Windows.Forms.Label
    Public WithEvents Label17 As System.Windows.Forms.Label
    Public WithEvents _Label1_6 As System.Windows.Forms.Label
    Public WithEvents _Label1_5 As System.Windows.Forms.Label
    Public WithEvents _Label1_4 As System.Windows.Forms.Label
    Public WithEvents _Label1_3 As System.Windows.Forms.Label
    Public WithEvents Label16 As System.Windows.Forms.Label
    Public WithEvents Label15 As System.Windows.Forms.Label
    Public WithEvents _Label1_11 As System.Windows.Forms.Label
    Public WithEvents Label14 As System.Windows.Forms.Label
    Public WithEvents Label13 As System.Windows.Forms.Label
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents _Label1_13 As System.Windows.Forms.Label
    Public WithEvents Felder_Haupstadt As System.Windows.Forms.TextBox
    Public WithEvents GS_Tiefland As System.Windows.Forms.TextBox
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents GS_Tieflandwald As System.Windows.Forms.TextBox
    Public WithEvents _Label1_1 As System.Windows.Forms.Label
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents GS_Gebirge As System.Windows.Forms.TextBox
    Public WithEvents Felder_Tiefland As System.Windows.Forms.TextBox
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents _Label1_12 As System.Windows.Forms.Label
    Public WithEvents zf As System.Windows.Forms.TextBox
    Public WithEvents ze As System.Windows.Forms.TextBox
    Public WithEvents zd As System.Windows.Forms.TextBox
    Public WithEvents zc As System.Windows.Forms.TextBox
    Public WithEvents zb As System.Windows.Forms.TextBox
    Public WithEvents Label24 As System.Windows.Forms.Label
    Public WithEvents Label22 As System.Windows.Forms.Label
    Public WithEvents za As System.Windows.Forms.TextBox
    Public WithEvents GS_bergland As System.Windows.Forms.TextBox
    Public WithEvents Label23 As System.Windows.Forms.Label
    Public WithEvents Label21 As System.Windows.Forms.Label
    Public WithEvents Label20 As System.Windows.Forms.Label
    Public WithEvents Label18 As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents GS_Tieflandwueste As System.Windows.Forms.TextBox
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents GS_Tieflandsumpf As System.Windows.Forms.TextBox
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents GS_Hochland As System.Windows.Forms.TextBox
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents GS_FSHauptstaedte As System.Windows.Forms.TextBox
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Felder_FSHauptstaedte As System.Windows.Forms.TextBox
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents _Label1_2 As System.Windows.Forms.Label
    Public WithEvents _Label1_0 As System.Windows.Forms.Label
    Friend WithEvents btn_close As System.Windows.Forms.Button
    Friend WithEvents Frame2 As System.Windows.Forms.GroupBox
    Friend WithEvents Frame1 As System.Windows.Forms.GroupBox
    Friend WithEvents lay_gelaendeeinnahmen As System.Windows.Forms.GroupBox
    Friend WithEvents m_nachExcelkopieren As System.Windows.Forms.Button
End Class
