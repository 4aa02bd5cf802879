<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Bewegung_teleportzuAP
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Bewegung_teleportzuAP))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btn_close = New System.Windows.Forms.Button()
        Me.btn_action = New System.Windows.Forms.Button()
        Me.cbo_umgebungsfelder = New System.Windows.Forms.ComboBox()
        Me.cbo_auftauchfelder = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn_close
        '
        Me.btn_close.BackgroundImage = CType(resources.GetObject("btn_close.BackgroundImage"), System.Drawing.Image)
        Me.btn_close.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_close.Location = New System.Drawing.Point(295, 128)
        Me.btn_close.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_close.Name = "btn_close"
        Me.btn_close.Size = New System.Drawing.Size(60, 62)
        Me.btn_close.TabIndex = 157
        Me.ToolTip1.SetToolTip(Me.btn_close, "close")
        Me.btn_close.UseVisualStyleBackColor = True
        '
        'btn_action
        '
        Me.btn_action.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn_action.BackgroundImage = CType(resources.GetObject("btn_action.BackgroundImage"), System.Drawing.Image)
        Me.btn_action.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_action.Location = New System.Drawing.Point(22, 128)
        Me.btn_action.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_action.Name = "btn_action"
        Me.btn_action.Size = New System.Drawing.Size(60, 62)
        Me.btn_action.TabIndex = 158
        Me.ToolTip1.SetToolTip(Me.btn_action, "Scotty beam me up !")
        Me.btn_action.UseVisualStyleBackColor = False
        '
        'cbo_umgebungsfelder
        '
        Me.cbo_umgebungsfelder.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_umgebungsfelder.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbo_umgebungsfelder.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbo_umgebungsfelder.Location = New System.Drawing.Point(198, 76)
        Me.cbo_umgebungsfelder.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbo_umgebungsfelder.Name = "cbo_umgebungsfelder"
        Me.cbo_umgebungsfelder.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbo_umgebungsfelder.Size = New System.Drawing.Size(156, 28)
        Me.cbo_umgebungsfelder.TabIndex = 1
        '
        'cbo_auftauchfelder
        '
        Me.cbo_auftauchfelder.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_auftauchfelder.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbo_auftauchfelder.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbo_auftauchfelder.Location = New System.Drawing.Point(198, 27)
        Me.cbo_auftauchfelder.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbo_auftauchfelder.Name = "cbo_auftauchfelder"
        Me.cbo_auftauchfelder.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbo_auftauchfelder.Size = New System.Drawing.Size(156, 28)
        Me.cbo_auftauchfelder.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(18, 76)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(158, 26)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Ziel:Umgebungsfeld"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(18, 27)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(158, 26)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Ziel: Auftauchpunkt:"
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.btn_action)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.btn_close)
        Me.Panel1.Controls.Add(Me.cbo_auftauchfelder)
        Me.Panel1.Controls.Add(Me.cbo_umgebungsfelder)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(422, 254)
        Me.Panel1.TabIndex = 159
        '
        'Bewegung_teleportzuAP
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.ClientSize = New System.Drawing.Size(422, 254)
        Me.Controls.Add(Me.Panel1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Location = New System.Drawing.Point(4, 30)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Bewegung_teleportzuAP"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = "Teleport zu Auftauchfeld"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents cbo_umgebungsfelder As System.Windows.Forms.ComboBox
    Friend WithEvents cbo_auftauchfelder As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btn_close As System.Windows.Forms.Button
    Friend WithEvents btn_action As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
End Class
