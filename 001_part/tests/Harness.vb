Imports System.IO
Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the program's forms as a user does: a fresh database from mydb.sql for every test, and a
''' timer that answers the modal message boxes and dialogs that the code under test opens.
''' </summary>
Public Module Harness
    Public ReadOnly Messages As New List(Of String)
    ''' <summary>The button that the next message boxes are answered with.</summary>
    Public Answer As DialogResult = DialogResult.OK
    Private ReadOnly handlers As New List(Of KeyValuePair(Of Type, Action(Of Form)))
    Private WithEvents watcher As Timer

    Public ReadOnly Property DatabaseFile As String
        Get
            Return Path.Combine(Application.StartupPath, "database", "mydb.mdb")
        End Get
    End Property

    ''' <summary>Recreates the database from mydb.sql through the program's own connection.</summary>
    Public Sub FreshDatabase()
        Messages.Clear()
        handlers.Clear()
        Answer = DialogResult.OK
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            f.Dispose()
        Next
        If File.Exists(DatabaseFile) Then File.Delete(DatabaseFile)
        Dim created = 婚介管理系统.getAccessConnection()
        created.Open()
        created.Close()
        If watcher Is Nothing Then
            watcher = New Timer With {.Interval = 50}
            watcher.Start()
        End If
    End Sub

    ''' <summary>Runs the action on the next form of type T that is shown while the test waits for it.</summary>
    Public Sub OnDialog(Of T As Form)(ByVal action As Action(Of T))
        handlers.Add(New KeyValuePair(Of Type, Action(Of Form))(GetType(T), Sub(f) action(CType(f, T))))
    End Sub

    ''' <summary>Runs SQL against the test database and returns the first column of the first row.</summary>
    Public Function Scalar(ByVal sql As String) As Object
        Using conn As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & DatabaseFile)
            conn.Open()
            Using cmd As New Mono.Data.Sqlite.SqliteCommand(sql, conn)
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    ''' <summary>Pumps messages until the condition holds or the time runs out.</summary>
    Public Function WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal milliseconds As Integer = 5000) As Boolean
        Dim until As Date = Date.Now.AddMilliseconds(milliseconds)
        While Date.Now < until
            If condition() Then Return True
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
        Return condition()
    End Function

    Private Sub watcher_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles watcher.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not f.Visible Then Continue For
            If f.GetType().Name = "MessageBoxForm" Then
                Dim field As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                Messages.Add(CStr(field.GetValue(f)))
                f.DialogResult = Answer
                f.Close()
                Return
            End If
            Dim i As Integer = handlers.FindIndex(Function(h) h.Key Is f.GetType())
            If i >= 0 AndAlso f.Modal Then
                Dim handler As Action(Of Form) = handlers(i).Value
                handlers.RemoveAt(i)
                handler(f)
                Return
            End If
        Next
    End Sub
End Module
