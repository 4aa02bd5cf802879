' Wraps OLE DB access for forms code. DbCommand and DbScalar each open their own connection in the
' constructor, run one command and release the connection on Dispose. Databoss keeps one open
' connection and a dictionary of adapters keyed by lowercased table name. Each adapter fills its
' own DataSet at the moment its table is added, and those tables are offered for data binding and
' written back through command builders. DBWriter calls Databoss.Update when disposed. Most
' failures are reported through message boxes rather than exceptions.
Imports System.Data.OleDb
Imports System.Windows.Forms
Imports System.ComponentModel


Public Class DbCommand
    Implements IDisposable
    Public Property Connection As OleDbConnection
    Public Property Cmd As OleDbCommand

    ''' <summary>
    ''' The connection is already open once the constructor returns, so the instance holds an open
    ''' connection until Dispose.
    ''' </summary>
    Public Sub New(connectionString As String, sql As String)
        Connection = New OleDbConnection(connectionString)
        Connection.Open()
        Cmd = New OleDbCommand(sql, Connection)
    End Sub

    Public Function Execute() As Integer
        ' Returns the number of rows the statement affected.
        Return Cmd.ExecuteNonQuery()
    End Function

    ''' <summary>
    ''' OLE DB binds parameters by position, not by name, so calls must follow the order of the ?
    ''' placeholders in the SQL.
    ''' </summary>
    Public Sub AddParameter(name As String, value As Object)
        Cmd.Parameters.AddWithValue(name, value)
    End Sub

    ''' <summary>
    ''' Disposes the command before its connection, and closes the connection only if it is not
    ''' already closed.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose

        If Not Cmd Is Nothing Then
            Cmd.Dispose()
        End If

        If Not Connection Is Nothing Then
            If Connection.State() <> ConnectionState.Closed Then
                Connection.Close()
            End If

            Connection.Dispose()
        End If
    End Sub
End Class

Public Class DbScalar(Of T)
    Implements IDisposable
    Public Property Connection As OleDbConnection
    Public Property Cmd As OleDbCommand

    Public Sub New(connectionString As String, sql As String)
        Connection = New OleDbConnection(connectionString)
        Connection.Open()
        Cmd = New OleDbCommand(sql, Connection)
    End Sub

    ''' <summary>
    ''' A missing row or SQL NULL gives Nothing, which is the default of T. For example, MAX over an
    ''' empty table returns DBNull, so an Integer T yields 0. A value of another type must be
    ''' convertible to T, or the cast fails.
    ''' </summary>
    Public Function Execute() As T
        Dim result As Object = Cmd.ExecuteScalar()

        If (result Is Nothing) OrElse (result Is DBNull.Value) Then
            Return Nothing
        Else
            Return CType(result, T)
        End If

    End Function

    Public Sub AddParameter(name As String, value As Object)
        Cmd.Parameters.AddWithValue(name, value)
    End Sub

    ''' <summary>
    ''' Manage this objects disposal.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose

        If Not Cmd Is Nothing Then
            Cmd.Dispose()
        End If

        If Not Connection Is Nothing Then
            If Connection.State() <> ConnectionState.Closed Then
                Connection.Close()
            End If

            Connection.Dispose()
        End If
    End Sub

End Class

