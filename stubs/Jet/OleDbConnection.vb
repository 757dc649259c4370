' Stand-in for System.Data.OleDb.OleDbConnection with the Microsoft.Jet.OLEDB.4.0 provider: the
' "Access file" named by Data Source is an SQLite database (Mono.Data.Sqlite). When the file is
' missing and a .sql file of the same name sits beside it, Open creates the database from it.

Namespace Global.System.Data.OleDb

    Public NotInheritable Class OleDbConnection
        Inherits Common.DbConnection

        Private Shared ReadOnly CreateLock As New Object
        Private _connectionString As String = ""
        Private _inner As Mono.Data.Sqlite.SqliteConnection
        Private ReadOnly _readers As New List(Of OleDbDataReader)

        Public Sub New()
        End Sub

        Public Sub New(connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Public Overrides Property ConnectionString As String
            Get
                Return _connectionString
            End Get
            Set(value As String)
                If State <> ConnectionState.Closed Then Throw New InvalidOperationException("Not allowed to change the 'ConnectionString' property. The connection's current state is open.")
                _connectionString = If(value, "")
            End Set
        End Property

        Public Overrides ReadOnly Property Database As String
            Get
                Return ""
            End Get
        End Property

        Public Overrides ReadOnly Property DataSource As String
            Get
                ' Gives the resolved full path and throws when Data Source is absent, unlike
                ' OleDbConnection, which returns the Data Source value as written.
                Return DataSourcePath(_connectionString)
            End Get
        End Property

        Public Overrides ReadOnly Property ServerVersion As String
            Get
                ' A fixed value, given even while closed, unlike OleDbConnection, which throws
                ' InvalidOperationException when the connection is closed.
                Return "04.00.0000"
            End Get
        End Property

        Public Overrides ReadOnly Property State As ConnectionState
            Get
                If _inner Is Nothing Then Return ConnectionState.Closed
                Return _inner.State
            End Get
        End Property

        Public Overrides Sub Open()
            If State <> ConnectionState.Closed Then Throw New InvalidOperationException("The connection was not closed. The connection's current state is open.")
            Dim path = DataSourcePath(_connectionString)
            EnsureDatabase(path)
            JetSql.RegisterFunctions()
            Dim inner = New Mono.Data.Sqlite.SqliteConnection(SqliteConnectionString(path, True))
            inner.Open()
            _inner = inner
        End Sub

        ' Closes the readers still open on this connection, then the connection; closed is no error.
        Public Overrides Sub Close()
            For Each r In _readers.ToArray()
                r.CloseFromConnection()
            Next
            _readers.Clear()
            If _inner IsNot Nothing Then
                _inner.Dispose()
                _inner = Nothing
            End If
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then Close()
            MyBase.Dispose(disposing)
        End Sub

        Public Overrides Sub ChangeDatabase(databaseName As String)
            Throw New NotSupportedException()
        End Sub

        Protected Overrides Function BeginDbTransaction(isolationLevel As IsolationLevel) As Common.DbTransaction
            ' The isolation level is ignored here, unlike OleDbConnection, which passes it to the
            ' provider.
            Return BeginTransaction()
        End Function

        Public Shadows Function BeginTransaction() As OleDbTransaction
            Return New OleDbTransaction(Me, Inner.BeginTransaction())
        End Function

        Public Shadows Function CreateCommand() As OleDbCommand
            Return New OleDbCommand("", Me)
        End Function

        Protected Overrides Function CreateDbCommand() As Common.DbCommand
            Return CreateCommand()
        End Function

        Friend ReadOnly Property Inner As Mono.Data.Sqlite.SqliteConnection
            Get
                If State <> ConnectionState.Open Then Throw New InvalidOperationException("ExecuteReader requires an open and available Connection. The connection's current state is closed.")
                Return _inner
            End Get
        End Property

        Friend Sub AddReader(r As OleDbDataReader)
            _readers.Add(r)
        End Sub

        Friend Sub RemoveReader(r As OleDbDataReader)
            _readers.Remove(r)
        End Sub

        ' Keys are case-insensitive and a repeated key overrides the earlier one; a value may hold "=".
        Friend Shared Function ParseConnectionString(connectionString As String) As Dictionary(Of String, String)
            Dim keys As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            For Each part In If(connectionString, "").Split(";"c)
                Dim eq = part.IndexOf("="c)
                If eq <= 0 Then Continue For
                Dim value = part.Substring(eq + 1).Trim()
                If value.Length >= 2 AndAlso (value(0) = """"c OrElse value(0) = "'"c) AndAlso value(value.Length - 1) = value(0) Then value = value.Substring(1, value.Length - 2)
                keys(part.Substring(0, eq).Trim()) = value
            Next
            Return keys
        End Function

        ' The file named by Data Source: |DataDirectory| is the AppDomain's DataDirectory or the
        ' application base folder, backslashes become slashes. Provider and password are ignored.
        Friend Shared Function DataSourcePath(connectionString As String) As String
            Dim source As String = Nothing
            If Not ParseConnectionString(connectionString).TryGetValue("Data Source", source) OrElse source = "" Then Throw New ArgumentException("The connection string names no Data Source.")
            Const Macro = "|DataDirectory|"
            If source.StartsWith(Macro, StringComparison.OrdinalIgnoreCase) Then
                Dim dir = TryCast(AppDomain.CurrentDomain.GetData("DataDirectory"), String)
                If String.IsNullOrEmpty(dir) Then dir = AppDomain.CurrentDomain.BaseDirectory
                source = dir.TrimEnd("/"c, "\"c) & "/" & source.Substring(Macro.Length).TrimStart("/"c, "\"c)
            End If
            Return IO.Path.GetFullPath(source.Replace("\"c, "/"c))
        End Function

        Friend Shared Function SqliteConnectionString(path As String, failIfMissing As Boolean) As String
            Dim b As New Mono.Data.Sqlite.SqliteConnectionStringBuilder()
            b.DataSource = path
            b.FailIfMissing = failIfMissing
            Return b.ToString()
        End Function

        ' Jet cannot open a missing file; here a missing file is first created from "<name>.sql" beside it.
        Friend Shared Sub EnsureDatabase(path As String)
            If IO.File.Exists(path) Then Return
            Dim script = IO.Path.ChangeExtension(path, ".sql")
            SyncLock CreateLock
                If IO.File.Exists(path) Then Return
                If Not IO.File.Exists(script) Then Throw New IO.FileNotFoundException("Could not find file '" & path & "'.", path)
                Dim temp = path & ".creating"
                IO.File.Delete(temp)
                Try
                    Using c As New Mono.Data.Sqlite.SqliteConnection(SqliteConnectionString(temp, False))
                        c.Open()
                        Using cmd = c.CreateCommand()
                            cmd.CommandText = "PRAGMA journal_mode=OFF; PRAGMA synchronous=OFF;"
                            cmd.ExecuteNonQuery()
                            cmd.CommandText = JetSql.AddNoCase(IO.File.ReadAllText(script))
                            cmd.ExecuteNonQuery()
                            JetSql.AddLongTriggers(c)
                        End Using
                    End Using
                    IO.File.Move(temp, path)
                Finally
                    IO.File.Delete(temp)
                End Try
            End SyncLock
        End Sub
    End Class

End Namespace
