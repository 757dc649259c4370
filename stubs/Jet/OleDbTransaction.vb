' Stand-in for System.Data.OleDb.OleDbTransaction on Jet: a transaction on the connection's SQLite
' file. Every command on that connection runs inside it; closing the connection before Commit rolls
' it back.

Namespace Global.System.Data.OleDb

    Public NotInheritable Class OleDbTransaction
        Inherits Common.DbTransaction

        Private ReadOnly _connection As OleDbConnection
        Private ReadOnly _inner As Common.DbTransaction

        Friend Sub New(connection As OleDbConnection, inner As Common.DbTransaction)
            _connection = connection
            _inner = inner
        End Sub

        Public Overrides ReadOnly Property IsolationLevel As IsolationLevel
            Get
                Return _inner.IsolationLevel
            End Get
        End Property

        Protected Overrides ReadOnly Property DbConnection As Common.DbConnection
            Get
                Return _connection
            End Get
        End Property

        Public Overrides Sub Commit()
            _inner.Commit()
        End Sub

        Public Overrides Sub Rollback()
            _inner.Rollback()
        End Sub

    End Class

End Namespace
