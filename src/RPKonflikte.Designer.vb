<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RPKonflikte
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RPKonflikte))
        Me.Gemarke = New System.Windows.Forms.ComboBox()
        Me.RP = New System.Windows.Forms.TextBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btn_close = New System.Windows.Forms.Button()
        Me.Status = New System.Windows.Forms.Label()
        Me.Einheiten = New System.Windows.Forms.ListBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.RP_kapazitaet = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.RP_fracht = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'Gemarke
        '
        Me.Gemarke.FormattingEnabled = True
        Me.Gemarke.Location = New System.Drawing.Point(94, 52)
        Me.Gemarke.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Gemarke.Name = "Gemarke"
        Me.Gemarke.Size = New System.Drawing.Size(199, 28)
        Me.Gemarke.TabIndex = 0
        '
        'RP
        '
        Me.RP.Location = New System.Drawing.Point(18, 143)
        Me.RP.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.RP.Name = "RP"
        Me.RP.Size = New System.Drawing.Size(148, 26)
        Me.RP.TabIndex = 2
        '
        'btn_close
        '
        Me.btn_close.BackgroundImage = CType(resources.GetObject("btn_close.BackgroundImage"), System.Drawing.Image)
        Me.btn_close.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_close.Location = New System.Drawing.Point(327, 348)
        Me.btn_close.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_close.Name = "btn_close"
        Me.btn_close.Size = New System.Drawing.Size(60, 62)
        Me.btn_close.TabIndex = 71
        Me.ToolTip1.SetToolTip(Me.btn_close, "close")
        Me.btn_close.UseVisualStyleBackColor = True
        '
        'Status
        '
        Me.Status.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Status.Location = New System.Drawing.Point(90, 14)
        Me.Status.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Status.Name = "Status"
        Me.Status.Size = New System.Drawing.Size(210, 34)
        Me.Status.TabIndex = 3
        Me.Status.Text = "keine Konflikte vorhanden"
        Me.Status.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Einheiten
        '
        Me.Einheiten.FormattingEnabled = True
        Me.Einheiten.ItemHeight = 20
        Me.Einheiten.Location = New System.Drawing.Point(207, 152)
        Me.Einheiten.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Einheiten.Name = "Einheiten"
        Me.Einheiten.Size = New System.Drawing.Size(178, 184)
        Me.Einheiten.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(202, 117)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(158, 20)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "betroffene Einheiten:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(18, 117)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(101, 20)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Raumpunkte"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(18, 178)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(150, 40)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Raumpunkte Kapazität für Fracht"
        '
        'RP_kapazitaet
        '
        Me.RP_kapazitaet.Location = New System.Drawing.Point(18, 225)
        Me.RP_kapazitaet.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.RP_kapazitaet.Name = "RP_kapazitaet"
        Me.RP_kapazitaet.Size = New System.Drawing.Size(148, 26)
        Me.RP_kapazitaet.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(18, 263)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(146, 49)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Raumpunkte belegt für Fracht"
        '
        'RP_fracht
        '
        Me.RP_fracht.Location = New System.Drawing.Point(18, 308)
        Me.RP_fracht.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.RP_fracht.Name = "RP_fracht"
        Me.RP_fracht.Size = New System.Drawing.Size(148, 26)
        Me.RP_fracht.TabIndex = 9
        '
        'RPKonflikte
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.ClientSize = New System.Drawing.Size(405, 425)
        Me.Controls.Add(Me.btn_close)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.RP_fracht)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.RP_kapazitaet)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Einheiten)
        Me.Controls.Add(Me.Status)
        Me.Controls.Add(Me.RP)
        Me.Controls.Add(Me.Gemarke)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "RPKonflikte"
        Me.Text = "RP Konflikte"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Gemarke As System.Windows.Forms.ComboBox
    Friend WithEvents RP As System.Windows.Forms.TextBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Status As System.Windows.Forms.Label
    Friend WithEvents Einheiten As System.Windows.Forms.ListBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents RP_kapazitaet As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents RP_fracht As System.Windows.Forms.TextBox
    Friend WithEvents btn_close As System.Windows.Forms.Button
End Class
