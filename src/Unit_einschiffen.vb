''' <summary>
''' A form that puts a unit (m_src) on board a nearby ship. On Load, getflotten checks the unit with
''' Einschiffen.CheckPrecondition and fills cboFlotten with the Einschiffen.Item candidates from
''' GetAllEinschiffmoeglichkeiten, or closes the form if the check fails or there are none. The
''' action button checks again against the chosen ship. It then rewrites the unit's target fields
''' and appends order strings to both the unit and the ship. It saves both through
''' UnitHelper.saveToDS, moves the unit's count on the map fields from the unit's field to the
''' ship's field, and redraws both fields.
''' </summary>
Public Class Unit_einschiffen
    Private m_src As unititem
    Public Sub New(ByVal ui As unititem)
        m_src = ui
        InitializeComponent()
    End Sub

    Private Sub Unit_einschiffen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cboFlotten.Items.Clear()
        Dim r As New Reichitem
        ' The label shows the unit number and the table name that DBConnection returns for that
        ' number.
        lblUnit.Text = String.Format("{0} {1}", m_src.nummer, DBConnection.getTablename(m_src.nummer))
        If Not getflotten() Then
            cboFlotten.Select(0, 1)
            Close()
            Exit Sub
        End If
    End Sub

    Private Function getflotten() As Boolean
        Dim feldgf As Integer, feldkf As Integer
        ' The unit's field is its target (GF_nach/KF_nach) when GF_nach is non-zero, and its
        ' origin otherwise; the same rule is used again in btn_action_Click.
        If m_src.GF_nach = 0 Then
            GFKFHelper.GetXY(m_src.GF_von, m_src.KF_von, feldgf, feldkf)
        Else
            GFKFHelper.GetXY(m_src.GF_nach, m_src.KF_nach, feldgf, feldkf)
        End If

        ' Nothing and -1 check the unit on its own before any ship is listed.
        If Not Einschiffen.CheckPrecondition(m_src, Nothing, -1) Then
            Return False
        End If
        Dim col_schiffe As List(Of Einschiffen.Item) = Einschiffen.GetAllEinschiffmoeglichkeiten(m_src, False)
        If col_schiffe.Count = 0 Then
            MsgBox("Keine Schiffe in der Nähe, auf die eingeschifft werden könnte. Bitte erst an die Küste zu einem Schiff bewegen.", MsgBoxStyle.Information, "Hinweis")
            Close()
            Return False
        End If
        For Each s As Einschiffen.Item In col_schiffe
            cboFlotten.Items.Add(s)
        Next

        Return True
    End Function

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Close()
    End Sub

    Private Sub btn_action_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_action.Click
        ' Text shorter than three characters, or no selected Item, ends the click without changes.
        If cboFlotten.Text.Length < 3 Then Exit Sub
        Dim si As Einschiffen.Item = CType(cboFlotten.SelectedItem, Einschiffen.Item)
        If si Is Nothing Then Exit Sub
        If Not Einschiffen.CheckPrecondition(m_src, si.schiff, si.richtung) Then Exit Sub
        'check
        Dim feldgf As Integer, feldkf As Integer
        If m_src.GF_nach = 0 Then
            GFKFHelper.GetXY(m_src.GF_von, m_src.KF_von, feldgf, feldkf)
        Else
            GFKFHelper.GetXY(m_src.GF_nach, m_src.KF_nach, feldgf, feldkf)
        End If
        Dim mi As Mapitem = WELRIVIA_MAIN.GetInstance.m_mapHelper(feldgf, feldkf)
        ' The Kai value of the unit's field in the chosen direction sets the HS increase: Kai 2
        ' adds 1, while Kai 0 or 1 adds 2.
        If mi.Kai(si.richtung) > 1 Then
            m_src.HS = m_src.HS + 1
        Else
            m_src.HS = m_src.HS + 2
        End If
        'auf Flotte
        Dim flotte As Integer = 0
        Dim gf As Integer = WELRIVIA_MAIN.GetInstance.ReichHelper.getFlottenreferenznummer(WELRIVIA_MAIN.GetInstance.ReichsName)
        If gf = 0 Then
            MessageBox.Show(String.Format("Fehler: Es konnte keine Flottenreferenznummer für dein Reich {0} gefunden werden. Bitte der Spielleitung mitteilen.", WELRIVIA_MAIN.GetInstance.ReichsName) _
                         , "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Close()
            Exit Sub
        End If
        Dim ziel_gf As Integer = 0, ziel_kf As Integer = 0
        If m_src.GF_nach = 0 Then
            ziel_kf = m_src.KF_von
            ziel_gf = m_src.GF_von
        Else
            ziel_kf = m_src.KF_nach
            ziel_gf = m_src.GF_nach
        End If

        ' The field lookups above must run before this overwrite, because from here on
        ' GF_nach/KF_nach hold the fleet reference number and the ship number, not map
        ' coordinates.
        m_src.GF_nach = gf
        m_src.KF_nach = si.schiff.nummer
        'Adds a friendly unit to the schiff 
        If m_src.x1 = 0 Then
            m_src.x1 = gf
            m_src.y1 = si.schiff.nummer
        ElseIf m_src.x2 = 0 Then
            m_src.x2 = gf
            m_src.y2 = si.schiff.nummer
        ElseIf m_src.x3 = 0 Then
            m_src.x3 = gf
            m_src.y3 = si.schiff.nummer
        ElseIf m_src.x4 = 0 Then
            m_src.x4 = gf
            m_src.y4 = si.schiff.nummer
        ElseIf m_src.x5 = 0 Then
            m_src.x5 = gf
            m_src.y5 = si.schiff.nummer
        ElseIf m_src.x6 = 0 Then
            m_src.x6 = gf
            m_src.y6 = si.schiff.nummer
        ElseIf m_src.x7 = 0 Then
            m_src.x7 = gf
            m_src.y7 = si.schiff.nummer
        ElseIf m_src.x8 = 0 Then
            m_src.x8 = gf
            m_src.y8 = si.schiff.nummer
        ElseIf m_src.x9 = 0 Then
            m_src.x9 = gf
            m_src.y9 = si.schiff.nummer
        End If
        m_src.aufFlotte = si.schiff.nummer.ToString

        'Einschiffen action
        m_src.befehl_bew &= "#SCEA:" & m_src.aufFlotte

        ' The unit is saved first; then the ship gets the unit number appended to its aufFlotte
        ' list and a matching "#SCE:" order, and is saved too.
        WELRIVIA_MAIN.GetInstance.UnitHelper.saveToDS(m_src)

        si.schiff.aufFlotte &= "#" & m_src.nummer
        si.schiff.befehl_bew &= "#SCE:" & m_src.nummer
        WELRIVIA_MAIN.GetInstance.UnitHelper.saveToDS(si.schiff)
        'aktualisierung der punkte
        If si.schiff.GF_nach = 0 Then
            GFKFHelper.GetXY(si.schiff.GF_von, si.schiff.KF_von, feldgf, feldkf)
        Else
            GFKFHelper.GetXY(si.schiff.GF_nach, si.schiff.KF_nach, feldgf, feldkf)
        End If
        Dim mi2 As Mapitem = WELRIVIA_MAIN.GetInstance.m_mapHelper(feldgf, feldkf)
        ' The hundreds range of nummer picks the counter. For example, 150 takes one from
        ' Krieger_eigen on the unit's field and adds one to Schiffe_eigenmK on the ship's field,
        ' while 350 only takes one from schiffe_eigen. Numbers exactly on a hundred, such as 200,
        ' and numbers of 700 or more change no counter.
        If (m_src.nummer > 100) And (m_src.nummer < 200) Then
            mi.Krieger_eigen = mi.Krieger_eigen - 1
            mi2.Schiffe_eigenmK = mi2.Schiffe_eigenmK + 1
        ElseIf m_src.nummer > 200 And m_src.nummer < 300 Then
            mi.reiter_eigen = mi.reiter_eigen - 1
            mi2.Schiffe_eigenmR = mi2.Schiffe_eigenmR + 1
        ElseIf (m_src.nummer > 300) And (m_src.nummer < 400) Then
            mi.schiffe_eigen = mi.schiffe_eigen - 1
        ElseIf (m_src.nummer > 400) And (m_src.nummer < 500) Then
            mi.Kreatur_eigen = mi.Kreatur_eigen - 1
        ElseIf (m_src.nummer > 500) And (m_src.nummer < 600) Then
            mi.zauberer_eigen = mi.zauberer_eigen - 1
        ElseIf (m_src.nummer > 600) And (m_src.nummer < 700) Then
            mi.char_eigen = mi.char_eigen - 1
        End If

        ' Both fields are redrawn and the map refreshed before the form closes.
        WELRIVIA_MAIN.GetInstance.m_drawingObject.UpdateMapItem(mi)
        WELRIVIA_MAIN.GetInstance.m_drawingObject.UpdateMapItem(mi2)
        WELRIVIA_MAIN.GetInstance.m_map.Refresh()

        Me.Close()
    End Sub
End Class