Public Class Databoss
    Implements IDisposable, IListSource

    ''' <summary>
    ''' Returned instead of Nothing when no data is found, so bound controls and callers still get
    ''' an object. Each Databoss has one instance, reused on every such call.
    ''' </summary>
    Private ReadOnly EmptyTable As New DataTable()
    Private ReadOnly EmptyDataSet As New DataSet()

    ''' <summary>
    ''' Maps a lowercased table name (or SQL text) to its adapter and filled data set. Where "first"
    ''' is used below, it means the first value this dictionary enumerates.
    ''' </summary>
    Private Adapters As Dictionary(Of String, DataPair) = New Dictionary(Of String, DataPair)()


    Private Function CreateKey(tablename As String) As String
        ' Invariant lowercasing makes lookups ignore case, so "Kunden" and "KUNDEN" reach the same
        ' entry.
        Return tablename.ToLowerInvariant()
    End Function

    Public Function GetDataSet(Optional tablename As String = Nothing) As DataSet
        ' An empty name, or no tables at all, falls back to the first data set. An unknown name
        ' shows a message and gives Nothing, unlike Tables, which gives EmptyTable.
        If (String.IsNullOrEmpty(tablename)) Or (Adapters.Count = 0) Then
            Return GetFirstDataSet()
        Else
            Dim pair As DataPair = Nothing
            Dim key As String = CreateKey(tablename)
            If Adapters.TryGetValue(key, pair) Then
                If pair.Dataset Is Nothing Then
                    MessageBox.Show(String.Format("Dataset für den Schlüssel '{0}' gibt es nicht oder ist leer.", key),
                                    "Databoss", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return Nothing
                Else
                    Return pair.Dataset
                End If
            Else ' Key not found.
                MessageBox.Show(String.Format("Dataset kennt die Tabelle nicht: '{0}'.", key), "Databoss", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return Nothing
            End If
        End If

    End Function

    ''' <summary>
    ''' Returns the first found DataTable with the key of the first added query.
    ''' </summary>
    Public ReadOnly Property Table As DataTable
        Get
            ' Only a first data set with exactly one table is returned. With zero tables the
            ' result is EmptyTable without a message, and with several it is EmptyTable with a
            ' warning. Each GetFirstDataSet call can show the "no data" box again when nothing was
            ' added.
            If (GetFirstDataSet IsNot Nothing) AndAlso (GetFirstDataSet.Tables.Count = 1) Then
                Return GetFirstDataSet.Tables(0)
            Else
                If (GetFirstDataSet.Tables.Count = 0) Then Return EmptyTable
                MessageBox.Show("Dataset contains more than one table. Use the Tables property to access them.", "Databoss", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return EmptyTable
            End If
        End Get
    End Property

    ''' <summary>
    ''' Marks this as an IListSource
    ''' </summary>
    Public ReadOnly Property ContainsListCollection As Boolean Implements IListSource.ContainsListCollection
        Get
            ' GetList returns a flat row view of the table, so every case gives False.
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Returns the DataTable with the key by the query name.
    ''' </summary>
    ''' <param name="tablename">The table name. Must be equal to the key of the query.</param>
    Public Function Tables(tablename As String) As DataTable
        ' An empty name returns EmptyTable without a message. Otherwise only Tables(0) of that
        ' key's data set is returned.
        If String.IsNullOrEmpty(tablename) Then Return EmptyTable
        Dim key As String = CreateKey(tablename)

        Dim pair As DataPair = Nothing
        If Adapters.TryGetValue(key, pair) Then
            If (pair.Dataset Is Nothing) Or (pair.Dataset.Tables.Count = 0) Then
                MessageBox.Show(String.Format("Dataset for key '{0}' does not contain any tables.", key), "Databoss", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return EmptyTable
            Else
                Return pair.Dataset.Tables(0)
            End If
        Else ' Key not found, no table by the name present.
            MessageBox.Show(String.Format("Dataset does not contain a table with the key '{0}'.", key), "Databoss", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return EmptyTable
        End If
    End Function

    Public Function AllTables() As IEnumerable(Of DataTable)
        ' The capacity assumes one table per adapter. Batch SQL that yields several tables just
        ' grows the list.
        Dim result As List(Of DataTable) = New List(Of DataTable)(Adapters.Count)
        For Each p In Adapters.Values
            If p.Dataset IsNot Nothing Then
                For Each tbl As DataTable In p.Dataset.Tables
                    result.Add(tbl)
                Next
            End If
        Next

        Return result
    End Function

    ''' <summary>
    ''' Creates the Databoss class.
    ''' </summary>
    ''' <param name="connectionString">The connection string for the database.</param>
    ''' <param name="tableName">The name of the table. Could be <c>null</c> if the sql is set and has some specialities in it.</param>
    ''' <param name="sql">The sql command.</param>
    Public Sub New(connectionString As String, tableName As String, sql As String)
        Init(connectionString, tableName, sql)
    End Sub

    Private Sub Init(connectionString As String, tableName As String, sql As String)

        Try
            ' These checks catch swapped arguments. OLE DB connection strings begin with
            ' "Provider", and a table name beginning with "Select" is probably the SQL text. They
            ' only warn, and setup continues.
            If Not connectionString.StartsWith("Provider", StringComparison.OrdinalIgnoreCase) Then
                If Debugger.IsAttached Then
                    Debugger.Break()
                End If
                MessageBox.Show(String.Format("Connection string should start with 'Provider'. Da liegt wohl eine Verdrehung der Parameter vor: {0}", connectionString), "Databoss", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If

            If tableName IsNot Nothing AndAlso tableName.StartsWith("Select", StringComparison.OrdinalIgnoreCase) Then
                If Debugger.IsAttached Then
                    Debugger.Break()
                End If
                MessageBox.Show(String.Format("Der SQL Befehl ist als tablename angegeben. Da liegt wohl eine Verdrehung der Parameter vor: {0}", tableName), "Databoss", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If

            ' This connection stays open for the object's lifetime and is shared by every adapter
            ' added later. An exception here or during the first fill is shown and swallowed,
            ' leaving the object without that table.
            Connection = New OleDbConnection(connectionString)
            Connection.Open()
            AddTable(tableName, sql)
        Catch ex As Exception
            MessageBox.Show(String.Format("Der connection string oder der SQL Ausdruck ist falsch:{0}'{1}'.  {2}Error details: {3}", vbNewLine, sql, vbNewLine, ex.Message), "Databoss Initialization Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Marks all rows unchanged, so a later Update writes none of the current edits.
    ''' </summary>
    Public Sub AcceptChanges()
        For Each value In Me.Adapters.Values
            If value.Dataset IsNot Nothing Then
                For Each tbl As DataTable In value.Dataset.Tables
                    tbl.AcceptChanges()
                Next
            End If
        Next
    End Sub

    Public Sub AddTable(tableName As String, Optional sql As String = Nothing)
        If Connection Is Nothing Then
            MessageBox.Show("Connection is not initialized. Cannot add table.", "Databoss", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If

        If String.IsNullOrEmpty(sql) Then
            ' Without SQL the whole table is selected, with the name bracket-quoted and any ]
            ' doubled. For example, "Ab]c" gives SELECT * FROM [Ab]]c].
            sql = String.Format("SELECT * FROM [{0}]", If(tableName, String.Empty).Replace("]", "]]"))
        End If

        Dim adapter As New OleDbDataAdapter(sql, Connection)
        ' The key is the table name or, when none is given, the full SQL text. Adding the same key
        ' twice makes Dictionary.Add throw.
        Dim key As String = CreateKey(If(String.IsNullOrEmpty(tableName), sql, tableName))

        If String.IsNullOrEmpty(tableName) Then
            ' Wenn kein Tabellenname übergeben wurde, wird der SQL-Befehl als Schlüssel verwendet.
            If Debugger.IsAttached Then Debugger.Break()
            MessageBox.Show("No table name provided. Using SQL query as key for the dataset.", "Databoss", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else
            ' Maps the adapter's default source table "Table" to the given name, so the filled
            ' DataTable carries that name.
            adapter.TableMappings.Add("Table", tableName)
        End If

        ' With this setting, rows that fail get a RowError and are skipped, and they are not
        ' counted in the Update result.
        adapter.ContinueUpdateOnError = True ' Fehler während des Updates sollen das Update nicht abbrechen.

        ' Constructing the DataPair runs the query at once on the shared open connection.
        Me.Adapters.Add(key, New DataPair(adapter))
    End Sub

    Public Function GetDataSetCopy() As DataSet
        If Adapters.Count = 0 Then
            MessageBox.Show("Keine Daten vorhanden, nix zu kopieren.", "Databoss", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return Nothing
        Else
            ' Copy duplicates schema, rows and row states into a data set the adapter does not
            ' know, so edits to the copy are never written back.
            Return Adapters.Values(0).Dataset.Copy()
        End If
    End Function

    Private Function GetFirstDataSet() As DataSet
        If Adapters.Count = 0 Then
            MessageBox.Show("Hier gibt es keine Daten.", "Databoss", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return EmptyDataSet
        End If

        Return Adapters.Values(0).Dataset
    End Function

    ''' <summary>
    ''' The command builder derives INSERT, UPDATE and DELETE commands from each adapter's SELECT,
    ''' which needs a primary key in the selected columns for updates and deletes. Square-bracket
    ''' quoting handles names with spaces. The affected counts of all tables are summed, and a total
    ''' of 0 shows a notice.
    ''' </summary>
    Public Function Update() As Integer
        Dim rowChanges As Integer = 0

        For Each pair In Adapters.Values
            If pair.Dataset IsNot Nothing Then
                Dim builder As New OleDbCommandBuilder(pair.Adapter)
                builder.QuotePrefix = "["
                builder.QuoteSuffix = "]"
                ' Only Tables(0) of each dataset is written back. Rows a grid still holds in edit
                ' have their new values only as proposed ones, so their edits are ended first.
                For Each row As DataRow In pair.Dataset.Tables(0).Rows : row.EndEdit() : Next
                rowChanges += pair.Adapter.Update(pair.Dataset.Tables(0))
                ' Disposing the builder after the update detaches it from the adapter.
                builder.Dispose()
            End If
        Next

        If rowChanges < 1 Then
            MessageBox.Show("No changes were updated to the database. Please check if there are any changes to update and if the connection is properly configured.", "Databoss", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

        Return rowChanges
    End Function

    ''' <summary>
    ''' Does the same work as the loop in Update for a single key, but returns no count and shows no
    ''' notice when nothing changed.
    ''' </summary>
    Public Sub Update(tableName As String)
        Dim pair As DataPair = Nothing
        Dim key As String = CreateKey(tableName)
        If Adapters.TryGetValue(key, pair) Then
            If (pair.Dataset Is Nothing) Or (pair.Dataset.Tables.Count = 0) Then
                MessageBox.Show(String.Format("Dataset for key '{0}' does not contain any tables.", tableName), "Databoss", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            End If

            If pair.Dataset IsNot Nothing Then
                Dim builder As New Global.System.Data.OleDb.OleDbCommandBuilder(pair.Adapter)
                builder.QuotePrefix = "["
                builder.QuoteSuffix = "]"
                For Each row As DataRow In pair.Dataset.Tables(0).Rows : row.EndEdit() : Next
                pair.Adapter.Update(pair.Dataset.Tables(0))
                builder.Dispose()
            End If

        Else ' Key not found, no table by the name present.
            MessageBox.Show(String.Format("Dataset does not contain a table with the key '{0}'.", tableName), "Databoss", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If

    End Sub

    ''' <summary>
    ''' Adapters and data sets are released before the shared connection is closed. Every DataPair
    ''' creates its data set, so each adapter is reached here.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        For Each pair In Adapters.Values
            If pair.Dataset IsNot Nothing Then
                pair.Adapter.Dispose()
                pair.Dataset.Dispose()
            End If
        Next

        If Connection IsNot Nothing Then
            If Connection.State <> ConnectionState.Closed Then
                Connection.Close()
            End If

            Connection.Dispose()
        End If

    End Sub

    Public Function GetList() As System.Collections.IList Implements System.ComponentModel.IListSource.GetList
        ' Binding directly to a Databoss shows the first data set's single table. With several
        ' tables, the Table property warns and an empty view is bound.
        Return Table.DefaultView
    End Function

    Public Property Connection As OleDbConnection

    ''' <summary>
    ''' Pairs an adapter with the data set it filled. Filling happens in the constructor, so
    ''' creating a DataPair executes the query.
    ''' </summary>
    Public Class DataPair
        Public Sub New(adapter As OleDbDataAdapter)
            Me.Adapter = adapter
            If adapter.TableMappings.Count = 0 Then
                Me.Dataset = New DataSet()
            Else
                Me.Dataset = New DataSet(adapter.TableMappings(0).DataSetTable)
            End If
            adapter.Fill(Me.Dataset)
            If adapter.TableMappings.Count > 0 Then
                ' Sets the first filled table's name to the mapped name, so Tables(0) matches what
                ' AddTable was given.
                Me.Dataset.Tables(0).TableName = adapter.TableMappings(0).DataSetTable
            End If
        End Sub
        Public Property Adapter As OleDbDataAdapter
        Public Property Dataset As DataSet
    End Class

End Class

''' <summary>
''' Saves on Dispose. In a Using block around edits, Boss.Update runs at End Using and writes all
''' pending changes. It does not dispose the Databoss itself.
''' </summary>
Public Class DBWriter
    Implements IDisposable

    Public Property Boss As Databoss

    Public Sub New(boss As Databoss)
        Me.Boss = boss
    End Sub

    ' Methods
    Public Sub Dispose() Implements IDisposable.Dispose
        Boss.Update()
    End Sub
End Class
