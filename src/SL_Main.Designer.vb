<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SL_Main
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SL_Main))
        Me.btn_erstelleFFListe = New System.Windows.Forms.Button()
        Me.btn_checkStaerkenvormonat = New System.Windows.Forms.Button()
        Me.m_checkgrid = New System.Windows.Forms.DataGridView()
        Me.GC_Nummer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GC_staerke = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GC_staerke_alt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GC_HF = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GC_HF_alt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GC_LK = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GC_LK_alt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GC_SK = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GC_SK_alt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GC_Pferde = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GC_Pferde_alt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GC_GF = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GC_GF_alt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GC_KF = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GC_KF_alt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btn_setBauwerke = New System.Windows.Forms.Button()
        Me.btn_createReichsDB = New System.Windows.Forms.Button()
        Me.setBauwerktypen = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.m_setmagwandcheck = New System.Windows.Forms.ProgressBar()
        Me.m_setmagwaendeicon = New System.Windows.Forms.ProgressBar()
        Me.m_progressuebernehmenBauwerke = New System.Windows.Forms.ProgressBar()
        Me.m_progressBauwerkupgrade = New System.Windows.Forms.ProgressBar()
        Me.m_progressFreundFeind = New System.Windows.Forms.ProgressBar()
        Me.m_progressReichsrueckgabe = New System.Windows.Forms.ProgressBar()
        Me.m_listmagwandconflict = New System.Windows.Forms.ListBox()
        Me.m_progressDiverses = New System.Windows.Forms.ProgressBar()
        Me.m_diverses = New System.Windows.Forms.Button()
        Me.m_sl_drawwallsenemy = New System.Windows.Forms.Button()
        Me.m_progressbartragezerstoertewaendeaus = New System.Windows.Forms.ProgressBar()
        Me.m_tragezwaendeaus = New System.Windows.Forms.Button()
        Me.cboZug = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cbAktuellesReich = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblNext = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtStatus = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btnInfo = New System.Windows.Forms.Button()
        Me.btnWriteMonatsInfoWithStartTime = New System.Windows.Forms.Button()
        Me.txtZugzeit = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        CType(Me.m_checkgrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn_erstelleFFListe
        '
        Me.btn_erstelleFFListe.Location = New System.Drawing.Point(58, 498)
        Me.btn_erstelleFFListe.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_erstelleFFListe.Name = "btn_erstelleFFListe"
        Me.btn_erstelleFFListe.Size = New System.Drawing.Size(393, 35)
        Me.btn_erstelleFFListe.TabIndex = 0
        Me.btn_erstelleFFListe.Text = "erstelle Freund/Feindliste"
        Me.btn_erstelleFFListe.UseVisualStyleBackColor = True
        '
        'btn_checkStaerkenvormonat
        '
        Me.btn_checkStaerkenvormonat.Location = New System.Drawing.Point(18, 18)
        Me.btn_checkStaerkenvormonat.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_checkStaerkenvormonat.Name = "btn_checkStaerkenvormonat"
        Me.btn_checkStaerkenvormonat.Size = New System.Drawing.Size(332, 35)
        Me.btn_checkStaerkenvormonat.TabIndex = 1
        Me.btn_checkStaerkenvormonat.Text = "checke Spielerdaten mit SL Daten"
        Me.btn_checkStaerkenvormonat.UseVisualStyleBackColor = True
        '
        'm_checkgrid
        '
        Me.m_checkgrid.AllowUserToAddRows = False
        Me.m_checkgrid.AllowUserToDeleteRows = False
        Me.m_checkgrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.m_checkgrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.GC_Nummer, Me.GC_staerke, Me.GC_staerke_alt, Me.GC_HF, Me.GC_HF_alt, Me.GC_LK, Me.GC_LK_alt, Me.GC_SK, Me.GC_SK_alt, Me.GC_Pferde, Me.GC_Pferde_alt, Me.GC_GF, Me.GC_GF_alt, Me.GC_KF, Me.GC_KF_alt})
        Me.m_checkgrid.Location = New System.Drawing.Point(20, 65)
        Me.m_checkgrid.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.m_checkgrid.Name = "m_checkgrid"
        Me.m_checkgrid.RowHeadersWidth = 62
        Me.m_checkgrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.m_checkgrid.Size = New System.Drawing.Size(979, 231)
        Me.m_checkgrid.TabIndex = 2
        '
        'GC_Nummer
        '
        Me.GC_Nummer.HeaderText = "Nummer"
        Me.GC_Nummer.MinimumWidth = 8
        Me.GC_Nummer.Name = "GC_Nummer"
        Me.GC_Nummer.Width = 45
        '
        'GC_staerke
        '
        Me.GC_staerke.HeaderText = "Stärke Neu"
        Me.GC_staerke.MinimumWidth = 8
        Me.GC_staerke.Name = "GC_staerke"
        Me.GC_staerke.Width = 75
        '
        'GC_staerke_alt
        '
        Me.GC_staerke_alt.HeaderText = "Stärke alt"
        Me.GC_staerke_alt.MinimumWidth = 8
        Me.GC_staerke_alt.Name = "GC_staerke_alt"
        Me.GC_staerke_alt.Width = 75
        '
        'GC_HF
        '
        Me.GC_HF.HeaderText = "HF Neu"
        Me.GC_HF.MinimumWidth = 8
        Me.GC_HF.Name = "GC_HF"
        Me.GC_HF.Width = 60
        '
        'GC_HF_alt
        '
        Me.GC_HF_alt.HeaderText = "HF alt"
        Me.GC_HF_alt.MinimumWidth = 8
        Me.GC_HF_alt.Name = "GC_HF_alt"
        Me.GC_HF_alt.Width = 60
        '
        'GC_LK
        '
        Me.GC_LK.HeaderText = "LK neu"
        Me.GC_LK.MinimumWidth = 8
        Me.GC_LK.Name = "GC_LK"
        Me.GC_LK.Width = 60
        '
        'GC_LK_alt
        '
        Me.GC_LK_alt.HeaderText = "LK alt"
        Me.GC_LK_alt.MinimumWidth = 8
        Me.GC_LK_alt.Name = "GC_LK_alt"
        Me.GC_LK_alt.Width = 60
        '
        'GC_SK
        '
        Me.GC_SK.HeaderText = "SK neu"
        Me.GC_SK.MinimumWidth = 8
        Me.GC_SK.Name = "GC_SK"
        Me.GC_SK.Width = 60
        '
        'GC_SK_alt
        '
        Me.GC_SK_alt.HeaderText = "SK alt"
        Me.GC_SK_alt.MinimumWidth = 8
        Me.GC_SK_alt.Name = "GC_SK_alt"
        Me.GC_SK_alt.Width = 60
        '
        'GC_Pferde
        '
        Me.GC_Pferde.HeaderText = "Pferde neu"
        Me.GC_Pferde.MinimumWidth = 8
        Me.GC_Pferde.Name = "GC_Pferde"
        Me.GC_Pferde.Width = 75
        '
        'GC_Pferde_alt
        '
        Me.GC_Pferde_alt.HeaderText = "Pferde alt"
        Me.GC_Pferde_alt.MinimumWidth = 8
        Me.GC_Pferde_alt.Name = "GC_Pferde_alt"
        Me.GC_Pferde_alt.Width = 75
        '
        'GC_GF
        '
        Me.GC_GF.HeaderText = "GF neu"
        Me.GC_GF.MinimumWidth = 8
        Me.GC_GF.Name = "GC_GF"
        Me.GC_GF.Width = 50
        '
        'GC_GF_alt
        '
        Me.GC_GF_alt.HeaderText = "GF alt"
        Me.GC_GF_alt.MinimumWidth = 8
        Me.GC_GF_alt.Name = "GC_GF_alt"
        Me.GC_GF_alt.Width = 50
        '
        'GC_KF
        '
        Me.GC_KF.HeaderText = "KF neu"
        Me.GC_KF.MinimumWidth = 8
        Me.GC_KF.Name = "GC_KF"
        Me.GC_KF.Width = 50
        '
        'GC_KF_alt
        '
        Me.GC_KF_alt.HeaderText = "KF alt"
        Me.GC_KF_alt.MinimumWidth = 8
        Me.GC_KF_alt.Name = "GC_KF_alt"
        Me.GC_KF_alt.Width = 50
        '
        'btn_setBauwerke
        '
        Me.btn_setBauwerke.Location = New System.Drawing.Point(58, 434)
        Me.btn_setBauwerke.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_setBauwerke.Name = "btn_setBauwerke"
        Me.btn_setBauwerke.Size = New System.Drawing.Size(393, 34)
        Me.btn_setBauwerke.TabIndex = 3
        Me.btn_setBauwerke.Text = "übernehme Bauwerke in Karte"
        Me.btn_setBauwerke.UseVisualStyleBackColor = True
        '
        'btn_createReichsDB
        '
        Me.btn_createReichsDB.Location = New System.Drawing.Point(58, 532)
        Me.btn_createReichsDB.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_createReichsDB.Name = "btn_createReichsDB"
        Me.btn_createReichsDB.Size = New System.Drawing.Size(393, 35)
        Me.btn_createReichsDB.TabIndex = 4
        Me.btn_createReichsDB.Text = "erstelle Reichsrückgabe DB"
        Me.btn_createReichsDB.UseVisualStyleBackColor = True
        '
        'setBauwerktypen
        '
        Me.setBauwerktypen.Location = New System.Drawing.Point(58, 400)
        Me.setBauwerktypen.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.setBauwerktypen.Name = "setBauwerktypen"
        Me.setBauwerktypen.Size = New System.Drawing.Size(393, 34)
        Me.setBauwerktypen.TabIndex = 7
        Me.setBauwerktypen.Text = "Bauwerkupgrades Monat +1"
        Me.setBauwerktypen.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(58, 303)
        Me.Button3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(393, 34)
        Me.Button3.TabIndex = 8
        Me.Button3.Text = "check magische Wände"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(58, 335)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(393, 34)
        Me.Button1.TabIndex = 9
        Me.Button1.Text = "trage magische Wände ein"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'm_setmagwandcheck
        '
        Me.m_setmagwandcheck.Location = New System.Drawing.Point(16, 303)
        Me.m_setmagwandcheck.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.m_setmagwandcheck.Name = "m_setmagwandcheck"
        Me.m_setmagwandcheck.Size = New System.Drawing.Size(33, 35)
        Me.m_setmagwandcheck.TabIndex = 10
        '
        'm_setmagwaendeicon
        '
        Me.m_setmagwaendeicon.Location = New System.Drawing.Point(16, 335)
        Me.m_setmagwaendeicon.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.m_setmagwaendeicon.Name = "m_setmagwaendeicon"
        Me.m_setmagwaendeicon.Size = New System.Drawing.Size(33, 35)
        Me.m_setmagwaendeicon.TabIndex = 11
        '
        'm_progressuebernehmenBauwerke
        '
        Me.m_progressuebernehmenBauwerke.Location = New System.Drawing.Point(16, 434)
        Me.m_progressuebernehmenBauwerke.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.m_progressuebernehmenBauwerke.Name = "m_progressuebernehmenBauwerke"
        Me.m_progressuebernehmenBauwerke.Size = New System.Drawing.Size(33, 35)
        Me.m_progressuebernehmenBauwerke.TabIndex = 12
        '
        'm_progressBauwerkupgrade
        '
        Me.m_progressBauwerkupgrade.Location = New System.Drawing.Point(16, 400)
        Me.m_progressBauwerkupgrade.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.m_progressBauwerkupgrade.Name = "m_progressBauwerkupgrade"
        Me.m_progressBauwerkupgrade.Size = New System.Drawing.Size(33, 35)
        Me.m_progressBauwerkupgrade.TabIndex = 13
        '
        'm_progressFreundFeind
        '
        Me.m_progressFreundFeind.Location = New System.Drawing.Point(16, 498)
        Me.m_progressFreundFeind.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.m_progressFreundFeind.Name = "m_progressFreundFeind"
        Me.m_progressFreundFeind.Size = New System.Drawing.Size(33, 35)
        Me.m_progressFreundFeind.TabIndex = 14
        '
        'm_progressReichsrueckgabe
        '
        Me.m_progressReichsrueckgabe.Location = New System.Drawing.Point(16, 532)
        Me.m_progressReichsrueckgabe.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.m_progressReichsrueckgabe.Name = "m_progressReichsrueckgabe"
        Me.m_progressReichsrueckgabe.Size = New System.Drawing.Size(33, 35)
        Me.m_progressReichsrueckgabe.TabIndex = 15
        '
        'm_listmagwandconflict
        '
        Me.m_listmagwandconflict.FormattingEnabled = True
        Me.m_listmagwandconflict.ItemHeight = 20
        Me.m_listmagwandconflict.Location = New System.Drawing.Point(482, 306)
        Me.m_listmagwandconflict.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.m_listmagwandconflict.Name = "m_listmagwandconflict"
        Me.m_listmagwandconflict.Size = New System.Drawing.Size(517, 244)
        Me.m_listmagwandconflict.TabIndex = 16
        '
        'm_progressDiverses
        '
        Me.m_progressDiverses.Location = New System.Drawing.Point(16, 468)
        Me.m_progressDiverses.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.m_progressDiverses.Name = "m_progressDiverses"
        Me.m_progressDiverses.Size = New System.Drawing.Size(33, 35)
        Me.m_progressDiverses.TabIndex = 17
        '
        'm_diverses
        '
        Me.m_diverses.Location = New System.Drawing.Point(58, 466)
        Me.m_diverses.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.m_diverses.Name = "m_diverses"
        Me.m_diverses.Size = New System.Drawing.Size(393, 34)
        Me.m_diverses.TabIndex = 18
        Me.m_diverses.Text = "Diplomatie & Schenkungen"
        Me.m_diverses.UseVisualStyleBackColor = True
        '
        'm_sl_drawwallsenemy
        '
        Me.m_sl_drawwallsenemy.Location = New System.Drawing.Point(502, 20)
        Me.m_sl_drawwallsenemy.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.m_sl_drawwallsenemy.Name = "m_sl_drawwallsenemy"
        Me.m_sl_drawwallsenemy.Size = New System.Drawing.Size(394, 35)
        Me.m_sl_drawwallsenemy.TabIndex = 19
        Me.m_sl_drawwallsenemy.Text = "zeichne magische Wände anderer Reiche"
        Me.m_sl_drawwallsenemy.UseVisualStyleBackColor = True
        '
        'm_progressbartragezerstoertewaendeaus
        '
        Me.m_progressbartragezerstoertewaendeaus.Location = New System.Drawing.Point(16, 366)
        Me.m_progressbartragezerstoertewaendeaus.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.m_progressbartragezerstoertewaendeaus.Name = "m_progressbartragezerstoertewaendeaus"
        Me.m_progressbartragezerstoertewaendeaus.Size = New System.Drawing.Size(33, 35)
        Me.m_progressbartragezerstoertewaendeaus.TabIndex = 21
        '
        'm_tragezwaendeaus
        '
        Me.m_tragezwaendeaus.Location = New System.Drawing.Point(58, 368)
        Me.m_tragezwaendeaus.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.m_tragezwaendeaus.Name = "m_tragezwaendeaus"
        Me.m_tragezwaendeaus.Size = New System.Drawing.Size(393, 34)
        Me.m_tragezwaendeaus.TabIndex = 20
        Me.m_tragezwaendeaus.Text = "trage zerstörte Wände aus"
        Me.m_tragezwaendeaus.UseVisualStyleBackColor = True
        Me.m_tragezwaendeaus.Visible = False
        '
        'cboZug
        '
        Me.cboZug.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboZug.FormattingEnabled = True
        Me.cboZug.Location = New System.Drawing.Point(1062, 88)
        Me.cboZug.Name = "cboZug"
        Me.cboZug.Size = New System.Drawing.Size(107, 30)
        Me.cboZug.TabIndex = 22
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(1057, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(112, 25)
        Me.Label1.TabIndex = 23
        Me.Label1.Text = "Monatslog"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(1058, 65)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(103, 20)
        Me.Label2.TabIndex = 24
        Me.Label2.Text = "Aktueller Zug"
        '
        'cbAktuellesReich
        '
        Me.cbAktuellesReich.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbAktuellesReich.FormattingEnabled = True
        Me.cbAktuellesReich.Location = New System.Drawing.Point(1184, 88)
        Me.cbAktuellesReich.Name = "cbAktuellesReich"
        Me.cbAktuellesReich.Size = New System.Drawing.Size(163, 30)
        Me.cbAktuellesReich.TabIndex = 25
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(1180, 65)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(119, 20)
        Me.Label3.TabIndex = 26
        Me.Label3.Text = "Aktuelles Reich"
        '
        'lblNext
        '
        Me.lblNext.AutoSize = True
        Me.lblNext.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblNext.ForeColor = System.Drawing.Color.Indigo
        Me.lblNext.Location = New System.Drawing.Point(1380, 91)
        Me.lblNext.Name = "lblNext"
        Me.lblNext.Size = New System.Drawing.Size(147, 22)
        Me.lblNext.TabIndex = 27
        Me.lblNext.Text = "nöchstes Reich"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(1381, 65)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(121, 20)
        Me.Label5.TabIndex = 28
        Me.Label5.Text = "Nächstes Reich"
        '
        'txtStatus
        '
        Me.txtStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStatus.Location = New System.Drawing.Point(1062, 155)
        Me.txtStatus.Name = "txtStatus"
        Me.txtStatus.Size = New System.Drawing.Size(464, 28)
        Me.txtStatus.TabIndex = 29
        Me.txtStatus.Text = "Alles läuft nach Plan"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(1058, 132)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(262, 20)
        Me.Label6.TabIndex = 30
        Me.Label6.Text = "Status (Unterbrechung oder sowas)"
        '
        'btnInfo
        '
        Me.btnInfo.BackColor = System.Drawing.Color.LightGreen
        Me.btnInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInfo.Location = New System.Drawing.Point(1062, 279)
        Me.btnInfo.Name = "btnInfo"
        Me.btnInfo.Size = New System.Drawing.Size(464, 58)
        Me.btnInfo.TabIndex = 31
        Me.btnInfo.Text = "Monatsinfo Schreiben"
        Me.btnInfo.UseVisualStyleBackColor = False
        '
        'btnWriteMonatsInfoWithStartTime
        '
        Me.btnWriteMonatsInfoWithStartTime.BackColor = System.Drawing.Color.RosyBrown
        Me.btnWriteMonatsInfoWithStartTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnWriteMonatsInfoWithStartTime.ForeColor = System.Drawing.Color.Black
        Me.btnWriteMonatsInfoWithStartTime.Location = New System.Drawing.Point(1062, 356)
        Me.btnWriteMonatsInfoWithStartTime.Name = "btnWriteMonatsInfoWithStartTime"
        Me.btnWriteMonatsInfoWithStartTime.Size = New System.Drawing.Size(464, 58)
        Me.btnWriteMonatsInfoWithStartTime.TabIndex = 32
        Me.btnWriteMonatsInfoWithStartTime.Text = "Monatsinfo Schreiben und Zugcounter starten"
        Me.btnWriteMonatsInfoWithStartTime.UseVisualStyleBackColor = False
        '
        'txtZugzeit
        '
        Me.txtZugzeit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtZugzeit.Location = New System.Drawing.Point(1062, 212)
        Me.txtZugzeit.Name = "txtZugzeit"
        Me.txtZugzeit.Size = New System.Drawing.Size(154, 28)
        Me.txtZugzeit.TabIndex = 33
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(1058, 189)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(139, 20)
        Me.Label7.TabIndex = 34
        Me.Label7.Text = "Zugzeit in Minuten"
        '
        'SL_Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.ClientSize = New System.Drawing.Size(1576, 586)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtZugzeit)
        Me.Controls.Add(Me.btnWriteMonatsInfoWithStartTime)
        Me.Controls.Add(Me.btnInfo)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtStatus)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.lblNext)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cbAktuellesReich)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cboZug)
        Me.Controls.Add(Me.m_progressbartragezerstoertewaendeaus)
        Me.Controls.Add(Me.m_tragezwaendeaus)
        Me.Controls.Add(Me.m_sl_drawwallsenemy)
        Me.Controls.Add(Me.m_diverses)
        Me.Controls.Add(Me.m_progressDiverses)
        Me.Controls.Add(Me.m_listmagwandconflict)
        Me.Controls.Add(Me.m_progressReichsrueckgabe)
        Me.Controls.Add(Me.m_progressFreundFeind)
        Me.Controls.Add(Me.m_progressBauwerkupgrade)
        Me.Controls.Add(Me.m_progressuebernehmenBauwerke)
        Me.Controls.Add(Me.m_setmagwaendeicon)
        Me.Controls.Add(Me.m_setmagwandcheck)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.setBauwerktypen)
        Me.Controls.Add(Me.btn_createReichsDB)
        Me.Controls.Add(Me.btn_setBauwerke)
        Me.Controls.Add(Me.m_checkgrid)
        Me.Controls.Add(Me.btn_checkStaerkenvormonat)
        Me.Controls.Add(Me.btn_erstelleFFListe)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SL_Main"
        Me.Text = "SL_Main"
        Me.TopMost = True
        CType(Me.m_checkgrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btn_erstelleFFListe As System.Windows.Forms.Button
    Friend WithEvents btn_checkStaerkenvormonat As System.Windows.Forms.Button
    Friend WithEvents m_checkgrid As System.Windows.Forms.DataGridView
    Friend WithEvents GC_Nummer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GC_staerke As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GC_staerke_alt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GC_HF As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GC_HF_alt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GC_LK As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GC_LK_alt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GC_SK As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GC_SK_alt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GC_Pferde As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GC_Pferde_alt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GC_GF As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GC_GF_alt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GC_KF As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GC_KF_alt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btn_setBauwerke As System.Windows.Forms.Button
    Friend WithEvents btn_createReichsDB As System.Windows.Forms.Button
    Friend WithEvents setBauwerktypen As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents m_setmagwandcheck As System.Windows.Forms.ProgressBar
    Friend WithEvents m_setmagwaendeicon As System.Windows.Forms.ProgressBar
    Friend WithEvents m_progressuebernehmenBauwerke As System.Windows.Forms.ProgressBar
    Friend WithEvents m_progressBauwerkupgrade As System.Windows.Forms.ProgressBar
    Friend WithEvents m_progressFreundFeind As System.Windows.Forms.ProgressBar
    Friend WithEvents m_progressReichsrueckgabe As System.Windows.Forms.ProgressBar
    Friend WithEvents m_listmagwandconflict As System.Windows.Forms.ListBox
    Friend WithEvents m_progressDiverses As System.Windows.Forms.ProgressBar
    Friend WithEvents m_diverses As System.Windows.Forms.Button
    Friend WithEvents m_sl_drawwallsenemy As System.Windows.Forms.Button
    Friend WithEvents m_progressbartragezerstoertewaendeaus As System.Windows.Forms.ProgressBar
    Friend WithEvents m_tragezwaendeaus As System.Windows.Forms.Button
    Friend WithEvents cboZug As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cbAktuellesReich As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblNext As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtStatus As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnInfo As System.Windows.Forms.Button
    Friend WithEvents btnWriteMonatsInfoWithStartTime As System.Windows.Forms.Button
    Friend WithEvents txtZugzeit As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
End Class
