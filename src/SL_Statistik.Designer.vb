<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SL_Statistik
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SL_Statistik))
        Me.m_grid = New System.Windows.Forms.DataGridView()
        Me.Reich = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HF = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Krieger = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Reiter = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Schiffe = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LKP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SKP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ZA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ZB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ZC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ZD = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ZE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ZF = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Pferde = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btn_statistik = New System.Windows.Forms.Button()
        CType(Me.m_grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'm_grid
        '
        Me.m_grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.m_grid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Reich, Me.HF, Me.Krieger, Me.Reiter, Me.Schiffe, Me.LKP, Me.SKP, Me.ZA, Me.ZB, Me.ZC, Me.ZD, Me.ZE, Me.ZF, Me.Pferde})
        Me.m_grid.Location = New System.Drawing.Point(20, 20)
        Me.m_grid.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.m_grid.Name = "m_grid"
        Me.m_grid.RowHeadersWidth = 62
        Me.m_grid.Size = New System.Drawing.Size(1542, 475)
        Me.m_grid.TabIndex = 0
        '
        'Reich
        '
        Me.Reich.HeaderText = "Reich"
        Me.Reich.MinimumWidth = 8
        Me.Reich.Name = "Reich"
        Me.Reich.Width = 150
        '
        'HF
        '
        Me.HF.HeaderText = "HF"
        Me.HF.MinimumWidth = 8
        Me.HF.Name = "HF"
        Me.HF.Width = 150
        '
        'Krieger
        '
        Me.Krieger.HeaderText = "Krieger"
        Me.Krieger.MinimumWidth = 8
        Me.Krieger.Name = "Krieger"
        Me.Krieger.Width = 150
        '
        'Reiter
        '
        Me.Reiter.HeaderText = "Reiter"
        Me.Reiter.MinimumWidth = 8
        Me.Reiter.Name = "Reiter"
        Me.Reiter.Width = 150
        '
        'Schiffe
        '
        Me.Schiffe.HeaderText = "Schiffe"
        Me.Schiffe.MinimumWidth = 8
        Me.Schiffe.Name = "Schiffe"
        Me.Schiffe.Width = 150
        '
        'LKP
        '
        Me.LKP.HeaderText = "LKP"
        Me.LKP.MinimumWidth = 8
        Me.LKP.Name = "LKP"
        Me.LKP.Width = 150
        '
        'SKP
        '
        Me.SKP.HeaderText = "SKP"
        Me.SKP.MinimumWidth = 8
        Me.SKP.Name = "SKP"
        Me.SKP.Width = 150
        '
        'ZA
        '
        Me.ZA.HeaderText = "ZA"
        Me.ZA.MinimumWidth = 8
        Me.ZA.Name = "ZA"
        Me.ZA.Width = 150
        '
        'ZB
        '
        Me.ZB.HeaderText = "ZB"
        Me.ZB.MinimumWidth = 8
        Me.ZB.Name = "ZB"
        Me.ZB.Width = 150
        '
        'ZC
        '
        Me.ZC.HeaderText = "ZC"
        Me.ZC.MinimumWidth = 8
        Me.ZC.Name = "ZC"
        Me.ZC.Width = 150
        '
        'ZD
        '
        Me.ZD.HeaderText = "ZD"
        Me.ZD.MinimumWidth = 8
        Me.ZD.Name = "ZD"
        Me.ZD.Width = 150
        '
        'ZE
        '
        Me.ZE.HeaderText = "ZE"
        Me.ZE.MinimumWidth = 8
        Me.ZE.Name = "ZE"
        Me.ZE.Width = 150
        '
        'ZF
        '
        Me.ZF.HeaderText = "ZF"
        Me.ZF.MinimumWidth = 8
        Me.ZF.Name = "ZF"
        Me.ZF.Width = 150
        '
        'Pferde
        '
        Me.Pferde.HeaderText = "Pferde"
        Me.Pferde.MinimumWidth = 8
        Me.Pferde.Name = "Pferde"
        Me.Pferde.Width = 150
        '
        'btn_statistik
        '
        Me.btn_statistik.Location = New System.Drawing.Point(18, 523)
        Me.btn_statistik.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_statistik.Name = "btn_statistik"
        Me.btn_statistik.Size = New System.Drawing.Size(194, 35)
        Me.btn_statistik.TabIndex = 1
        Me.btn_statistik.Text = "Statistik erstellen"
        Me.btn_statistik.UseVisualStyleBackColor = True
        '
        'SL_Statistik
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(1580, 657)
        Me.Controls.Add(Me.btn_statistik)
        Me.Controls.Add(Me.m_grid)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "SL_Statistik"
        Me.Text = "SL_Statistik"
        CType(Me.m_grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents m_grid As System.Windows.Forms.DataGridView
    Friend WithEvents Reich As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HF As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Krieger As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Reiter As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Schiffe As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LKP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SKP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ZA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ZB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ZC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ZD As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ZE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ZF As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Pferde As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btn_statistik As System.Windows.Forms.Button
End Class
