Imports System.Drawing
Imports WELRIVIA.NET

''' <summary>
''' The windows and controls, each opened from its place in the running program after
''' the login. Modal dialogs are read and closed by a timer while their ShowDialog runs.
''' </summary>
Public Class WindowsTests
    ''' <summary>
    ''' Runs before each test; Build does the work only once per run.
    ''' </summary>
    Public Sub New()
        World.Build()
    End Sub

    <Fact>
    Public Sub MenuTogglesTheGridsIntoTheirWindowAndBack()
        Dim main As WELRIVIA_MAIN = World.MainWindow()
        ' Two clicks, so the grids end where they were (state.dat keeps the place for the next start).
        For i As Integer = 1 To 2
            ' floating is True while the grids are docked, meaning this click should move them
            ' into their own window.
            Dim floating As Boolean = main.UnitGridsWindow Is Nothing
            main.ToggleWindowSplitter.PerformClick()
            Assert.Equal(floating, main.UnitGridsWindow IsNot Nothing)
            ' The configuration flag follows the place, so the next start opens the grids where
            ' they were left.
            Assert.Equal(floating, KonfigurationSpeicher.Aktuell.heeresstaerkenfenster_sichtbar)
            If floating Then
                Assert.True(main.UnitGridsWindow.Visible)
                Assert.Same(main.UnitGridsWindow, main.UnitGrids.Parent)
            Else
                ' When docked again, the grids sit in the second panel of the splitter.
                Assert.Same(main.Splitter.Panel2, main.UnitGrids.Parent)
            End If
        Next
    End Sub

    <Fact>
    Public Sub BannenPicksANeighbourThroughTheFieldControl()
        World.MainWindow()
        ' A wizard on 27/10 with 20 GP; the neighbours listed in the form are taken from its
        ' field.
        Dim wizard As New charitem With {.nummer = 501, .gf_von = 27, .kf_von = 10, .gp_akt = 20}
        Using form As New Zauber_Bannen(wizard)
            form.Show()
            Dim list As ComboBox = form.banneAuf
            ' The index of the neighbour 26/13 in the list; it is −1 if that field is not offered.
            Dim target As Integer = list.Items.Cast(Of Nachbar)().ToList().FindIndex(Function(n) n.destination.gf = 26 AndAlso n.destination.kf = 13)

            ' Selecting in the list highlights the field: find its gold fill in the drawn control.
            list.SelectedIndex = target
            Dim feld As Point = GoldCentre(form.feldWahl)
            Assert.True(form.feldWahl.ClientRectangle.Contains(feld))

            ' A click on that field selects it in the list again.
            list.SelectedIndex = If(target = 0, 1, 0)
            ' OnMouseClick is protected, so it is called through reflection with Geschuetzt. The
            ' click lands at the gold centre found above.
            GetType(Feldauswahl).GetMethod("OnMouseClick", Geschuetzt).
                Invoke(form.feldWahl, {New MouseEventArgs(MouseButtons.Left, 1, feld.X, feld.Y, 0)})
            Assert.Equal(target, list.SelectedIndex)
            Assert.True(form.feldWahl.Right <= list.Left, "the field control covers the list")
        End Using
    End Sub

    ''' <summary>
    ''' Averages the positions of the pixels that are exactly Gold. For example, pixels at (10,20)
    ''' and (12,22) give (11,21). Integer division truncates the result.
    ''' </summary>
    Private Shared Function GoldCentre(ByVal control As Control) As Point
        Using bild As New Bitmap(control.Width, control.Height)
            control.DrawToBitmap(bild, New Rectangle(0, 0, control.Width, control.Height))
            ' Long sums keep a large control from overflowing the coordinate totals.
            Dim sx As Long = 0, sy As Long = 0, n As Long = 0
            For x As Integer = 0 To bild.Width - 1
                For y As Integer = 0 To bild.Height - 1
                    If bild.GetPixel(x, y).ToArgb() = Color.Gold.ToArgb() Then sx += x : sy += y : n += 1
                Next
            Next
            ' With no gold pixel, (−1,−1) falls outside the control and fails the Contains assert.
            If n = 0 Then Return New Point(-1, -1)
            Return New Point(CInt(sx \ n), CInt(sy \ n))
        End Using
    End Function

    <Fact>
    Public Sub UndoListsTheSelectedUnit()
        Dim main As WELRIVIA_MAIN = World.MainWindow()
        Dim phase As Integer = main.Phase
        ' The undo button is used in phase 1; the old phase is restored in Finally.
        main.Phase = 1
        Try
            Dim grid As DataGridView = main.UnitGrids.GetGridByTableName("Krieger")
            grid.ClearSelection()
            grid.Rows(0).Selected = True
            Dim rows As New List(Of WELRIVIA_MAIN.UndoItem)
            ' The dialog's rows are read as their bound UndoItem objects before WhileModal closes
            ' it.
            WhileModal(Of Undo)(Sub() main.m_btn_singleundo.PerformClick(),
                                Sub(dlg) rows.AddRange(dlg.m_grid.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CType(r.DataBoundItem, WELRIVIA_MAIN.UndoItem))))
            ' Only the selected unit is listed: warrior 101, whose undo field is 27/7.
            Dim unit As WELRIVIA_MAIN.UndoItem = Assert.Single(rows)
            Assert.Equal(101, unit.Nummer)
            Assert.Equal("Krieger", unit.figurTyp)
            Assert.Equal(27, unit.GF_nach_Undo)
            Assert.Equal(7, unit.KF_nach_Undo)
        Finally
            main.Phase = phase
        End Try
    End Sub

    <Fact>
    Public Sub InfoMenuShowsTheAboutBox()
        Dim main As WELRIVIA_MAIN = World.MainWindow()
        Dim title As String = Nothing, version As String = Nothing
        WhileModal(Of WELRIVIA_About)(Sub() main.InfoToolStripMenuItem1.PerformClick(),
                                      Sub(dlg)
                                          title = dlg.Text
                                          version = dlg.LabelVersion.Text
                                      End Sub)
        Assert.StartsWith("Info über ", title)
        ' The version label must show the assembly version of the program.
        Assert.Equal("Version " & WELRIVIA.NET.My.Application.Info.Version.ToString(), version)
    End Sub

    <Fact>
    Public Sub StartComesBackWhereTheUserLeftIt()
        World.MainWindow()
        Dim datei As String = IO.Path.Combine(Application.StartupPath, "startfenster_window_state.bin")
        ' An existing state file is kept as bytes and written back in Finally; otherwise the file
        ' this test creates is deleted.
        Dim vorher As Byte() = If(IO.File.Exists(datei), IO.File.ReadAllBytes(datei), Nothing)
        Try
            ' Moved, then hidden by the login, closed at the end of the run: the place is stored.
            Using first As New Start()
                first.Show()
                ' DoEvents lets the show and move events run, so the new location is recorded
                ' before the login.
                Application.DoEvents()
                first.Location = New Point(250, 150)
                Application.DoEvents()
                first.reich.SelectedItem = "Theostelos"
                first.cboMonat.SelectedIndex = 0
                ' Emptying the box first makes the next assignment a real change, so TextChanged
                ' fires even if the password was already there.
                first.password.Text = ""
                first.password.Text = "<DB_PASSWORD>"
                first.btn_start.PerformClick()
                Application.DoEvents()
                ' A successful login hides the Start window instead of closing it.
                Assert.False(first.Visible)
                ' Closing stores the position that the second window reads back.
                first.Close()
            End Using
            Using second As New Start()
                second.Show()
                ' A new Start window opens at the stored position.
                Assert.Equal(New Point(250, 150), second.Location)
                second.Close()
            End Using
        Finally
            If vorher IsNot Nothing Then IO.File.WriteAllBytes(datei, vorher) Else IO.File.Delete(datei)
        End Try
    End Sub
End Class
