Partial Public Class Ruestungsmain
    Inherits System.Windows.Forms.Form

    Private Sub btn_ruestung_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ruestung_save.Click
        Dim test As Microsoft.VisualBasic.MsgBoxResult
        test = MsgBox("Rüstung abschliessen und Zugphase einleiten ?", MsgBoxStyle.YesNo, "Das Wasser wipsert leise:")


        If test = MsgBoxResult.No Then
            Exit Sub
        End If
        Dim ruestungsunititem As New ruestungsunititem
        Dim tempsetting As settingsitem

        'Save all ruestungunits und update as "normal" unit
        For Each ruestungsunititem In Unithelper.list
            ' Ranges are exclusive at both ends, so numbers 100, 200, 300 and so on, and 400 to
            ' 500, are saved by none of these lines.
            If ruestungsunititem.nummer > 100 And ruestungsunititem.nummer < 200 Then WELRIVIA_MAIN.GetInstance().UnitHelper.saveNRKrieger(ruestungsunititem)
            If ruestungsunititem.nummer > 200 And ruestungsunititem.nummer < 300 Then WELRIVIA_MAIN.GetInstance().UnitHelper.saveNRReiter(ruestungsunititem)
            If ruestungsunititem.nummer > 300 And ruestungsunititem.nummer < 400 Then WELRIVIA_MAIN.GetInstance().UnitHelper.saveNRSchiffe(ruestungsunititem)


            If ruestungsunititem.nummer > 500 And ruestungsunititem.nummer < 600 Then WELRIVIA_MAIN.GetInstance().CharHelper.saveNRZauberer(ruestungsunititem)
            If ruestungsunititem.nummer > 600 And ruestungsunititem.nummer < 700 Then WELRIVIA_MAIN.GetInstance().CharHelper.saveNRChars(ruestungsunititem)


        Next

        tempsetting = New settingsitem
        ' Settings row 0 holds the game phase. Phase 1 is stored before any garrison is deducted.
        tempsetting = WELRIVIA_MAIN.GetInstance.m_settinglist.getitem(0)
        tempsetting.Phase = 1
        WELRIVIA_MAIN.GetInstance().m_settinglist.saveToDS(tempsetting)
        ' Close does not leave this handler. The garrison deduction, archiving and restart below
        ' still run after the form closes.
        Me.Close()



        '*************Neu hinzugefügt fürs Besatzung übertragen***************

        Dim test3 As Data.DataRow
        Dim dbdata As Databoss
        Dim loeschbed As Integer


        Dim unit As New unititem
        Dim keHelper As New unitHelper
        Dim mylist As New List(Of unititem)

        dbdata = DBConnection.getdata("ruestung")

        'Für jede Zelle in der DB wird die Besatzung übertragen
        For Each test3 In dbdata.Table.Rows

            'Wenn eine Besatzungsnummer vorhanden wird diese Besatzung zur neuen Einheit gefügt
            If CInt(test3.Item("besRuestung")) > 0 Then

                mylist = New List(Of unititem)
                ' Both the position lookup and every saveToDS below, including those for ships, go
                ' through this helper and the main unit dataset.
                keHelper.UnitDS = WELRIVIA_MAIN.GetInstance.m_unitDS

                'Alle Einheiten der Auswahl !==! aus der Rüstung
                mylist = keHelper.getAllUnitsONSamePosition(CInt(test3.Item("GF")), CInt(test3.Item("kf")))
                ' The garrison strength still to deduct at this position. It is taken from the
                ' units in list order until used up. Example: garrison 50 and units with 30 and 40
                ' give 0, then 20, and the loop stops.
                loeschbed = CInt(test3.Item("besRuestung"))

                'Durchlaufen aller möglichen Einheiten
                For Each unit In mylist

                    'Wenn Einheit mehr KE als die Besatzung gefasst hat, abziehen
                    'Von der KE und der KE_alt damit der save Befehl nach "alt" die veränderung angibt.
                    If unit.Kampfeinnahmen >= loeschbed Then
                        unit.Kampfeinnahmen = unit.Kampfeinnahmen - loeschbed
                        unit.Kampfeinnahmen_alt = unit.Kampfeinnahmen_alt - loeschbed
                        keHelper.saveToDS(unit)
                        loeschbed = 0
                        Exit For

                        'Wenn Einheit weniger Kampfeinnahmen als besatzung hatte, Einheit leeren.
                        'Auch wenn diese einheit danach 0 KE hat muss !!!! gespeichert werden
                    Else
                        loeschbed = loeschbed - unit.Kampfeinnahmen
                        unit.Kampfeinnahmen = 0
                        ' Setting the old value to 0 as well leaves no change between old and new
                        ' for an emptied unit.
                        unit.Kampfeinnahmen_alt = 0
                        keHelper.saveToDS(unit)
                        'Die KE Einfach auf 0 setzen, die einheit soll in der nächsten Phase wieder normal funktionieren
                    End If
                Next

                'Sind noch Kampfeinnahmen aus der Rüstung übrig, werden diese zu Schiffen übertragen -> Wenn vorhanden ) 
                If (loeschbed > 0) Then

                    Dim ksunit As New unititem
                    Dim ksmylist As New List(Of unititem)

                    ' Ships come from the main unit helper but are saved through keHelper, on the
                    ' same dataset.
                    ksmylist = WELRIVIA_MAIN.GetInstance.UnitHelper.getRuestungSchiffe(CInt(test3.Item("GF")), CInt(test3.Item("kf")))
                    For Each ksunit In ksmylist

                        'Wenn Einheit mehr KE als die Besatzung gefasst hat, abziehen
                        'Von der KE und der KE_alt damit der save Befehl nach "alt" die veränderung angibt.
                        If ksunit.Kampfeinnahmen >= loeschbed Then
                            ksunit.Kampfeinnahmen = ksunit.Kampfeinnahmen - loeschbed
                            ksunit.Kampfeinnahmen_alt = ksunit.Kampfeinnahmen_alt - loeschbed
                            keHelper.saveToDS(ksunit)
                            Exit For

                            'Wenn Einheit weniger Kampfeinnahmen als besatzung hatte, Einheit leeren.
                            'Auch wenn diese einheit danach 0 KE hat muss !!!! gespeichert werden
                        Else
                            loeschbed = loeschbed - ksunit.Kampfeinnahmen
                            ksunit.Kampfeinnahmen = 0
                            ksunit.Kampfeinnahmen_alt = 0
                            keHelper.saveToDS(ksunit)
                            'Die KE Einfach auf 0 setzen, die einheit soll in der nächsten Phase wieder normal funktionieren
                        End If
                    Next

                End If

            End If


        Next


        '*************Neu hinzugefügt***************

        WELRIVIA_MAIN.GetInstance.m_dbcon.zipRuestung(Start.Monat, Start.DBName)
        test = MsgBox("Daten übernommen , Porgamm wird neu gestartet. !", MsgBoxStyle.OkOnly, "Die Erde murmelt:")
        ' Closing the start form and the main form ends the program so it can start again on the
        ' new phase.
        Me.Close()
        Start.Close()
        WELRIVIA_MAIN.GetInstance.Close()
    End Sub
    Private Sub btn_setbauwerkname_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_setbauwerkname.Click
        'Be sure about selected Rows
        If m_ruestortgrid.SelectedRows.Count < 1 Then Exit Sub

        Dim dataobj As New Bauwerksitem
        Dim data As System.Windows.Forms.DataGridViewRow = New DataGridViewRow

        ' Only the first selected row is read. An empty name or type cell throws on ToString.
        dataobj.Bauwerksart = m_ruestortgrid.Rows.Item(m_ruestortgrid.SelectedRows(0).Index).Cells.Item("GC_Bauwerkart").Value.ToString()
        dataobj.Bauwerksname = m_ruestortgrid.Rows.Item(m_ruestortgrid.SelectedRows(0).Index).Cells.Item("GC_Bauwerkname").Value.ToString()
        dataobj.BP = CInt(m_ruestortgrid.Rows.Item(m_ruestortgrid.SelectedRows(0).Index).Cells.Item("GC_BP").Value)
        dataobj.BP_max = CInt(m_ruestortgrid.Rows.Item(m_ruestortgrid.SelectedRows(0).Index).Cells.Item("GC_BP_max").Value)
        dataobj.GF = CInt(m_ruestortgrid.Rows.Item(m_ruestortgrid.SelectedRows(0).Index).Cells.Item("GC_GF").Value)
        dataobj.KF = CInt(m_ruestortgrid.Rows.Item(m_ruestortgrid.SelectedRows(0).Index).Cells.Item("GC_KF").Value)


        ' The dialog is modal. This grid is not refreshed after it closes.
        Dim druu As New ChangeBauwerksnamen(dataobj)
        druu.ShowDialog()

    End Sub
    Private Sub CollectKampfeinnahmen()
        ' Only positive cell values are added. Zero, negative and empty cells add nothing.
        ' Example: 10, -5 and 20 give 30.
        This_kampfeinnahmen = 0

        For Each data As System.Windows.Forms.DataGridViewRow In Me.m_grid_kriegerunits.Rows
            If CInt(data.Cells.Item("GCKU_Kampfeinnahmen").Value) > 0 Then This_kampfeinnahmen = This_kampfeinnahmen + CInt(data.Cells.Item("GCKU_Kampfeinnahmen").Value)
        Next
        For Each data As System.Windows.Forms.DataGridViewRow In Me.m_reitergrid.Rows
            If CInt(data.Cells.Item("GCRU_Kampfeinnahmen").Value) > 0 Then This_kampfeinnahmen = This_kampfeinnahmen + CInt(data.Cells.Item("GCRU_Kampfeinnahmen").Value)
        Next
        For Each data As System.Windows.Forms.DataGridViewRow In Me.m_schiffegrid.Rows
            If CInt(data.Cells.Item("GCSU_Kampfeinnahmen").Value) > 0 Then This_kampfeinnahmen = This_kampfeinnahmen + CInt(data.Cells.Item("GCSU_Kampfeinnahmen").Value)
        Next

    End Sub
    Private Sub CollectVerbrauchteKampfeinnahmen()
        ' Consumed garrison strength counts only the position in actualGF and actualKF.
        This_kampfeinnahmen_verbraucht = Unithelper.GetVerbrauchteBesGS(Me.actualGF, Me.actualKF)
    End Sub
    Private Sub btn_deleteRuestung_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_deleteRuestung.Click
        Dim result As Microsoft.VisualBasic.MsgBoxResult
        result = MsgBox("Sind sie sicher das die KOMPLETTE Rüstung gelöscht werden soll ?", MsgBoxStyle.YesNo, "Das Feuer schaut traurig")
        If result = MsgBoxResult.Yes Then
            ' All armament tables are emptied, not only the orders of the current position.
            WELRIVIA_MAIN.GetInstance.m_dbcon.deleteTableinDB("ruestung")
            WELRIVIA_MAIN.GetInstance.m_dbcon.deleteTableinDB("ruestung_bauwerke")
            WELRIVIA_MAIN.GetInstance.m_dbcon.deleteTableinDB("ruestung_ruestorte")
            refreshvalues()
        End If
    End Sub
    Private Sub btn_cancelall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancelall.Click
        Dim result As Microsoft.VisualBasic.MsgBoxResult
        result = MsgBox("Alle Reperatur/Bauaufträge löschen ?", MsgBoxStyle.YesNo, "Die Luft rätselt")
        If result = MsgBoxResult.Yes Then
            ' This button empties ruestung_bauwerke. The button below, with the same prompt,
            ' empties ruestung_ruestorte.
            WELRIVIA_MAIN.GetInstance.m_dbcon.deleteTableinDB("ruestung_bauwerke")
            refreshvalues()
        End If
    End Sub
    Private Sub btn_baurepup_loeschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_baurepup_loeschen.Click
        Dim result As Microsoft.VisualBasic.MsgBoxResult
        result = MsgBox("Alle Reperatur/Bauaufträge löschen ?", MsgBoxStyle.YesNo, "Die Luft rätselt")
        If result = MsgBoxResult.Yes Then
            WELRIVIA_MAIN.GetInstance.m_dbcon.deleteTableinDB("ruestung_ruestorte")
            refreshvalues()
        End If
    End Sub
    Private Sub btn_cancelsingle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancelsingle.Click
        'Be sure about selected Rows
        If Me.m_grid_neuebauten.SelectedRows.Count < 1 Then Exit Sub

        Dim result As Microsoft.VisualBasic.MsgBoxResult
        result = MsgBox("Markierten Reperatur/Bauauftrag löschen ?", MsgBoxStyle.YesNo, "Die Luft rätselt")
        If result = MsgBoxResult.Yes Then
            ' The filter uses the ID of the first selected row only.
            WELRIVIA_MAIN.GetInstance.m_dbcon.deleteTableinDB("ruestung_bauwerke", "WHERE ID = " + m_grid_neuebauten.SelectedRows(0).Cells.Item("GCNB_id").Value.ToString())
            refreshvalues()
        End If
    End Sub
End Class
