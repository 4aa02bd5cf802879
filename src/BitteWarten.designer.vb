<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BitteWarten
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BitteWarten))
        Me.Fortschritt = New System.Windows.Forms.ProgressBar()
        Me.Beleidigung = New System.Windows.Forms.Label()
        Me.ProgressText = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Fortschritt
        '
        Me.Fortschritt.Location = New System.Drawing.Point(40, 86)
        Me.Fortschritt.Name = "Fortschritt"
        Me.Fortschritt.Size = New System.Drawing.Size(658, 33)
        Me.Fortschritt.TabIndex = 0
        '
        'Beleidigung
        '
        Me.Beleidigung.AutoSize = True
        Me.Beleidigung.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Beleidigung.Location = New System.Drawing.Point(43, 45)
        Me.Beleidigung.Name = "Beleidigung"
        Me.Beleidigung.Size = New System.Drawing.Size(231, 26)
        Me.Beleidigung.TabIndex = 1
        Me.Beleidigung.Text = "Dein Rechner ist zu alt"
        '
        'ProgressText
        '
        Me.ProgressText.AutoSize = True
        Me.ProgressText.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProgressText.ForeColor = System.Drawing.Color.DarkBlue
        Me.ProgressText.Location = New System.Drawing.Point(35, 136)
        Me.ProgressText.Name = "ProgressText"
        Me.ProgressText.Size = New System.Drawing.Size(640, 52)
        Me.ProgressText.TabIndex = 2
        Me.ProgressText.Text = "Das dauert jetzt etwas." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Kauf dir einen schnelleren Rechner. Das Ding ist ja wirkl" & _
            "ich antik."
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(41, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(233, 26)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Das dauert jetzt etwas." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'BitteWarten
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(777, 197)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ProgressText)
        Me.Controls.Add(Me.Beleidigung)
        Me.Controls.Add(Me.Fortschritt)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "BitteWarten"
        Me.Text = "BitteWarten"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Fortschritt As System.Windows.Forms.ProgressBar
    Friend WithEvents Beleidigung As System.Windows.Forms.Label
    Friend WithEvents ProgressText As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
