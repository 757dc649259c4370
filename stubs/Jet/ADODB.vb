' Stand-in for the ADODB (ADO 2.x) Connection the program opens on its Jet database; here it holds
' an OleDbConnection to the SQLite file (see OleDbConnection.vb).

Namespace Global.ADODB

    Public Class Connection
        Friend OleDb As Global.System.Data.OleDb.OleDbConnection

        Public Sub Open(ConnectionString As String, Optional UserID As String = "", Optional Password As String = "", Optional Options As Integer = -1)
            Dim c As New Global.System.Data.OleDb.OleDbConnection(ConnectionString)
            c.Open()
            OleDb = c
        End Sub

        Public Sub Close()
            If OleDb Is Nothing Then Throw New InvalidOperationException("Operation is not allowed when the object is closed.")
            OleDb.Close()
            OleDb = Nothing
        End Sub
    End Class

    Public Class ConnectionClass
        Inherits Connection
    End Class

End Namespace
