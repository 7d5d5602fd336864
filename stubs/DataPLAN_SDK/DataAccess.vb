' Stand-in for the host SDK's data access (DataPLAN_SDK), which can't be had. It replaces the Jet
' engine, which can't run here: the file named by the connection string's Data Source is opened as a
' SQLite database through Mono.Data.Sqlite.
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace Rules
    Public Module DataAccess

        ''' <summary>An open connection to an existing archive file with its transaction begun.</summary>
        Public Class CommandConnection
            Public ReadOnly Property Connection As DbConnection
            Public ReadOnly Property Transaction As DbTransaction

            Public Sub New(ByVal connectionString As String)
                Dim builder As New DbConnectionStringBuilder()
                builder.ConnectionString = connectionString
                Dim file As String = CStr(builder("Data Source"))
                ' As with Jet, the archive must exist; the password key is accepted and not used.
                If Not IO.File.Exists(file) Then Throw New IO.FileNotFoundException("Archivio non trovato: " & file, file)
                Connection = New SqliteConnection("Data Source=" & file)
                Connection.Open()
                ' Jet always enforces the archive's relationships; SQLite only when asked, before the transaction.
                Using pragma As DbCommand = Connection.CreateCommand()
                    pragma.CommandText = "PRAGMA foreign_keys = ON"
                    pragma.ExecuteNonQuery()
                End Using
                Transaction = Connection.BeginTransaction(IsolationLevel.ReadCommitted)
            End Sub

            ''' <summary>A command inside the transaction, with @p0, @p1... bound to the values.</summary>
            Public Function NewCommand(ByVal sql As String, ByVal ParamArray values() As Object) As DbCommand
                Dim command As DbCommand = Connection.CreateCommand()
                command.Transaction = Transaction
                command.CommandText = sql
                For i As Integer = 0 To values.Length - 1
                    Dim parameter As DbParameter = command.CreateParameter()
                    parameter.ParameterName = "@p" & i
                    parameter.Value = If(values(i), DBNull.Value)
                    command.Parameters.Add(parameter)
                Next
                Return command
            End Function
        End Class

        ''' <summary>Runs work on an open connection in one transaction, commits it and closes the connection.</summary>
        Public Function InTransaction(Of T)(ByVal connectionString As String, ByVal work As Func(Of CommandConnection, T)) As T
            Dim connection As New CommandConnection(connectionString)
            Try
                Dim result As T = work(connection)
                connection.Transaction.Commit()
                Return result
            Finally
                connection.Connection.Close()
            End Try
        End Function

        ''' <summary>Runs the query and fills the given table, which it returns.</summary>
        Public Function cmdSelect(ByVal table As DataTable, ByVal sql As String, ByVal connection As CommandConnection) As DataTable
            Using adapter As New SqliteDataAdapter(CType(connection.NewCommand(sql), SqliteCommand))
                adapter.Fill(table)
            End Using
            Return table
        End Function

        ''' <summary>
        ''' Inserts the added rows, writing only the columns that the database table has. With
        ''' insertKey False the key column is left to the database's autonumber. Returns the new id.
        ''' </summary>
        Public Function cmdInsert(ByVal table As DataTable, ByVal connection As CommandConnection, ByVal insertKey As Boolean) As Long
            Dim key As DataColumn = KeyColumn(table)
            Dim columns As New List(Of DataColumn)
            For Each column As DataColumn In StoredColumns(table, connection)
                If insertKey OrElse column IsNot key Then columns.Add(column)
            Next
            Dim names As New List(Of String)
            Dim marks As New List(Of String)
            For i As Integer = 0 To columns.Count - 1
                names.Add("[" & columns(i).ColumnName & "]")
                marks.Add("@p" & i)
            Next
            Dim sql As String = "INSERT INTO [" & table.TableName & "] (" & String.Join(", ", names) & ") VALUES (" & String.Join(", ", marks) & ")"
            Dim result As Long = 0
            For Each row As DataRow In table.Rows
                If row.RowState = DataRowState.Added Then
                    connection.NewCommand(sql, columns.Select(Function(c) row(c)).ToArray()).ExecuteNonQuery()
                    result = CLng(connection.NewCommand("SELECT last_insert_rowid()").ExecuteScalar())
                End If
            Next
            Return result
        End Function

        ''' <summary>Writes the modified rows back by their primary key.</summary>
        Public Sub cmdModify(ByVal table As DataTable, ByVal connection As CommandConnection)
            Dim key As DataColumn = KeyColumn(table)
            Dim columns As List(Of DataColumn) = StoredColumns(table, connection).Where(Function(c) c IsNot key).ToList()
            Dim sets As New List(Of String)
            For i As Integer = 0 To columns.Count - 1
                sets.Add("[" & columns(i).ColumnName & "] = @p" & i)
            Next
            Dim sql As String = "UPDATE [" & table.TableName & "] SET " & String.Join(", ", sets) & " WHERE [" & key.ColumnName & "] = @p" & columns.Count
            For Each row As DataRow In table.Rows
                If row.RowState = DataRowState.Modified Then
                    Dim values As New List(Of Object)(columns.Select(Function(c) row(c)))
                    values.Add(row(key, DataRowVersion.Original))
                    connection.NewCommand(sql, values.ToArray()).ExecuteNonQuery()
                End If
            Next
        End Sub

        Public Sub cmdDelete(ByVal tableName As String, ByVal whereClause As String, ByVal connection As CommandConnection)
            connection.NewCommand("DELETE FROM [" & tableName & "] " & whereClause).ExecuteNonQuery()
        End Sub

        Private Function KeyColumn(ByVal table As DataTable) As DataColumn
            If table.PrimaryKey.Length = 0 Then Throw New InvalidOperationException("La tabella " & table.TableName & " non ha chiave primaria.")
            Return table.PrimaryKey(0)
        End Function

        ''' <summary>The table's columns that the database table has too.</summary>
        Private Function StoredColumns(ByVal table As DataTable, ByVal connection As CommandConnection) As List(Of DataColumn)
            Dim stored As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
            Using reader As DbDataReader = connection.NewCommand("PRAGMA table_info([" & table.TableName & "])").ExecuteReader()
                While reader.Read()
                    stored.Add(CStr(reader("name")))
                End While
            End Using
            Return table.Columns.Cast(Of DataColumn)().Where(Function(c) stored.Contains(c.ColumnName)).ToList()
        End Function
    End Module
End Namespace
