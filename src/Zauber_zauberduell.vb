''' <summary>
''' A dialog that lets the user pick a neighbouring field within distance 1 of the character's
''' position and appends a "#ZD:" entry for it to the character's magic command. Load fills the
''' combo box and the feldWahl control from the same position. Selecting in either one updates the
''' other. The action button saves the character, flags the destination and refreshes the map.
''' </summary>
Public Class Zauber_zauberduell
    ''' <summary>
    ''' The constructor replaces this with the caller's character, which Load and the action button
    ''' then read and write.
    ''' </summary>
    Private m_src As New charitem

#Region "init"

    Public Sub New(ByVal ici As charitem)
        InitializeComponent()
        m_src = ici
    End Sub
#End Region

#Region "gui"
    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_close.Click
        Me.Close()
    End Sub
    Private Sub Zauber_zauberduell_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        Try

            Dim gk = GFKFHelper.GetGK_vonOrGK_nach(m_src)

            Me.gf.Text = gk.GF
            Me.kf.Text = gk.KF
            Me.GP_AKT.Text = m_src.gp_akt

            Dim xy = GFKFHelper.GetXY(gk)
            ' dist is passed both to the neighbour lookup and to feldWahl.Init.
            Dim dist = 1
            Dim ln = DirectionConverter.GetAllNeighboursUpToDistance(xy, dist, True)
            Me.feldWahl.Init(gk, dist, False)

            cbZielfeld.Items.Clear()
            For Each nachbar In ln
                cbZielfeld.Items.Add(nachbar)
            Next

        Catch ex As Exception
            MessageBox.Show("Fehler bei der Umwandlung von Eingabefeldern in Zahlen." + vbNewLine + ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try


    End Sub
    Private Sub btn_action_Click(sender As System.Object, e As System.EventArgs) Handles btn_action.Click
        Try
            ' Returning inside the Try skips the final Close, so the dialog stays open with
            ' nothing chosen.
            If cbZielfeld.SelectedItem Is Nothing Then
                Return
            End If
            Dim n = TryCast(cbZielfeld.SelectedItem, Nachbar)
            ' Appends rather than replaces, e.g. a destination with gf 3 and kf 7 adds "#ZD:3/7".
            m_src.Befehl_magie += $"#ZD:{n.destination.gf}/{n.destination.kf}"
            WELRIVIA_MAIN.GetInstance().CharHelper.saveToDS(m_src)
            n.destination.IsZD = True
            WELRIVIA_MAIN.GetInstance().m_drawingObject.UpdateMapItem(n.destination)
            WELRIVIA_MAIN.GetInstance().m_map.Refresh()
            Me.Close()
        Catch ex As Exception
            MessageBox.Show("Fehler bei der Umwandlung von Eingabefeldern in Zahlen." + vbNewLine + ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        ' Also closes the form after a caught error.
        Me.Close()
    End Sub

    Private Sub cbZielfeld_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbZielfeld.SelectedIndexChanged
        Dim n = TryCast(Me.cbZielfeld.SelectedItem, Nachbar)
        If n IsNot Nothing Then
            Entfernung.Text = n.distance.ToString()
            Me.feldWahl.SelectNachbar(n)
        End If
    End Sub
    Private Sub feldWahl_SelectedChange(sender As Object, e As Feldauswahl.FeldauswahlEventArgs) Handles feldWahl.SelectedChange
        If e.SelectedNachbar Is Nothing Then
            Return
        End If
        For idx = 0 To cbZielfeld.Items.Count - 1
            Dim n = TryCast(cbZielfeld.Items(idx), Nachbar)
            ' Matches on X and Y coordinates rather than object identity.
            If n.destination.X = e.SelectedNachbar.destination.X AndAlso n.destination.Y = e.SelectedNachbar.destination.Y Then
                Me.cbZielfeld.SelectedIndex = idx
                Exit For
            End If
        Next

    End Sub

#End Region

End Class
