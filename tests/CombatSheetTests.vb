Imports System.IO
Imports WELRIVIA.NET

''' <summary>
''' Cell writes are checked through console output: each assertion looks for a line of the form
''' Sheet!RrowCcol = value, so the sheet buttons are clicked while Console.Out goes to a
''' StringWriter.
''' </summary>
Public Class CombatSheetTests
    <Fact>
    Public Sub GameMasterWritesFieldAndSelectedEnemyIntoTheSheet()
        Dim main As WELRIVIA_MAIN = World.MainWindow()
        ' SLFlag set to True lets the sheet buttons run as for the game master; the Finally block
        ' clears it again even when a click throws.
        main.SLFlag = True
        ' The enemy reports as the next start reads them from the database.
        main.Feindaufklaerung.feindaufklaerungsDS = DBConnection.getdata("Feindaufklaerung")
        main.Feindaufklaerung.getlist()
        ' Field 31/7, where the enemy report places Yaromo's army 101 (500 men, 2 leaders).
        Dim feld As Mapitem = main.m_mapHelper(21, 5)
        ' The click is placed 27 and 31 pixels right of and below the field's fx/fy origin, so it
        ' selects that field as a user's click would; the field cell R5C3 is then expected to read
        ' 31/7.
        main.MyMapMouseClick(New System.Drawing.Point(CInt(feld.fx) + 27, CInt(feld.fy) + 31), New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
        main.FI_einheiten.SelectedItem = "101, Yaromo, "

        Dim ausgabe As New StringWriter()
        Dim konsole As TextWriter = Console.Out
        Console.SetOut(ausgabe)
        Try
            main.ms_btn_openExcelsheet.PerformClick()
            main.ms_btn_Exceladdattacker1.PerformClick()
        Finally
            ' Console.Out is restored before the assertions so that a failing assertion's output
            ' is not swallowed by the StringWriter.
            Console.SetOut(konsole)
            main.SLFlag = False
        End Try

        Dim zellen As String = ausgabe.ToString()
        Assert.Contains("Kampfauswertung!R5C3 = 31/7", zellen)
        Assert.Contains("Kampfauswertung!R8C13 = Yaromo", zellen)
        Assert.Contains("Kampfauswertung!R13C13 = 500", zellen)
        Assert.Contains("Kampfauswertung!R16C13 = 2", zellen)
    End Sub
End Class
