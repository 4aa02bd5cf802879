' Stand-in for System.Data.OleDb with the Jet provider (Microsoft Access databases), which does not
' exist under Mono. Only the members that Schaukasten.vb calls are here. They hand on to SQLite
' through Mono.Data.Sqlite: the file named by "Data Source" is a SQLite database, the provider and
' the password are ignored. Parameters are bound by position, as in OleDb (? placeholders).
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Implements IDisposable

        Friend ReadOnly Inner As SqliteConnection

        ''' <summary>
        ''' Takes the path from "Data Source=" up to the next semicolon. Backslashes become slashes,
        ''' because native SQLite does not see MONO_IOMAP. A missing file fails on Open, as in Jet.
        ''' </summary>
        Public Sub New(connectionString As String)
            Const key As String = "Data Source="
            Dim path As String = String.Empty
            Dim start As Integer = connectionString.IndexOf(key, StringComparison.OrdinalIgnoreCase)
            If start >= 0 Then
                start += key.Length
                Dim ende As Integer = connectionString.IndexOf(";"c, start)
                If ende < 0 Then ende = connectionString.Length
                path = connectionString.Substring(start, ende - start).Trim().Replace("\", "/")
            End If
            Inner = New SqliteConnection("Data Source=" & path & ";FailIfMissing=True")
        End Sub

        Public Sub Open()
            Inner.Open()
        End Sub

        Public ReadOnly Property State As ConnectionState
            Get
                Return Inner.State
            End Get
        End Property

        Public Sub Close()
            Inner.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Inner.Dispose()
        End Sub
    End Class

    Public Class OleDbCommand
        Implements IDisposable

        Private ReadOnly Inner As SqliteCommand

        Public Sub New(cmdText As String, connection As OleDbConnection)
            Inner = New SqliteCommand(cmdText, connection.Inner)
            Parameters = New OleDbParameterCollection(Inner.Parameters)
        End Sub

        Public ReadOnly Property Parameters As OleDbParameterCollection

        Public Function ExecuteNonQuery() As Integer
            Return Inner.ExecuteNonQuery()
        End Function

        Public Function ExecuteScalar() As Object
            Return Inner.ExecuteScalar()
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            Inner.Dispose()
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Private ReadOnly Inner As SqliteParameterCollection

        Friend Sub New(inner As SqliteParameterCollection)
            Me.Inner = inner
        End Sub

        ''' <summary>
        ''' The name is not passed on: an unnamed parameter binds to the next ? in the SQL, which is
        ''' how OleDb binds every parameter.
        ''' </summary>
        Public Function AddWithValue(parameterName As String, value As Object) As SqliteParameter
            Dim p As New SqliteParameter()
            p.Value = value
            Inner.Add(p)
            Return p
        End Function
    End Class

    Public Class OleDbDataAdapter
        Implements IDisposable

        Friend ReadOnly Inner As SqliteDataAdapter

        Public Sub New(selectCommandText As String, selectConnection As OleDbConnection)
            Inner = New SqliteDataAdapter(selectCommandText, selectConnection.Inner)
        End Sub

        Public ReadOnly Property TableMappings As DataTableMappingCollection
            Get
                Return Inner.TableMappings
            End Get
        End Property

        Public Property ContinueUpdateOnError As Boolean
            Get
                Return Inner.ContinueUpdateOnError
            End Get
            Set(value As Boolean)
                Inner.ContinueUpdateOnError = value
            End Set
        End Property

        Public Function Fill(dataSet As DataSet) As Integer
            Return Inner.Fill(dataSet)
        End Function

        Public Function Update(dataTable As DataTable) As Integer
            Return Inner.Update(dataTable)
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            Inner.Dispose()
        End Sub
    End Class

    ''' <summary>
    ''' While it lives, the SQLite builder writes the INSERT, UPDATE and DELETE commands for the
    ''' adapter's Update.
    ''' </summary>
    Public Class OleDbCommandBuilder
        Implements IDisposable

        Private ReadOnly Inner As SqliteCommandBuilder

        Public Sub New(adapter As OleDbDataAdapter)
            Inner = New SqliteCommandBuilder(adapter.Inner)
        End Sub

        Public Property QuotePrefix As String
            Get
                Return Inner.QuotePrefix
            End Get
            Set(value As String)
                Inner.QuotePrefix = value
            End Set
        End Property

        Public Property QuoteSuffix As String
            Get
                Return Inner.QuoteSuffix
            End Get
            Set(value As String)
                Inner.QuoteSuffix = value
            End Set
        End Property

        Public Sub Dispose() Implements IDisposable.Dispose
            Inner.Dispose()
        End Sub
    End Class

End Namespace
