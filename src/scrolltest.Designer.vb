<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class scrolltest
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(scrolltest))
        Me.m_panel_buttonbar = New System.Windows.Forms.Panel()
        Me.Button_panel = New System.Windows.Forms.Panel()
        Me.btn_spalten = New System.Windows.Forms.Button()
        Me.btn_nextunit = New System.Windows.Forms.Button()
        Me.btn_zauberduell = New System.Windows.Forms.Button()
        Me.btn_katapultieren = New System.Windows.Forms.Button()
        Me.btn_auferobern = New System.Windows.Forms.Button()
        Me.btn_hf_tauschen = New System.Windows.Forms.Button()
        Me.btn_wanderrichten = New System.Windows.Forms.Button()
        Me.btn_bleibtstehen = New System.Windows.Forms.Button()
        Me.btn_teleportmodus = New System.Windows.Forms.Button()
        Me.btn_fusionieren = New System.Windows.Forms.Button()
        Me.btn_kriegerzureiter = New System.Windows.Forms.Button()
        Me.btn_schifftaus = New System.Windows.Forms.Button()
        Me.btn_pluendern = New System.Windows.Forms.Button()
        Me.btn_miniselect = New System.Windows.Forms.Button()
        Me.btn_wandzerstoeren = New System.Windows.Forms.Button()
        Me.m_btn_singleundo = New System.Windows.Forms.Button()
        Me.btn_reiterzukriegern = New System.Windows.Forms.Button()
        Me.btn_GStransfer = New System.Windows.Forms.Button()
        Me.btn_einschiffen = New System.Windows.Forms.Button()
        Me.btn_bannen = New System.Windows.Forms.Button()
        Me.zug_info = New System.Windows.Forms.TextBox()
        Me.btn_phase = New System.Windows.Forms.Button()
        Me.m_btn_hidepanels = New System.Windows.Forms.Button()
        Me.m_panel_buttonbar.SuspendLayout()
        Me.Button_panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'm_panel_buttonbar
        '
        Me.m_panel_buttonbar.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.m_panel_buttonbar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.m_panel_buttonbar.Controls.Add(Me.Button_panel)
        Me.m_panel_buttonbar.Controls.Add(Me.m_btn_hidepanels)
        Me.m_panel_buttonbar.Location = New System.Drawing.Point(58, 11)
        Me.m_panel_buttonbar.Name = "m_panel_buttonbar"
        Me.m_panel_buttonbar.Size = New System.Drawing.Size(483, 37)
        Me.m_panel_buttonbar.TabIndex = 333
        '
        'Button_panel
        '
        Me.Button_panel.Controls.Add(Me.btn_spalten)
        Me.Button_panel.Controls.Add(Me.btn_nextunit)
        Me.Button_panel.Controls.Add(Me.btn_zauberduell)
        Me.Button_panel.Controls.Add(Me.btn_katapultieren)
        Me.Button_panel.Controls.Add(Me.btn_auferobern)
        Me.Button_panel.Controls.Add(Me.btn_hf_tauschen)
        Me.Button_panel.Controls.Add(Me.btn_wanderrichten)
        Me.Button_panel.Controls.Add(Me.btn_bleibtstehen)
        Me.Button_panel.Controls.Add(Me.btn_teleportmodus)
        Me.Button_panel.Controls.Add(Me.btn_fusionieren)
        Me.Button_panel.Controls.Add(Me.btn_kriegerzureiter)
        Me.Button_panel.Controls.Add(Me.btn_schifftaus)
        Me.Button_panel.Controls.Add(Me.btn_pluendern)
        Me.Button_panel.Controls.Add(Me.btn_miniselect)
        Me.Button_panel.Controls.Add(Me.btn_wandzerstoeren)
        Me.Button_panel.Controls.Add(Me.m_btn_singleundo)
        Me.Button_panel.Controls.Add(Me.btn_reiterzukriegern)
        Me.Button_panel.Controls.Add(Me.btn_GStransfer)
        Me.Button_panel.Controls.Add(Me.btn_einschiffen)
        Me.Button_panel.Controls.Add(Me.btn_bannen)
        Me.Button_panel.Location = New System.Drawing.Point(43, 0)
        Me.Button_panel.Name = "Button_panel"
        Me.Button_panel.Size = New System.Drawing.Size(434, 36)
        Me.Button_panel.TabIndex = 294
        '
        'btn_spalten
        '
        Me.btn_spalten.BackgroundImage = CType(resources.GetObject("btn_spalten.BackgroundImage"), System.Drawing.Image)
        Me.btn_spalten.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_spalten.Location = New System.Drawing.Point(3, 0)
        Me.btn_spalten.Name = "btn_spalten"
        Me.btn_spalten.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btn_spalten.Size = New System.Drawing.Size(34, 35)
        Me.btn_spalten.TabIndex = 0
        Me.btn_spalten.UseVisualStyleBackColor = True
        '
        'btn_nextunit
        '
        Me.btn_nextunit.BackgroundImage = CType(resources.GetObject("btn_nextunit.BackgroundImage"), System.Drawing.Image)
        Me.btn_nextunit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_nextunit.Location = New System.Drawing.Point(399, 0)
        Me.btn_nextunit.Name = "btn_nextunit"
        Me.btn_nextunit.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btn_nextunit.Size = New System.Drawing.Size(34, 35)
        Me.btn_nextunit.TabIndex = 23
        Me.btn_nextunit.UseVisualStyleBackColor = True
        '
        'btn_zauberduell
        '
        Me.btn_zauberduell.BackgroundImage = CType(resources.GetObject("btn_zauberduell.BackgroundImage"), System.Drawing.Image)
        Me.btn_zauberduell.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_zauberduell.Location = New System.Drawing.Point(36, 0)
        Me.btn_zauberduell.Name = "btn_zauberduell"
        Me.btn_zauberduell.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btn_zauberduell.Size = New System.Drawing.Size(34, 35)
        Me.btn_zauberduell.TabIndex = 11
        Me.btn_zauberduell.UseVisualStyleBackColor = True
        '
        'btn_katapultieren
        '
        Me.btn_katapultieren.BackgroundImage = CType(resources.GetObject("btn_katapultieren.BackgroundImage"), System.Drawing.Image)
        Me.btn_katapultieren.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_katapultieren.Location = New System.Drawing.Point(234, 0)
        Me.btn_katapultieren.Name = "btn_katapultieren"
        Me.btn_katapultieren.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btn_katapultieren.Size = New System.Drawing.Size(34, 35)
        Me.btn_katapultieren.TabIndex = 7
        Me.btn_katapultieren.UseVisualStyleBackColor = True
        '
        'btn_auferobern
        '
        Me.btn_auferobern.BackgroundImage = CType(resources.GetObject("btn_auferobern.BackgroundImage"), System.Drawing.Image)
        Me.btn_auferobern.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_auferobern.Location = New System.Drawing.Point(267, 0)
        Me.btn_auferobern.Name = "btn_auferobern"
        Me.btn_auferobern.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btn_auferobern.Size = New System.Drawing.Size(34, 35)
        Me.btn_auferobern.TabIndex = 8
        Me.btn_auferobern.UseVisualStyleBackColor = True
        '
        'btn_hf_tauschen
        '
        Me.btn_hf_tauschen.BackgroundImage = CType(resources.GetObject("btn_hf_tauschen.BackgroundImage"), System.Drawing.Image)
        Me.btn_hf_tauschen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_hf_tauschen.Location = New System.Drawing.Point(69, 0)
        Me.btn_hf_tauschen.Name = "btn_hf_tauschen"
        Me.btn_hf_tauschen.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btn_hf_tauschen.Size = New System.Drawing.Size(34, 35)
        Me.btn_hf_tauschen.TabIndex = 2
        Me.btn_hf_tauschen.UseVisualStyleBackColor = True
        '
        'btn_wanderrichten
        '
        Me.btn_wanderrichten.BackgroundImage = CType(resources.GetObject("btn_wanderrichten.BackgroundImage"), System.Drawing.Image)
        Me.btn_wanderrichten.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_wanderrichten.Location = New System.Drawing.Point(69, 0)
        Me.btn_wanderrichten.Name = "btn_wanderrichten"
        Me.btn_wanderrichten.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btn_wanderrichten.Size = New System.Drawing.Size(34, 35)
        Me.btn_wanderrichten.TabIndex = 12
        Me.btn_wanderrichten.UseVisualStyleBackColor = True
        '
        'btn_bleibtstehen
        '
        Me.btn_bleibtstehen.BackgroundImage = CType(resources.GetObject("btn_bleibtstehen.BackgroundImage"), System.Drawing.Image)
        Me.btn_bleibtstehen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_bleibtstehen.Location = New System.Drawing.Point(333, 0)
        Me.btn_bleibtstehen.Name = "btn_bleibtstehen"
        Me.btn_bleibtstehen.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btn_bleibtstehen.Size = New System.Drawing.Size(34, 35)
        Me.btn_bleibtstehen.TabIndex = 22
        Me.btn_bleibtstehen.UseVisualStyleBackColor = True
        '
        'btn_teleportmodus
        '
        Me.btn_teleportmodus.BackgroundImage = CType(resources.GetObject("btn_teleportmodus.BackgroundImage"), System.Drawing.Image)
        Me.btn_teleportmodus.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_teleportmodus.Location = New System.Drawing.Point(3, 0)
        Me.btn_teleportmodus.Name = "btn_teleportmodus"
        Me.btn_teleportmodus.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btn_teleportmodus.Size = New System.Drawing.Size(34, 35)
        Me.btn_teleportmodus.TabIndex = 10
        Me.btn_teleportmodus.UseVisualStyleBackColor = True
        '
        'btn_fusionieren
        '
        Me.btn_fusionieren.BackgroundImage = CType(resources.GetObject("btn_fusionieren.BackgroundImage"), System.Drawing.Image)
        Me.btn_fusionieren.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_fusionieren.Location = New System.Drawing.Point(36, 0)
        Me.btn_fusionieren.Name = "btn_fusionieren"
        Me.btn_fusionieren.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btn_fusionieren.Size = New System.Drawing.Size(34, 35)
        Me.btn_fusionieren.TabIndex = 1
        Me.btn_fusionieren.UseVisualStyleBackColor = True
        '
        'btn_kriegerzureiter
        '
        Me.btn_kriegerzureiter.BackgroundImage = CType(resources.GetObject("btn_kriegerzureiter.BackgroundImage"), System.Drawing.Image)
        Me.btn_kriegerzureiter.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_kriegerzureiter.Location = New System.Drawing.Point(168, 0)
        Me.btn_kriegerzureiter.Name = "btn_kriegerzureiter"
        Me.btn_kriegerzureiter.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btn_kriegerzureiter.Size = New System.Drawing.Size(34, 35)
        Me.btn_kriegerzureiter.TabIndex = 6
        Me.btn_kriegerzureiter.UseVisualStyleBackColor = True
        '
        'btn_schifftaus
        '
        Me.btn_schifftaus.BackgroundImage = CType(resources.GetObject("btn_schifftaus.BackgroundImage"), System.Drawing.Image)
        Me.btn_schifftaus.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_schifftaus.Location = New System.Drawing.Point(102, 0)
        Me.btn_schifftaus.Name = "btn_schifftaus"
        Me.btn_schifftaus.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btn_schifftaus.Size = New System.Drawing.Size(34, 35)
        Me.btn_schifftaus.TabIndex = 3
        Me.btn_schifftaus.UseVisualStyleBackColor = True
        '
        'btn_pluendern
        '
        Me.btn_pluendern.BackgroundImage = CType(resources.GetObject("btn_pluendern.BackgroundImage"), System.Drawing.Image)
        Me.btn_pluendern.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_pluendern.Location = New System.Drawing.Point(267, 0)
        Me.btn_pluendern.Name = "btn_pluendern"
        Me.btn_pluendern.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btn_pluendern.Size = New System.Drawing.Size(34, 35)
        Me.btn_pluendern.TabIndex = 9
        Me.btn_pluendern.UseVisualStyleBackColor = True
        '
        'btn_miniselect
        '
        Me.btn_miniselect.BackgroundImage = CType(resources.GetObject("btn_miniselect.BackgroundImage"), System.Drawing.Image)
        Me.btn_miniselect.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_miniselect.Location = New System.Drawing.Point(300, 0)
        Me.btn_miniselect.Name = "btn_miniselect"
        Me.btn_miniselect.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btn_miniselect.Size = New System.Drawing.Size(34, 35)
        Me.btn_miniselect.TabIndex = 21
        Me.btn_miniselect.UseVisualStyleBackColor = True
        '
        'btn_wandzerstoeren
        '
        Me.btn_wandzerstoeren.BackgroundImage = CType(resources.GetObject("btn_wandzerstoeren.BackgroundImage"), System.Drawing.Image)
        Me.btn_wandzerstoeren.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_wandzerstoeren.Location = New System.Drawing.Point(102, 0)
        Me.btn_wandzerstoeren.Name = "btn_wandzerstoeren"
        Me.btn_wandzerstoeren.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btn_wandzerstoeren.Size = New System.Drawing.Size(34, 35)
        Me.btn_wandzerstoeren.TabIndex = 13
        Me.btn_wandzerstoeren.UseVisualStyleBackColor = True
        '
        'm_btn_singleundo
        '
        Me.m_btn_singleundo.BackgroundImage = CType(resources.GetObject("m_btn_singleundo.BackgroundImage"), System.Drawing.Image)
        Me.m_btn_singleundo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.m_btn_singleundo.Location = New System.Drawing.Point(366, 0)
        Me.m_btn_singleundo.Name = "m_btn_singleundo"
        Me.m_btn_singleundo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.m_btn_singleundo.Size = New System.Drawing.Size(34, 35)
        Me.m_btn_singleundo.TabIndex = 18
        Me.m_btn_singleundo.UseVisualStyleBackColor = True
        '
        'btn_reiterzukriegern
        '
        Me.btn_reiterzukriegern.BackgroundImage = CType(resources.GetObject("btn_reiterzukriegern.BackgroundImage"), System.Drawing.Image)
        Me.btn_reiterzukriegern.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_reiterzukriegern.Location = New System.Drawing.Point(168, 0)
        Me.btn_reiterzukriegern.Name = "btn_reiterzukriegern"
        Me.btn_reiterzukriegern.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btn_reiterzukriegern.Size = New System.Drawing.Size(34, 35)
        Me.btn_reiterzukriegern.TabIndex = 5
        Me.btn_reiterzukriegern.UseVisualStyleBackColor = True
        Me.btn_reiterzukriegern.Visible = False
        '
        'btn_GStransfer
        '
        Me.btn_GStransfer.BackgroundImage = CType(resources.GetObject("btn_GStransfer.BackgroundImage"), System.Drawing.Image)
        Me.btn_GStransfer.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_GStransfer.Location = New System.Drawing.Point(201, 0)
        Me.btn_GStransfer.Name = "btn_GStransfer"
        Me.btn_GStransfer.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btn_GStransfer.Size = New System.Drawing.Size(34, 35)
        Me.btn_GStransfer.TabIndex = 19
        Me.btn_GStransfer.UseVisualStyleBackColor = True
        '
        'btn_einschiffen
        '
        Me.btn_einschiffen.BackgroundImage = CType(resources.GetObject("btn_einschiffen.BackgroundImage"), System.Drawing.Image)
        Me.btn_einschiffen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_einschiffen.Location = New System.Drawing.Point(135, 0)
        Me.btn_einschiffen.Name = "btn_einschiffen"
        Me.btn_einschiffen.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btn_einschiffen.Size = New System.Drawing.Size(34, 35)
        Me.btn_einschiffen.TabIndex = 4
        Me.btn_einschiffen.UseVisualStyleBackColor = True
        '
        'btn_bannen
        '
        Me.btn_bannen.BackgroundImage = CType(resources.GetObject("btn_bannen.BackgroundImage"), System.Drawing.Image)
        Me.btn_bannen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_bannen.Location = New System.Drawing.Point(135, 0)
        Me.btn_bannen.Name = "btn_bannen"
        Me.btn_bannen.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btn_bannen.Size = New System.Drawing.Size(34, 35)
        Me.btn_bannen.TabIndex = 14
        Me.btn_bannen.UseVisualStyleBackColor = True
        '
        'zug_info
        '
        Me.zug_info.AcceptsReturn = True
        Me.zug_info.BackColor = System.Drawing.SystemColors.Window
        Me.zug_info.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.zug_info.ForeColor = System.Drawing.SystemColors.WindowText
        Me.zug_info.Location = New System.Drawing.Point(37, 156)
        Me.zug_info.MaxLength = 0
        Me.zug_info.Name = "zug_info"
        Me.zug_info.ReadOnly = True
        Me.zug_info.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.zug_info.Size = New System.Drawing.Size(236, 20)
        Me.zug_info.TabIndex = 292
        Me.zug_info.Text = "Zug OK"
        '
        'btn_phase
        '
        Me.btn_phase.Location = New System.Drawing.Point(289, 156)
        Me.btn_phase.Name = "btn_phase"
        Me.btn_phase.Size = New System.Drawing.Size(238, 22)
        Me.btn_phase.TabIndex = 293
        Me.btn_phase.Text = "Aktuelle Phase = Rüstung -> nächste Phase"
        Me.btn_phase.UseVisualStyleBackColor = True
        '
        'm_btn_hidepanels
        '
        Me.m_btn_hidepanels.BackgroundImage = CType(resources.GetObject("m_btn_hidepanels.BackgroundImage"), System.Drawing.Image)
        Me.m_btn_hidepanels.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.m_btn_hidepanels.Location = New System.Drawing.Point(0, -1)
        Me.m_btn_hidepanels.Name = "m_btn_hidepanels"
        Me.m_btn_hidepanels.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.m_btn_hidepanels.Size = New System.Drawing.Size(44, 35)
        Me.m_btn_hidepanels.TabIndex = 290
        Me.m_btn_hidepanels.UseVisualStyleBackColor = True
        '
        'scrolltest
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(600, 441)
        Me.Controls.Add(Me.m_panel_buttonbar)
        Me.Controls.Add(Me.btn_phase)
        Me.Controls.Add(Me.zug_info)
        Me.Name = "scrolltest"
        Me.Text = "scrolltest"
        Me.m_panel_buttonbar.ResumeLayout(False)
        Me.Button_panel.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents m_panel_buttonbar As System.Windows.Forms.Panel
    Friend WithEvents Button_panel As System.Windows.Forms.Panel
    Friend WithEvents btn_spalten As System.Windows.Forms.Button
    Friend WithEvents btn_nextunit As System.Windows.Forms.Button
    Friend WithEvents btn_zauberduell As System.Windows.Forms.Button
    Friend WithEvents btn_katapultieren As System.Windows.Forms.Button
    Friend WithEvents btn_auferobern As System.Windows.Forms.Button
    Friend WithEvents btn_hf_tauschen As System.Windows.Forms.Button
    Friend WithEvents btn_wanderrichten As System.Windows.Forms.Button
    Friend WithEvents btn_bleibtstehen As System.Windows.Forms.Button
    Friend WithEvents btn_teleportmodus As System.Windows.Forms.Button
    Friend WithEvents btn_fusionieren As System.Windows.Forms.Button
    Friend WithEvents btn_kriegerzureiter As System.Windows.Forms.Button
    Friend WithEvents btn_schifftaus As System.Windows.Forms.Button
    Friend WithEvents btn_pluendern As System.Windows.Forms.Button
    Friend WithEvents btn_miniselect As System.Windows.Forms.Button
    Friend WithEvents btn_wandzerstoeren As System.Windows.Forms.Button
    Friend WithEvents m_btn_singleundo As System.Windows.Forms.Button
    Friend WithEvents btn_reiterzukriegern As System.Windows.Forms.Button
    Friend WithEvents btn_GStransfer As System.Windows.Forms.Button
    Friend WithEvents btn_einschiffen As System.Windows.Forms.Button
    Friend WithEvents btn_bannen As System.Windows.Forms.Button
    Friend WithEvents m_btn_hidepanels As System.Windows.Forms.Button
    Public WithEvents zug_info As System.Windows.Forms.TextBox
    Friend WithEvents btn_phase As System.Windows.Forms.Button
End Class
