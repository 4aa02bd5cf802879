Imports System.Drawing
Imports WELRIVIA.NET

''' <summary>
''' Jobs of the main window's menus: treasury and balance sheet, diplomacy, fixed
''' armies, troop check and conflicts, each reached from its menu item after the login.
''' </summary>
Public Class MenuTests
    ''' <summary>
    ''' xUnit creates a new instance of the class for each test, so World.Build runs before every
    ''' test method. Each test puts back in Finally blocks what it changes.
    ''' </summary>
    Public Sub New()
        World.Build()
    End Sub

    ''' <summary>
    ''' Sums one column of a table in the main window's unit data with DataTable.Compute. The column
    ''' name is joined into the expression text. The table needs at least one row with a value,
    ''' because a Sum over none gives DBNull, which CInt rejects.
    ''' </summary>
    Private Shared Function Summe(ByVal tabelle As String, ByVal spalte As String) As Integer
        Return CInt(World.MainWindow().UnitHelper.UnitDS.Tables(tabelle).Compute("Sum(" & spalte & ")", ""))
    End Function

    <Fact>
    Public Sub TreasuryButtonOpensTheBalanceSheet()
        Dim main As WELRIVIA_MAIN = World.MainWindow()
        ' The label texts are captured inside the dialog callbacks because the controls can only
        ' be read while the modal dialogs are open. The asserts run after both dialogs have
        ' closed.
        Dim hf As String = Nothing, krieger As String = Nothing
        ' The treasury dialog opens from the menu, and its balance button opens Bilanz as a second
        ' modal dialog nested inside the first.
        WhileModal(Of Schatzkammer)(Sub() main.SchatzkammerToolStripMenuItem.PerformClick(),
                                    Sub(kammer) WhileModal(Of Bilanz)(Sub() kammer.btn_bilanzaufrufen.PerformClick(),
                                                                      Sub(bilanz)
                                                                          hf = bilanz.HF_Ges.Text
                                                                          krieger = bilanz.k_staerke.Text
                                                                      End Sub))
        ' The HF label must show the HF total of Krieger, Reiter and Schiffe together. For
        ' example, column sums of 3, 2 and 1 must make it read "6". The comparison is between
        ' strings, so any number formatting in the label would fail it.
        Assert.Equal(CStr(Summe("Krieger", "HF") + Summe("Reiter", "HF") + Summe("Schiffe", "HF")), hf)
        Assert.Equal(CStr(Summe("Krieger", "Staerke")), krieger)
    End Sub

    <Fact>
    Public Sub DiplomacyTicksStoredRightsAndSavesAChangedOne()
        Dim main As WELRIVIA_MAIN = World.MainWindow()
        ' Kept as Object so the assert checks for the Boolean True itself, not for a 1 that merely
        ' converts to True.
        Dim yaromo As Object = Nothing
        ' Yaromo (Nummer 2) has the right of way stored as 1, Oernsgard (Nummer 3) as 0.
        Dim boxes As List(Of String) = Answering(
            Sub() WhileModal(Of Diplomatie)(Sub() main.m_menuediplomatie.PerformClick(),
                                            Sub(dlg)
                                                ' Rows are found by the Nummer in column 0 rather
                                                ' than by their position, so the grid's order does
                                                ' not matter. Column 3 is the right-of-way cell.
                                                Dim zeilen As List(Of DataGridViewRow) = dlg.m_gridmydiplomacy.Rows.Cast(Of DataGridViewRow)().ToList()
                                                yaromo = zeilen.First(Function(z) CInt(z.Cells(0).Value) = 2).Cells(3).Value
                                                Dim zelle As DataGridViewCell = zeilen.First(Function(z) CInt(z.Cells(0).Value) = 3).Cells(3)
                                                dlg.m_gridmydiplomacy.CurrentCell = zelle
                                                zelle.Value = True
                                                ' Saving happens inside Answering, which confirms
                                                ' every message box with OK and gives back the
                                                ' texts. An empty list means the save raised no box.
                                                dlg.btn_action.PerformClick()
                                            End Sub), DialogResult.OK)
        ' Reads the stored row straight from the table, so the check does not depend on what the
        ' dialog still shows.
        Dim gespeichert As Databoss = DBConnection.getdataWithFilter("Diplomatiechange", "WHERE Nummer = 3")
        Try
            ' The asserts sit inside Try, so Wegerecht of Nummer 3 is set back to its stored 0
            ' even when one of them fails.
            Assert.Empty(boxes)
            ' A check box cell under Mono draws its tick only for the Boolean True.
            Assert.Equal(True, yaromo)
            Assert.Equal(1, gespeichert.Table.Rows(0)("Wegerecht"))
        Finally
            gespeichert.Table.Rows(0)("Wegerecht") = 0
            ' Update runs inside Answering so that a message box cannot block the test.
            Answering(Sub() gespeichert.Update(), DialogResult.OK)
        End Try
    End Sub

    <Fact>
    Public Sub FixedArmiesTypedWithEnterAreEachStoredOnceAndKeptWithoutABox()
        Dim main As WELRIVIA_MAIN = World.MainWindow()
        ' ProcessDialogKey is not public, so it is fetched by reflection. Invoking it with
        ' Keys.Enter on the editing control acts like a user pressing Enter there.
        Dim enter As Reflection.MethodInfo = GetType(Control).GetMethod("ProcessDialogKey", Geschuetzt)
        Dim gezeigt As New List(Of String)
        Dim boxes As List(Of String) = Answering(
            Sub() WhileModal(Of AI_BS)(Sub() main.FestStationierteHeereToolStripMenuItem.PerformClick(),
                                       Sub(dlg)
                                           ' Editing starts in the first cell of the grid's new
                                           ' row, so each committed number adds one row.
                                           dlg.m_grid.CurrentCell = dlg.m_grid.Rows(dlg.m_grid.NewRowIndex).Cells(0)
                                           For Each nummer As String In {"101", "102", "501"}
                                               ' BeginEdit(True) selects the cell's text so the
                                               ' assignment replaces it. DoEvents lets the grid's
                                               ' queued work finish before the next number is
                                               ' typed.
                                               dlg.m_grid.BeginEdit(True)
                                               dlg.m_grid.EditingControl.Text = nummer
                                               enter.Invoke(dlg.m_grid.EditingControl, {Keys.Enter})
                                               Application.DoEvents()
                                           Next
                                       End Sub), DialogResult.OK)
        ' The dialog is opened a second time to see the stored numbers shown again. The new-row
        ' placeholder is left out of the list, and this pass presses the action button.
        Dim gesetzt As List(Of String) = Answering(
            Sub() WhileModal(Of AI_BS)(Sub() main.FestStationierteHeereToolStripMenuItem.PerformClick(),
                                       Sub(dlg)
                                           gezeigt.AddRange(From r As DataGridViewRow In dlg.m_grid.Rows Where Not r.IsNewRow Select CStr(r.Cells(0).FormattedValue))
                                           dlg.btn_action.PerformClick()
                                       End Sub), DialogResult.OK)
        Try
            Assert.Empty(boxes)
            ' Sequence equality also checks order and count, so each number must be stored once,
            ' in the order typed.
            Assert.Equal({"101", "102", "501"}, From r As DataRow In DBConnection.getdata("AI_BS").Table.Rows Select CStr(r("nummer")))
            Assert.Equal({"101", "102", "501"}, gezeigt)
            Assert.Equal({"Das Feuer schreit !: Einheiten wurden gesetzt"}, gesetzt)
            ' After the action, each unit's target equals the field the movement tests give as its
            ' position (101 at 27/7, 501 at 27/10). Wizard 501 is read from the character data,
            ' not the unit data.
            Assert.Equal({"27/7", "27/8", "27/10"}, From r As DataRow In {main.m_unitDS.Tables("Krieger").Select("nummer = 101")(0), main.m_unitDS.Tables("Krieger").Select("nummer = 102")(0), main.m_charDS.Tables("Zauberer").Select("nummer = 501")(0)}
                                                    Select $"{r("GF_nach")}/{r("KF_nach")}")
        Finally
            ' Runs even when an assert fails, so the AI_BS entries made here do not reach other
            ' tests.
            main.m_dbcon.deleteTableinDB("AI_BS", "")
        End Try
    End Sub

    <Fact>
    Public Sub TroopCheckShowsTheTotalsOfTheRealmsUnits()
        Dim main As WELRIVIA_MAIN = World.MainWindow()
        Dim alt As String = Nothing, neu As String = Nothing, hf As String = Nothing, farbe As Color
        WhileModal(Of CheckTruppen)(Sub() main.PrüfeTruppenstärkeToolStripMenuItem.PerformClick(),
                                    Sub(dlg)
                                        alt = dlg.k.Text
                                        neu = dlg.n_k.Text
                                        hf = dlg.hf.Text
                                        farbe = dlg.k.BackColor
                                    End Sub)
        Assert.Equal(CStr(Summe("Krieger", "staerke_alt")), alt)
        Assert.Equal(CStr(Summe("Krieger", "staerke")), neu)
        ' The expected HF is hf_alt summed over every table the unit data holds, so each of them
        ' needs a row with a value for CInt to accept the sum.
        Assert.Equal(CStr(main.UnitHelper.UnitDS.AllTables().Sum(Function(t) CInt(t.Compute("Sum(hf_alt)", "")))), hf)
        ' Two equal totals, such as "500" and "500", mean LightGreen. Any difference means
        ' LightCoral.
        Assert.Equal(If(alt = neu, Color.LightGreen, Color.LightCoral), farbe)
    End Sub

    <Fact>
    Public Sub ConflictsListAnEnemyArmyOnTheTargetAfterANewEnemyFile()
        Dim main As WELRIVIA_MAIN = World.MainWindow()
        Dim datei As String = myConstants.Instance.Feindaufklaerungspath
        ' The write time is saved along with the bytes, so the Finally can make the file look
        ' unchanged to the next map load as well.
        Dim zeit As DateTime = IO.File.GetLastWriteTime(datei)
        Dim inhalt As Byte() = IO.File.ReadAllBytes(datei)
        Dim heer As DataRow = main.m_unitDS.Tables("Krieger").Select("nummer = 101")(0)
        ' The original target is kept as Objects so the exact stored values are written back.
        Dim ziel As Object() = {heer("GF_nach"), heer("KF_nach")}
        Try
            ' A new file with one more army of Yaromo is imported when the map is loaded, as on
            ' the first start after it came.
            IO.File.AppendAllText(datei, "103;Yaromo;Kriegerheer;31;7;" & vbLf)
            main.ReloadMapToolStripMenuItem.PerformClick()
            heer("GF_nach") = 31
            heer("KF_nach") = 7
            ' The army also orders a conquest of 31/7 and a plunder of 31/8, each marked on its field.
            heer("Befehl_erobert") = "E:31/7;P:31/8;"
            ' The conflicts window is not modal, so it is found among the open forms. Single fails
            ' if there is none or more than one.
            main.ZeigeEreignisseToolStripMenuItem.PerformClick()
            Dim konflikte As Konflikte = Application.OpenForms.OfType(Of Konflikte)().Single()
            ' Each row becomes "idstr realm gf/kf". The expected entry pairs own army 101 with
            ' enemy army 103 on the target 31/7.
            Dim gegner As List(Of String) = konflikte.m_kol_grid.Rows.Cast(Of DataGridViewRow)().
                Select(Function(z) $"{z.Cells("KOLGC_idstr").Value} {z.Cells("KOLGC_kol_reich").Value} {z.Cells("KOLGC_gf").Value}/{z.Cells("KOLGC_kf").Value}").ToList()
            konflikte.Close()
            Assert.Contains("101/103 Yaromo 31/7", gegner)
            Dim x, y, x2, y2 As Integer
            ' GetXY turns the GF/KF fields into the map's x/y indices. 31/7 must carry only the
            ' conquest flag and 31/8 only the plunder flag, matching E: and P: in the order.
            GFKFHelper.GetXY(31, 7, x, y)
            GFKFHelper.GetXY(31, 8, x2, y2)
            Assert.Equal({True, False, False, True}, {main.m_mapHelper(x, y).VersuchtErobern, main.m_mapHelper(x, y).VeruschtPluendern, main.m_mapHelper(x2, y2).VersuchtErobern, main.m_mapHelper(x2, y2).VeruschtPluendern})
        Finally
            heer("Befehl_erobert") = ""
            heer("GF_nach") = ziel(0)
            heer("KF_nach") = ziel(1)
            ' The bytes and the write time are restored before the reload, so the map is rebuilt
            ' from the original file with the orders cleared.
            IO.File.WriteAllBytes(datei, inhalt)
            IO.File.SetLastWriteTime(datei, zeit)
            main.ReloadMapToolStripMenuItem.PerformClick()
        End Try
    End Sub
End Class
