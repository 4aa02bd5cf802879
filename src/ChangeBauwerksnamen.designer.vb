<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ChangeBauwerksnamen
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ChangeBauwerksnamen))
        Me.btn_Bauwerk_reparieren = New System.Windows.Forms.Button()
        Me.btn_close = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.namen = New System.Windows.Forms.TextBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'btn_Bauwerk_reparieren
        '
        Me.btn_Bauwerk_reparieren.BackgroundImage = CType(resources.GetObject("btn_Bauwerk_reparieren.BackgroundImage"), System.Drawing.Image)
        Me.btn_Bauwerk_reparieren.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_Bauwerk_reparieren.Location = New System.Drawing.Point(24, 77)
        Me.btn_Bauwerk_reparieren.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_Bauwerk_reparieren.Name = "btn_Bauwerk_reparieren"
        Me.btn_Bauwerk_reparieren.Size = New System.Drawing.Size(60, 62)
        Me.btn_Bauwerk_reparieren.TabIndex = 306
        Me.ToolTip1.SetToolTip(Me.btn_Bauwerk_reparieren, "speicher Namen")
        Me.btn_Bauwerk_reparieren.UseVisualStyleBackColor = True
        '
        'btn_close
        '
        Me.btn_close.BackgroundImage = CType(resources.GetObject("btn_close.BackgroundImage"), System.Drawing.Image)
        Me.btn_close.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_close.Location = New System.Drawing.Point(292, 77)
        Me.btn_close.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_close.Name = "btn_close"
        Me.btn_close.Size = New System.Drawing.Size(60, 62)
        Me.btn_close.TabIndex = 305
        Me.ToolTip1.SetToolTip(Me.btn_close, "beenden")
        Me.btn_close.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(20, 20)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 20)
        Me.Label1.TabIndex = 307
        Me.Label1.Text = "Namen:"
        '
        'namen
        '
        Me.namen.Location = New System.Drawing.Point(94, 15)
        Me.namen.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.namen.Name = "namen"
        Me.namen.Size = New System.Drawing.Size(256, 26)
        Me.namen.TabIndex = 309
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(94, 77)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(189, 62)
        Me.Label2.TabIndex = 310
        Me.Label2.Text = "Hinweis: wird erst nach Neustart angezeigt."
        '
        'ChangeBauwerksnamen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowOnly
        Me.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.ClientSize = New System.Drawing.Size(375, 152)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.namen)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btn_Bauwerk_reparieren)
        Me.Controls.Add(Me.btn_close)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ChangeBauwerksnamen"
        Me.Text = "Bauwerknamen ändern:"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btn_Bauwerk_reparieren As System.Windows.Forms.Button
    Friend WithEvents btn_close As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents namen As System.Windows.Forms.TextBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
