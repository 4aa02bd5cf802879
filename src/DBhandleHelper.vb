''' <summary>
''' Loads the dbhandle table once into a shared list and returns that same list instance on later
''' calls, so changes a caller makes alter the cache. An empty table is read again on every call.
''' </summary>
Public Class DBhandleHelper
    Private Sub New()
    End Sub
    Private Shared m_dbhandlelist As New List(Of DBHandleitem)

    Public Shared Function getlist() As List(Of DBHandleitem)
        If m_dbhandlelist.Count > 0 Then
            Return m_dbhandlelist
        End If
        Using ibosscheck As Databoss = DBConnection.getdata("dbhandle")
            For Each r As DataRow In ibosscheck.Table.Rows
                Dim check As New DBHandleitem
                check.DBName = CStr(r("DBname"))
                check.DBPass = CStr(r("DBPass"))
                check.nummer = CInt(r("Nummer"))
                check.Reichsname = CStr(r("Reich"))
                m_dbhandlelist.Add(check)
            Next
        End Using
        Return m_dbhandlelist
    End Function

End Class
