''' <summary>
''' Lets the user take a unit off the fleet that carries it and set it down on a neighbouring field.
''' On load, the form picks the carrying fleet. It comes from the own units or from
''' Feindaufklaerung, depending on whether the realm reference of the unit's field equals the own
''' ReichsName. The form then turns the fleet's position into coordinates and lists the fields that
''' Bewegung.GetAllAusschiffmoeglichkeiten offers. The action button checks the chosen field against
''' that list and works out BP and HS costs. If the move is allowed, it writes the order strings,
''' updates the counters of the start and target map items, saves, and redraws. Load must run before
''' the button, because ilist and ui_flotte are only filled there.
''' </summary>
Public Class Unit_ausschiffen
    Private ui As New unititem
    Private ui_flotte As New unititem
    Private m_isEigeneFlotte As Boolean = True
    Private ilist As New List(Of Mapitem)
    Private x_start As Integer = 0
    Private y_start As Integer = 0
    Public Sub New()
        InitializeComponent()
        ' The unit handled by this form is item 0 of UnitHelper; Load reads it at once, so it must
        ' exist before the form is shown.
        ui = WELRIVIA_MAIN.GetInstance().UnitHelper.getitem(0)
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()

    End Sub


    Private Sub Unit_ausschiffen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.m_nummer.Text = ui.nummer.ToString
        Dim gf As Integer = 0
        ' A unit's field is GF_nach when that is set, else GF_von; the same rule picks the fleet's
        ' field below.
        If ui.GF_nach = 0 Then ' kein Ziel zugewiesen

            gf = ui.GF_von
        Else
            gf = ui.GF_nach
        End If

        ' Ist es eine Feindliche Flotte?
        Dim RZN As String = ""
        RZN = WELRIVIA_MAIN.GetInstance().ReichHelper.getReichreferenznummer(gf)
        ' If the reference matches, the fleet comes from the own units; otherwise it comes from
        ' enemy reconnaissance keyed by RZN. In both cases CInt(ui.aufFlotte) needs a numeric
        ' fleet number.
        If RZN = WELRIVIA_MAIN.GetInstance().ReichsName Then
            m_isEigeneFlotte = True
            ui_flotte = WELRIVIA_MAIN.GetInstance().UnitHelper.getSchiffe(CInt(ui.aufFlotte))

        Else
            m_isEigeneFlotte = False
            ui_flotte = WELRIVIA_MAIN.GetInstance().Feindaufklaerung.getFlottenUI(RZN, CInt(ui.aufFlotte))
        End If
        ' Besitz der Flotte finden
        Dim bewegung As New Bewegung
        Dim gf_flotte As Integer = 0
        Dim kf_flotte As Integer = 0
        If ui_flotte.GF_nach = 0 Then
            gf_flotte = ui_flotte.GF_von
            kf_flotte = ui_flotte.KF_von
        Else

            gf_flotte = ui_flotte.GF_nach
            kf_flotte = ui_flotte.KF_nach
        End If

        ' Fills x_start and y_start from the fleet's field; the candidate search starts from that
        ' point.
        GFKFHelper.GetXY(gf_flotte, kf_flotte, x_start, y_start)
        ilist = bewegung.GetAllAusschiffmoeglichkeiten(x_start, y_start)
        Dim i As Mapitem = New Mapitem
        cboFelder.Items.Clear()
        ' Entries are written as "gf/kf" so that btn_action_Click can split them back into
        ' numbers.
        For Each i In ilist
            cboFelder.Items.Add(i.gf & "/" & i.kf)
        Next
        'vom ersten Schiff den Standort auslesen
        'dort nach Möglichkeiten suchen und die aufzählen

    End Sub


    Private Sub btn_action_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_action.Click


        ' Text shorter than three characters cannot hold "a/b", so an empty or partial selection
        ' is ignored.
        If cboFelder.Text.Length < 3 Then
            Exit Sub
        End If

        Dim it As New Mapitem
        Dim ziel As New Mapitem
        Dim GF As Integer = 0
        Dim KF As Integer = 0
        Dim s() As String = cboFelder.Text.Split("/"c)
        ' Splits at the slash, so "12/5" gives GF 12 and KF 5. Typed text that does not parse ends
        ' here.
        If s.Length < 2 OrElse Not Integer.TryParse(s(0), GF) OrElse Not Integer.TryParse(s(1), KF) Then
            Exit Sub
        End If

        ' Only fields from the list built in Load are accepted; a well-formed but unlisted "gf/kf"
        ' finds Nothing and stops.
        ziel = ilist.Find(Function(feld) feld.gf = GF And feld.kf = KF)
        If ziel Is Nothing Then
            Exit Sub
        End If

        Dim BP As Integer = 0
        Dim HS As Integer = 0
        BP = ui.BP
        HS = ui.HS

        ' Start und zielitem 
        Dim gf_flotte As Integer = 0
        Dim kf_flotte As Integer = 0
        ' Despite their names, gf_flotte and kf_flotte receive the coordinates from GetXY; they
        ' index m_mapHelper below.
        If ui_flotte.GF_nach = 0 Then
            GFKFHelper.GetXY(ui_flotte.GF_von, ui_flotte.KF_von, gf_flotte, kf_flotte)
        Else

            GFKFHelper.GetXY(ui_flotte.GF_nach, ui_flotte.KF_nach, gf_flotte, kf_flotte)
        End If
        Dim gf_ziel As Integer = gf_flotte
        Dim kf_ziel As Integer = kf_flotte
        Dim _erobert As Boolean = False
        Dim ok As Boolean = False

        it = WELRIVIA_MAIN.GetInstance().m_mapHelper(gf_flotte, kf_flotte)
        Dim r As New Reichitem
        Dim bp_dafuer As Integer = 0
        Dim hs_dafuer As Integer = 0
        Dim differenz_hoehe As Integer = 0
        Dim wegerecht As Boolean = False
        Dim Reichsname As String = WELRIVIA_MAIN.GetInstance().ReichHelper.getReichsname(ziel.Reich)

        ' Looks for the realm entry that names the owner of the target field and refers to the own
        ' realm. Only that entry sets wegerecht and asks GetBPHS for the cost. If no entry
        ' matches, bp_dafuer and hs_dafuer stay 0.
        For Each r In WELRIVIA_MAIN.GetInstance().ReichHelper.List
            If r.Reichsname = Reichsname And r.Referenzreich = WELRIVIA_MAIN.GetInstance().ReichsName Then
                If r.Wegerecht > 0 Then wegerecht = True
                WELRIVIA_MAIN.GetInstance().Bewegung.GetBPHS(ziel.GelaendeTyp, wegerecht, ziel(ziel.HimmelsrichtungRev) > 1, bp_dafuer, hs_dafuer)
                Exit For
            End If
        Next

        If bp_dafuer > ui.BP Then
            MsgBox("Einheit hat nicht genug BP", MsgBoxStyle.Information, "Hinweis")
            Exit Sub
        End If

        'Höhendaten checken
        differenz_hoehe = +1
        ' differenz_hoehe is set to +1 just above, so the middle branch runs. A Kai in the reverse
        ' direction adds 1 HS; otherwise 2 HS are added.
        If differenz_hoehe = 0 Then
        ElseIf differenz_hoehe >= -1 And differenz_hoehe <= 1 Then
            ' Raufgehen lassen wenn Kai
            If ziel.Kai(ziel.HimmelsrichtungRev) > 1 Then
                HS = HS + 1 ' es gibt eine Stufe -> nur 1 HS Extra fällig 
            Else
                HS = HS + 2 'Kasten hoch klettern! 
            End If

        Else
            ' haben wir nicht!! 
            HS = 99 ' Sonst geht es nicht rauf!!! 
            MsgBox("Höhenstufendifferenz zu gross", MsgBoxStyle.Information, "Hinweis")
            Exit Sub
        End If

        ' Without wegerecht, a wall adds 3 HS, but only for a unit whose BP is not at BP_Max.
        If ziel.Wall(ziel.HimmelsrichtungRev) > 1 And ui.BP <> ui.BP_Max And Not wegerecht Then
            HS = HS + 3
            MsgBox("Achtung ein Wall könnte im Weg sein", MsgBoxStyle.Information, "Hinweis")
        End If

        ' Example: a unit with HS 0 that lands by a Kai reaches HS 1 and passes. If a wall also
        ' adds 3, it reaches 4 and the move is refused.
        If HS <= 2 Then

            ' Nun sind wir endlich da:
            ' Checken ob es BP abzug gibt: 
            If ui.BP >= bp_dafuer And Not wegerecht And ziel(ziel.HimmelsrichtungRev) = 0 Then ' ohne Straße
                BP = BP - bp_dafuer
                ok = True
                _erobert = True
            End If

            If ui.BP >= bp_dafuer And wegerecht And ziel(ziel.HimmelsrichtungRev) = 0 Then
                BP = BP - bp_dafuer
                ok = True
            End If

            If ui.BP >= bp_dafuer And Not wegerecht And ziel(ziel.HimmelsrichtungRev) > 0 Then
                BP = BP - bp_dafuer
                ok = True
            End If

            If ui.BP >= bp_dafuer And wegerecht And ziel(ziel.HimmelsrichtungRev) > 0 Then
                BP = BP - bp_dafuer
                ok = True
            End If

            ' A wall without wegerecht uses up all BP and marks a conquest; it does not set ok on
            ' its own.
            If ziel.Wall(ziel.HimmelsrichtungRev) > 1 And Not wegerecht Then
                BP = 0
                _erobert = True
            End If

        Else
            ' ok stays False here, so the form only closes.
            MsgBox("Diese Bewegung ist nicht möglich, da die Höhenstufendifferenz zu groß ist.", MsgBoxStyle.Information, "Hinweis")
        End If

        If ok Then
            If _erobert Then
                ' Auferobermodus decides whether an "E:" (erobern) or "P:" (pluendern) entry for
                ' the target is appended, and which flag is set on ziel.
                If WELRIVIA_MAIN.GetInstance().Auferobermodus Then
                    ui.befehl_erobert = ui.befehl_erobert & "E:" & ziel.gf & "/" & ziel.kf & ";"
                    ziel.VersuchtErobern = True
                Else
                    ui.befehl_erobert = ui.befehl_erobert & "P:" & ziel.gf & "/" & ziel.kf & ";"
                    ziel.VeruschtPluendern = True
                End If

            End If


            ui.HS = HS
            ui.BP = BP

            ' Records the landing from the fleet, detaches the unit from it, moves the unit to the
            ' target and saves it.
            ui.befehl_bew = ui.befehl_bew & "#SCAV:" & ui_flotte.nummer
            ui.aufFlotte = ""
            WELRIVIA_MAIN.GetInstance().Bewegung.SetGFKFinUNIT(ui, ziel.gf, ziel.kf)
            WELRIVIA_MAIN.GetInstance().UnitHelper.saveToDS(ui)

            GFKFHelper.GetXY(ziel.gf, ziel.kf, gf_ziel, kf_ziel)
            'Tab_einheiten -> Felder updaten

            Dim spalte As String = ""
            ' The hundreds range of the unit number decides which counters change. For example,
            ' 150 adds one Krieger_eigen on the target and removes one Schiffe_eigenmK on the
            ' start. Exact hundreds such as 200 fall into no branch.
            Dim num As Integer = ui.nummer
            Dim von As New Mapitem
            Dim zu As New Mapitem
            von = WELRIVIA_MAIN.GetInstance().m_mapHelper(gf_flotte, kf_flotte)
            zu = WELRIVIA_MAIN.GetInstance().m_mapHelper(gf_ziel, kf_ziel)

            If num > 100 And num < 200 Then
                spalte = "Krieger_eigen"
                zu.Krieger_eigen = zu.Krieger_eigen + 1
                von.Schiffe_eigenmK = von.Schiffe_eigenmK - 1

            ElseIf num > 200 And num < 300 Then
                spalte = "Reiter_eigene"
                zu.reiter_eigen = zu.reiter_eigen + 1
                von.Schiffe_eigenmR = von.Schiffe_eigenmR - 1

            ElseIf num > 300 And num < 400 Then
                spalte = "Schiffe_eigene"
                zu.schiffe_eigen = zu.schiffe_eigen + 1

            ElseIf num > 400 And num < 500 Then
                spalte = "Kreatur_eigen"
                zu.Kreatur_eigen = zu.Kreatur_eigen + 1


            ElseIf num > 500 And num < 600 Then
                spalte = "Zauberer_eigene"
                zu.zauberer_eigen = zu.zauberer_eigen + 1

            ElseIf num > 600 And num < 700 Then
                spalte = "Char_eigene"
                zu.char_eigen = zu.char_eigen + 1

            End If

            Dim sql As String = ""


            If m_isEigeneFlotte Then
                ' Removes "#" plus the unit number from the fleet's list, so "#150#230" becomes
                ' "#230", and adds the matching "#SCA:" order. An enemy fleet record is left
                ' unchanged.
                ui_flotte.aufFlotte = ui_flotte.aufFlotte.Replace("#" & num, "")
                ui_flotte.befehl_bew = ui_flotte.befehl_bew & "#SCA:" & ui.nummer
                WELRIVIA_MAIN.GetInstance().UnitHelper.saveToDS(ui_flotte)

            End If

            ' Both changed fields are redrawn before the move marker is set and the map is
            ' refreshed.
            WELRIVIA_MAIN.GetInstance().m_drawingObject.UpdateMapItem(von)
            WELRIVIA_MAIN.GetInstance().m_drawingObject.UpdateMapItem(zu)
            WELRIVIA_MAIN.GetInstance().Zugmarkierung(ui)

            WELRIVIA_MAIN.GetInstance().m_map.Refresh()

        End If
        ' Reached whether or not the move happened, so every path that passes the earlier checks
        ' closes the form.
        Me.Close()


    End Sub
End Class
