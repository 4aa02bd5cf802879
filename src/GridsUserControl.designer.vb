Imports System.Windows.Forms

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridsUserControl
    Inherits System.Windows.Forms.UserControl

    'UserControl überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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
        Me.Tab = New System.Windows.Forms.TabControl()
        Me.Krieger = New System.Windows.Forms.TabPage()
        Me.GridKrieger = New WELRIVIA.NET.UnitGrid()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GridReiter = New WELRIVIA.NET.UnitGrid()
        Me.Schiffe = New System.Windows.Forms.TabPage()
        Me.GridSchiffe = New WELRIVIA.NET.UnitGrid()
        Me.Kreaturen = New System.Windows.Forms.TabPage()
        Me.GridKreaturen = New WELRIVIA.NET.UnitGrid()
        Me.Zauberer = New System.Windows.Forms.TabPage()
        Me.GridZauberer = New WELRIVIA.NET.CharGrid()
        Me.Charaktere = New System.Windows.Forms.TabPage()
        Me.GridChars = New WELRIVIA.NET.CharGrid()
        Me.Tab.SuspendLayout()
        Me.Krieger.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Schiffe.SuspendLayout()
        Me.Kreaturen.SuspendLayout()
        Me.Zauberer.SuspendLayout()
        Me.Charaktere.SuspendLayout()
        Me.SuspendLayout()
        '
        'Tab
        '
        Me.Tab.Controls.Add(Me.Krieger)
        Me.Tab.Controls.Add(Me.TabPage2)
        Me.Tab.Controls.Add(Me.Schiffe)
        Me.Tab.Controls.Add(Me.Kreaturen)
        Me.Tab.Controls.Add(Me.Zauberer)
        Me.Tab.Controls.Add(Me.Charaktere)
        Me.Tab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tab.Location = New System.Drawing.Point(0, 0)
        Me.Tab.Name = "Tab"
        Me.Tab.SelectedIndex = 0
        Me.Tab.Size = New System.Drawing.Size(600, 400)
        Me.Tab.TabIndex = 3
        '
        'Krieger
        '
        Me.Krieger.Controls.Add(Me.GridKrieger)
        Me.Krieger.Location = New System.Drawing.Point(4, 29)
        Me.Krieger.Name = "Krieger"
        Me.Krieger.Padding = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.Krieger.Size = New System.Drawing.Size(875, 367)
        Me.Krieger.TabIndex = 0
        Me.Krieger.Text = "Krieger"
        Me.Krieger.UseVisualStyleBackColor = True
        '
        'GridKrieger
        '
        Me.GridKrieger.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridKrieger.Location = New System.Drawing.Point(3, 3)
        Me.GridKrieger.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GridKrieger.Name = "GridKrieger"
        Me.GridKrieger.ShowZombies = True
        Me.GridKrieger.Size = New System.Drawing.Size(869, 361)
        Me.GridKrieger.SL_FLag = False
        Me.GridKrieger.TabIndex = 0
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GridReiter)
        Me.TabPage2.Location = New System.Drawing.Point(4, 29)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.TabPage2.Size = New System.Drawing.Size(865, 367)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Reiter"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GridReiter
        '
        Me.GridReiter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridReiter.Location = New System.Drawing.Point(3, 3)
        Me.GridReiter.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GridReiter.Name = "GridReiter"
        Me.GridReiter.ShowZombies = True
        Me.GridReiter.Size = New System.Drawing.Size(859, 361)
        Me.GridReiter.SL_FLag = False
        Me.GridReiter.TabIndex = 0
        '
        'Schiffe
        '
        Me.Schiffe.Controls.Add(Me.GridSchiffe)
        Me.Schiffe.Location = New System.Drawing.Point(4, 29)
        Me.Schiffe.Name = "Schiffe"
        Me.Schiffe.Padding = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.Schiffe.Size = New System.Drawing.Size(865, 367)
        Me.Schiffe.TabIndex = 2
        Me.Schiffe.Text = "Schiffe"
        Me.Schiffe.UseVisualStyleBackColor = True
        '
        'GridSchiffe
        '
        Me.GridSchiffe.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridSchiffe.Location = New System.Drawing.Point(3, 3)
        Me.GridSchiffe.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GridSchiffe.Name = "GridSchiffe"
        Me.GridSchiffe.ShowZombies = True
        Me.GridSchiffe.Size = New System.Drawing.Size(859, 361)
        Me.GridSchiffe.SL_FLag = False
        Me.GridSchiffe.TabIndex = 0
        '
        'Kreaturen
        '
        Me.Kreaturen.Controls.Add(Me.GridKreaturen)
        Me.Kreaturen.Location = New System.Drawing.Point(4, 29)
        Me.Kreaturen.Name = "Kreaturen"
        Me.Kreaturen.Padding = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.Kreaturen.Size = New System.Drawing.Size(865, 367)
        Me.Kreaturen.TabIndex = 3
        Me.Kreaturen.Text = "Kreaturen"
        Me.Kreaturen.UseVisualStyleBackColor = True
        '
        'GridKreaturen
        '
        Me.GridKreaturen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridKreaturen.Location = New System.Drawing.Point(3, 3)
        Me.GridKreaturen.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GridKreaturen.Name = "GridKreaturen"
        Me.GridKreaturen.ShowZombies = True
        Me.GridKreaturen.Size = New System.Drawing.Size(859, 361)
        Me.GridKreaturen.SL_FLag = False
        Me.GridKreaturen.TabIndex = 0
        '
        'Zauberer
        '
        Me.Zauberer.Controls.Add(Me.GridZauberer)
        Me.Zauberer.Location = New System.Drawing.Point(4, 29)
        Me.Zauberer.Name = "Zauberer"
        Me.Zauberer.Padding = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.Zauberer.Size = New System.Drawing.Size(592, 367)
        Me.Zauberer.TabIndex = 4
        Me.Zauberer.Text = "Zauberer"
        Me.Zauberer.UseVisualStyleBackColor = True
        '
        'GridZauberer
        '
        Me.GridZauberer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridZauberer.Location = New System.Drawing.Point(3, 3)
        Me.GridZauberer.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GridZauberer.Name = "GridZauberer"
        Me.GridZauberer.Size = New System.Drawing.Size(586, 361)
        Me.GridZauberer.SL_FLag = False
        Me.GridZauberer.TabIndex = 0
        '
        'Charaktere
        '
        Me.Charaktere.Controls.Add(Me.GridChars)
        Me.Charaktere.Location = New System.Drawing.Point(4, 29)
        Me.Charaktere.Name = "Charaktere"
        Me.Charaktere.Padding = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.Charaktere.Size = New System.Drawing.Size(875, 367)
        Me.Charaktere.TabIndex = 5
        Me.Charaktere.Text = "Charaktere"
        Me.Charaktere.UseVisualStyleBackColor = True
        '
        'GridChars
        '
        Me.GridChars.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridChars.Location = New System.Drawing.Point(3, 3)
        Me.GridChars.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GridChars.Name = "GridChars"
        Me.GridChars.Size = New System.Drawing.Size(869, 361)
        Me.GridChars.SL_FLag = False
        Me.GridChars.TabIndex = 0
        '
        'GridsUserControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowOnly
        Me.Controls.Add(Me.Tab)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.MinimumSize = New System.Drawing.Size(600, 400)
        Me.Name = "GridsUserControl"
        Me.Size = New System.Drawing.Size(600, 400)
        Me.Tab.ResumeLayout(False)
        Me.Krieger.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.Schiffe.ResumeLayout(False)
        Me.Kreaturen.ResumeLayout(False)
        Me.Zauberer.ResumeLayout(False)
        Me.Charaktere.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Tab As System.Windows.Forms.TabControl
    Friend WithEvents Krieger As System.Windows.Forms.TabPage
    Friend WithEvents GridKrieger As WELRIVIA.NET.UnitGrid
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GridReiter As WELRIVIA.NET.UnitGrid
    Friend WithEvents Schiffe As System.Windows.Forms.TabPage
    Friend WithEvents GridSchiffe As WELRIVIA.NET.UnitGrid
    Friend WithEvents Kreaturen As System.Windows.Forms.TabPage
    Friend WithEvents GridKreaturen As WELRIVIA.NET.UnitGrid
    Friend WithEvents Zauberer As System.Windows.Forms.TabPage
    Friend WithEvents GridZauberer As WELRIVIA.NET.CharGrid
    Friend WithEvents Charaktere As System.Windows.Forms.TabPage
    Friend WithEvents GridChars As WELRIVIA.NET.CharGrid

End Class
