' Stands in for the SMS gateway's SOAP service (SmsService.asmx) and the update server
' (UploadServer.asmx and its NewFiles download folder) that the main program's proxies call.
' One HttpListener on 127.0.0.1 answers one request at a time, logs one line per request and
' stops on SIGINT (Ctrl+C) or SIGTERM.
Module Program
    Public Const SmsPath As String = "/SmsService/SmsService.asmx"
    Public Const UpdatePath As String = "/UploadServer.asmx"
    Public Const FilesPath As String = "/NewFiles/"

    ' App.config's appSettings, overridden by Name=value arguments.
    Private ReadOnly Settings As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
    ' Held while a request is answered, so a stop signal never cuts a state file short.
    Private ReadOnly Gate As New Object
    Private Stopping As Boolean

    Function Main(ByVal args() As String) As Integer
        For Each key As String In ConfigurationManager.AppSettings.AllKeys
            Settings(key) = ConfigurationManager.AppSettings(key)
        Next
        For Each arg As String In args
            Dim i As Integer = arg.IndexOf("="c)
            If i < 0 Then
                Settings("Port") = arg
            Else
                Settings(arg.Substring(0, i).TrimStart("-"c, "/"c)) = arg.Substring(i + 1)
            End If
        Next
        Dim port As Integer = CInt(Setting("Port", "8765"))
        Dim sms As New SmsGateway(Folder("DataFolder", "smsdata"), Setting("UserId", "test"), Setting("Password", "test"), CInt(Setting("Balance", "100")), Setting("ServiceNumber", "10657"))
        Dim update As New UpdateServer(Folder("UpdateFolder", "update"))

        Dim listener As New HttpListener
        listener.Prefixes.Add("http://127.0.0.1:" & port & "/")
        listener.Start()
        Log("listening on http://127.0.0.1:" & port & "/ ; sms state " & sms.Folder & " ; update folder " & update.Folder)
        Dim watcher As New Thread(Sub() WaitForStop(listener))
        watcher.IsBackground = True
        watcher.Start()

        Do
            Dim context As HttpListenerContext
            Try
                context = listener.GetContext()
            Catch ex As Exception When Stopping
                Exit Do
            End Try
            ' Requests are answered strictly one after another under Gate, whereas an ASP.NET web
            ' service would handle concurrent requests in parallel.
            SyncLock Gate
                Answer(context, sms, update)
            End SyncLock
        Loop
        Log("stopped")
        Return 0
    End Function

    Private Sub WaitForStop(ByVal listener As HttpListener)
        Dim signals() As UnixSignal = {New UnixSignal(Signum.SIGINT), New UnixSignal(Signum.SIGTERM)}
        UnixSignal.WaitAny(signals)
        SyncLock Gate
            Stopping = True
            listener.Close()
        End SyncLock
    End Sub

    Private Sub Answer(ByVal context As HttpListenerContext, ByVal sms As SmsGateway, ByVal update As UpdateServer)
        Dim request As HttpListenerRequest = context.Request
        Dim response As HttpListenerResponse = context.Response
        Dim path As String = Uri.UnescapeDataString(request.Url.AbsolutePath)
        Dim line As String
        Try
            If request.HttpMethod = "POST" AndAlso String.Equals(path, SmsPath, StringComparison.OrdinalIgnoreCase) Then
                line = Soap.Answer(context, SmsGateway.Ns, AddressOf sms.Invoke)
            ElseIf request.HttpMethod = "POST" AndAlso String.Equals(path, UpdatePath, StringComparison.OrdinalIgnoreCase) Then
                line = Soap.Answer(context, UpdateServer.Ns, AddressOf update.Invoke)
            ElseIf request.HttpMethod = "GET" AndAlso path.StartsWith(FilesPath, StringComparison.OrdinalIgnoreCase) Then
                line = update.Download(response, path.Substring(FilesPath.Length))
            Else
                response.StatusCode = 404
                line = "-> 404"
            End If
        Catch ex As Exception
            line = "-> error " & ex.Message
        End Try
        Try
            response.Close()
        Catch ex As Exception
            line = line & " (" & ex.Message & ")"
        End Try
        Log(request.HttpMethod & " " & path & " " & line)
    End Sub

    Private Function Setting(ByVal name As String, ByVal fallback As String) As String
        Dim value As String = Nothing
        If Settings.TryGetValue(name, value) AndAlso value <> "" Then Return value
        Return fallback
    End Function

    ' A relative folder is taken from the folder of WebServices.exe (bin/stubs/).
    Private Function Folder(ByVal name As String, ByVal fallback As String) As String
        Dim dir As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, Setting(name, fallback)))
        Directory.CreateDirectory(dir)
        Return dir
    End Function

    Public Sub Log(ByVal text As String)
        Console.WriteLine(Now.ToString("yyyy-MM-dd HH:mm:ss") & " " & text)
        Console.Out.Flush()
    End Sub
End Module
