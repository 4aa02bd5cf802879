''' <summary>
''' Lets the user pick a neighbouring map field and then opens the Ruestung_Neuruestung_schiffe form
''' for it. On load, the current field's GF/KF from the shared Ruestungsmain instance is turned into
''' grid X/Y. The six surrounding cells are looked up in WELRIVIA_MAIN's map, and those with
''' GelaendeTyp 1 are listed as "gf/kf". Button1 parses the chosen entry, stores it as
''' actGF_Flotte/actKF_Flotte on Ruestungsmain, and shows the next form modally.
''' </summary>
Public Class Ruestung_Neuruestung_Schiffe_Felder

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' With nothing selected, the user only sees a message and the form stays open.
        If ListBox1.SelectedItems.Count = 0 = True Then
            MsgBox("Es wurde kein Feld ausgewählt !", , "Das Feuer jammert")
        Else
            ' Entries always have the form "gf/kf" as built in the Load handler, so index 0 is GF
            ' and index 1 is KF.
            Dim resulta As String = ListBox1.SelectedItems(0).ToString()
            Dim resultarray() As String
            resultarray = resulta.Split("/"c)

            ' Only a positive GF continues; otherwise the click does nothing at all.
            If CInt(resultarray(0)) > 0 Then
                ' The chosen field is written to the shared Ruestungsmain instance before the next
                ' form is created.
                Ruestungsmain.GetInstance.actGF_Flotte = CInt(resultarray(0))
                Ruestungsmain.GetInstance.actKF_Flotte = CInt(resultarray(1))
                ' ShowDialog blocks until the next form closes, so this form stays hidden until
                ' then and is closed afterwards.
                Me.Hide()
                Dim schiffeForm As New Ruestung_Neuruestung_schiffe
                schiffeForm.ShowDialog()
                Me.Close()
            End If
        End If

    End Sub


    Private Sub Ruestung_Neuruestung_Schiffe_Felder_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim list_hier As New List(Of Mapitem)
        Dim feldItem As New Mapitem

        Dim l As Integer
        Dim k As Integer
        Dim l1 As Integer
        Dim k1 As Integer
        Dim resultc As Integer
        Dim flotte As Integer
        Dim kflotte As Integer

        flotte = Ruestungsmain.GetInstance.actualGF
        kflotte = Ruestungsmain.GetInstance.actualKF

        ' GetXY fills l1 (column) and k1 (row) by reference from the current GF/KF.
        GFKFHelper.GetXY(flotte, kflotte, l1, k1)
        ListBox1.Items.Clear()

        ' Row parity decides which column offset the four diagonal neighbours use.
        If k1 Mod 2 = 1 Then resultc = 1 Else resultc = 0

        ' Even row, e.g. k1=4 and l1=7: the diagonal neighbours are (8,3) and (8,5), alongside
        ' (6,4), (8,4), (7,3) and (7,5).
        If resultc = 0 Then

            l = l1 - 1
            k = k1
            feldItem = New Mapitem
            feldItem = WELRIVIA_MAIN.GetInstance.m_mapHelper(l, k)
            ' Only cells whose GelaendeTyp equals 1 become entries, so the list can hold anywhere
            ' from zero to six fields.
            If feldItem.GelaendeTyp = 1 Then ListBox1.Items.Add(feldItem.gf & "/" & feldItem.kf)

            l = l1 + 1
            k = k1
            feldItem = New Mapitem
            feldItem = WELRIVIA_MAIN.GetInstance.m_mapHelper(l, k)
            If feldItem.GelaendeTyp = 1 Then ListBox1.Items.Add(feldItem.gf & "/" & feldItem.kf)

            l = l1
            k = k1 - 1
            feldItem = New Mapitem
            feldItem = WELRIVIA_MAIN.GetInstance.m_mapHelper(l, k)
            If feldItem.GelaendeTyp = 1 Then ListBox1.Items.Add(feldItem.gf & "/" & feldItem.kf)

            l = l1 + 1
            k = k1 - 1
            feldItem = New Mapitem
            feldItem = WELRIVIA_MAIN.GetInstance.m_mapHelper(l, k)
            If feldItem.GelaendeTyp = 1 Then ListBox1.Items.Add(feldItem.gf & "/" & feldItem.kf)

            l = l1
            k = k1 + 1
            feldItem = New Mapitem
            feldItem = WELRIVIA_MAIN.GetInstance.m_mapHelper(l, k)
            If feldItem.GelaendeTyp = 1 Then ListBox1.Items.Add(feldItem.gf & "/" & feldItem.kf)

            l = l1 + 1
            k = k1 + 1
            feldItem = New Mapitem
            feldItem = WELRIVIA_MAIN.GetInstance.m_mapHelper(l, k)
            If feldItem.GelaendeTyp = 1 Then ListBox1.Items.Add(feldItem.gf & "/" & feldItem.kf)
        Else
            l = l1 - 1
            k = k1
            feldItem = New Mapitem
            feldItem = WELRIVIA_MAIN.GetInstance.m_mapHelper(l, k)
            If feldItem.GelaendeTyp = 1 Then ListBox1.Items.Add(feldItem.gf & "/" & feldItem.kf)

            l = l1 + 1
            k = k1
            feldItem = New Mapitem
            feldItem = WELRIVIA_MAIN.GetInstance.m_mapHelper(l, k)
            If feldItem.GelaendeTyp = 1 Then ListBox1.Items.Add(feldItem.gf & "/" & feldItem.kf)

            l = l1
            k = k1 - 1
            feldItem = New Mapitem
            feldItem = WELRIVIA_MAIN.GetInstance.m_mapHelper(l, k)
            If feldItem.GelaendeTyp = 1 Then ListBox1.Items.Add(feldItem.gf & "/" & feldItem.kf)

            ' Odd row, e.g. k1=3 and l1=7: the diagonal neighbours shift left to (6,2) and (6,4)
            ' instead of using l1+1.
            l = l1 - 1
            k = k1 - 1
            feldItem = New Mapitem
            feldItem = WELRIVIA_MAIN.GetInstance.m_mapHelper(l, k)
            If feldItem.GelaendeTyp = 1 Then ListBox1.Items.Add(feldItem.gf & "/" & feldItem.kf)

            l = l1
            k = k1 + 1
            feldItem = New Mapitem
            feldItem = WELRIVIA_MAIN.GetInstance.m_mapHelper(l, k)
            If feldItem.GelaendeTyp = 1 Then ListBox1.Items.Add(feldItem.gf & "/" & feldItem.kf)

            l = l1 - 1
            k = k1 + 1
            feldItem = New Mapitem
            feldItem = WELRIVIA_MAIN.GetInstance.m_mapHelper(l, k)
            If feldItem.GelaendeTyp = 1 Then ListBox1.Items.Add(feldItem.gf & "/" & feldItem.kf)
        End If

    End Sub
End Class
