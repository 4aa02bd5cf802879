<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Unit_transferHF
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Unit_transferHF))
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.trg_staerke = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.trg_hf = New System.Windows.Forms.TextBox()
        Me.trg_lk = New System.Windows.Forms.TextBox()
        Me.trg_sk = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.src_staerke = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.src_hf = New System.Windows.Forms.TextBox()
        Me.src_lk = New System.Windows.Forms.TextBox()
        Me.src_sk = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.trg_nummer = New System.Windows.Forms.ComboBox()
        Me.src_nummer = New System.Windows.Forms.TextBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.btn_action = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.HF_count = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TextBox4)
        Me.GroupBox2.Controls.Add(Me.trg_staerke)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.trg_hf)
        Me.GroupBox2.Controls.Add(Me.trg_lk)
        Me.GroupBox2.Controls.Add(Me.trg_sk)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Location = New System.Drawing.Point(254, 55)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox2.Size = New System.Drawing.Size(228, 143)
        Me.GroupBox2.TabIndex = 71
        Me.GroupBox2.TabStop = False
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
        Me.trg_staerke.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.trg_staerke.Location = New System.Drawing.Point(92, 22)
        Me.trg_staerke.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trg_staerke.Name = "trg_staerke"
        Me.trg_staerke.ReadOnly = True
        Me.trg_staerke.Size = New System.Drawing.Size(116, 26)
        Me.trg_staerke.TabIndex = 42
        Me.trg_staerke.Text = "0"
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
        'trg_hf
        '
        Me.trg_hf.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.trg_hf.Location = New System.Drawing.Point(21, 85)
        Me.trg_hf.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trg_hf.Name = "trg_hf"
        Me.trg_hf.ReadOnly = True
        Me.trg_hf.Size = New System.Drawing.Size(55, 26)
        Me.trg_hf.TabIndex = 44
        Me.trg_hf.Text = "0"
        '
        'trg_lk
        '
        Me.trg_lk.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.trg_lk.Location = New System.Drawing.Point(87, 85)
        Me.trg_lk.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trg_lk.Name = "trg_lk"
        Me.trg_lk.ReadOnly = True
        Me.trg_lk.Size = New System.Drawing.Size(55, 26)
        Me.trg_lk.TabIndex = 45
        Me.trg_lk.Text = "0"
        '
        'trg_sk
        '
        Me.trg_sk.BackColor = System.Drawing.SystemColors.InactiveBorder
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
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.src_staerke)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.src_hf)
        Me.GroupBox1.Controls.Add(Me.src_lk)
        Me.GroupBox1.Controls.Add(Me.src_sk)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 54)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox1.Size = New System.Drawing.Size(228, 145)
        Me.GroupBox1.TabIndex = 70
        Me.GroupBox1.TabStop = False
        '
        'src_staerke
        '
        Me.src_staerke.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.src_staerke.Location = New System.Drawing.Point(92, 22)
        Me.src_staerke.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.src_staerke.Name = "src_staerke"
        Me.src_staerke.ReadOnly = True
        Me.src_staerke.Size = New System.Drawing.Size(116, 26)
        Me.src_staerke.TabIndex = 42
        Me.src_staerke.Text = "0"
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
        'src_hf
        '
        Me.src_hf.BackColor = System.Drawing.SystemColors.InactiveBorder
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
        Me.src_lk.BackColor = System.Drawing.SystemColors.InactiveBorder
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
        Me.src_sk.BackColor = System.Drawing.SystemColors.InactiveBorder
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
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(202, 22)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(150, 20)
        Me.Label2.TabIndex = 69
        Me.Label2.Text = "HF transferieren zu:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(20, 23)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(62, 20)
        Me.Label1.TabIndex = 68
        Me.Label1.Text = "Einheit:"
        '
        'trg_nummer
        '
        Me.trg_nummer.FormattingEnabled = True
        Me.trg_nummer.Location = New System.Drawing.Point(360, 17)
        Me.trg_nummer.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trg_nummer.Name = "trg_nummer"
        Me.trg_nummer.Size = New System.Drawing.Size(104, 28)
        Me.trg_nummer.TabIndex = 67
        '
        'src_nummer
        '
        Me.src_nummer.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.src_nummer.Location = New System.Drawing.Point(82, 18)
        Me.src_nummer.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.src_nummer.Name = "src_nummer"
        Me.src_nummer.ReadOnly = True
        Me.src_nummer.Size = New System.Drawing.Size(55, 26)
        Me.src_nummer.TabIndex = 66
        '
        'Button3
        '
        Me.Button3.BackgroundImage = CType(resources.GetObject("Button3.BackgroundImage"), System.Drawing.Image)
        Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button3.Location = New System.Drawing.Point(422, 222)
        Me.Button3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(60, 62)
        Me.Button3.TabIndex = 65
        Me.ToolTip1.SetToolTip(Me.Button3, "beenden")
        Me.Button3.UseVisualStyleBackColor = True
        '
        'btn_action
        '
        Me.btn_action.BackgroundImage = CType(resources.GetObject("btn_action.BackgroundImage"), System.Drawing.Image)
        Me.btn_action.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_action.Location = New System.Drawing.Point(352, 222)
        Me.btn_action.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_action.Name = "btn_action"
        Me.btn_action.Size = New System.Drawing.Size(60, 62)
        Me.btn_action.TabIndex = 64
        Me.ToolTip1.SetToolTip(Me.btn_action, "HF transferieren")
        Me.btn_action.UseVisualStyleBackColor = True
        '
        'HF_count
        '
        Me.HF_count.BackColor = System.Drawing.SystemColors.Control
        Me.HF_count.Location = New System.Drawing.Point(170, 208)
        Me.HF_count.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.HF_count.Name = "HF_count"
        Me.HF_count.Size = New System.Drawing.Size(116, 26)
        Me.HF_count.TabIndex = 50
        Me.HF_count.Text = "0"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(33, 212)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(129, 20)
        Me.Label7.TabIndex = 51
        Me.Label7.Text = "HF transferieren:"
        '
        'Unit_transferHF
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.ClientSize = New System.Drawing.Size(515, 306)
        Me.Controls.Add(Me.HF_count)
        Me.Controls.Add(Me.Label7)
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
        Me.Name = "Unit_transferHF"
        Me.Text = "Transferiere Heerführer"
        Me.TopMost = True
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents trg_staerke As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents trg_hf As System.Windows.Forms.TextBox
    Friend WithEvents trg_lk As System.Windows.Forms.TextBox
    Friend WithEvents trg_sk As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents src_staerke As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents src_hf As System.Windows.Forms.TextBox
    Friend WithEvents src_lk As System.Windows.Forms.TextBox
    Friend WithEvents src_sk As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents trg_nummer As System.Windows.Forms.ComboBox
    Friend WithEvents src_nummer As System.Windows.Forms.TextBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents btn_action As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents HF_count As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
End Class
