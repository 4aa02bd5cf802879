''' <summary>
''' Keeps a list of position reports, each holding a number, realm, kind, gf/kf field and note. The
''' list is synchronised with a Databoss table and with a semicolon-separated file at
''' Feindaufklaerungspath. readDat parses the file into the list, ahead of a timestamp marker, and
''' pushes everything to the table through saveDS. IsFileNewerFromDB compares that marker with the
''' file's current write time. writeDat swaps the own realm's entries for fresh ones built from the
''' unit and character tables, then rewrites the file. feindaufklaerungsDS must be set before any
''' method that touches the table.
''' </summary>
Public Class feindaufklaerungsHelper
    Private m_feindaufklaerungslist As New List(Of feindaufklaerungitem)
    Private m_feindaufklaerungsDS As Databoss
    Private m_myconstants As myConstants = myConstants.Instance
    Public Property feindaufklaerungsDS() As Databoss
        Get
            Return m_feindaufklaerungsDS
        End Get
        Set(ByVal Value As Databoss)
            m_feindaufklaerungsDS = Value
        End Set
    End Property

    Function list() As List(Of feindaufklaerungitem)
        Return m_feindaufklaerungslist
    End Function
    Public Sub additem(ByVal fi As feindaufklaerungitem)
        m_feindaufklaerungslist.Add(fi)
    End Sub
    Public Sub clearList()
        m_feindaufklaerungslist.Clear()
    End Sub

    Public Function count() As Integer
        Return m_feindaufklaerungslist.Count
    End Function
    Public Function getitem(ByVal index As Integer) As feindaufklaerungitem
        Return m_feindaufklaerungslist.Item(index)
    End Function

    ''' <summary>
    ''' Rebuilds the list from the table. Rows whose id is DBNull are skipped, for example rows
    ''' added to the table and not yet given an id.
    ''' </summary>
    Public Sub getlist()
        clearList()
        Dim firow As DataRow
        Dim firep As New feindaufklaerungitem

        Dim fideried As IEnumerator
        fideried = m_feindaufklaerungsDS.Table.Rows.GetEnumerator
        While fideried.MoveNext
            firow = fideried.Current
            If Not firow.Item("id") Is System.DBNull.Value Then
                firep = New feindaufklaerungitem
                firep.id = firow.Item("id")
                firep.art = firow.Item("art")
                firep.gf = firow.Item("gf")
                firep.kf = firow.Item("kf")
                firep.notiz = firow.Item("notiz")
                firep.nummer = firow.Item("nummer")
                firep.reich = firow.Item("reich")
                m_feindaufklaerungslist.Add(firep)
            End If
        End While
    End Sub


    Function getFeldInfos(ByVal gf As Integer, ByVal kf As Integer) As List(Of String)
        Dim returnlist As New List(Of String)
        Dim firep As New feindaufklaerungitem

        For Each firep In m_feindaufklaerungslist
            ' Only reports on the given field are returned, and those from the own realm are left
            ' out. Each result reads "nummer;reich;notiz".
            If firep.gf = gf And firep.kf = kf And firep.reich <> WELRIVIA_MAIN.GetInstance().ReichsName Then
                returnlist.Add(firep.nummer & ";" & firep.reich & ";" & firep.notiz)
            End If
        Next
        Return returnlist

    End Function
    Public Sub saveToDS(ByVal ifi As feindaufklaerungitem)

        Dim firow As DataRow
        ' Items with an id of 0 or less are not written. A positive id that matches no row is
        ' appended as a new row, and Update runs either way.
        If ifi.id > 0 Then
            For Each firow In m_feindaufklaerungsDS.Table.Rows
                If Not firow.Item("ID") Is System.DBNull.Value Then
                    If CInt(firow.Item("id")) = ifi.id Then
                        firow.Item("art") = ifi.art
                        firow.Item("gf") = ifi.gf
                        firow.Item("kf") = ifi.kf
                        firow.Item("notiz") = ifi.notiz
                        firow.Item("nummer") = ifi.nummer
                        firow.Item("reich") = ifi.reich
                        m_feindaufklaerungsDS.Update()
                        Exit Sub
                    End If
                End If
            Next

            firow = m_feindaufklaerungsDS.Table.Rows.Add()
            firow.Item("art") = ifi.art
            firow.Item("gf") = ifi.gf
            firow.Item("kf") = ifi.kf
            firow.Item("notiz") = ifi.notiz
            firow.Item("nummer") = ifi.nummer
            firow.Item("reich") = ifi.reich
            m_feindaufklaerungsDS.Update()
        End If


    End Sub
    ''' <summary>
    ''' Works like saveToDS but does not call Update, so saveDS can write the whole list with a
    ''' single Update. Here an item with an id of 0 or less is also appended as a new row.
    ''' </summary>
    Private Sub sendToDS(ByVal ifi As feindaufklaerungitem)

        Dim firow As DataRow
        If ifi.id > 0 Then
            For Each firow In m_feindaufklaerungsDS.Table.Rows
                If Not firow.Item("ID") Is System.DBNull.Value Then
                    If CInt(firow.Item("id")) = ifi.id Then
                        firow.Item("art") = ifi.art
                        firow.Item("gf") = ifi.gf
                        firow.Item("kf") = ifi.kf
                        firow.Item("notiz") = ifi.notiz
                        firow.Item("nummer") = ifi.nummer
                        firow.Item("reich") = ifi.reich
                        Exit Sub
                    End If
                End If
            Next
        End If

        firow = m_feindaufklaerungsDS.Table.Rows.Add()
        firow.Item("art") = ifi.art
        firow.Item("gf") = ifi.gf
        firow.Item("kf") = ifi.kf
        firow.Item("notiz") = ifi.notiz
        firow.Item("nummer") = ifi.nummer
        firow.Item("reich") = ifi.reich


    End Sub
    Public Sub saveDS()
        Dim fiitem As New feindaufklaerungitem
        For Each fiitem In m_feindaufklaerungslist
            sendToDS(fiitem)
        Next
        m_feindaufklaerungsDS.Update()
    End Sub
    Private Sub removeReich()
        Dim fiitem As New feindaufklaerungitem
        Dim deleteitemlist As New List(Of feindaufklaerungitem)
        ' Matches are collected first and removed in a second loop, because removing from a List
        ' inside its own For Each would end the enumeration with an exception.
        For Each fiitem In m_feindaufklaerungslist
            If fiitem.reich = WELRIVIA_MAIN.GetInstance().ReichsName Then
                deleteitemlist.Add(fiitem)
            End If
        Next
        fiitem = New feindaufklaerungitem
        For Each fiitem In deleteitemlist
            m_feindaufklaerungslist.Remove(fiitem)
        Next
    End Sub
    Function IsFileNewerFromDB() As Boolean
        ' An empty table means nothing has been loaded yet, so the file counts as newer.
        If m_feindaufklaerungsDS.Table.Rows.Count = 0 Then
            Return True
        Else
            ' readDat stores the file's last-write time as text in the notiz of its first item. If
            ' the first row still carries the same text, the file has not changed since it was
            ' loaded.
            Dim memsize As String = m_feindaufklaerungsDS.Table.Rows(0).Item("notiz").ToString
            Dim datsize As String = System.IO.File.GetLastWriteTime(m_myconstants.Feindaufklaerungspath).ToString
            If memsize = datsize Then
                Return (False)
            Else
                Return (True)
            End If

        End If
    End Function
    Public Sub readDat()
        clearList()
        Dim myReichsname As String = WELRIVIA_MAIN.GetInstance.m_settinglist.getitem(0).reichsname
        Dim ufos() As String
        Dim firep As feindaufklaerungitem

        ' The marker item (nummer 0, reich "Execute", gf 6666) carries the file timestamp for
        ' IsFileNewerFromDB. writeDat skips nummer 0, so the marker never reaches the file.
        firep = New feindaufklaerungitem
        firep.nummer = 0
        firep.reich = "Execute"
        firep.art = ""
        firep.gf = 6666
        firep.kf = 0
        firep.notiz = System.IO.File.GetLastWriteTime(m_myconstants.Feindaufklaerungspath).ToString
        Me.additem(firep)

        Dim feindStream() As String = System.IO.File.ReadAllLines(m_myconstants.Feindaufklaerungspath)
        For Each feindzeile As String In feindStream

            Dim feindnummer As String = Nothing
            Dim feindreich As String = Nothing

            If feindzeile <> "" Then
                ' Blank lines and lines starting with "#" are skipped. A data line reads
                ' "nummer;reich;art;gf;kf;notiz".
                If Not feindzeile.StartsWith("#") Then

                    ufos = feindzeile.Split(";"c)

                    If feindnummer <> ufos(1) Then
                        feindnummer = ufos(1)
                        ' The realm field is passed through ReichHelper.getReichsname, and the
                        ' result is what gets stored as reich.
                        feindreich = WELRIVIA_MAIN.GetInstance.ReichHelper.getReichsname(feindnummer)

                    End If

                    ' Lines with fewer than six fields are dropped. A seventh field or more is
                    ' ignored.
                    If ufos.Length >= 6 Then
                        If ufos(1) <> myReichsname Then
                            firep = New feindaufklaerungitem
                            firep.nummer = ufos(0)
                            firep.reich = feindreich
                            firep.art = ufos(2)
                            firep.gf = ufos(3)
                            firep.kf = ufos(4)
                            firep.notiz = ufos(5)
                            Me.additem(firep)

                        End If
                    End If
                End If
            End If
        Next
        ' Pushes the whole new list, marker included, to the table and saves it.
        Me.saveDS()
    End Sub

    Public Sub writeDat()
        ' The own realm's old entries are dropped first, so a repeated call does not duplicate
        ' them.
        removeReich()
        Dim firep As feindaufklaerungitem
        firep = New feindaufklaerungitem
        Dim myRow As DataRow
        For Each myRow In WELRIVIA_MAIN.GetInstance().UnitHelper.UnitDS.Tables("Krieger").Rows
            firep = New feindaufklaerungitem
            ' Warriors are left out when HF is 0, when GF_nach is above 9000, or when GF_von is
            ' above 9000 and there is no destination. For example, von 9002 with nach 0 is
            ' skipped, while von 9002 with nach 15 is reported at 15.
            If CInt(myRow.Item("HF")) = 0 Or (CInt(myRow.Item("GF_von")) > 9000 And CInt(myRow.Item("GF_nach")) = 0) Or CInt(myRow.Item("GF_nach")) > 9000 Then
            Else

                firep.art = "Kriegerheer"


                If CInt(myRow.Item("GF_nach")) = 0 Then
                    firep.gf = myRow.Item("GF_von")
                    firep.kf = myRow.Item("KF_von")
                Else
                    firep.gf = myRow.Item("GF_nach")
                    firep.kf = myRow.Item("KF_nach")
                End If

                firep.nummer = myRow.Item("nummer")
                firep.reich = WELRIVIA_MAIN.GetInstance().ReichsName
                firep.notiz = ""
                additem(firep)
            End If
        Next
        For Each myRow In WELRIVIA_MAIN.GetInstance().UnitHelper.UnitDS.Tables("Reiter").Rows
            firep = New feindaufklaerungitem
            If CInt(myRow.Item("HF")) = 0 Or (CInt(myRow.Item("GF_von")) > 9000 And CInt(myRow.Item("GF_nach")) = 0) Or CInt(myRow.Item("GF_nach")) > 9000 Then
            Else
                firep.art = "Reiterheer"

                If CInt(myRow.Item("GF_nach")) = 0 Then
                    firep.gf = myRow.Item("GF_von")
                    firep.kf = myRow.Item("KF_von")
                Else
                    firep.gf = myRow.Item("GF_nach")
                    firep.kf = myRow.Item("KF_nach")
                End If
                firep.nummer = myRow.Item("nummer")
                firep.reich = WELRIVIA_MAIN.GetInstance().ReichsName
                firep.notiz = ""
                additem(firep)
            End If
        Next
        For Each myRow In WELRIVIA_MAIN.GetInstance().UnitHelper.UnitDS.Tables("Schiffe").Rows
            firep = New feindaufklaerungitem
            ' Ships are filtered on HF alone, so a GF above 9000 is still written for them.
            If CInt(myRow.Item("HF")) = 0 Then
            Else

                firep.art = "Schiffsheer"


                If CInt(myRow.Item("GF_nach")) = 0 Then
                    firep.gf = myRow.Item("GF_von")
                    firep.kf = myRow.Item("KF_von")
                Else
                    firep.gf = myRow.Item("GF_nach")
                    firep.kf = myRow.Item("KF_nach")
                End If
                firep.nummer = myRow.Item("nummer")
                firep.reich = WELRIVIA_MAIN.GetInstance().ReichsName
                firep.notiz = ""
                additem(firep)
            End If
        Next
        For Each myRow In WELRIVIA_MAIN.GetInstance().UnitHelper.UnitDS.Tables("Kreaturen").Rows
            firep = New feindaufklaerungitem
            ' Creatures are left out when either GF is above 9000, even if the other one is an
            ' ordinary field.
            If CInt(myRow.Item("HF")) = 0 Or (CInt(myRow.Item("GF_von")) > 9000) Or (CInt(myRow.Item("GF_nach")) > 9000) Then
            Else
                firep.art = "Kreatur"


                If CInt(myRow.Item("GF_nach")) = 0 Then
                    firep.gf = myRow.Item("GF_von")
                    firep.kf = myRow.Item("KF_von")
                Else
                    firep.gf = myRow.Item("GF_nach")
                    firep.kf = myRow.Item("KF_nach")
                End If
                firep.nummer = myRow.Item("nummer")
                firep.reich = WELRIVIA_MAIN.GetInstance().ReichsName
                firep.notiz = ""
                additem(firep)
            End If
        Next
        For Each myRow In WELRIVIA_MAIN.GetInstance().CharHelper.CharDS.Tables("Zauberer").Rows
            firep = New feindaufklaerungitem
            ' Characters are left out when GP_ges is 0. For them the label text (Beschriftung)
            ' becomes the note.
            If CInt(myRow.Item("GP_ges")) = 0 Then
            Else

                firep.art = "Zauberer"


                If CInt(myRow.Item("GF_nach")) = 0 Then
                    firep.gf = myRow.Item("GF_von")
                    firep.kf = myRow.Item("KF_von")
                Else
                    firep.gf = myRow.Item("GF_nach")
                    firep.kf = myRow.Item("KF_nach")
                End If
                firep.nummer = myRow.Item("nummer")
                firep.reich = WELRIVIA_MAIN.GetInstance().ReichsName
                firep.notiz = myRow.Item("Beschriftung")
                additem(firep)
            End If
        Next
        For Each myRow In WELRIVIA_MAIN.GetInstance().CharHelper.CharDS.Tables("Chars").Rows
            firep = New feindaufklaerungitem
            If CInt(myRow.Item("GP_ges")) = 0 Then
            Else

                firep.art = "Character"


                If CInt(myRow.Item("GF_nach")) = 0 Then
                    firep.gf = myRow.Item("GF_von")
                    firep.kf = myRow.Item("KF_von")
                Else
                    firep.gf = myRow.Item("GF_nach")
                    firep.kf = myRow.Item("KF_nach")
                End If
                firep.nummer = myRow.Item("nummer")
                firep.reich = WELRIVIA_MAIN.GetInstance().ReichsName
                firep.notiz = myRow.Item("Beschriftung")
                additem(firep)
            End If
        Next

        ' FileMode.Create truncates an existing file, so the file ends up holding exactly the list
        ' as it stands now.
        Dim fs As New System.IO.FileStream(m_myconstants.Feindaufklaerungspath, System.IO.FileMode.Create)
        Dim ws As New System.IO.StreamWriter(fs)
        firep = New feindaufklaerungitem
        For Each firep In m_feindaufklaerungslist
            ' nummer 0 (the timestamp marker) and any negative numbers are not written.
            If firep.nummer > 0 Then
                ws.WriteLine(firep.nummer & ";" & firep.reich & ";" & firep.art & ";" & firep.gf & ";" & firep.kf & ";" & firep.notiz)
            End If
        Next
        ws.Close()
    End Sub
    Function getFlottenUI(ByVal referenzreich As String, ByVal Flottennummer As Integer) As unititem
        Dim retunitem As New unititem
        Dim firep As feindaufklaerungitem
        ' Returns the first report matching both the number and the realm, with origin and
        ' destination both set to the reported field. With no match, a fresh unititem with its
        ' default values is returned.
        For Each firep In m_feindaufklaerungslist
            If firep.nummer = Flottennummer And firep.reich = referenzreich Then
                retunitem.GF_nach = firep.gf
                retunitem.KF_nach = firep.kf
                retunitem.GF_von = firep.gf
                retunitem.KF_von = firep.kf
                retunitem.nummer = firep.nummer
                Return (retunitem)
            End If
        Next
        Return (retunitem)
    End Function
End Class
