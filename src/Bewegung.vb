''' <summary>
''' Computes movement data on a hex map whose odd rows are offset: neighbour coordinates in six
''' directions, movement point cost and height level per terrain, and the recording of new positions
''' into unit or character objects. Costs come from BEWHelper tables created by name, one per
''' movement class, and init must create them before any cost or height lookup; the ship tables are
''' picked from the pirate flag at that moment. GetBPHS picks a table from the first unit held by
''' the shared UnitHelper, while characters always use their own table. GetField, getFieldfields and
''' GetAllAusschiffmoeglichkeiten step to neighbours by the same row-parity rule.
''' </summary>
Public Class Bewegung

    Dim m_BEW_Kriegerlist As BEWHelper
    Dim m_BEW_Reiterlist As BEWHelper
    Dim m_BEW_Schiffelist As BEWHelper
    Dim m_BEW_Kreaturenlist As BEWHelper
    Dim m_BEW_LKPList As BEWHelper
    Dim m_BEW_LKSList As BEWHelper
    Dim m_BEW_SKPList As BEWHelper
    Dim m_BEW_SKSList As BEWHelper
    Dim m_BEW_Charslist As BEWHelper

    Sub New()

    End Sub

    ''' <summary>
    ''' Until this runs all nine tables are Nothing, so GetBPHS, GetBPHSChars and GetHS cannot be
    ''' used before it.
    ''' </summary>
    Sub init()
        m_BEW_Kriegerlist = New BEWHelper("BEW_Krieger")
        m_BEW_Reiterlist = New BEWHelper("BEW_Reiter")
        ' The flag is read only here; a later change takes effect only after init runs again. The
        ' other six tables are the same in both cases.
        If WELRIVIA_MAIN.GetInstance.Piratenflag = 1 Then
            m_BEW_Schiffelist = New BEWHelper("BEW_PiratenSchiffe")
            m_BEW_LKSList = New BEWHelper("BEW_PiratenLKS")
            m_BEW_SKSList = New BEWHelper("BEW_PiratenSKS")
        Else
            m_BEW_Schiffelist = New BEWHelper("BEW_Schiffe")
            m_BEW_LKSList = New BEWHelper("BEW_LKS")
            m_BEW_SKSList = New BEWHelper("BEW_SKS")
        End If
        m_BEW_Kreaturenlist = New BEWHelper("BEW_Kreaturen")
        m_BEW_LKPList = New BEWHelper("BEW_LKP")
        m_BEW_SKPList = New BEWHelper("BEW_SKP")
        m_BEW_Charslist = New BEWHelper("BEW_Chars")

    End Sub


    ''' <summary>
    ''' Units have up to 19 recorded position slots (x1..x19, y1..y19), characters up to 9.
    ''' </summary>
    Sub SetGFKFinUNIT(ByRef iui As unititem, ByVal gf As Integer, ByVal kf As Integer)
        SetGFKFin(iui, gf, kf, 19)
    End Sub
    Sub SetGFKFinChar(ByRef iui As charitem, ByVal gf As Integer, ByVal kf As Integer)

        SetGFKFin(iui, gf, kf, 9)

    End Sub
    ''' <summary>
    ''' Properties are reached by name through late binding, so the object must expose GF_nach,
    ''' KF_nach and x1/y1 up to the given count, or CallByName throws at run time.
    ''' </summary>
    Private Sub SetGFKFin(ByVal iui As Object, ByVal gf As Integer, ByVal kf As Integer, ByVal maxPos As Integer)

        CallByName(iui, "GF_nach", CallType.Set, gf)
        CallByName(iui, "KF_nach", CallType.Set, kf)
        ' Fills the first slot whose x is 0: with x1 to x3 set and x4 zero, gf and kf go to x4 and
        ' y4. If every slot is taken, only GF_nach and KF_nach change; a stored gf of 0 leaves its
        ' slot looking free, so the next call writes over it.
        For i As Integer = 1 To maxPos
            If CInt(CallByName(iui, "x" & i.ToString, CallType.Get)) = 0 Then
                CallByName(iui, "x" & i.ToString, CallType.Set, gf)
                CallByName(iui, "y" & i.ToString, CallType.Set, kf)
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Characters always read the character table; both results come back through the ByRef
    ''' parameters.
    ''' </summary>
    Sub GetBPHSChars(ByVal Gelaende As Integer, ByVal Wegerecht As Boolean, ByVal strasse As Boolean, ByRef BPVerbrauch As Integer, ByRef HS As Integer)
        Dim tempV As BEWHelper.BPVerbrauch

        tempV = m_BEW_Charslist.GetVerbrauch(Gelaende, Wegerecht, strasse)
        BPVerbrauch = tempV.BP
        HS = tempV.Hoehenstufe
    End Sub
    Sub GetBPHS(ByVal gelaende As Integer, ByVal wegerecht As Boolean, ByVal strasse As Boolean, ByRef BPVerbrauch As Integer, ByRef HS As Integer)
        BPVerbrauch = 100
        Dim tempUnittyp As unititem

        ' The cost table is chosen from the unit at index 0 alone, whatever other units UnitHelper
        ' holds.
        tempUnittyp = WELRIVIA_MAIN.GetInstance.UnitHelper.getitem(0)


        Dim tempV As BEWHelper.BPVerbrauch
        ' Ranges are exclusive at both ends: nummer 150 selects the Krieger group, 215 Reiter, 350
        ' ships, 420 creatures; 200 or 500 match no branch and leave tempV unassigned.
        If tempUnittyp.nummer > 100 And tempUnittyp.nummer < 200 Then
            'krieger
            If tempUnittyp.SKP = 0 And tempUnittyp.LKP = 0 Then

                tempV = m_BEW_Kriegerlist.GetVerbrauch(gelaende, wegerecht, strasse)


            ElseIf tempUnittyp.LKP > 0 Then

                tempV = m_BEW_LKPList.GetVerbrauch(gelaende, wegerecht, strasse)


            ElseIf tempUnittyp.SKP > 0 Then

                tempV = m_BEW_SKPList.GetVerbrauch(gelaende, wegerecht, strasse)

            End If
        ElseIf tempUnittyp.nummer > 200 And tempUnittyp.nummer < 300 Then
            'reiterer
            tempV = m_BEW_Reiterlist.GetVerbrauch(gelaende, wegerecht, strasse)
        ElseIf tempUnittyp.nummer > 300 And tempUnittyp.nummer < 400 Then
            'schiffe
            If tempUnittyp.SKP = 0 And tempUnittyp.LKP = 0 Then
                tempV = m_BEW_Schiffelist.GetVerbrauch(gelaende, wegerecht, strasse)
            ElseIf tempUnittyp.LKP > 0 Then
                tempV = m_BEW_LKSList.GetVerbrauch(gelaende, wegerecht, strasse)
            ElseIf tempUnittyp.SKP > 0 Then
                tempV = m_BEW_SKSList.GetVerbrauch(gelaende, wegerecht, strasse)
            End If

        ElseIf tempUnittyp.nummer > 400 And tempUnittyp.nummer < 500 Then
            'kreaturen
            tempV = m_BEW_Kreaturenlist.GetVerbrauch(gelaende, wegerecht, strasse)
        End If

        BPVerbrauch = tempV.BP
        HS = tempV.Hoehenstufe
    End Sub

    ''' <summary>
    ''' Moves x and y in place one step in the given direction; odd rows shift x left for NW and SW,
    ''' even rows shift x right for NO and SO. Example: NW from (5,3) gives (4,2), from (5,4) gives
    ''' (5,3). Unknown strings leave both unchanged.
    ''' </summary>
    Sub GetField(ByVal Himmelsrichtung As String, ByRef x As Integer, ByRef y As Integer)
        Select Case (Himmelsrichtung)
            Case "NW"
                ' For negative y, Mod yields -1 or 0, so an odd negative row takes the even-row
                ' branch.
                If y Mod 2 = 1 Then
                    x -= 1
                    y -= 1
                Else
                    y -= 1
                End If
            Case "NO"
                If y Mod 2 = 1 Then
                    y -= 1
                Else
                    y -= 1
                    x += 1
                End If
            Case "O"
                x += 1
            Case "SO"
                If y Mod 2 = 1 Then
                    y += 1
                Else
                    y += 1
                    x += 1
                End If
            Case "SW"
                If y Mod 2 = 1 Then
                    x -= 1
                    y += 1
                Else
                    y += 1
                End If
            Case "W"
                x -= 1
        End Select
    End Sub
    ''' <summary>
    ''' The height level always comes from the Krieger table, whatever kind of unit is moving.
    ''' </summary>
    Function GetHS(ByVal gelaende As Integer) As Integer
        Dim tempitem As BEW_items
        Dim tempHS As Integer
        tempitem = m_BEW_Kriegerlist.GetItem(gelaende)
        tempHS = tempitem.hoehenstufe
        Return tempHS
    End Function

    ''' <summary>
    ''' Checks the six neighbours in the order NW, NO, O, SO, SW, W and returns those whose
    ''' GelaendeTyp is not 0, 1, 2, 6 or 7, each tagged with its direction from the start field and
    ''' the reverse. x and y are only read despite ByRef.
    ''' </summary>
    Function GetAllAusschiffmoeglichkeiten(ByRef x As Integer, ByRef y As Integer) As List(Of Mapitem)

        Dim tempItem As New Mapitem
        Dim tempList As New List(Of Mapitem)
        Dim tempx As Integer = 0
        Dim tempy As Integer = 0

        If y Mod 2 <> 1 Then
            tempy = y - 1
            tempx = x
        Else
            tempx = x - 1
            tempy = y - 1
        End If
        tempItem = New Mapitem
        tempItem = WELRIVIA_MAIN.GetInstance.m_mapHelper(tempx, tempy)
        tempItem.Himmelsrichtung = Direction.NW
        tempItem.HimmelsrichtungRev = Direction.SO
        ' The same five excluded terrain codes appear in all six conditions; changing the set
        ' means changing each one.
        If tempItem.GelaendeTyp <> 0 And tempItem.GelaendeTyp <> 1 And tempItem.GelaendeTyp <> 2 And tempItem.GelaendeTyp <> 6 And tempItem.GelaendeTyp <> 7 Then
            tempList.Add(tempItem)
        End If
        

        If y Mod 2 <> 1 Then
            tempy = y - 1
            tempx = x + 1
        Else
            tempy = y - 1
            tempx = x
        End If
        tempItem = New Mapitem
        tempItem = WELRIVIA_MAIN.GetInstance.m_mapHelper(tempx, tempy)
        tempItem.Himmelsrichtung = Direction.NO
        tempItem.HimmelsrichtungRev = Direction.SW
        If tempItem.GelaendeTyp <> 0 And tempItem.GelaendeTyp <> 1 And tempItem.GelaendeTyp <> 2 And tempItem.GelaendeTyp <> 6 And tempItem.GelaendeTyp <> 7 Then
            tempList.Add(tempItem)
        End If
      
        tempx = x + 1
        tempy = y
        tempItem = New Mapitem
        tempItem = WELRIVIA_MAIN.GetInstance.m_mapHelper(tempx, tempy)
        tempItem.Himmelsrichtung = Direction.O
        tempItem.HimmelsrichtungRev = Direction.W
        If tempItem.GelaendeTyp <> 0 And tempItem.GelaendeTyp <> 1 And tempItem.GelaendeTyp <> 2 And tempItem.GelaendeTyp <> 6 And tempItem.GelaendeTyp <> 7 Then
            tempList.Add(tempItem)
        End If
       
        If y Mod 2 <> 1 Then
            tempy = y + 1
            tempx = x + 1
        Else
            tempy = y + 1
            tempx = x
        End If
        tempItem = New Mapitem
        tempItem = WELRIVIA_MAIN.GetInstance.m_mapHelper(tempx, tempy)
        tempItem.Himmelsrichtung = Direction.SO
        tempItem.HimmelsrichtungRev = Direction.NW
        If tempItem.GelaendeTyp <> 0 And tempItem.GelaendeTyp <> 1 And tempItem.GelaendeTyp <> 2 And tempItem.GelaendeTyp <> 6 And tempItem.GelaendeTyp <> 7 Then
            tempList.Add(tempItem)
        End If
      
        If y Mod 2 <> 1 Then
            tempy = y + 1
            tempx = x
        Else
            tempx = x - 1
            tempy = y + 1
        End If
        tempItem = New Mapitem
        tempItem = WELRIVIA_MAIN.GetInstance.m_mapHelper(tempx, tempy)
        tempItem.Himmelsrichtung = Direction.SW
        tempItem.HimmelsrichtungRev = Direction.NO
        If tempItem.GelaendeTyp <> 0 And tempItem.GelaendeTyp <> 1 And tempItem.GelaendeTyp <> 2 And tempItem.GelaendeTyp <> 6 And tempItem.GelaendeTyp <> 7 Then
            tempList.Add(tempItem)
        End If
        
        tempx = x - 1
        tempy = y

        tempItem = New Mapitem
        tempItem = WELRIVIA_MAIN.GetInstance.m_mapHelper(tempx, tempy)
        tempItem.Himmelsrichtung = Direction.W
        tempItem.HimmelsrichtungRev = Direction.O
        If tempItem.GelaendeTyp <> 0 And tempItem.GelaendeTyp <> 1 And tempItem.GelaendeTyp <> 2 And tempItem.GelaendeTyp <> 6 And tempItem.GelaendeTyp <> 7 Then
            tempList.Add(tempItem)
        End If

        ' The list is empty when every neighbour has an excluded terrain code.
        Return tempList
    End Function

    ''' <summary>
    ''' Appends the six neighbour keys as "x#y" strings to ilist, skipping any already present, so
    ''' repeated calls over several fields build a set. Example: from (5,4) it adds 5#3, 6#3, 6#4,
    ''' 6#5, 5#5 and 4#4. The start field itself is not added.
    ''' </summary>
    Sub getFieldfields(ByRef ilist As List(Of String), ByVal x As Integer, ByVal y As Integer)
        Dim tempx As Integer
        Dim tempy As Integer
        If y Mod 2 <> 1 Then
            tempy = y - 1
            tempx = x
        Else
            tempx = x - 1
            tempy = y - 1
        End If
        If Not ilist.Contains(tempx & "#" & tempy) Then
            ilist.Add(tempx & "#" & tempy)
        End If
        If y Mod 2 <> 1 Then
            tempy = y - 1
            tempx = x + 1
        Else
            tempy = y - 1
            tempx = x
        End If
        If Not ilist.Contains(tempx & "#" & tempy) Then
            ilist.Add(tempx & "#" & tempy)
        End If
        tempx = x + 1
        tempy = y
        If Not ilist.Contains(tempx & "#" & tempy) Then
            ilist.Add(tempx & "#" & tempy)
        End If
        If y Mod 2 <> 1 Then
            tempy = y + 1
            tempx = x + 1
        Else
            tempy = y + 1
            tempx = x
        End If
        If Not ilist.Contains(tempx & "#" & tempy) Then
            ilist.Add(tempx & "#" & tempy)
        End If
        If y Mod 2 <> 1 Then
            tempy = y + 1
            tempx = x
        Else
            tempx = x - 1
            tempy = y + 1
        End If
        If Not ilist.Contains(tempx & "#" & tempy) Then
            ilist.Add(tempx & "#" & tempy)
        End If
        tempx = x - 1
        tempy = y
        If Not ilist.Contains(tempx & "#" & tempy) Then
            ilist.Add(tempx & "#" & tempy)
        End If
    End Sub
    ''' <summary>
    ''' Swaps a direction string for its opposite in place; any other value, including lower-case
    ''' forms, is left as it is.
    ''' </summary>
    Sub Himmelsrichtung_Reverse(ByRef HR As String)
        Select Case HR
            Case "NW"
                HR = "SO"
            Case "NO"
                HR = "SW"
            Case "O"
                HR = "W"
            Case "SO"
                HR = "NW"
            Case "SW"
                HR = "NO"
            Case "W"
                HR = "O"
        End Select

    End Sub

End Class
