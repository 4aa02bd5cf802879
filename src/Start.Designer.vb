<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Start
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Start))
        Me.reich = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.password = New System.Windows.Forms.TextBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btn_start = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.btn_entpacken = New System.Windows.Forms.Button
        Me.btn_sl = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.extmode = New System.Windows.Forms.CheckBox
        Me.cboMonat = New System.Windows.Forms.ComboBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.m_useCopyscript = New System.Windows.Forms.CheckBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.m_saveCredentials = New System.Windows.Forms.CheckBox
        Me.rtbNewsBox = New System.Windows.Forms.RichTextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.lblNext = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.lblMonat = New System.Windows.Forms.Label
        Me.lblCurrent = New System.Windows.Forms.Label
        Me.lblStatus = New System.Windows.Forms.Label
        Me.lblZugzeit = New System.Windows.Forms.Label
        Me.lblCountDown = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.m_infos = New System.Windows.Forms.Button
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'reich
        '
        Me.reich.FormattingEnabled = True
        Me.reich.Location = New System.Drawing.Point(620, 69)
        Me.reich.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.reich.Name = "reich"
        Me.reich.Size = New System.Drawing.Size(202, 28)
        Me.reich.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(617, 44)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(54, 20)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Reich:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(617, 112)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(44, 20)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Pass"
        '
        'password
        '
        Me.password.Location = New System.Drawing.Point(622, 137)
        Me.password.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.password.Name = "password"
        Me.password.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.password.Size = New System.Drawing.Size(163, 26)
        Me.password.TabIndex = 3
        Me.password.UseSystemPasswordChar = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Red
        Me.Panel1.Location = New System.Drawing.Point(794, 137)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(30, 31)
        Me.Panel1.TabIndex = 4
        '
        'btn_start
        '
        Me.btn_start.Location = New System.Drawing.Point(620, 364)
        Me.btn_start.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_start.Name = "btn_start"
        Me.btn_start.Size = New System.Drawing.Size(368, 35)
        Me.btn_start.TabIndex = 5
        Me.btn_start.Text = "start"
        Me.btn_start.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(874, 44)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(86, 20)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Zugmonat:"
        '
        'btn_entpacken
        '
        Me.btn_entpacken.Location = New System.Drawing.Point(620, 434)
        Me.btn_entpacken.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_entpacken.Name = "btn_entpacken"
        Me.btn_entpacken.Size = New System.Drawing.Size(368, 35)
        Me.btn_entpacken.TabIndex = 10
        Me.btn_entpacken.Text = "korrigierten SZ einlesen"
        Me.btn_entpacken.UseVisualStyleBackColor = True
        '
        'btn_sl
        '
        Me.btn_sl.Location = New System.Drawing.Point(620, 466)
        Me.btn_sl.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_sl.Name = "btn_sl"
        Me.btn_sl.Size = New System.Drawing.Size(368, 37)
        Me.btn_sl.TabIndex = 11
        Me.btn_sl.Text = "SL Spielzug entpacken"
        Me.btn_sl.UseVisualStyleBackColor = True
        Me.btn_sl.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(622, 561)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(161, 20)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "(c) by Jan Beispiel"
        '
        'extmode
        '
        Me.extmode.AutoSize = True
        Me.extmode.Checked = True
        Me.extmode.CheckState = System.Windows.Forms.CheckState.Checked
        Me.extmode.Location = New System.Drawing.Point(620, 268)
        Me.extmode.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.extmode.Name = "extmode"
        Me.extmode.Size = New System.Drawing.Size(152, 24)
        Me.extmode.TabIndex = 13
        Me.extmode.Text = "erweiterte Grafik"
        Me.extmode.UseVisualStyleBackColor = True
        '
        'cboMonat
        '
        Me.cboMonat.FormattingEnabled = True
        Me.cboMonat.Location = New System.Drawing.Point(878, 69)
        Me.cboMonat.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboMonat.Name = "cboMonat"
        Me.cboMonat.Size = New System.Drawing.Size(109, 28)
        Me.cboMonat.TabIndex = 6
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(620, 501)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(368, 35)
        Me.Button1.TabIndex = 14
        Me.Button1.Text = "ZUG Rücklesen"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'm_useCopyscript
        '
        Me.m_useCopyscript.AutoSize = True
        Me.m_useCopyscript.Checked = True
        Me.m_useCopyscript.CheckState = System.Windows.Forms.CheckState.Checked
        Me.m_useCopyscript.Location = New System.Drawing.Point(827, 268)
        Me.m_useCopyscript.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.m_useCopyscript.Name = "m_useCopyscript"
        Me.m_useCopyscript.Size = New System.Drawing.Size(157, 24)
        Me.m_useCopyscript.TabIndex = 15
        Me.m_useCopyscript.Text = "Use Copy Scripts"
        Me.m_useCopyscript.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(872, 561)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(73, 20)
        Me.Label5.TabIndex = 20
        Me.Label5.Text = "V 3.4711"
        '
        'm_saveCredentials
        '
        Me.m_saveCredentials.AutoSize = True
        Me.m_saveCredentials.BackColor = System.Drawing.SystemColors.Highlight
        Me.m_saveCredentials.Checked = True
        Me.m_saveCredentials.CheckState = System.Windows.Forms.CheckState.Checked
        Me.m_saveCredentials.Location = New System.Drawing.Point(620, 311)
        Me.m_saveCredentials.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.m_saveCredentials.Name = "m_saveCredentials"
        Me.m_saveCredentials.Size = New System.Drawing.Size(314, 24)
        Me.m_saveCredentials.TabIndex = 22
        Me.m_saveCredentials.Text = "Die Anmeldungsdaten speichern (NEU)"
        Me.m_saveCredentials.UseVisualStyleBackColor = False
        '
        'rtbNewsBox
        '
        Me.rtbNewsBox.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.rtbNewsBox.Location = New System.Drawing.Point(12, 245)
        Me.rtbNewsBox.Name = "rtbNewsBox"
        Me.rtbNewsBox.Size = New System.Drawing.Size(516, 294)
        Me.rtbNewsBox.TabIndex = 23
        Me.rtbNewsBox.Text = ""
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.Label6.Location = New System.Drawing.Point(10, 215)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(80, 21)
        Me.Label6.TabIndex = 24
        Me.Label6.Text = "Ereignisse"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.Label7.Location = New System.Drawing.Point(7, 74)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(140, 21)
        Me.Label7.TabIndex = 44
        Me.Label7.Text = "Zugzeit in Minuten"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.Label8.Location = New System.Drawing.Point(9, 138)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(254, 21)
        Me.Label8.TabIndex = 42
        Me.Label8.Text = "Status (Unterbrechung oder sowas)"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.Label9.Location = New System.Drawing.Point(393, 21)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(115, 21)
        Me.Label9.TabIndex = 40
        Me.Label9.Text = "Nächstes Reich"
        '
        'lblNext
        '
        Me.lblNext.AutoSize = True
        Me.lblNext.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNext.ForeColor = System.Drawing.Color.MediumBlue
        Me.lblNext.Location = New System.Drawing.Point(392, 47)
        Me.lblNext.Name = "lblNext"
        Me.lblNext.Size = New System.Drawing.Size(128, 25)
        Me.lblNext.TabIndex = 39
        Me.lblNext.Text = "nöchstes Reich"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.Label10.Location = New System.Drawing.Point(214, 21)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(115, 21)
        Me.Label10.TabIndex = 38
        Me.Label10.Text = "Aktuelles Reich"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.Label11.Location = New System.Drawing.Point(7, 21)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(103, 21)
        Me.Label11.TabIndex = 36
        Me.Label11.Text = "Aktueller Zug"
        '
        'lblMonat
        '
        Me.lblMonat.AutoSize = True
        Me.lblMonat.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonat.ForeColor = System.Drawing.Color.MediumBlue
        Me.lblMonat.Location = New System.Drawing.Point(7, 47)
        Me.lblMonat.Name = "lblMonat"
        Me.lblMonat.Size = New System.Drawing.Size(42, 25)
        Me.lblMonat.TabIndex = 45
        Me.lblMonat.Text = "999"
        '
        'lblCurrent
        '
        Me.lblCurrent.AutoSize = True
        Me.lblCurrent.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrent.ForeColor = System.Drawing.Color.MediumBlue
        Me.lblCurrent.Location = New System.Drawing.Point(214, 46)
        Me.lblCurrent.Name = "lblCurrent"
        Me.lblCurrent.Size = New System.Drawing.Size(129, 25)
        Me.lblCurrent.TabIndex = 46
        Me.lblCurrent.Text = "Aktuelles Reich"
        '
        'lblStatus
        '
        Me.lblStatus.AutoSize = True
        Me.lblStatus.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.ForeColor = System.Drawing.Color.MediumBlue
        Me.lblStatus.Location = New System.Drawing.Point(10, 164)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(42, 25)
        Me.lblStatus.TabIndex = 47
        Me.lblStatus.Text = "999"
        '
        'lblZugzeit
        '
        Me.lblZugzeit.AutoSize = True
        Me.lblZugzeit.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZugzeit.ForeColor = System.Drawing.Color.MediumBlue
        Me.lblZugzeit.Location = New System.Drawing.Point(8, 99)
        Me.lblZugzeit.Name = "lblZugzeit"
        Me.lblZugzeit.Size = New System.Drawing.Size(22, 25)
        Me.lblZugzeit.TabIndex = 48
        Me.lblZugzeit.Text = "3"
        '
        'lblCountDown
        '
        Me.lblCountDown.AutoSize = True
        Me.lblCountDown.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCountDown.ForeColor = System.Drawing.Color.MediumBlue
        Me.lblCountDown.Location = New System.Drawing.Point(214, 97)
        Me.lblCountDown.Name = "lblCountDown"
        Me.lblCountDown.Size = New System.Drawing.Size(22, 25)
        Me.lblCountDown.TabIndex = 49
        Me.lblCountDown.Text = "3"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.Label13.Location = New System.Drawing.Point(214, 76)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(206, 21)
        Me.Label13.TabIndex = 50
        Me.Label13.Text = "Restliche Zugzeit in Minuten"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.Control
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.Label13)
        Me.Panel2.Controls.Add(Me.rtbNewsBox)
        Me.Panel2.Controls.Add(Me.lblCountDown)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.lblZugzeit)
        Me.Panel2.Controls.Add(Me.Label11)
        Me.Panel2.Controls.Add(Me.lblStatus)
        Me.Panel2.Controls.Add(Me.lblNext)
        Me.Panel2.Controls.Add(Me.lblCurrent)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.lblMonat)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Location = New System.Drawing.Point(27, 28)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(545, 558)
        Me.Panel2.TabIndex = 51
        '
        'm_infos
        '
        Me.m_infos.Location = New System.Drawing.Point(878, 112)
        Me.m_infos.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.m_infos.Name = "m_infos"
        Me.m_infos.Size = New System.Drawing.Size(112, 35)
        Me.m_infos.TabIndex = 21
        Me.m_infos.Text = "Infos"
        Me.m_infos.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.AutoScroll = True
        Me.Panel3.Controls.Add(Me.Panel2)
        Me.Panel3.Controls.Add(Me.reich)
        Me.Panel3.Controls.Add(Me.m_saveCredentials)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Controls.Add(Me.m_infos)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.Label5)
        Me.Panel3.Controls.Add(Me.password)
        Me.Panel3.Controls.Add(Me.m_useCopyscript)
        Me.Panel3.Controls.Add(Me.Panel1)
        Me.Panel3.Controls.Add(Me.Button1)
        Me.Panel3.Controls.Add(Me.btn_start)
        Me.Panel3.Controls.Add(Me.extmode)
        Me.Panel3.Controls.Add(Me.cboMonat)
        Me.Panel3.Controls.Add(Me.Label4)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.btn_sl)
        Me.Panel3.Controls.Add(Me.btn_entpacken)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1045, 636)
        Me.Panel3.TabIndex = 52
        '
        'Start
        '
        Me.AcceptButton = Me.btn_start
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.ClientSize = New System.Drawing.Size(1045, 636)
        Me.Controls.Add(Me.Panel3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Start"
        Me.Text = "Start"
        Me.TopMost = True
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents reich As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents password As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btn_start As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btn_entpacken As System.Windows.Forms.Button
    Friend WithEvents btn_sl As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents extmode As System.Windows.Forms.CheckBox
    Friend WithEvents cboMonat As System.Windows.Forms.ComboBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Public WithEvents m_useCopyscript As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents m_saveCredentials As System.Windows.Forms.CheckBox
    Friend WithEvents rtbNewsBox As System.Windows.Forms.RichTextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lblNext As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents lblMonat As System.Windows.Forms.Label
    Friend WithEvents lblCurrent As System.Windows.Forms.Label
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents lblZugzeit As System.Windows.Forms.Label
    Friend WithEvents lblCountDown As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents m_infos As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
End Class
