<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Ruesten_Reparieren_BP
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Ruesten_Reparieren_BP))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btn_close = New System.Windows.Forms.Button()
        Me.btn_Bauwerk_reparieren = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tbBauwerksart = New System.Windows.Forms.TextBox()
        Me.tb_BP_max = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tb_BP_act = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.tb_kf = New System.Windows.Forms.TextBox()
        Me.tb_gf = New System.Windows.Forms.TextBox()
        Me.tb_reperatur = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'btn_close
        '
        Me.btn_close.BackgroundImage = CType(resources.GetObject("btn_close.BackgroundImage"), System.Drawing.Image)
        Me.btn_close.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_close.Location = New System.Drawing.Point(214, 262)
        Me.btn_close.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_close.Name = "btn_close"
        Me.btn_close.Size = New System.Drawing.Size(60, 62)
        Me.btn_close.TabIndex = 70
        Me.ToolTip1.SetToolTip(Me.btn_close, "close")
        Me.btn_close.UseVisualStyleBackColor = True
        '
        'btn_Bauwerk_reparieren
        '
        Me.btn_Bauwerk_reparieren.BackgroundImage = CType(resources.GetObject("btn_Bauwerk_reparieren.BackgroundImage"), System.Drawing.Image)
        Me.btn_Bauwerk_reparieren.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_Bauwerk_reparieren.Location = New System.Drawing.Point(24, 262)
        Me.btn_Bauwerk_reparieren.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_Bauwerk_reparieren.Name = "btn_Bauwerk_reparieren"
        Me.btn_Bauwerk_reparieren.Size = New System.Drawing.Size(60, 62)
        Me.btn_Bauwerk_reparieren.TabIndex = 304
        Me.ToolTip1.SetToolTip(Me.btn_Bauwerk_reparieren, "Bauwerk reparieren")
        Me.btn_Bauwerk_reparieren.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(20, 29)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(102, 20)
        Me.Label1.TabIndex = 305
        Me.Label1.Text = "Bauwerksart:"
        '
        'tbBauwerksart
        '
        Me.tbBauwerksart.Location = New System.Drawing.Point(126, 25)
        Me.tbBauwerksart.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tbBauwerksart.Name = "tbBauwerksart"
        Me.tbBauwerksart.ReadOnly = True
        Me.tbBauwerksart.Size = New System.Drawing.Size(148, 26)
        Me.tbBauwerksart.TabIndex = 306
        '
        'tb_BP_max
        '
        Me.tb_BP_max.Location = New System.Drawing.Point(126, 135)
        Me.tb_BP_max.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tb_BP_max.Name = "tb_BP_max"
        Me.tb_BP_max.ReadOnly = True
        Me.tb_BP_max.Size = New System.Drawing.Size(148, 26)
        Me.tb_BP_max.TabIndex = 308
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(20, 140)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(75, 20)
        Me.Label2.TabIndex = 307
        Me.Label2.Text = "BP max.::"
        '
        'tb_BP_act
        '
        Me.tb_BP_act.Location = New System.Drawing.Point(126, 105)
        Me.tb_BP_act.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tb_BP_act.Name = "tb_BP_act"
        Me.tb_BP_act.ReadOnly = True
        Me.tb_BP_act.Size = New System.Drawing.Size(148, 26)
        Me.tb_BP_act.TabIndex = 310
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(20, 109)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 20)
        Me.Label3.TabIndex = 309
        Me.Label3.Text = "BP akt.:"
        '
        'tb_kf
        '
        Me.tb_kf.Location = New System.Drawing.Point(214, 65)
        Me.tb_kf.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tb_kf.Name = "tb_kf"
        Me.tb_kf.ReadOnly = True
        Me.tb_kf.Size = New System.Drawing.Size(60, 26)
        Me.tb_kf.TabIndex = 312
        '
        'tb_gf
        '
        Me.tb_gf.Location = New System.Drawing.Point(126, 65)
        Me.tb_gf.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tb_gf.Name = "tb_gf"
        Me.tb_gf.ReadOnly = True
        Me.tb_gf.Size = New System.Drawing.Size(84, 26)
        Me.tb_gf.TabIndex = 314
        '
        'tb_reperatur
        '
        Me.tb_reperatur.Location = New System.Drawing.Point(126, 194)
        Me.tb_reperatur.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tb_reperatur.Name = "tb_reperatur"
        Me.tb_reperatur.Size = New System.Drawing.Size(148, 26)
        Me.tb_reperatur.TabIndex = 316
        Me.tb_reperatur.Text = "0"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(20, 198)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(110, 20)
        Me.Label4.TabIndex = 315
        Me.Label4.Text = "BP Reperatur:"
        '
        'Ruesten_Reparieren_BP
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.ClientSize = New System.Drawing.Size(291, 337)
        Me.Controls.Add(Me.tb_reperatur)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.tb_gf)
        Me.Controls.Add(Me.tb_kf)
        Me.Controls.Add(Me.tb_BP_act)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.tb_BP_max)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.tbBauwerksart)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btn_Bauwerk_reparieren)
        Me.Controls.Add(Me.btn_close)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Ruesten_Reparieren_BP"
        Me.Text = "Bauwerk reparieren"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btn_close As System.Windows.Forms.Button
    Friend WithEvents btn_Bauwerk_reparieren As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tbBauwerksart As System.Windows.Forms.TextBox
    Friend WithEvents tb_BP_max As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tb_BP_act As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents tb_kf As System.Windows.Forms.TextBox
    Friend WithEvents tb_gf As System.Windows.Forms.TextBox
    Friend WithEvents tb_reperatur As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
