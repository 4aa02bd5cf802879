<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Unit_ausschiffen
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Unit_ausschiffen))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button3 = New System.Windows.Forms.Button()
        Me.btn_action = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cboFelder = New System.Windows.Forms.ComboBox()
        Me.m_nummer = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'Button3
        '
        Me.Button3.BackgroundImage = CType(resources.GetObject("Button3.BackgroundImage"), System.Drawing.Image)
        Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button3.Location = New System.Drawing.Point(309, 60)
        Me.Button3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(60, 62)
        Me.Button3.TabIndex = 71
        Me.ToolTip1.SetToolTip(Me.Button3, "beenden")
        Me.Button3.UseVisualStyleBackColor = True
        '
        'btn_action
        '
        Me.btn_action.BackgroundImage = CType(resources.GetObject("btn_action.BackgroundImage"), System.Drawing.Image)
        Me.btn_action.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_action.Location = New System.Drawing.Point(240, 60)
        Me.btn_action.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_action.Name = "btn_action"
        Me.btn_action.Size = New System.Drawing.Size(60, 62)
        Me.btn_action.TabIndex = 70
        Me.ToolTip1.SetToolTip(Me.btn_action, "Einheit ausschiffen")
        Me.btn_action.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(18, 51)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(113, 20)
        Me.Label1.TabIndex = 69
        Me.Label1.Text = "schifft aus auf:"
        '
        'cboFelder
        '
        Me.cboFelder.FormattingEnabled = True
        Me.cboFelder.Location = New System.Drawing.Point(22, 75)
        Me.cboFelder.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboFelder.Name = "cboFelder"
        Me.cboFelder.Size = New System.Drawing.Size(180, 28)
        Me.cboFelder.TabIndex = 68
        '
        'm_nummer
        '
        Me.m_nummer.Location = New System.Drawing.Point(18, 15)
        Me.m_nummer.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.m_nummer.Name = "m_nummer"
        Me.m_nummer.ReadOnly = True
        Me.m_nummer.Size = New System.Drawing.Size(180, 26)
        Me.m_nummer.TabIndex = 72
        '
        'Unit_ausschiffen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.ClientSize = New System.Drawing.Size(406, 152)
        Me.ControlBox = False
        Me.Controls.Add(Me.m_nummer)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.btn_action)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cboFelder)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Unit_ausschiffen"
        Me.Text = "Bewegung - Schifft aus"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents btn_action As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboFelder As System.Windows.Forms.ComboBox
    Friend WithEvents m_nummer As System.Windows.Forms.TextBox
End Class
