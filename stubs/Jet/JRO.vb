' Stand-in for JRO (Jet and Replication Objects) JetEngine: CompactDatabase writes a compacted copy
' of the SQLite database with VACUUM INTO.

Namespace Global.JRO

    <Global.System.Runtime.InteropServices.ProgId("JRO.JetEngine")>
    Public Class JetEngineClass

        Public Sub CompactDatabase(SourceConnection As String, Destconnection As String)
            Dim source = Global.System.Data.OleDb.OleDbConnection.DataSourcePath(SourceConnection)
            Dim dest = Global.System.Data.OleDb.OleDbConnection.DataSourcePath(Destconnection)
            ' Here a missing source or an existing destination throws a .NET exception, whereas
            ' the COM JetEngine raises a COMException.
            If Not IO.File.Exists(source) Then Throw New IO.FileNotFoundException("Could not find file '" & source & "'.", source)
            If IO.File.Exists(dest) Then Throw New InvalidOperationException("Database already exists.")
            Using c As New Mono.Data.Sqlite.SqliteConnection(Global.System.Data.OleDb.OleDbConnection.SqliteConnectionString(source, True))
                c.Open()
                Using cmd = c.CreateCommand()
                    cmd.CommandText = "VACUUM INTO '" & dest.Replace("'", "''") & "'"
                    cmd.ExecuteNonQuery()
                End Using
            End Using
        End Sub
    End Class

End Namespace
