''' <summary>
''' A form that moves amounts between one unit, the treasury row for the current month, and
''' optionally a second unit. Load copies the unit's values and the month's Reichschatz into the
''' form. It also ticks two check boxes from the map around the unit's position. Button1 checks the
''' amount against the chosen direction, adjusts the displayed numbers, writes them back through
''' saveToDS and closes the form. Load must run before Button1, because it fills isi, the object
''' that the save step writes back.
''' </summary>
Public Class Unit_GStransfer
    ''' <summary>
    ''' The unit handed to the constructor; Button1 copies the edited numbers into it and saves it.
    ''' </summary>
    Private iui As New unititem
    ''' <summary>
    ''' Set in Load to the current month's row; Button1 writes the edited Reichschatz into this same
    ''' object before saving it.
    ''' </summary>
    Private isi As New schatzkammeritem


    Sub New(ByVal ui As unititem)
        InitializeComponent()
        iui = ui
    End Sub

#Region "Eigene Methoden"

#End Region

#Region "Laden und Close"

    ''' <summary>
    ''' Closes without saving anything.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    Private Sub Unit_GStransfer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The target-unit inputs start hidden; Auswahl_SelectedIndexChanged shows them only for
        ' the unit-to-unit choice.
        l_zieleinheit.Visible = False
        m_zieleinheit.Visible = False

        Nummer.Text = iui.nummer
        GS.Text = iui.GS
        Kampfeinnahmen.Text = iui.Kampfeinnahmen

        isi = WELRIVIA_MAIN.GetInstance.Schatzkammerlist.getMonatsrow(Start.Monat)
        RS.Text = isi.Reichschatz

        Dim x As Integer
        Dim y As Integer

        Dim r_x As Integer
        Dim r_y As Integer

        ' A zero GF_nach falls back to the GF_von/KF_von pair, so the origin cell is used.
        If iui.GF_nach = 0 Then
            r_x = iui.GF_von
            r_y = iui.KF_von
        Else
            r_x = iui.GF_nach
            r_y = iui.KF_nach
        End If
        GFKFHelper.GetXY(r_x, r_y, x, y)
        Dim im As New Mapitem
        ' Numbers from 301 to 399 are judged by their six neighbouring cells, not their own cell.
        ' Both boxes are then ticked together, or neither is.
        If iui.nummer > 300 And iui.nummer < 400 Then
            ' Transportschiff
            If checkallFields(x, y) Then
                Ruestortcheck.Checked = True
                Reichsgebietcheck.Checked = True
            End If

        Else
            im = WELRIVIA_MAIN.GetInstance.m_mapHelper(x, y)
            If im.Ruestort > 0 Then Ruestortcheck.Checked = True
            If im.Reich = WELRIVIA_MAIN.GetInstance.ReichID Then Reichsgebietcheck.Checked = True
            im = Nothing
        End If


    End Sub

    ''' <summary>
    ''' Looks up the six cells around (x, y), where rows shift by parity, and returns True if any of
    ''' them has Ruestort &gt; 0 and belongs to ReichID. result is only ever set to True, so the
    ''' order of checks does not matter, and all six cells are read even after a hit. For example,
    ''' with y=4 the cells above are (x,3) and (x+1,3); with y=5 they are (x-1,4) and (x,4).
    ''' </summary>
    Public Function checkallFields(ByVal x As Integer, ByVal y As Integer) As Boolean
        Dim r_x As Integer
        Dim r_y As Integer
        Dim im As New Mapitem
        Dim result As Boolean = False
        ' We want to know whether the current line is even.
        If y Mod 2 <> 1 Then
            ' EVEN
            r_y = y - 1
            r_x = x
        Else
            ' ODD
            r_x = x - 1
            r_y = y - 1
        End If
        im = New Mapitem
        im = WELRIVIA_MAIN.GetInstance.m_mapHelper(r_x, r_y)
        If im.Ruestort > 0 And im.Reich = WELRIVIA_MAIN.GetInstance.ReichID Then result = True

        If y Mod 2 <> 1 Then
            ' EVEN
            r_y = y - 1
            r_x = x + 1
        Else
            ' ODD
            r_y = y - 1
            r_x = x
        End If
        im = New Mapitem
        im = WELRIVIA_MAIN.GetInstance.m_mapHelper(r_x, r_y)
        If im.Ruestort > 0 And im.Reich = WELRIVIA_MAIN.GetInstance.ReichID Then result = True

        ' Neighbours in the same row are x-1 and x+1 whatever the parity.
        r_x = x + 1
        r_y = y
        im = New Mapitem
        im = WELRIVIA_MAIN.GetInstance.m_mapHelper(r_x, r_y)
        If im.Ruestort > 0 And im.Reich = WELRIVIA_MAIN.GetInstance.ReichID Then result = True

        If y Mod 2 <> 1 Then
            ' EVEN
            r_y = y + 1
            r_x = x + 1
        Else
            ' ODD
            r_y = y + 1
            r_x = x
        End If
        im = New Mapitem
        im = WELRIVIA_MAIN.GetInstance.m_mapHelper(r_x, r_y)
        If im.Ruestort > 0 And im.Reich = WELRIVIA_MAIN.GetInstance.ReichID Then result = True

        If y Mod 2 <> 1 Then
            ' EVEN
            r_y = y + 1
            r_x = x
        Else
            ' ODD
            r_x = x - 1
            r_y = y + 1
        End If
        im = New Mapitem
        im = WELRIVIA_MAIN.GetInstance.m_mapHelper(r_x, r_y)
        If im.Ruestort > 0 And im.Reich = WELRIVIA_MAIN.GetInstance.ReichID Then result = True

        r_x = x - 1
        r_y = y
        im = New Mapitem
        im = WELRIVIA_MAIN.GetInstance.m_mapHelper(r_x, r_y)
        If im.Ruestort > 0 And im.Reich = WELRIVIA_MAIN.GetInstance.ReichID Then result = True

        Return result
    End Function

#End Region

#Region "Zahlenübertragung"

    ''' <summary>
    ''' Every CInt runs inside the Try, so text that is not a number lands in the Catch, and the
    ''' form stays open. An amount of 0 passes every check.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim b_safe As Boolean = False
        Try


            If CInt(Transfersumme.Text) < 0 Then
                MsgBox("..... Futtkopp !", MsgBoxStyle.OkOnly, "Das Wasser schreit:")
                Exit Sub
            End If


            ' These strings must match the Auswahl items exactly, including the double space in
            ' the second one. If no branch matches, b_safe stays False and the form closes without
            ' saving.
            If Auswahl.Text = "GS von Einheit in RS" Then
                If CInt(Transfersumme.Text) > CInt(GS.Text) Then
                    MsgBox("Soviel GS hat die Einheit nicht", MsgBoxStyle.OkOnly, "Das Wasser jammert:")
                    Exit Sub
                Else
                    ' Example: with GS 100 and an amount of 30, GS becomes 70 and RS rises by 30.
                    GS.Text = (CInt(GS.Text) - CInt(Transfersumme.Text)).ToString
                    RS.Text = (CInt(RS.Text) + CInt(Transfersumme.Text)).ToString
                    b_safe = True
                End If

            ElseIf Auswahl.Text = "Kampfeinnahmen  von Einheit in RS" Then
                If CInt(Transfersumme.Text) > CInt(Kampfeinnahmen.Text) Then
                    MsgBox("Soviel Kampfeinnahmen hat die Einheit nicht", MsgBoxStyle.OkOnly, "Das Wasser jammert:")
                    Exit Sub
                Else
                    Kampfeinnahmen.Text = (CInt(Kampfeinnahmen.Text) - CInt(Transfersumme.Text)).ToString
                    RS.Text = (CInt(RS.Text) + CInt(Transfersumme.Text)).ToString
                    b_safe = True
                End If

            ElseIf Auswahl.Text = "GS von RS zur Einheit" Then
                If CInt(RS.Text) < CInt(Transfersumme.Text) Then
                    MsgBox("Soviel Gold habt ihr nicht", MsgBoxStyle.OkOnly, "Das Wasser jammert:")
                    Exit Sub
                Else
                    GS.Text = (CInt(GS.Text) + CInt(Transfersumme.Text)).ToString
                    RS.Text = (CInt(RS.Text) - CInt(Transfersumme.Text)).ToString
                    b_safe = True
                End If

            ElseIf Auswahl.Text = "bes. GS von Einheit zu Einheit" Then
                Dim zieleinheit As New unititem

                ' Target text shorter than two characters is rejected before any lookup.
                If m_zieleinheit.Text.Length < 2 Then
                    MsgBox("keine gültige Zieleinheit!", MsgBoxStyle.OkOnly, "Das Wasser schreit:")
                    Exit Sub
                End If


                Dim uh As New unitHelper

                uh.UnitDS = WELRIVIA_MAIN.GetInstance.m_unitDS
                ' Loads the whole unit list, then fetches the first unit whose nummer equals the
                ' typed number from that unit's own table.
                uh.getcompletelist()
                For Each eintrag As unititem In uh.list
                    If eintrag.nummer = CInt(m_zieleinheit.Text) Then
                        zieleinheit = uh.getUnit(DBConnection.getTablename(eintrag.nummer), eintrag.nummer)
                        Exit For
                    End If
                Next
                ' The amount is checked against this form's Kampfeinnahmen and taken from it. The
                ' target unit is saved at once, and the source is saved in the common block below.
                If CInt(Transfersumme.Text) > CInt(Kampfeinnahmen.Text) Then
                    MsgBox("Soviel Kampfeinnahmen hat die Einheit nicht", MsgBoxStyle.OkOnly, "Das Wasser jammert:")
                    Exit Sub
                Else
                    Kampfeinnahmen.Text = CInt(Kampfeinnahmen.Text) - CInt(Transfersumme.Text)
                    b_safe = True
                    zieleinheit.Kampfeinnahmen = zieleinheit.Kampfeinnahmen + CInt(Transfersumme.Text)
                    WELRIVIA_MAIN.GetInstance.UnitHelper.saveToDS(zieleinheit)
                End If

            End If
            ' Both the unit and the treasury row are saved whenever any branch succeeded. The
            ' values are read back from the form's text.
            If b_safe Then
                iui.GS = CInt(GS.Text)
                iui.Kampfeinnahmen = CInt(Kampfeinnahmen.Text)
                WELRIVIA_MAIN.GetInstance.UnitHelper.saveToDS(iui)

                isi.Reichschatz = CInt(RS.Text)
                WELRIVIA_MAIN.GetInstance.Schatzkammerlist.saveToDS(isi)
            End If
            Me.Close()
        Catch ex As Exception
            MessageBox.Show("Fehler bei der Umwandlung von Eingabefeldern in Zahlen." & vbNewLine & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

    Private Sub Auswahl_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Auswahl.SelectedIndexChanged
        If Auswahl.Text = "bes. GS von Einheit zu Einheit" Then
            l_zieleinheit.Visible = True
            m_zieleinheit.Visible = True
        Else
            l_zieleinheit.Visible = False
            m_zieleinheit.Visible = False
        End If
    End Sub

End Class
