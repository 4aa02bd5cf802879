''' <summary>
''' A dialog that turns a chosen field near the character into a magic-wall order and a wall flag on
''' that field. On load it reads the character's current field, lists every neighbour up to distance
''' 2 in Wand_start and sets up the feldWahl picker with the same radius. Picking a field in either
''' control selects it in the other. Picking a direction prices the spell in GP from the distance.
''' The action button checks field and GP, appends a "#ZW:" order, deducts the GP, saves the
''' character, sets one zMagWand flag on the target field and redraws the map.
''' </summary>
Public Class Zauber_Wandeinreissen
    ''' <summary>
    ''' Holds the caller's charitem from the constructor. The form changes its fields directly and
    ''' saves it through CharHelper.
    ''' </summary>
    Private m_src As New charitem

    Public Sub New(ByVal ici As charitem)
        ' Dieser Aufruf ist für den Designer erforderlich
        InitializeComponent()
        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        Me.m_src = ici
    End Sub
    Private Sub btn_close_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_close.Click
        Me.Close()
    End Sub

    Private Sub Zauber_Wandeinreissen_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' default Label nicht anzeigen
            Label3.Visible = False
            ' The direction controls stay hidden until a field is chosen in Wand_start.
            Richtung.Visible = False

            'read values from Charakter (m_src)
            Dim gk_wand As GFKFHelper.Feld = GFKFHelper.GetGK_vonOrGK_nach(Me.m_src)
            Dim xy As MapCoord = GFKFHelper.GetXY(gk_wand)
            'Berechnung der möglichen Standorte
            Dim nachbarn As List(Of Nachbar) = DirectionConverter.GetAllNeighboursUpToDistance(xy, 2, True)

            feldWahl.Init(gk_wand, 2, False)

            'Anzeigefelder füllen
            gf.Text = gk_wand.GF
            kf.Text = gk_wand.KF
            GP_AKT.Text = Me.m_src.gp_akt

            ' Standorte eintragen
            For Each nachbar As Nachbar In nachbarn
                Wand_start.Items.Add(nachbar)
            Next

            'Anzeigefelder füllen
            gf.Text = gk_wand.GF
            kf.Text = gk_wand.KF
            GP_AKT.Text = Me.m_src.gp_akt

        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show("Fehler bei der Umwandlung von Eingabefeldern in Zahlen." & vbCrLf & ex.Message, "Fehler", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub Wand_start_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Wand_start.SelectedIndexChanged
        'Richtung zeigen
        Label3.Visible = True
        Richtung.Visible = True
        ' The old direction and cost are cleared, so GP_kosten is back at 0. The action button
        ' then refuses until a direction is chosen again.
        Richtung.Text = ""
        ' Werte zurücksetzen
        Entfernung.Text = ""
        'GPs müssen neu gewählt werden
        GP_kosten.Text = "0"

        Dim selectedNachbar As Nachbar = TryCast(Wand_start.SelectedItem, Nachbar)
        If selectedNachbar IsNot Nothing Then
            'Entfernung eintragen
            Entfernung.Text = selectedNachbar.distance.ToString

            ' Keeps the field picker in step with the list. feldWahl_SelectedChange does the
            ' reverse.
            feldWahl.SelectNachbar(selectedNachbar)
        End If

    End Sub

    Private Sub Richtung_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Richtung.SelectedIndexChanged
        Dim selectedNachbar As Nachbar = TryCast(Wand_start.SelectedItem, Nachbar)
        If selectedNachbar IsNot Nothing Then
            'Entfernung eintragen
            Entfernung.Text = selectedNachbar.distance.ToString

            feldWahl.SelectNachbar(selectedNachbar)

            'GP Kostenberechnung       
            Select Case (selectedNachbar.distance)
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
    Private Sub btn_action_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_action.Click
        Try
            Dim selectedNachbar As Nachbar = TryCast(Wand_start.SelectedItem, Nachbar)
            If selectedNachbar Is Nothing Then
                MsgBox("Bitte Feld auswählen", MsgBoxStyle.Information, "Die Erde weint wundert sich")
                Exit Sub
            End If

            ' A cost of 0 means no direction has been picked since the last field change.
            If String.IsNullOrEmpty(GP_kosten.Text) = True Or CInt(GP_kosten.Text) = 0 Then
                MsgBox("Bitte GP auswählen", MsgBoxStyle.Information, "Die Luft lacht")
                Exit Sub
            End If
            If CInt(GP_kosten.Text) > Me.m_src.gp_akt Then
                MsgBox("Nicht genügend GP", MsgBoxStyle.Information, "Die Luft lacht")
                Exit Sub
            End If
            'aktualisieren
            Me.m_src.Befehl_magie = Me.m_src.Befehl_magie & String.Format("#ZW:{0}/{1},{2}KF,{3}", selectedNachbar.destination.GF, selectedNachbar.destination.KF, selectedNachbar.distance, Richtung.Text)
            Me.m_src.gp_akt = Me.m_src.gp_akt - CInt(GP_kosten.Text)
            Me.m_src.bp = Me.m_src.bp_max
            Me.m_src.tp = 99
            ' The character is saved before the target field is changed.
            WELRIVIA_MAIN.GetInstance().CharHelper.saveToDS(Me.m_src)

            'Zauber wirken
            Dim feld_ziel As Mapitem = selectedNachbar.destination
            Dim m_ziel_richtung1 As String = Richtung.Text
            ' Only these six direction codes set a flag. Any other text in Richtung leaves the
            ' field as it was.
            Select Case m_ziel_richtung1
                Case "NO"
                    feld_ziel.zMagWand_NO = 1
                Case "NW"
                    feld_ziel.zMagWand_NW = 1
                Case "W"
                    feld_ziel.zMagWand_W = 1
                Case "SW"
                    feld_ziel.zMagWand_SW = 1
                Case "SO"
                    feld_ziel.zMagWand_SO = 1
                Case "O"
                    feld_ziel.zMagWand_O = 1
            End Select
            ' The changed field is passed to the drawing object first, then the map is refreshed
            ' to show it.
            WELRIVIA_MAIN.GetInstance().m_drawingObject.UpdateMapItem(feld_ziel)
            WELRIVIA_MAIN.GetInstance().m_map.Refresh()
            Me.Close()

        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show("Fehler bei der Umwandlung von Eingabefeldern in Zahlen." & vbCrLf & ex.Message, "Fehler", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub feldWahl_SelectedChange(sender As Object, e As Feldauswahl.FeldauswahlEventArgs) Handles feldWahl.SelectedChange
        If (e.SelectedNachbar IsNot Nothing) Then
            ' Entries are matched by destination X and Y, not by object. A Nachbar from the picker
            ' therefore selects the list entry with the same coordinates. A change of
            ' SelectedIndex runs Wand_start_SelectedIndexChanged, which resets the direction and
            ' cost.
            For i As Integer = 0 To Wand_start.Items.Count - 1
                Dim n As Nachbar = TryCast(Wand_start.Items(i), Nachbar)
                If n.destination.X = e.SelectedNachbar.destination.X AndAlso n.destination.Y = e.SelectedNachbar.destination.Y Then
                    Wand_start.SelectedIndex = i
                    Exit For
                End If
            Next
        End If
    End Sub
End Class
