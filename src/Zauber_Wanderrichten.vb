''' <summary>
''' A dialog where a caster chooses a field at distance 0 to 2 from their own field and places a
''' magic wall on one of its sides. On load it reads the caster's field from m_src, fills Wand_start
''' with the neighbours and starts feldWahl with the same radius. Wand_start and feldWahl mirror
''' each other's selection through SelectNachbar and the SelectedChange handler. Choosing a
''' direction sets the GP cost from the distance. btn_action then checks the choice and the GP,
''' appends a command to Befehl_magie, deducts the GP, saves, flags the wall on the target map item
''' and redraws the map.
''' </summary>
Public Class Zauber_Wanderrichten

    ''' <summary>
    ''' The constructor replaces this placeholder with the caller's charitem, so every handler reads
    ''' and writes the caller's object.
    ''' </summary>
    Private m_src As New charitem

    Public Sub New(ByVal ici As charitem)
        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        m_src = ici
    End Sub

    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_close.Click
        Me.Close()
    End Sub

    Private Sub Zauber_Wanderrichten_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            ' The direction controls stay hidden until a field is picked in Wand_start.
            Label3.Visible = False
            Richtung.Visible = False

            Dim feld As GFKFHelper.Feld = GFKFHelper.GetGK_vonOrGK_nach(m_src)
            Dim coord As MapCoord = GFKFHelper.GetXY(feld)

            'get all Nachbarfelder for selection. 
            Dim selection As List(Of Nachbar) = DirectionConverter.GetAllNeighboursUpToDistance(coord, 2, True)

            feldWahl.Init(feld, 2, False)


            'lese Standort
            gf.Text = feld.GF
            kf.Text = feld.KF

            'lese GP
            GP_AKT.Text = m_src.gp_akt

            'Felder Europa
            For Each n As Nachbar In selection
                Wand_start.Items.Add(n)
            Next

            'Standort Zauberer
            gf.Text = feld.GF
            kf.Text = feld.KF


            'GP des Zauberers
            GP_AKT.Text = m_src.gp_akt


        Catch ex As Exception
            ' Any exception while loading lands here, and the form stays open with whatever was
            ' filled so far.
            MessageBox.Show("Fehler bei der Umwandlung von Eingabefeldern in Zahlen." & vbNewLine & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub Wand_start_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Wand_start.SelectedIndexChanged

        Label3.Visible = True
        Richtung.Visible = True
        ' Clearing the direction and setting the cost to "0" makes every new field need a fresh
        ' direction choice, because btn_action rejects a cost of 0.
        Richtung.Text = ""
        Entfernung.Text = ""
        GP_kosten.Text = "0"

        Dim nb As Nachbar = TryCast(Wand_start.SelectedItem, Nachbar)

        If (nb IsNot Nothing) Then
            Entfernung.Text = nb.distance.ToString()
            feldWahl.SelectNachbar(nb)
        End If

    End Sub

    Private Sub Richtung_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Richtung.SelectedIndexChanged
        Dim nb As Nachbar = TryCast(Wand_start.SelectedItem, Nachbar)

        If (nb IsNot Nothing) Then
            'es wurde eine wand gewählt: setze  Information: Entfernung
            Entfernung.Text = nb.distance.ToString()

            'und GP-kosten
            feldWahl.SelectNachbar(nb)

            ' Cost grows with distance. Distance 0 costs 2 GP, 1 costs 3 and 2 costs 4. The list
            ' only holds distances up to 2, so 99 applies only to other values.
            Select Case nb.distance

                Case 0
                    GP_kosten.Text = "2"

                Case 1
                    GP_kosten.Text = "3"

                Case 2
                    GP_kosten.Text = "4"

                Case Else
                    GP_kosten.Text = "99"
            End Select
        End If
    End Sub

    Private Sub btn_action_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_action.Click
        Try
            Dim nb As Nachbar = TryCast(Wand_start.SelectedItem, Nachbar)

            'check auswahl
            If (nb Is Nothing) Then
                MsgBox("Bitte Feld auswählen", MsgBoxStyle.Information, "Die Erde weint wundert sich")
                Exit Sub
            End If

            ' A cost of 0 means no direction has been chosen since the last field change.
            If String.IsNullOrEmpty(GP_kosten.Text) Or CInt(GP_kosten.Text) = 0 Then
                MsgBox("Bitte GP auswählen", MsgBoxStyle.Information, "Die Luft lacht")
                Exit Sub
            End If

            ' For example, a distance-1 wall costs 3, so with gp_akt = 2 the cast is refused and
            ' nothing changes.
            If CInt(GP_kosten.Text) > Me.m_src.gp_akt Then
                MsgBox("Nicht genügend GP", MsgBoxStyle.Information, "Die Luft lacht")
                Exit Sub
            End If


            '--------------Befehl utf-8------------------------
            Me.m_src.Befehl_magie &= String.Format("#EW:{0}/{1},{2}KF,{3}",
                                                   nb.destination.gf,
                                                   nb.destination.kf,
                                                   nb.distance,
                                                   Richtung.Text)

            ' For example, gp_akt 7 minus a cost of 4 leaves 3. This and the bp/tp changes happen
            ' before saveToDS, so they are saved with the command.
            Me.m_src.gp_akt = Me.m_src.gp_akt - CInt(GP_kosten.Text)

            Me.m_src.bp = Me.m_src.bp_max
            Me.m_src.tp = 99

            'Database safe
            WELRIVIA_MAIN.GetInstance().CharHelper.saveToDS(m_src)

            'update grafik
            Dim locmapitem As Mapitem = nb.destination

            ' Only the flag matching the direction text is set on the destination map item. Any
            ' other text, such as an empty one, sets no flag, but the map is still updated and
            ' redrawn.
            Select Case Richtung.Text
                Case "NO"
                    locmapitem.MagWand_NO = 1
                Case "NW"
                    locmapitem.MagWand_NW = 1
                Case "W"
                    locmapitem.MagWand_W = 1
                Case "SW"
                    locmapitem.MagWand_SW = 1
                Case "SO"
                    locmapitem.MagWand_SO = 1
                Case "O"
                    locmapitem.MagWand_O = 1
            End Select

            WELRIVIA_MAIN.GetInstance().m_drawingObject.UpdateMapItem(locmapitem)
            WELRIVIA_MAIN.GetInstance().m_map.Refresh()

            ' The form closes only after a successful cast. Any failure before this point keeps it
            ' open through the Catch block.
            Me.Close()

        Catch ex As Exception
            MessageBox.Show("Fehler bei der Umwandlung von Eingabefeldern in Zahlen." & vbNewLine & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps Wand_start in step when the user picks a field in feldWahl.
    ''' </summary>
    Private Sub feldWahl_SelectedChange(ByVal sender As Object, ByVal e As WELRIVIA.NET.Feldauswahl.FeldauswahlEventArgs) Handles feldWahl.SelectedChange
        If e.SelectedNachbar IsNot Nothing Then
            For i As Integer = 0 To Wand_start.Items.Count - 1
                Dim nb As Nachbar = TryCast(Wand_start.Items(i), Nachbar)

                ' Neighbours are matched by destination X/Y. The first match wins, and if none
                ' matches the current selection is kept. Setting SelectedIndex runs
                ' Wand_start_SelectedIndexChanged, which resets the direction and the cost.
                If nb.destination.X = e.SelectedNachbar.destination.X AndAlso nb.destination.Y = e.SelectedNachbar.destination.Y Then
                    Wand_start.SelectedIndex = i
                    Exit For
                End If
            Next
        End If
    End Sub
End Class
