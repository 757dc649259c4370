' Stand-in for System.Data.OleDb.OleDbCommand on Jet: the Jet SQL is translated for SQLite
' (JetSql.Translate) and the parameters are bound by position in collection order, whatever their
' names, as OleDb does. Every error is thrown.

Namespace Global.System.Data.OleDb

    Public NotInheritable Class OleDbCommand
        Inherits Common.DbCommand

        Private _text As String = ""
        Private _connection As OleDbConnection
        Private ReadOnly _parameters As New OleDbParameterCollection

        Public Sub New()
        End Sub

        Public Sub New(cmdText As String)
            _text = If(cmdText, "")
        End Sub

        Public Sub New(cmdText As String, connection As OleDbConnection)
            Me.New(cmdText)
            _connection = connection
        End Sub

        Public Sub New(cmdText As String, connection As OleDbConnection, transaction As OleDbTransaction)
            ' The transaction argument is ignored here, unlike OleDbCommand, which assigns it to
            ' the command's Transaction property.
            Me.New(cmdText, connection)
        End Sub

        Public Overrides Property CommandText As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = If(value, "")
            End Set
        End Property

        ''' <summary>
        ''' No range check in this stub, unlike OleDbCommand, which throws ArgumentException for a
        ''' negative timeout.
        ''' </summary>
        Public Overrides Property CommandTimeout As Integer = 30
        ''' <summary>
        ''' Stored but never read: every command text runs as SQL, unlike OleDbCommand, which treats
        ''' StoredProcedure and TableDirect differently.
        ''' </summary>
        Public Overrides Property CommandType As CommandType = CommandType.Text
        Public Overrides Property DesignTimeVisible As Boolean
        Public Overrides Property UpdatedRowSource As UpdateRowSource = UpdateRowSource.Both

        Public Shadows Property Connection As OleDbConnection
            Get
                Return _connection
            End Get
            Set(value As OleDbConnection)
                _connection = value
            End Set
        End Property

        Protected Overrides Property DbConnection As Common.DbConnection
            Get
                Return _connection
            End Get
            Set(value As Common.DbConnection)
                _connection = DirectCast(value, OleDbConnection)
            End Set
        End Property

        Public Shadows ReadOnly Property Parameters As OleDbParameterCollection
            Get
                Return _parameters
            End Get
        End Property

        Protected Overrides ReadOnly Property DbParameterCollection As Common.DbParameterCollection
            Get
                Return _parameters
            End Get
        End Property

        ''' <summary>
        ''' Stored but never checked or used, unlike OleDbCommand, which throws when its connection
        ''' has a pending transaction that is not assigned to the command.
        ''' </summary>
        Protected Overrides Property DbTransaction As Common.DbTransaction

        ''' <summary>
        ''' Does nothing in this stub, unlike OleDbCommand, which attempts to cancel the running
        ''' command.
        ''' </summary>
        Public Overrides Sub Cancel()
        End Sub

        Public Overrides Sub Prepare()
        End Sub

        Public Shadows Function CreateParameter() As OleDbParameter
            Return New OleDbParameter()
        End Function

        Protected Overrides Function CreateDbParameter() As Common.DbParameter
            Return CreateParameter()
        End Function

        Public Overrides Function ExecuteNonQuery() As Integer
            Dim noop As Boolean
            Using c = BuildCommand(noop)
                If noop Then Return 0
                Dim n = c.ExecuteNonQuery()
                If Text.RegularExpressions.Regex.IsMatch(c.CommandText, "^\s*(CREATE|ALTER)\s+TABLE\b", Text.RegularExpressions.RegexOptions.IgnoreCase) Then JetSql.AddLongTriggers(_connection.Inner)
                Return n
            End Using
        End Function

        Public Shadows Function ExecuteReader() As OleDbDataReader
            Return ExecuteReader(CommandBehavior.Default)
        End Function

        Public Shadows Function ExecuteReader(behavior As CommandBehavior) As OleDbDataReader
            Dim noop As Boolean
            Using c = BuildCommand(noop)
                Using r = c.ExecuteReader()
                    Return New OleDbDataReader(r, _connection, (behavior And CommandBehavior.CloseConnection) <> 0)
                End Using
            End Using
        End Function

        Protected Overrides Function ExecuteDbDataReader(behavior As CommandBehavior) As Common.DbDataReader
            Return ExecuteReader(behavior)
        End Function

        Public Overrides Function ExecuteScalar() As Object
            Dim r = ExecuteReader()
            Try
                If r.Read() AndAlso r.FieldCount > 0 Then Return r.GetValue(0)
                Return Nothing
            Finally
                r.Close()
            End Try
        End Function

        ' The SQLite command for this Jet statement. "ALTER TABLE t ALTER col" has no SQLite form: it only
        ' checks that the column exists (noop = True).
        Private Function BuildCommand(ByRef noop As Boolean) As Mono.Data.Sqlite.SqliteCommand
            If _connection Is Nothing Then Throw New InvalidOperationException("Connection property has not been initialized.")
            Dim inner = _connection.Inner
            Dim st = JetSql.Translate(_text)
            If st.ParameterCount > _parameters.Count Then Throw New InvalidOperationException("No value given for one or more required parameters.")
            If st.ParameterCount < _parameters.Count Then Throw New InvalidOperationException("The command has " & _parameters.Count & " parameters but its text has " & st.ParameterCount & " parameter markers.")
            Dim c = inner.CreateCommand()
            If st.AlterTable IsNot Nothing Then
                noop = True
                c.CommandText = "SELECT 1 FROM pragma_table_info(@t) WHERE name = @c COLLATE NOCASE"
                c.Parameters.Add(New Mono.Data.Sqlite.SqliteParameter("@t", st.AlterTable))
                c.Parameters.Add(New Mono.Data.Sqlite.SqliteParameter("@c", st.AlterColumn))
                If c.ExecuteScalar() Is Nothing Then
                    c.Dispose()
                    Throw New InvalidOperationException("Field '" & st.AlterColumn & "' not found in table '" & st.AlterTable & "'.")
                End If
                c.Parameters.Clear()
                c.CommandText = "SELECT 1 WHERE 0"
                Return c
            End If
            c.CommandText = st.Sql
            Try
                For k = 0 To _parameters.Count - 1
                    c.Parameters.Add(New Mono.Data.Sqlite.SqliteParameter("@p" & (k + 1), _parameters(k).BindValue()))
                Next
            Catch
                c.Dispose()
                Throw
            End Try
            Return c
        End Function
    End Class

End Namespace
