' Builds a table of RP totals per map position, keyed "gf;kf", from the unit and character tables
' held by the WELRIVIA_MAIN singleton. init empties the dictionary, then walks six tables in a
' fixed order. For each row, a check routine picks the row's current position (destination if
' GF_nach is set, else origin) and then creates an entry or adds to the existing one. Units whose
' position lies in the ship range are booked at their carrying ship's position as freight, not as
' RP. Every routine except checkKreaturen writes the computed RP back into its DataRow, so the
' shared datasets change as a side effect.
Imports WELRIVIA.NET.unitCRHelper
Public Class Raumpunkte
    ''' <summary>
    ''' Holds one entry per distinct position, shared by all six check routines; gf 5 and kf 12 give
    ''' the key "5;12".
    ''' </summary>
    Dim m_RPlist As Dictionary(Of String, Raumpunkteitem)


    ''' <summary>
    ''' The dictionary starts empty and stays so until init is called.
    ''' </summary>
    Public Sub New()
        m_RPlist = New Dictionary(Of String, Raumpunkteitem)
    End Sub

    ''' <summary>
    ''' Rebuilds from the current datasets, discarding earlier totals. The order matters:
    ''' checkSchiffe runs after the three unit routines, so it adds ship capacity onto entries that
    ''' carried units may already have created at the ship's position. checkKreaturen computes no RP
    ''' itself and uses the RP already stored in its table.
    ''' </summary>
    Public Sub init()
        m_RPlist.Clear()
        checkKreaturen()
        checkKrieger()
        checkReiter()
        checkSchiffe()
        checkChars()
        checkZauberer()
    End Sub

    ''' <summary>
    ''' Returns the live dictionary, not a copy; a new value replaces it, and the next init clears
    ''' whatever dictionary is then assigned.
    ''' </summary>
    Public Property RPlist As Dictionary(Of String, Raumpunkteitem)
        Get
            Return m_RPlist
        End Get
        Set(value As Dictionary(Of String, Raumpunkteitem))
            m_RPlist = value
        End Set
    End Property

    ''' <summary>
    ''' Ship RP is staerke·getRP("S") plus the HF, LKP, SKP and Pferde terms, each times its own
    ''' getRP factor. RPkapazitaet counts only the staerke term, so with staerke 3 the capacity is
    ''' 3·getRP("S") whatever the cargo.
    ''' </summary>
    Private Sub checkSchiffe()
        Dim gf, kf As Integer
        Dim RPi As New Raumpunkteitem

        Dim status As Integer = 0
        For Each row As DataRow In WELRIVIA_MAIN.GetInstance().UnitHelper.UnitDS.Tables("Schiffe").Rows
            row.Item("RP") = CInt(row.Item("staerke")) * getRP("S") + CInt(row.Item("HF")) * getRP("HF") + CInt(row.Item("LKP")) * getRP("LKP") + CInt(row.Item("SKP")) * getRP("SKP") + CInt(row.Item("Pferde")) * getRP("P")

            RPi = New Raumpunkteitem

            ' GF_nach 0 means no destination, so the origin is used. GF_von 5, KF_von 12 and
            ' GF_nach 0 give "5;12"; GF_nach 7 with KF_nach 3 gives "7;3".
            If CInt(row.Item("GF_nach")) = 0 Then
                gf = row.Item("GF_von")
                kf = row.Item("KF_von")
            Else
                gf = row.Item("GF_nach")
                kf = row.Item("KF_nach")
            End If

            If m_RPlist.ContainsKey(gf & ";" & kf) Then
                RPi = m_RPlist.Item(gf & ";" & kf)
                RPi.RP = RPi.RP + CInt(row.Item("RP"))
                ' Row numbers are joined with "#" separators: "#12", then "#12#40" after a second
                ' row.
                RPi.nummer = RPi.nummer & "#" & CStr(row.Item("nummer"))
                RPi.RPkapazitaet = RPi.RPkapazitaet + CInt(row.Item("staerke")) * getRP("S")
            Else
                RPi.gf = gf
                RPi.kf = kf
                RPi.RPFracht = 0
                RPi.RP = row.Item("RP")
                RPi.nummer = "#" & CStr(row.Item("nummer"))
                m_RPlist.Add(gf & ";" & kf, RPi)
                ' Entries first created here start with this ship's staerke capacity. Entries
                ' first created by carried units start at 0 and receive capacity in the branch
                ' above.
                RPi.RPkapazitaet = CInt(row.Item("staerke")) * getRP("S")
            End If
        Next

    End Sub

    ''' <summary>
    ''' Unlike the other routines, this one reads the RP already stored in the row rather than
    ''' computing it.
    ''' </summary>
    Private Sub checkKreaturen()
        Dim gf, kf As Integer
        Dim RPi As New Raumpunkteitem

        Dim ui As New unititem
        Dim status As Integer = 0
        Dim isSchiff As Boolean = False

        For Each row As DataRow In WELRIVIA_MAIN.GetInstance().UnitHelper.UnitDS.Tables("Kreaturen").Rows
            isSchiff = False
            RPi = New Raumpunkteitem
            ' And binds tighter than Or, so the test is (GF_von > 9000 And GF_nach = 0) Or GF_nach
            ' > 9000. A row counts as aboard when its applicable GF exceeds 9000, so GF_von 9500
            ' with GF_nach 8 does not. When aboard, the matching KF value is the ship number
            ' passed to getSchiffe.
            If CInt(row.Item("GF_von")) > 9000 And CInt(row.Item("GF_nach")) = 0 Or CInt(row.Item("GF_nach")) > 9000 Then
                ui = New unititem
                If CInt(row.Item("GF_nach")) = 0 Then
                    status = row.Item("KF_von")
                Else
                    status = row.Item("KF_nach")
                End If

                ' The ship's own current position (its destination when its GF_nach is not 0)
                ' becomes the key, so carried units share their ship's entry.
                ui = WELRIVIA_MAIN.GetInstance().UnitHelper.getSchiffe(status)
                isSchiff = True
                If ui.GF_nach = 0 Then
                    gf = ui.GF_von
                    kf = ui.KF_von
                Else
                    gf = ui.GF_nach
                    kf = ui.KF_nach
                End If
            Else
                If CInt(row.Item("GF_nach")) = 0 Then
                    gf = row.Item("GF_von")
                    kf = row.Item("KF_von")
                Else
                    gf = row.Item("GF_nach")
                    kf = row.Item("KF_nach")
                End If
            End If

            If m_RPlist.ContainsKey(gf & ";" & kf) Then
                RPi = m_RPlist.Item(gf & ";" & kf)
                RPi.RP = RPi.RP + CInt(row.Item("RP"))
                RPi.nummer = RPi.nummer & "#" & CStr(row.Item("nummer"))
                ' For carried units, the RP just added is subtracted again and booked as RPFracht:
                ' an entry at RP 40 plus a carried row of RP 15 stays at RP 40, and RPFracht grows
                ' by 15.
                If isSchiff Then
                    RPi.RPFracht = RPi.RPFracht + CInt(row.Item("RP"))
                    RPi.RP = RPi.RP - CInt(row.Item("RP"))
                End If

            Else
                RPi.gf = gf
                RPi.kf = kf
                RPi.RPFracht = 0
                RPi.RP = row.Item("RP")
                RPi.nummer = "#" & CStr(row.Item("nummer"))
                m_RPlist.Add(gf & ";" & kf, RPi)
                ' Entries created from units start with zero capacity; only checkSchiffe raises
                ' it.
                RPi.RPkapazitaet = 0
                If isSchiff Then
                    RPi.RPFracht = row.Item("RP")
                    RPi.RP = RPi.RP - CInt(row.Item("RP"))
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' Uses the same placement and freight logic as checkKreaturen, but first computes RP with
    ''' getRP("R") for staerke plus the equipment terms, and stores it in the row.
    ''' </summary>
    Private Sub checkReiter()
        Dim gf, kf As Integer
        Dim RPi As New Raumpunkteitem

        Dim ui As New unititem
        Dim status As Integer = 0
        Dim isSchiff As Boolean = False
        For Each row As DataRow In WELRIVIA_MAIN.GetInstance().UnitHelper.UnitDS.Tables("Reiter").Rows
            isSchiff = False
            row.Item("RP") = CInt(row.Item("staerke")) * getRP("R") + CInt(row.Item("HF")) * getRP("HF") + CInt(row.Item("LKP")) * getRP("LKP") + CInt(row.Item("SKP")) * getRP("SKP") + CInt(row.Item("Pferde")) * getRP("P")

            RPi = New Raumpunkteitem
            If CInt(row.Item("GF_von")) > 9000 And CInt(row.Item("GF_nach")) = 0 Or CInt(row.Item("GF_nach")) > 9000 Then
                ui = New unititem
                If CInt(row.Item("GF_nach")) = 0 Then
                    status = row.Item("KF_von")
                Else
                    status = row.Item("KF_nach")
                End If

                ui = WELRIVIA_MAIN.GetInstance().UnitHelper.getSchiffe(status)
                isSchiff = True
                If ui.GF_nach = 0 Then
                    gf = ui.GF_von
                    kf = ui.KF_von
                Else
                    gf = ui.GF_nach
                    kf = ui.KF_nach
                End If
            Else

                If CInt(row.Item("GF_nach")) = 0 Then
                    gf = row.Item("GF_von")
                    kf = row.Item("KF_von")
                Else
                    gf = row.Item("GF_nach")
                    kf = row.Item("KF_nach")
                End If
            End If

            If m_RPlist.ContainsKey(gf & ";" & kf) Then
                RPi = m_RPlist.Item(gf & ";" & kf)
                RPi.RP = RPi.RP + CInt(row.Item("RP"))
                RPi.nummer = RPi.nummer & "#" & CStr(row.Item("nummer"))
                If isSchiff Then
                    RPi.RPFracht = RPi.RPFracht + CInt(row.Item("RP"))
                    RPi.RP = RPi.RP - CInt(row.Item("RP"))
                End If


            Else
                RPi.gf = gf
                RPi.kf = kf
                RPi.RPFracht = 0
                RPi.RP = row.Item("RP")
                RPi.nummer = "#" & CStr(row.Item("nummer"))
                m_RPlist.Add(gf & ";" & kf, RPi)
                RPi.RPkapazitaet = 0
                If isSchiff Then
                    RPi.RPFracht = row.Item("RP")
                    RPi.RP = RPi.RP - CInt(row.Item("RP"))
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' Uses the same logic as checkReiter, except that staerke is weighted by getRP("K").
    ''' </summary>
    Private Sub checkKrieger()
        Dim gf, kf As Integer
        Dim RPi As New Raumpunkteitem

        Dim ui As New unititem
        Dim status As Integer = 0
        Dim isSchiff As Boolean = False
        For Each row As DataRow In WELRIVIA_MAIN.GetInstance().UnitHelper.UnitDS.Tables("Krieger").Rows
            isSchiff = False
            row.Item("RP") = CInt(row.Item("staerke")) * getRP("K") + CInt(row.Item("HF")) * getRP("HF") + CInt(row.Item("LKP")) * getRP("LKP") + CInt(row.Item("SKP")) * getRP("SKP") + CInt(row.Item("Pferde")) * getRP("P")

            RPi = New Raumpunkteitem
            If CInt(row.Item("GF_von")) > 9000 And CInt(row.Item("GF_nach")) = 0 Or CInt(row.Item("GF_nach")) > 9000 Then
                ui = New unititem
                If CInt(row.Item("GF_nach")) = 0 Then
                    status = row.Item("KF_von")
                Else
                    status = row.Item("KF_nach")
                End If

                ui = WELRIVIA_MAIN.GetInstance().UnitHelper.getSchiffe(status)
                isSchiff = True
                If ui.GF_nach = 0 Then
                    gf = ui.GF_von
                    kf = ui.KF_von
                Else
                    gf = ui.GF_nach
                    kf = ui.KF_nach
                End If
            Else

                If CInt(row.Item("GF_nach")) = 0 Then
                    gf = row.Item("GF_von")
                    kf = row.Item("KF_von")
                Else
                    gf = row.Item("GF_nach")
                    kf = row.Item("KF_nach")
                End If
            End If

            If m_RPlist.ContainsKey(gf & ";" & kf) Then
                RPi = m_RPlist.Item(gf & ";" & kf)
                RPi.RP = RPi.RP + CInt(row.Item("RP"))
                RPi.nummer = RPi.nummer & "#" & CStr(row.Item("nummer"))
                If isSchiff Then
                    RPi.RPFracht = RPi.RPFracht + CInt(row.Item("RP"))
                    RPi.RP = RPi.RP - CInt(row.Item("RP"))
                End If


            Else
                RPi.gf = gf
                RPi.kf = kf
                RPi.RPFracht = 0
                RPi.RP = row.Item("RP")
                RPi.nummer = "#" & CStr(row.Item("nummer"))
                m_RPlist.Add(gf & ";" & kf, RPi)
                RPi.RPkapazitaet = 0
                If isSchiff Then
                    RPi.RPFracht = row.Item("RP")
                    RPi.RP = RPi.RP - CInt(row.Item("RP"))
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' RP is GP_ges × 50 (GP_ges 3 gives 150) and is written back to the row. Position comes
    ''' straight from the row, without the ship check used for units, and RPkapazitaet is not
    ''' assigned on new entries.
    ''' </summary>
    Private Sub checkChars()
        Dim gf, kf As Integer
        Dim RPi As New Raumpunkteitem

        For Each row As DataRow In WELRIVIA_MAIN.GetInstance().CharHelper.CharDS.Tables("Chars").Rows
            row.Item("RP") = CInt(row.Item("GP_ges")) * 50

            RPi = New Raumpunkteitem
            If CInt(row.Item("GF_nach")) = 0 Then
                gf = row.Item("GF_von")
                kf = row.Item("KF_von")
            Else
                gf = row.Item("GF_nach")
                kf = row.Item("KF_nach")
            End If

            If m_RPlist.ContainsKey(gf & ";" & kf) Then
                RPi = m_RPlist.Item(gf & ";" & kf)
                RPi.RP = RPi.RP + CInt(row.Item("RP"))
                RPi.nummer = RPi.nummer & "#" & CStr(row.Item("nummer"))
            Else
                RPi.gf = gf
                RPi.kf = kf
                RPi.RPFracht = 0
                RPi.RP = row.Item("RP")
                RPi.nummer = "#" & CStr(row.Item("nummer"))
                m_RPlist.Add(gf & ";" & kf, RPi)
            End If
        Next

    End Sub

    ''' <summary>
    ''' Works like checkChars, but over the Zauberer table of CharDS: RP is GP_ges × 50 and is added
    ''' at the row's own position.
    ''' </summary>
    Private Sub checkZauberer()
        Dim gf, kf As Integer
        Dim RPi As New Raumpunkteitem

        For Each row As DataRow In WELRIVIA_MAIN.GetInstance().CharHelper.CharDS.Tables("Zauberer").Rows
            row.Item("RP") = CInt(row.Item("GP_ges")) * 50

            RPi = New Raumpunkteitem
            If CInt(row.Item("GF_nach")) = 0 Then
                gf = row.Item("GF_von")
                kf = row.Item("KF_von")
            Else
                gf = row.Item("GF_nach")
                kf = row.Item("KF_nach")
            End If

            If m_RPlist.ContainsKey(gf & ";" & kf) Then
                RPi = m_RPlist.Item(gf & ";" & kf)
                RPi.RP = RPi.RP + CInt(row.Item("RP"))
                RPi.nummer = RPi.nummer & "#" & CStr(row.Item("nummer"))
            Else
                RPi.gf = gf
                RPi.kf = kf
                RPi.RPFracht = 0
                RPi.RP = row.Item("RP")
                RPi.nummer = "#" & CStr(row.Item("nummer"))
                m_RPlist.Add(gf & ";" & kf, RPi)
            End If
        Next

    End Sub

End Class
