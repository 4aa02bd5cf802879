' Drives the unit controls of the main game form. A coastal-water test looks at the map fields
' around a position for a realm that grants the current player's realm coastal rights. Category
' switches show or hide the action buttons for warriors, riders, ships, creatures, wizards and
' characters. The direction buttons pass a direction and its opposite to bewegeUnit or bewegeChar.
' Most action buttons take the entry at index 0 of UnitHelper or CharHelper, check it, open a
' modal dialog and call RefreshAll afterwards, while form-level flags such as Auferobermodus,
' Teleportmodus, Phase and SLFlag carry state between handlers.
Partial Public Class WELRIVIA_MAIN
    Inherits System.Windows.Forms.Form

    'patch
    'Patch

    'Hilfsvariablen

    'Omitscrollposition


    'maphelpers
    'mapedit

    Private Function DB_check_freundfeindfeld(ByVal x As Integer, ByVal y As Integer) As Boolean

        ' gg starts as False, so the function returns True only when a matching realm entry with
        ' coastal right is found, and False for a field whose realm has no such entry.
        Dim gg As Boolean
        Dim aktuell As New Mapitem
        Dim newreich As New Reichitem
        ' The field at (x, y) supplies only its realm number, which is turned into a realm name so
        ' it can be matched against the Reichsname of the ReichHelper entries.
        aktuell = m_mapHelper(x, y)
        Dim feldreichsname As String = Me.ReichHelper.getReichsname(aktuell.Reich)
        For Each newreich In Me.ReichHelper.List
            ' An entry counts only if it describes the field's realm and its Referenzreich is the
            ' realm of the current player, taken from the shared form instance rather than Me.
            If newreich.Reichsname = feldreichsname And newreich.Referenzreich = WELRIVIA_MAIN.GetInstance.ReichsName Then
                ' Kuestenrecht must be exactly 1, and the loop stops at the first such entry.
                If newreich.Kuestenrecht = 1 Then
                    gg = True
                    Exit For
                End If
            End If
        Next
        Return gg

    End Function

    ''' <summary>
    ''' Returns True as soon as any one of 18 surrounding fields belongs to a realm granting coastal
    ''' right, and False if none does; the field (x, y) itself is never checked.
    ''' </summary>
    Public Function bew_check_kuestengewaesser(ByVal x As Integer, ByVal y As Integer) As Boolean
        Dim ungerade As Boolean
        ' Rows are shifted against each other, so the neighbouring columns in the rows just above
        ' and below depend on whether y is even or odd.
        ungerade = y Mod 2 = 1
        If ungerade = False Then
            'gerade
            If DB_check_freundfeindfeld(x - 1, y) = True Then Return True
            If DB_check_freundfeindfeld(x - 2, y) = True Then Return True
            If DB_check_freundfeindfeld(x + 1, y) = True Then Return True
            If DB_check_freundfeindfeld(x + 2, y) = True Then Return True
            If DB_check_freundfeindfeld(x, y - 1) = True Then Return True
            If DB_check_freundfeindfeld(x - 1, y - 1) = True Then Return True
            If DB_check_freundfeindfeld(x + 1, y - 1) = True Then Return True
            If DB_check_freundfeindfeld(x + 2, y - 1) = True Then Return True
            If DB_check_freundfeindfeld(x - 1, y - 2) = True Then Return True
            If DB_check_freundfeindfeld(x, y - 2) = True Then Return True
            If DB_check_freundfeindfeld(x + 1, y - 2) = True Then Return True
            If DB_check_freundfeindfeld(x - 1, y + 1) = True Then Return True
            If DB_check_freundfeindfeld(x, y + 1) = True Then Return True
            If DB_check_freundfeindfeld(x + 1, y + 1) = True Then Return True
            If DB_check_freundfeindfeld(x + 2, y + 1) = True Then Return True
            If DB_check_freundfeindfeld(x - 1, y + 2) = True Then Return True
            If DB_check_freundfeindfeld(x, y + 2) = True Then Return True
            If DB_check_freundfeindfeld(x + 1, y + 2) = True Then Return True

        Else

            'ungerade
            If DB_check_freundfeindfeld(x - 1, y) = True Then Return True
            If DB_check_freundfeindfeld(x - 2, y) = True Then Return True
            If DB_check_freundfeindfeld(x + 1, y) = True Then Return True
            If DB_check_freundfeindfeld(x + 2, y) = True Then Return True
            If DB_check_freundfeindfeld(x - 2, y - 1) = True Then Return True
            If DB_check_freundfeindfeld(x - 1, y - 1) = True Then Return True
            If DB_check_freundfeindfeld(x, y - 1) = True Then Return True
            If DB_check_freundfeindfeld(x + 1, y - 1) = True Then Return True
            If DB_check_freundfeindfeld(x - 1, y - 2) = True Then Return True
            If DB_check_freundfeindfeld(x, y - 2) = True Then Return True
            If DB_check_freundfeindfeld(x + 1, y - 2) = True Then Return True
            If DB_check_freundfeindfeld(x - 2, y + 1) = True Then Return True
            If DB_check_freundfeindfeld(x - 1, y + 1) = True Then Return True
            If DB_check_freundfeindfeld(x, y + 1) = True Then Return True
            If DB_check_freundfeindfeld(x + 1, y + 1) = True Then Return True
            If DB_check_freundfeindfeld(x - 1, y + 2) = True Then Return True
            If DB_check_freundfeindfeld(x, y + 2) = True Then Return True
            If DB_check_freundfeindfeld(x + 1, y + 2) = True Then Return True

        End If

        ' Reached only when all 18 lookups came back False.
        Return False

    End Function

    ''' <summary>
    ''' Places the mini selection marker over a map point, scaling it by the map zoom and correcting
    ''' for how far the map control has scrolled from its start position.
    ''' </summary>
    Public Sub showmini(ByVal mappoint As Point)

        ' Visibility follows SLFlag whether or not m_showminiselect is set, so the marker can be
        ' shown without being repositioned.
        miniselect.Visible = SLFlag
        If m_showminiselect = True Then
            Dim temppoint As Point
            temppoint = New Point

            Dim abstandx As Integer = (m_mapstartxpos - m_map.Location.X)
            Dim abstandy As Integer = (m_mapstartypos - m_map.Location.Y)
            ' X is shifted by 75 before scaling. With point (100, 40) and Zoomlevel 2 this gives
            ' (350, 80); if the map moved from start (10, 10) to (-40, -20), the distances are
            ' (50, 30) and the marker lands at (300, 50).
            temppoint.X = CInt((mappoint.X + 75) * m_map.Zoomlevel)
            temppoint.Y = CInt((mappoint.Y) * m_map.Zoomlevel)
            miniselect.Location = Point.Subtract(temppoint, New Size(abstandx, abstandy))
            miniselect.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' Acts as a toggle: an active overlay is removed at once, otherwise the settings dialog is
    ''' opened.
    ''' </summary>
    Private Sub Folienzuglayer_Click(ByVal sender As System.Object, _
                                         ByVal e As System.EventArgs)
        If FolienzugIsActive = True Then
            ' The drawing object removes the overlay before the flag is cleared, so the flag never
            ' claims an overlay that is still drawn.
            m_drawingObject.FolienZugEntfernen()
            FolienzugIsActive = False
        Else
            ' This branch does not set FolienzugIsActive itself when the dialog opens.
            Dim frm As New UI_Folienzugsetting
            frm.ShowDialog()
        End If
    End Sub
    Private Sub InfoToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles InfoToolStripMenuItem1.Click
        Dim x As New WELRIVIA_About
        x.ShowDialog()
    End Sub
    ''' <summary>
    ''' Toggles the unit grids and the troop info tab together, with m_menuevisible recording which
    ''' state is shown.
    ''' </summary>
    Private Sub m_btn_hidepanels_Click(sender As System.Object, ByVal e As System.EventArgs)

        If m_menuevisible = False Then

            ' The grids are shown before the flag is set, and on hiding the flag is cleared before
            ' the grids are hidden.
            ShowUnitGrids()
            m_menuevisible = True
            m_tabcontrol_truppeninfo.Visible = True

        Else

            m_menuevisible = False
            HideUnitGrids()
            m_tabcontrol_truppeninfo.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Warrior layout: the warrior-to-rider and catapult buttons are shown, rider-to-warrior and
    ''' all spell buttons are hidden, and btn_auferobern keeps whatever visibility it had.
    ''' </summary>
    Public Sub changeToKrieger()

        btn_reiterzukriegern.Visible = False
        btn_spalten.Visible = True
        btn_fusionieren.Visible = True
        btn_hf_tauschen.Visible = True
        btn_schifftaus.Visible = True
        btn_einschiffen.Visible = True
        btn_kriegerzureiter.Visible = True
        btn_katapultieren.Visible = True
        ' Forces Auferobermodus to True whatever its previous value, so switching category resets
        ' the conquer and plunder toggle.
        If Auferobermodus = False Then
            Auferobermodus = True
        End If
        btn_teleportmodus.Visible = False
        btn_zauberduell.Visible = False
        btn_wanderrichten.Visible = False
        btn_wandzerstoeren.Visible = False
        btn_bannen.Visible = False
        btn_GStransfer.Visible = True
        btn_pluendern.Visible = True

    End Sub
    Private Sub btn_changeToReiter_Click(sender As System.Object, ByVal e As System.EventArgs)
        changeToReiter()
    End Sub
    ''' <summary>
    ''' Rider layout: the same as the warrior layout, except that rider-to-warrior is shown and
    ''' warrior-to-rider and catapult buttons are hidden.
    ''' </summary>
    Public Sub changeToReiter()
        btn_reiterzukriegern.Visible = True
        btn_spalten.Visible = True
        btn_fusionieren.Visible = True
        btn_hf_tauschen.Visible = True
        btn_schifftaus.Visible = True
        btn_einschiffen.Visible = True
        btn_kriegerzureiter.Visible = False
        btn_katapultieren.Visible = False

        ' Same forced reset of Auferobermodus as in changeToKrieger.
        If Auferobermodus = False Then
            Auferobermodus = True
        End If

        btn_teleportmodus.Visible = False
        btn_zauberduell.Visible = False
        btn_wanderrichten.Visible = False
        btn_wandzerstoeren.Visible = False
        btn_bannen.Visible = False
        btn_GStransfer.Visible = True
        btn_pluendern.Visible = True

    End Sub
    Private Sub btn_changeToSchiffe_Click(sender As System.Object, ByVal e As System.EventArgs)
        changeToSchiffe()
    End Sub
    ''' <summary>
    ''' Ship layout: split, merge, HF exchange, catapult and GS transfer stay available, while
    ''' boarding, disembarking, conquering, plundering and all spell buttons are hidden;
    ''' Auferobermodus is left unchanged.
    ''' </summary>
    Public Sub changeToSchiffe()

        btn_reiterzukriegern.Visible = False
        btn_spalten.Visible = True
        btn_fusionieren.Visible = True
        btn_hf_tauschen.Visible = True
        btn_schifftaus.Visible = False
        btn_einschiffen.Visible = False
        btn_kriegerzureiter.Visible = False
        btn_katapultieren.Visible = True
        btn_auferobern.Visible = False
        btn_pluendern.Visible = False
        btn_teleportmodus.Visible = False
        btn_zauberduell.Visible = False
        btn_wanderrichten.Visible = False
        btn_wandzerstoeren.Visible = False
        btn_bannen.Visible = False
        btn_GStransfer.Visible = True
    End Sub


    Private Sub btn_changeToKreaturen_Click(sender As System.Object, ByVal e As System.EventArgs)
        changeToKreaturen()
    End Sub
    ''' <summary>
    ''' Creature layout: only disembark, board, conquer and GS transfer are shown.
    ''' </summary>
    Public Sub changeToKreaturen()
        btn_reiterzukriegern.Visible = False
        btn_spalten.Visible = False
        btn_fusionieren.Visible = False
        btn_hf_tauschen.Visible = False
        btn_schifftaus.Visible = True
        btn_einschiffen.Visible = True
        btn_kriegerzureiter.Visible = False
        btn_katapultieren.Visible = False
        btn_auferobern.Visible = True
        btn_pluendern.Visible = False
        btn_teleportmodus.Visible = False
        btn_zauberduell.Visible = False
        btn_wanderrichten.Visible = False
        btn_wandzerstoeren.Visible = False
        btn_bannen.Visible = False
        btn_GStransfer.Visible = True
    End Sub
    Private Sub btn_changeToZauberer_Click(sender As System.Object, ByVal e As System.EventArgs)
        changeToZauberer()
    End Sub
    ''' <summary>
    ''' Wizard layout: only the five spell buttons are shown and every unit action is hidden.
    ''' </summary>
    Public Sub changeToZauberer()

        btn_reiterzukriegern.Visible = False
        btn_spalten.Visible = False
        btn_fusionieren.Visible = False
        btn_hf_tauschen.Visible = False
        btn_schifftaus.Visible = False
        btn_einschiffen.Visible = False
        btn_kriegerzureiter.Visible = False
        btn_katapultieren.Visible = False
        btn_auferobern.Visible = False
        btn_pluendern.Visible = False
        btn_teleportmodus.Visible = True
        btn_zauberduell.Visible = True
        btn_wanderrichten.Visible = True
        btn_wandzerstoeren.Visible = True
        btn_bannen.Visible = True
        btn_GStransfer.Visible = False

    End Sub
    Private Sub btn_changeToChars_Click(sender As System.Object, ByVal e As System.EventArgs)
        changeToChars()
    End Sub
    ''' <summary>
    ''' Character layout: all 16 action buttons handled by these switches are hidden.
    ''' </summary>
    Public Sub changeToChars()
        btn_reiterzukriegern.Visible = False
        btn_spalten.Visible = False
        btn_fusionieren.Visible = False
        btn_hf_tauschen.Visible = False
        btn_schifftaus.Visible = False
        btn_einschiffen.Visible = False
        btn_kriegerzureiter.Visible = False
        btn_katapultieren.Visible = False
        btn_auferobern.Visible = False
        btn_pluendern.Visible = False
        btn_teleportmodus.Visible = False
        btn_zauberduell.Visible = False
        btn_wanderrichten.Visible = False
        btn_wandzerstoeren.Visible = False
        btn_bannen.Visible = False
        btn_GStransfer.Visible = False
    End Sub

    Private Sub btn_BEW_UNIT_NW_Click(sender As System.Object, ByVal e As System.EventArgs) Handles btn_BEW_UNIT_NW.Click
        ' Each direction button passes its own direction and the opposite one, here north-west and
        ' south-east, to the shared move routine; the unit and character buttons differ only in
        ' which routine they call.
        bewegeUnit("NW", "SO")
    End Sub

    Private Sub btn_BEW_UNIT_NO_Click(sender As System.Object, ByVal e As System.EventArgs) Handles btn_BEW_UNIT_NO.Click
        bewegeUnit("NO", "SW")
    End Sub

    Private Sub btn_BEW_UNIT_O_Click(sender As System.Object, ByVal e As System.EventArgs) Handles btn_BEW_UNIT_O.Click
        bewegeUnit("O", "W")
    End Sub
    Private Sub btn_BEW_UNIT_SO_Click(sender As System.Object, ByVal e As System.EventArgs) Handles btn_BEW_UNIT_SO.Click
        bewegeUnit("SO", "NW")
    End Sub

    Private Sub btn_BEW_UNIT_SW_Click(sender As System.Object, ByVal e As System.EventArgs) Handles btn_BEW_UNIT_SW.Click
        bewegeUnit("SW", "NO")
    End Sub

    Private Sub btn_BEW_UNIT_W_Click(sender As System.Object, ByVal e As System.EventArgs) Handles btn_BEW_UNIT_W.Click
        bewegeUnit("W", "O")
    End Sub
    Private Sub btn_BEW_Char_NW_Click(sender As System.Object, ByVal e As System.EventArgs) Handles btn_BEW_Char_NW.Click
        bewegeChar("NW", "SO")
    End Sub

    Private Sub btn_BEW_Char_NO_Click(sender As System.Object, ByVal e As System.EventArgs) Handles btn_BEW_Char_NO.Click
        bewegeChar("NO", "SW")
    End Sub

    Private Sub btn_BEW_Char_O_Click(sender As System.Object, ByVal e As System.EventArgs) Handles btn_BEW_Char_O.Click
        bewegeChar("O", "W")
    End Sub
    Private Sub btn_BEW_Char_SO_Click(sender As System.Object, ByVal e As System.EventArgs) Handles btn_BEW_Char_SO.Click
        bewegeChar("SO", "NW")
    End Sub

    Private Sub btn_BEW_Char_SW_Click(sender As System.Object, ByVal e As System.EventArgs) Handles btn_BEW_Char_SW.Click
        bewegeChar("SW", "NO")
    End Sub

    Private Sub btn_BEW_Char_W_Click(sender As System.Object, ByVal e As System.EventArgs) Handles btn_BEW_Char_W.Click
        bewegeChar("W", "O")
    End Sub

    ''' <summary>
    ''' The split dialog is created without a unit, and RefreshAll runs after it closes so grids and
    ''' map show the result.
    ''' </summary>
    Private Sub btn_spalten_Click(sender As System.Object, ByVal e As System.EventArgs) Handles btn_spalten.Click
        Dim frm As Unit_spalten
        frm = New Unit_spalten()
        frm.ShowDialog()
        RefreshAll()
    End Sub

    ''' <summary>
    ''' The unit at index 0 of UnitHelper is passed to the GS transfer dialog, and the view is
    ''' refreshed once the dialog closes.
    ''' </summary>
    Private Sub btn_GStransfer_Click(sender As System.Object, ByVal e As System.EventArgs) Handles btn_GStransfer.Click
        Dim aktunititem As New unititem
        aktunititem = UnitHelper.getitem(0)
        Dim gsframe As New Unit_GStransfer(aktunititem)
        gsframe.ShowDialog()
        RefreshAll()
    End Sub


    Private Sub m_fusionieren_Click(sender As System.Object, ByVal e As System.EventArgs) Handles btn_fusionieren.Click
        Dim aktunititem As New unititem
        aktunititem = UnitHelper.getitem(0)

        ' A unit with one or more attached characters cannot merge; a chars value of Nothing or an
        ' empty array lets it through.
        If Not aktunititem.chars Is Nothing Then
            If aktunititem.chars.Length >= 1 Then
                MsgBox("Diese Einheit ist mit einem Charakter verbunden, diese Aktion ist dadurch nicht möglich!", MsgBoxStyle.OkOnly, "Hinweis")
                Exit Sub
            End If
        End If


        ' Guard units are refused before the merge dialog is built.
        If aktunititem.Garde = True Then
            MsgBox("Die Garde kann sich nicht fusionieren!", MsgBoxStyle.OkOnly, "Hinweis")
            Exit Sub
        Else
            Dim frm As New Unit_fusionieren(aktunititem)
            frm.ShowDialog()
            RefreshAll()
        End If
    End Sub

    Private Sub m_btn_hf_tauschen_Click(sender As System.Object, ByVal e As System.EventArgs) Handles btn_hf_tauschen.Click
        Dim unititemlokal As New unititem
        unititemlokal = UnitHelper.getitem(0)

        ' A non-zero GF_nach means the unit has already been given a destination, and only units
        ' with GF_nach = 0 may exchange HF.
        If unititemlokal.GF_nach <> 0 Then
            MsgBox("Einheiten welche sich bewegt haben können ihre HF nicht weiter transferieren !", MsgBoxStyle.OkOnly, "Hinweis")
            Exit Sub
        Else
            Dim thisFrm As New Unit_transferHF
            thisFrm.ShowDialog()
            RefreshAll()
        End If
    End Sub

    Private Sub m_btn_einschiffen_Click(sender As System.Object, ByVal e As System.EventArgs) Handles btn_einschiffen.Click
        Dim unititemlokal As unititem
        unititemlokal = UnitHelper.getitem(0)
        ' This is the only unit handler in this set that checks for a missing unit at index 0
        ' before using it.
        If unititemlokal Is Nothing Then Exit Sub
        Dim thisfrm As New Unit_einschiffen(unititemlokal)
        thisfrm.ShowDialog()
        RefreshAll()
    End Sub

    Private Sub m_btn_teleportmodus_Click(sender As System.Object, ByVal e As System.EventArgs) Handles btn_teleportmodus.Click
        ' Flips Teleportmodus on each click.
        If Teleportmodus = True Then
            Teleportmodus = False
        Else
            Teleportmodus = True
        End If
    End Sub

    Private Sub btn_auferobern_Click(sender As System.Object, ByVal e As System.EventArgs) Handles btn_auferobern.Click

        ' The conquer button and the plunder button below flip the same Auferobermodus flag, so a
        ' click on either one changes the state that both depend on.
        If Auferobermodus = False Then
            Auferobermodus = True
        Else
            Auferobermodus = False
        End If
    End Sub
    Private Sub btn_pluendern_Click(sender As System.Object, ByVal e As System.EventArgs) Handles btn_pluendern.Click
        If Auferobermodus = False Then
            Auferobermodus = True
        Else
            Auferobermodus = False
        End If
    End Sub
    Private Sub m_btn_reiterzukriegern_Click(sender As System.Object, ByVal e As System.EventArgs) Handles btn_reiterzukriegern.Click
        Dim aktunititem As New unititem
        aktunititem = UnitHelper.getitem(0)
        ' Same character and guard checks as for merging, here guarding the rider-to-warrior
        ' dialog.
        If Not aktunititem.chars Is Nothing Then
            If aktunititem.chars.Length >= 1 Then
                MsgBox("Diese Einheit ist mit einem Charakter verbunden, diese Aktion ist dadurch nicht möglich!", MsgBoxStyle.OkOnly, "Hinweis")
                Exit Sub
            End If
        End If

        If aktunititem.Garde = True Then MsgBox("Die Garde kann sich nicht absitzen!", MsgBoxStyle.OkOnly, "Hinweis") : Exit Sub
        Dim frm As New Unit_sitztab(aktunititem)
        frm.ShowDialog()
        RefreshAll()
    End Sub

    Private Sub btn_schifftaus_Click(sender As System.Object, ByVal e As System.EventArgs) Handles btn_schifftaus.Click
        'Testen ob die Einheit mit sich auf einem Schiff befindet
        Dim aktunititem As New unititem

        aktunititem = UnitHelper.getitem(0)
        ' A GF value above 9000 on either the origin or the destination field is taken to mean the
        ' unit is aboard, and the fleet number is then copied from a KF field into aufFlotte and
        ' saved.
        If aktunititem.GF_nach > 9000 Or aktunititem.GF_von > 9000 Then
            ' KF_nach wins unless it is 0. For example, GF_von 9001, KF_nach 0 and KF_von 123 give
            ' aufFlotte "123".
            If aktunititem.KF_nach = 0 Then
                aktunititem.aufFlotte = CStr(aktunititem.KF_von)
            Else
                aktunititem.aufFlotte = CStr(aktunititem.KF_nach)
            End If
            UnitHelper.saveToDS(aktunititem)
        End If

        ' A fleet value shorter than three characters counts as not aboard, so "123" opens the
        ' disembark dialog but "12" only shows the message.
        If aktunititem.aufFlotte.Length < 3 Then
            MsgBox("Diese Einheit befindet sich nicht auf einem Schiff", MsgBoxStyle.Information, "Hinweis")
        Else
            Dim frm As New Unit_ausschiffen
            frm.ShowDialog()
            RefreshAll()
        End If

    End Sub

    Private Sub btn_kriegerzureiter_Click(sender As System.Object, ByVal e As System.EventArgs) Handles btn_kriegerzureiter.Click
        Dim aktunititem As New unititem
        aktunititem = UnitHelper.getitem(0)

        ' Mounting is refused for units with attached characters, for guards, for units carrying
        ' any light or heavy catapults, and for units whose horses do not match their strength.
        If Not aktunititem.chars Is Nothing Then
            If aktunititem.chars.Length >= 1 Then
                MsgBox("Diese Einheit ist mit einem Charakter verbunden, diese Aktion ist dadurch nicht möglich!", MsgBoxStyle.OkOnly, "Hinweis")
                Exit Sub
            End If
        End If

        If aktunititem.Garde = True Then MsgBox("Die Garde kann sich nicht aufsitzen!", MsgBoxStyle.OkOnly, "Hinweis") : Exit Sub
        If aktunititem.LKP = 0 And aktunititem.SKP = 0 Then
            'ok keine katapulte
        Else
            MsgBox("Eine Einheit mit Katapulten kann nicht aufsitzen, erst spalten!", MsgBoxStyle.OkOnly, "Hinweis")
            Exit Sub
        End If

        ' Horses must equal strength exactly; a unit of strength 200 with 150 horses has to be
        ' split first.
        If aktunititem.Pferde <> aktunititem.staerke Then
            MsgBox("Diese Einheit hat nicht die passenden Pferde dabei, erst spalten!", MsgBoxStyle.OkOnly, "Hinweis")
            Exit Sub
        End If

        Dim frm As New Unit_sitztauf(aktunititem)
        frm.ShowDialog()
        RefreshAll()
    End Sub


    Private Sub btn_katapultieren_Click(sender As System.Object, ByVal e As System.EventArgs) Handles btn_katapultieren.Click
        Dim aktunititem As New unititem
        aktunititem = UnitHelper.getitem(0)
        ' At least one of LKP or SKP must be non-zero; unlike most unit actions, no RefreshAll
        ' follows this dialog.
        If aktunititem.LKP = 0 And aktunititem.SKP = 0 Then
            MsgBox("Dazu musst du hier erstmal katapulte haben", MsgBoxStyle.OkOnly, "Das Feuer erzaehlt:")
            Exit Sub
        Else
            Dim thisfrm As New Unit_katapultieren(aktunititem)
            thisfrm.ShowDialog()
        End If

    End Sub
    Private Sub btn_zauberduell_Click(sender As System.Object, ByVal e As System.EventArgs) Handles btn_zauberduell.Click

        Dim aktchar As New charitem
        aktchar = CharHelper.getitem(0)

        ' Character numbers from 501 to 599 mark wizards: 500 and 600 are rejected, 501 and 599
        ' pass. The empty Then branch lets valid numbers fall through to the dialog.
        If aktchar.nummer > 500 And aktchar.nummer < 600 Then
        Else
            MsgBox("Die Einheit ist kein Zauberer", MsgBoxStyle.OkOnly, "Die Luft lacht:")
            Exit Sub
        End If
        Dim thisFrm As New Zauber_zauberduell(aktchar)
        thisFrm.ShowDialog()

    End Sub
    Private Sub m_btn_wanderrichten_Click(sender As System.Object, ByVal e As System.EventArgs) Handles btn_wanderrichten.Click
        Dim aktchar As New charitem
        aktchar = CharHelper.getitem(0)
        ' Same wizard number range check as the duel, here before the wall-raising dialog.
        If aktchar.nummer > 500 And aktchar.nummer < 600 Then
        Else
            MsgBox("Die Einheit ist kein Zauberer", MsgBoxStyle.OkOnly, "Die Luft lacht:")
            Exit Sub
        End If
        Dim thisFrm As New Zauber_Wanderrichten(aktchar)
        thisFrm.ShowDialog()
    End Sub
    Private Sub btn_wandzerstoeren_Click(sender As System.Object, ByVal e As System.EventArgs) Handles btn_wandzerstoeren.Click
        Dim aktchar As New charitem
        aktchar = CharHelper.getitem(0)


        ' Same wizard number range check, before the wall-breaking dialog.
        If aktchar.nummer > 500 And aktchar.nummer < 600 Then
        Else
            MsgBox("Die Einheit ist kein Zauberer", MsgBoxStyle.OkOnly, "Die Luft lacht:")
            Exit Sub
        End If


        Dim thisfrm As New Zauber_Wandeinreissen(aktchar)
        thisfrm.ShowDialog()
    End Sub

    Private Sub btn_bannen_Click(sender As System.Object, ByVal e As System.EventArgs) Handles btn_bannen.Click
        Dim aktchar As New charitem
        aktchar = CharHelper.getitem(0)
        ' Same wizard number range check, before the banishing dialog.
        If aktchar.nummer > 500 And aktchar.nummer < 600 Then
        Else
            MsgBox("Die Einheit ist kein Zauberer", MsgBoxStyle.OkOnly, "Die Luft lacht:")
            Exit Sub
        End If

        Dim m_zauber_bannen As Zauber_Bannen
        m_zauber_bannen = New Zauber_Bannen(aktchar)
        m_zauber_bannen.ShowDialog()

    End Sub

    Private Sub m_menuediplomatie_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles m_menuediplomatie.Click
        Dim frm As New Diplomatie
        frm.ShowDialog()
    End Sub
    Private Sub SchatzkammerToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SchatzkammerToolStripMenuItem.Click
        Dim frm As New Schatzkammer
        frm.ShowDialog()
    End Sub
    Private Sub m_menueBestiarium_Click(sender As System.Object, ByVal e As System.EventArgs) Handles m_menueBestiarium.Click
        Dim frm As New Bestiarium
        frm.ShowDialog()
    End Sub

    Private Sub BilanzToolStripMenuItem_Click(sender As System.Object, ByVal e As System.EventArgs) Handles BilanzToolStripMenuItem.Click
        Dim frm As New Bilanz
        frm.ShowDialog()
    End Sub
    Private Sub m_menueRuestung_Click(sender As System.Object, ByVal e As System.EventArgs) Handles m_menueRuestung.Click

        ' Armament is open only while Phase is 0 or lower; skipping it with btn_phase sets Phase
        ' to 1, which closes this menu.
        If Phase > 0 Then



            MsgBox("Eure Rüstphase ist bereits abgeschlossen !", MsgBoxStyle.OkOnly, "Die Luft stürmt:")
        Else
            Dim frm As Ruestungsmain
            ' The armament form comes from Ruestungsmain.GetInstance instead of being newly
            ' created.
            frm = Ruestungsmain.GetInstance()
            frm.ShowDialog()
        End If
    End Sub

    Private Sub m_menuePZEENDE_Click(sender As System.Object, ByVal e As System.EventArgs) Handles m_menuePZEENDE.Click

        ' The Excel helper is closed first, then this form, then the Start form.
        m_excelhelper.Close()
        Me.Close()
        Start.Close()

    End Sub


    Private Sub ZugabgabeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZugabgabeToolStripMenuItem.Click
        Dim m_zugverwaltung As Zugverwaltung
        m_zugverwaltung = New Zugverwaltung
        m_zugverwaltung.ShowDialog()
    End Sub

    Private Sub LoginToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoginToolStripMenuItem.Click
        Dim x As New SLLogin
        x.ShowDialog()
        ' SLFlag is read only after the login dialog has closed, so the SL main form opens only
        ' when that login set the flag.
        If SLFlag = True Then
            Dim frm As New SL_Main
            frm.ShowDialog()
        End If
    End Sub

    Private Sub ZugreihenfolgeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZugreihenfolgeToolStripMenuItem.Click
        Dim frm As New Zugreihenfolge
        frm.ShowDialog()
    End Sub

    Private Sub btn_phase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_phase.Click
        Dim mybuttonAnzeige As MsgBoxResult
        mybuttonAnzeige = MsgBox("Rüstphase wirklich überspringen ? " & vbCrLf & "Es wird dann keine Rüstung gemacht.", MsgBoxStyle.YesNo, "Das Feuer schaut traurig:")
        If mybuttonAnzeige = MsgBoxResult.Yes Then

            ' The settings entry at index 0 holds the persisted phase: it is set to 1 and saved
            ' back before the form's own Phase field is changed.
            Dim newsettingsItem As New settingsitem
            newsettingsItem = m_settinglist.getitem(0)
            newsettingsItem.Phase = 1
            m_settinglist.saveToDS(newsettingsItem)

            ' Updating the in-memory Phase as well means the armament menu is blocked at once,
            ' without reloading the settings.
            Phase = 1


        End If


    End Sub

    Private Sub ReichsverwaltungToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReichsverwaltungToolStripMenuItem.Click
        Dim frm As New Personal
        frm.ShowDialog()

    End Sub

    Private Sub LehensvergabeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LehensvergabeToolStripMenuItem.Click
        Dim frm As New Lehensvergabe
        frm.ShowDialog()
    End Sub

    Private Sub menue_slverwaltung_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menue_slverwaltung.Click
        Dim x As New SL_Main
        x.ShowDialog()
    End Sub

    Private Sub btn_bleibtstehen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_bleibtstehen.Click
        ' Only a row without a destination (GF_nach = 0) is changed: its destination field and KF
        ' are set to its origin values, so the unit is recorded as staying where it is.
        If CInt(SelectedGrid.SelectedRows.Item(0).Cells("GF_nach").Value) = 0 Then
            SelectedGrid.SelectedRows.Item(0).Cells("GF_nach").Value = SelectedGrid.SelectedRows.Item(0).Cells("GF_von").Value
            SelectedGrid.SelectedRows.Item(0).Cells("KF_nach").Value = SelectedGrid.SelectedRows.Item(0).Cells("KF_von").Value
        End If
        ' The update runs whether or not a row was changed above. Wizards and characters live in
        ' m_charDS under their own table names.
        If GridModus = GridModus.Zauberer Then
            m_charDS.Update("Zauberer")
        ElseIf GridModus = GridModus.Charaktere Then
            m_charDS.Update("Chars")
        Else
            m_unitDS.Update(GridModus.ToString)
        End If
    End Sub

    Private Sub btn_nextunit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_nextunit.Click


        ' Land units are searched first; once a full pass finds no unit with HF > 0 and no
        ' destination, m_alllandunitsaremoved is set and later clicks go straight to the
        ' characters.
        If m_alllandunitsaremoved = False Then
            For Each TABLE As DataTable In m_unitDS.AllTables
                For Each ROW As DataRow In TABLE.Rows
                    ' The first matching row in table order is selected and the handler returns,
                    ' so each click moves to one unit.
                    If CInt(ROW("HF")) > 0 AndAlso CInt(ROW("GF_nach")) = 0 Then
                        UnitGrids.SelectAny(CInt(ROW("nummer")))
                        Exit Sub
                    End If
                Next
            Next
            ' Nothing in this file clears this flag again, so land units added or reset later are
            ' no longer visited by this button.
            m_alllandunitsaremoved = True
        End If

        For Each TABLE As DataTable In m_charDS.AllTables
            For Each ROW As DataRow In TABLE.Rows
                ' Characters qualify when GP_ges is above 0 and GF_nach is 0; if none qualify, the
                ' selection stays unchanged.
                If CInt(ROW("GP_ges")) > 0 AndAlso CInt(ROW("GF_nach")) = 0 Then
                    UnitGrids.SelectAny(CInt(ROW("nummer")))
                    Exit Sub
                End If
            Next
        Next

    End Sub

    Private Sub PrüfeTruppenstärkeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrüfeTruppenstärkeToolStripMenuItem.Click
        Dim Frm As New CheckTruppen
        Frm.ShowDialog()

    End Sub

    Private Sub btn_worldresett_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_worldresett.Click
        ' The map is reset through the database connection before this form and the Start form are
        ' closed.
        m_dbcon.resetMap()
        Me.Close()
        Start.Close()
    End Sub


    Private Sub loadKarteneditorItems()
        ' The loaded flag is set before the combo boxes are filled, so the lists are built only
        ' once per form instance.
        If loadKarteneditorItems_loaded = True Then Exit Sub
        loadKarteneditorItems_loaded = True
        KICBO_gelaendetyp.Items.Clear()
        KICBO_Reich.Items.Clear()
        KICBO_Ruestort.Items.Clear()
        Dim ANZAHLPLATZHALTER As Integer
        ANZAHLPLATZHALTER = 0


        For Each ValuePair As KeyValuePair(Of Integer, String) In ReichHelper.m_num2view
            Dim nummer As Integer
            Dim Obj As String
            nummer = ValuePair.Key
            Obj = ValuePair.Value
            ' Entries are written as number, "#" and text, so a realm with key 5 appears as "5#"
            ' followed by its display name; the terrain and armament place lists below use the
            ' same format.
            KICBO_Reich.Items.Add(CStr(nummer) & "#" & Obj)


            ANZAHLPLATZHALTER = ANZAHLPLATZHALTER + 1
        Next

        Dim gelaendeobj As New gelaendeitem
        For Each gelaendeobj In GelaendeHelper.getlist
            KICBO_gelaendetyp.Items.Add(CStr(gelaendeobj.nummer) & "#" & CStr(gelaendeobj.Feldtyp))
        Next

        Dim ruestOBJ As New ruestortitem
        For Each ruestOBJ In RuestortHelper.getlist
            KICBO_Ruestort.Items.Add(CStr(ruestOBJ.nummer) & "#" & CStr(ruestOBJ.ruestort))
        Next


    End Sub
    'mapedit
    Private Sub KarteneditorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KarteneditorToolStripMenuItem.Click
        ' The map editor and the left menu panel are shown or hidden together, based on the
        ' editor's current visibility.
        If Karteneditor.Visible = False Then


            Karteneditor.Visible = True
            p_LeftMenue.Visible = True

        Else

            Karteneditor.Visible = False
            p_LeftMenue.Visible = False

        End If
    End Sub


End Class
