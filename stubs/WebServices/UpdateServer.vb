' Stands in for the update server (UploadServer.asmx, namespace http://updates.example/, and the
' plain download path /NewFiles/<name>), answered from the offered-files folder:
'   version.txt   the version ServerVer returns
'   NewFiles/     the files NewFileFiles names (relative paths with "/") and GET serves
' The program lower-cases download URLs, so a file is found by its name in any case.
Public Class UpdateServer
    Public Const Ns As String = "http://updates.example/"

    Public ReadOnly Folder As String
    Private ReadOnly _files As String

    Public Sub New(ByVal folder As String)
        Me.Folder = folder
        _files = Path.Combine(folder, "NewFiles")
        Directory.CreateDirectory(_files)
    End Sub

    Public Function Invoke(ByVal op As String, ByVal a As XmlElement, ByVal w As XmlWriter) As String
        Select Case op
            Case "ServerVer"
                Dim file As String = Path.Combine(Folder, "version.txt")
                If Not IO.File.Exists(file) Then Throw New SoapFault("no version offered: " & file & " is missing")
                Dim version As String = IO.File.ReadAllText(file).Trim()
                w.WriteElementString("ServerVerResult", Ns, version)
                Return "-> " & version
            Case "NewFileFiles"
                Dim names As List(Of String) = Offered()
                w.WriteStartElement("NewFileFilesResult", Ns)
                For Each name As String In names
                    w.WriteElementString("string", Ns, name)
                Next
                w.WriteEndElement()
                Return "-> " & names.Count & " file(s) " & String.Join(", ", names)
        End Select
        Throw New SoapFault("the update server stub has no operation " & op)
    End Function

    ' Serves one offered file; a name that is not offered gets 404.
    Public Function Download(ByVal response As HttpListenerResponse, ByVal name As String) As String
        name = name.Replace("\", "/")
        For Each offeredName As String In Offered()
            If String.Equals(offeredName, name, StringComparison.OrdinalIgnoreCase) Then
                Dim bytes() As Byte = File.ReadAllBytes(Path.Combine(_files, offeredName))
                response.ContentType = "application/octet-stream"
                response.ContentLength64 = bytes.Length
                response.OutputStream.Write(bytes, 0, bytes.Length)
                Return "-> " & offeredName & " " & bytes.Length & " bytes"
            End If
        Next
        response.StatusCode = 404
        Return "-> 404 not offered"
    End Function

    Private Function Offered() As List(Of String)
        Dim root As String = Path.GetFullPath(_files).TrimEnd(Path.DirectorySeparatorChar) & Path.DirectorySeparatorChar
        Dim names As New List(Of String)
        For Each file As String In Directory.GetFiles(root, "*", SearchOption.AllDirectories)
            names.Add(file.Substring(root.Length).Replace(Path.DirectorySeparatorChar, "/"c))
        Next
        names.Sort(StringComparer.Ordinal)
        Return names
    End Function
End Class
