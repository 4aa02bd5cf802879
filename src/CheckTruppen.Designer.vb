<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CheckTruppen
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CheckTruppen))
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.besgs = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.s = New System.Windows.Forms.TextBox
        Me.p = New System.Windows.Forms.TextBox
        Me.sk = New System.Windows.Forms.TextBox
        Me.lk = New System.Windows.Forms.TextBox
        Me.hf = New System.Windows.Forms.TextBox
        Me.r = New System.Windows.Forms.TextBox
        Me.gs = New System.Windows.Forms.TextBox
        Me.k = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.n_besGs = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.n_s = New System.Windows.Forms.TextBox
        Me.n_p = New System.Windows.Forms.TextBox
        Me.n_sk = New System.Windows.Forms.TextBox
        Me.n_lk = New System.Windows.Forms.TextBox
        Me.n_hf = New System.Windows.Forms.TextBox
        Me.n_r = New System.Windows.Forms.TextBox
        Me.n_gs = New System.Windows.Forms.TextBox
        Me.n_k = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btn_close = New System.Windows.Forms.Button
        Me.check_staerken = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.Frame1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Frame1.Controls.Add(Me.besgs)
        Me.Frame1.Controls.Add(Me.Label1)
        Me.Frame1.Controls.Add(Me.s)
        Me.Frame1.Controls.Add(Me.p)
        Me.Frame1.Controls.Add(Me.sk)
        Me.Frame1.Controls.Add(Me.lk)
        Me.Frame1.Controls.Add(Me.hf)
        Me.Frame1.Controls.Add(Me.r)
        Me.Frame1.Controls.Add(Me.gs)
        Me.Frame1.Controls.Add(Me.k)
        Me.Frame1.Controls.Add(Me.Label14)
        Me.Frame1.Controls.Add(Me.Label12)
        Me.Frame1.Controls.Add(Me.Label11)
        Me.Frame1.Controls.Add(Me.Label10)
        Me.Frame1.Controls.Add(Me.Label9)
        Me.Frame1.Controls.Add(Me.Label8)
        Me.Frame1.Controls.Add(Me.Label6)
        Me.Frame1.Controls.Add(Me.Label2)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(18, 18)
        Me.Frame1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(801, 117)
        Me.Frame1.TabIndex = 77
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Truppen am Rundenanfang:"
        '
        'besgs
        '
        Me.besgs.AcceptsReturn = True
        Me.besgs.BackColor = System.Drawing.SystemColors.Window
        Me.besgs.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.besgs.ForeColor = System.Drawing.SystemColors.WindowText
        Me.besgs.Location = New System.Drawing.Point(656, 66)
        Me.besgs.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.besgs.MaxLength = 0
        Me.besgs.Name = "besgs"
        Me.besgs.ReadOnly = True
        Me.besgs.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.besgs.Size = New System.Drawing.Size(130, 26)
        Me.besgs.TabIndex = 66
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(654, 35)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(134, 22)
        Me.Label1.TabIndex = 67
        Me.Label1.Text = "Kampfeinnahmen"
        '
        's
        '
        Me.s.AcceptsReturn = True
        Me.s.BackColor = System.Drawing.SystemColors.Window
        Me.s.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.s.ForeColor = System.Drawing.SystemColors.WindowText
        Me.s.Location = New System.Drawing.Point(189, 66)
        Me.s.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.s.MaxLength = 0
        Me.s.Name = "s"
        Me.s.ReadOnly = True
        Me.s.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.s.Size = New System.Drawing.Size(82, 26)
        Me.s.TabIndex = 47
        '
        'p
        '
        Me.p.AcceptsReturn = True
        Me.p.BackColor = System.Drawing.SystemColors.Window
        Me.p.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.p.ForeColor = System.Drawing.SystemColors.WindowText
        Me.p.Location = New System.Drawing.Point(441, 66)
        Me.p.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.p.MaxLength = 0
        Me.p.Name = "p"
        Me.p.ReadOnly = True
        Me.p.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.p.Size = New System.Drawing.Size(68, 26)
        Me.p.TabIndex = 46
        '
        'sk
        '
        Me.sk.AcceptsReturn = True
        Me.sk.BackColor = System.Drawing.SystemColors.Window
        Me.sk.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.sk.ForeColor = System.Drawing.SystemColors.WindowText
        Me.sk.Location = New System.Drawing.Point(386, 66)
        Me.sk.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.sk.MaxLength = 0
        Me.sk.Name = "sk"
        Me.sk.ReadOnly = True
        Me.sk.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.sk.Size = New System.Drawing.Size(46, 26)
        Me.sk.TabIndex = 45
        '
        'lk
        '
        Me.lk.AcceptsReturn = True
        Me.lk.BackColor = System.Drawing.SystemColors.Window
        Me.lk.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.lk.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lk.Location = New System.Drawing.Point(334, 66)
        Me.lk.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lk.MaxLength = 0
        Me.lk.Name = "lk"
        Me.lk.ReadOnly = True
        Me.lk.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lk.Size = New System.Drawing.Size(48, 26)
        Me.lk.TabIndex = 44
        '
        'hf
        '
        Me.hf.AcceptsReturn = True
        Me.hf.BackColor = System.Drawing.SystemColors.Window
        Me.hf.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.hf.ForeColor = System.Drawing.SystemColors.WindowText
        Me.hf.Location = New System.Drawing.Point(276, 66)
        Me.hf.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.hf.MaxLength = 0
        Me.hf.Name = "hf"
        Me.hf.ReadOnly = True
        Me.hf.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.hf.Size = New System.Drawing.Size(55, 26)
        Me.hf.TabIndex = 43
        '
        'r
        '
        Me.r.AcceptsReturn = True
        Me.r.BackColor = System.Drawing.SystemColors.Window
        Me.r.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.r.ForeColor = System.Drawing.SystemColors.WindowText
        Me.r.Location = New System.Drawing.Point(104, 66)
        Me.r.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.r.MaxLength = 0
        Me.r.Name = "r"
        Me.r.ReadOnly = True
        Me.r.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.r.Size = New System.Drawing.Size(80, 26)
        Me.r.TabIndex = 42
        '
        'gs
        '
        Me.gs.AcceptsReturn = True
        Me.gs.BackColor = System.Drawing.SystemColors.Window
        Me.gs.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.gs.ForeColor = System.Drawing.SystemColors.WindowText
        Me.gs.Location = New System.Drawing.Point(522, 66)
        Me.gs.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gs.MaxLength = 0
        Me.gs.Name = "gs"
        Me.gs.ReadOnly = True
        Me.gs.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.gs.Size = New System.Drawing.Size(122, 26)
        Me.gs.TabIndex = 41
        '
        'k
        '
        Me.k.AcceptsReturn = True
        Me.k.BackColor = System.Drawing.SystemColors.Window
        Me.k.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.k.ForeColor = System.Drawing.SystemColors.WindowText
        Me.k.Location = New System.Drawing.Point(16, 66)
        Me.k.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.k.MaxLength = 0
        Me.k.Name = "k"
        Me.k.ReadOnly = True
        Me.k.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.k.Size = New System.Drawing.Size(80, 26)
        Me.k.TabIndex = 37
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(189, 35)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(66, 22)
        Me.Label14.TabIndex = 65
        Me.Label14.Text = "Schiffe:"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(440, 35)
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
        Me.Label11.Location = New System.Drawing.Point(388, 35)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(42, 22)
        Me.Label11.TabIndex = 62
        Me.Label11.Text = "SK"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(338, 35)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(40, 22)
        Me.Label10.TabIndex = 61
        Me.Label10.Text = "LK"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(279, 35)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(45, 22)
        Me.Label9.TabIndex = 60
        Me.Label9.Text = "HF"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(104, 35)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(62, 22)
        Me.Label8.TabIndex = 59
        Me.Label8.Text = "Reiter:"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(520, 35)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(82, 22)
        Me.Label6.TabIndex = 57
        Me.Label6.Text = "GS"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(14, 35)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(64, 22)
        Me.Label2.TabIndex = 53
        Me.Label2.Text = "Krieger:"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.GroupBox1.Controls.Add(Me.n_besGs)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.n_s)
        Me.GroupBox1.Controls.Add(Me.n_p)
        Me.GroupBox1.Controls.Add(Me.n_sk)
        Me.GroupBox1.Controls.Add(Me.n_lk)
        Me.GroupBox1.Controls.Add(Me.n_hf)
        Me.GroupBox1.Controls.Add(Me.n_r)
        Me.GroupBox1.Controls.Add(Me.n_gs)
        Me.GroupBox1.Controls.Add(Me.n_k)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox1.Location = New System.Drawing.Point(18, 145)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupBox1.Size = New System.Drawing.Size(801, 117)
        Me.GroupBox1.TabIndex = 78
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Truppen am Rundenende:"
        '
        'n_besGs
        '
        Me.n_besGs.AcceptsReturn = True
        Me.n_besGs.BackColor = System.Drawing.SystemColors.Window
        Me.n_besGs.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.n_besGs.ForeColor = System.Drawing.SystemColors.WindowText
        Me.n_besGs.Location = New System.Drawing.Point(656, 66)
        Me.n_besGs.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.n_besGs.MaxLength = 0
        Me.n_besGs.Name = "n_besGs"
        Me.n_besGs.ReadOnly = True
        Me.n_besGs.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.n_besGs.Size = New System.Drawing.Size(130, 26)
        Me.n_besGs.TabIndex = 66
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(654, 35)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(134, 22)
        Me.Label3.TabIndex = 67
        Me.Label3.Text = "Kampfeinnahmen"
        '
        'n_s
        '
        Me.n_s.AcceptsReturn = True
        Me.n_s.BackColor = System.Drawing.SystemColors.Window
        Me.n_s.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.n_s.ForeColor = System.Drawing.SystemColors.WindowText
        Me.n_s.Location = New System.Drawing.Point(189, 66)
        Me.n_s.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.n_s.MaxLength = 0
        Me.n_s.Name = "n_s"
        Me.n_s.ReadOnly = True
        Me.n_s.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.n_s.Size = New System.Drawing.Size(82, 26)
        Me.n_s.TabIndex = 47
        '
        'n_p
        '
        Me.n_p.AcceptsReturn = True
        Me.n_p.BackColor = System.Drawing.SystemColors.Window
        Me.n_p.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.n_p.ForeColor = System.Drawing.SystemColors.WindowText
        Me.n_p.Location = New System.Drawing.Point(441, 66)
        Me.n_p.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.n_p.MaxLength = 0
        Me.n_p.Name = "n_p"
        Me.n_p.ReadOnly = True
        Me.n_p.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.n_p.Size = New System.Drawing.Size(68, 26)
        Me.n_p.TabIndex = 46
        '
        'n_sk
        '
        Me.n_sk.AcceptsReturn = True
        Me.n_sk.BackColor = System.Drawing.SystemColors.Window
        Me.n_sk.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.n_sk.ForeColor = System.Drawing.SystemColors.WindowText
        Me.n_sk.Location = New System.Drawing.Point(386, 66)
        Me.n_sk.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.n_sk.MaxLength = 0
        Me.n_sk.Name = "n_sk"
        Me.n_sk.ReadOnly = True
        Me.n_sk.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.n_sk.Size = New System.Drawing.Size(46, 26)
        Me.n_sk.TabIndex = 45
        '
        'n_lk
        '
        Me.n_lk.AcceptsReturn = True
        Me.n_lk.BackColor = System.Drawing.SystemColors.Window
        Me.n_lk.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.n_lk.ForeColor = System.Drawing.SystemColors.WindowText
        Me.n_lk.Location = New System.Drawing.Point(334, 66)
        Me.n_lk.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.n_lk.MaxLength = 0
        Me.n_lk.Name = "n_lk"
        Me.n_lk.ReadOnly = True
        Me.n_lk.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.n_lk.Size = New System.Drawing.Size(48, 26)
        Me.n_lk.TabIndex = 44
        '
        'n_hf
        '
        Me.n_hf.AcceptsReturn = True
        Me.n_hf.BackColor = System.Drawing.SystemColors.Window
        Me.n_hf.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.n_hf.ForeColor = System.Drawing.SystemColors.WindowText
        Me.n_hf.Location = New System.Drawing.Point(276, 66)
        Me.n_hf.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.n_hf.MaxLength = 0
        Me.n_hf.Name = "n_hf"
        Me.n_hf.ReadOnly = True
        Me.n_hf.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.n_hf.Size = New System.Drawing.Size(55, 26)
        Me.n_hf.TabIndex = 43
        '
        'n_r
        '
        Me.n_r.AcceptsReturn = True
        Me.n_r.BackColor = System.Drawing.SystemColors.Window
        Me.n_r.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.n_r.ForeColor = System.Drawing.SystemColors.WindowText
        Me.n_r.Location = New System.Drawing.Point(104, 66)
        Me.n_r.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.n_r.MaxLength = 0
        Me.n_r.Name = "n_r"
        Me.n_r.ReadOnly = True
        Me.n_r.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.n_r.Size = New System.Drawing.Size(80, 26)
        Me.n_r.TabIndex = 42
        '
        'n_gs
        '
        Me.n_gs.AcceptsReturn = True
        Me.n_gs.BackColor = System.Drawing.SystemColors.Window
        Me.n_gs.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.n_gs.ForeColor = System.Drawing.SystemColors.WindowText
        Me.n_gs.Location = New System.Drawing.Point(522, 66)
        Me.n_gs.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.n_gs.MaxLength = 0
        Me.n_gs.Name = "n_gs"
        Me.n_gs.ReadOnly = True
        Me.n_gs.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.n_gs.Size = New System.Drawing.Size(122, 26)
        Me.n_gs.TabIndex = 41
        '
        'n_k
        '
        Me.n_k.AcceptsReturn = True
        Me.n_k.BackColor = System.Drawing.SystemColors.Window
        Me.n_k.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.n_k.ForeColor = System.Drawing.SystemColors.WindowText
        Me.n_k.Location = New System.Drawing.Point(16, 66)
        Me.n_k.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.n_k.MaxLength = 0
        Me.n_k.Name = "n_k"
        Me.n_k.ReadOnly = True
        Me.n_k.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.n_k.Size = New System.Drawing.Size(80, 26)
        Me.n_k.TabIndex = 37
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(189, 35)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(66, 22)
        Me.Label4.TabIndex = 65
        Me.Label4.Text = "Schiffe:"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(440, 35)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(82, 22)
        Me.Label5.TabIndex = 63
        Me.Label5.Text = "Pferde"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(388, 35)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(42, 22)
        Me.Label7.TabIndex = 62
        Me.Label7.Text = "SK"
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(338, 35)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(40, 22)
        Me.Label13.TabIndex = 61
        Me.Label13.Text = "LK"
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(279, 35)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(45, 22)
        Me.Label15.TabIndex = 60
        Me.Label15.Text = "HF"
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(104, 35)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(62, 22)
        Me.Label16.TabIndex = 59
        Me.Label16.Text = "Reiter:"
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(520, 35)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(82, 22)
        Me.Label17.TabIndex = 57
        Me.Label17.Text = "GS"
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(14, 35)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.Size = New System.Drawing.Size(64, 22)
        Me.Label18.TabIndex = 53
        Me.Label18.Text = "Krieger:"
        '
        'btn_close
        '
        Me.btn_close.BackgroundImage = CType(resources.GetObject("btn_close.BackgroundImage"), System.Drawing.Image)
        Me.btn_close.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_close.Location = New System.Drawing.Point(759, 272)
        Me.btn_close.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_close.Name = "btn_close"
        Me.btn_close.Size = New System.Drawing.Size(60, 62)
        Me.btn_close.TabIndex = 81
        Me.ToolTip1.SetToolTip(Me.btn_close, "close")
        Me.btn_close.UseVisualStyleBackColor = True
        '
        'check_staerken
        '
        Me.check_staerken.AcceptsReturn = True
        Me.check_staerken.BackColor = System.Drawing.Color.Crimson
        Me.check_staerken.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.check_staerken.ForeColor = System.Drawing.SystemColors.WindowText
        Me.check_staerken.Location = New System.Drawing.Point(260, 285)
        Me.check_staerken.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.check_staerken.MaxLength = 0
        Me.check_staerken.Name = "check_staerken"
        Me.check_staerken.ReadOnly = True
        Me.check_staerken.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.check_staerken.Size = New System.Drawing.Size(30, 26)
        Me.check_staerken.TabIndex = 82
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(32, 289)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(230, 31)
        Me.Label19.TabIndex = 83
        Me.Label19.Text = "Check Krieger/Reiter Stärken:"
        '
        'CheckTruppen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowOnly
        Me.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.ClientSize = New System.Drawing.Size(826, 343)
        Me.Controls.Add(Me.check_staerken)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.btn_close)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Frame1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CheckTruppen"
        Me.Text = "überprüfe Truppen"
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents s As System.Windows.Forms.TextBox
    Public WithEvents p As System.Windows.Forms.TextBox
    Public WithEvents sk As System.Windows.Forms.TextBox
    Public WithEvents lk As System.Windows.Forms.TextBox
    Public WithEvents hf As System.Windows.Forms.TextBox
    Public WithEvents r As System.Windows.Forms.TextBox
    Public WithEvents gs As System.Windows.Forms.TextBox
    Public WithEvents k As System.Windows.Forms.TextBox
    Public WithEvents Label14 As System.Windows.Forms.Label
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents besgs As System.Windows.Forms.TextBox
    Public WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Public WithEvents n_besGs As System.Windows.Forms.TextBox
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents n_s As System.Windows.Forms.TextBox
    Public WithEvents n_p As System.Windows.Forms.TextBox
    Public WithEvents n_sk As System.Windows.Forms.TextBox
    Public WithEvents n_lk As System.Windows.Forms.TextBox
    Public WithEvents n_hf As System.Windows.Forms.TextBox
    Public WithEvents n_r As System.Windows.Forms.TextBox
    Public WithEvents n_gs As System.Windows.Forms.TextBox
    Public WithEvents n_k As System.Windows.Forms.TextBox
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Label13 As System.Windows.Forms.Label
    Public WithEvents Label15 As System.Windows.Forms.Label
    Public WithEvents Label16 As System.Windows.Forms.Label
    Public WithEvents Label17 As System.Windows.Forms.Label
    Public WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btn_close As System.Windows.Forms.Button
    Public WithEvents check_staerken As System.Windows.Forms.TextBox
    Public WithEvents Label19 As System.Windows.Forms.Label
End Class
