''' <summary>
''' Reads the DBTablesextern table into a shared dictionary keyed by lower-cased table name, and
''' answers which useDBFlag belongs to a given table. Every public member calls Init first, and Init
''' loads only while the dictionary is still empty.
''' </summary>
Public Class DBTablenameHelper
    Private Sub New()
    End Sub
    Private Shared m_dbtablelist As New Dictionary(Of String, DBTableitem)

    Private Shared Function CreateKey(ByVal tableName As String) As String
        Return tableName.ToLower()
    End Function

    Public Shared Sub Init()
        ' An empty source table leaves the dictionary empty, so each later call queries the table
        ' again.
        If m_dbtablelist.Count > 0 Then Exit Sub

        Dim doppelteTables As New List(Of String)
        Using checkboss As New Databoss(DBConnection.MainConnstr, "DBTablesextern", "Select * from DBTablesextern")

            For Each r As DataRow In checkboss.Table.Rows
                Dim check As New DBTableitem
                check.id = CInt(r("id"))
                check.tablename = CStr(r("tablename"))
                check.useDBFlag = CStr(r("usedbflag"))

                Dim key As String = CreateKey(check.tablename)
                ' The first row for a name wins. A later row with the same name but a different
                ' flag is only recorded for the warning, once per name.
                If m_dbtablelist.ContainsKey(key) Then
                    If m_dbtablelist(key).useDBFlag <> check.useDBFlag AndAlso Not doppelteTables.Contains(check.tablename) Then
                        doppelteTables.Add(check.tablename)
                    End If
                Else
                    m_dbtablelist.Add(key, check)
                End If
            Next
        End Using

        If doppelteTables.Count > 0 Then
            MessageBox.Show("Doppelte Einträge mit unterschiedlichen useDBFlag gefunden :" + vbCrLf + vbCrLf + String.Join(vbCrLf, doppelteTables.ToArray()) + vbCrLf + "Bitte der Spielleitung mitteilen", "Doppelte Einträge", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If

    End Sub

    Public Shared Function GetList(ByVal boss As Databoss) As List(Of DBTableitem)
        Init()

        Return m_dbtablelist.Values.ToList()
    End Function

    Public Shared Function GetTableFlag(ByVal tablename As String) As String
        Init()

        Dim retVal As DBTableitem = Nothing
        ' The lookup ignores case, so "Armee" and "ARMEE" share the key "armee". Names not in the
        ' table give an empty string.
        If (m_dbtablelist.TryGetValue(CreateKey(tablename), retVal)) Then
            Return retVal.useDBFlag
        End If
        Return ""
    End Function

End Class
