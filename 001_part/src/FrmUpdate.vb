Imports System.Net.NetworkInformation
Imports System.Threading
Imports System.Net
Imports ICSharpCode
Imports System.IO

''' <summary>
''' Checks a server for a newer version on a worker thread, downloads each listed file under the
''' startup folder, then launches setup.exe and ends the process.
''' </summary>
Public Class FrmUpdate
    Private StrLocalVer As String = 0               ' 本地版本
    Private StrServerVer As String = 0              ' 服务器器版本
    Private IntFileCount As Integer = 0             ' 文件个数
    Private Files() As String                       ' 文件名数组
    ''' <summary>
    ''' Worker thread running ProcUpdate; it stays Nothing when the ping fails, so the Try in
    ''' FormClosing is what lets the form close then.
    ''' </summary>
    Private t As Thread                             ' 线程

    ' 窗体关闭
    Private Sub FrmUpdate_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Closing is refused while the worker is busy or sleeping, for example during the
            ' two-second pause, so the window cannot vanish mid-download.
            If t.ThreadState = ThreadState.Running Or t.ThreadState = ThreadState.WaitSleepJoin Then e.Cancel = True
            If Not e.Cancel Then Me.Dispose()
        Catch ex As Exception
        End Try
    End Sub
    ' 装载窗体
    Private Sub FrmUpdate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Dim myPing As New Ping()
            ' The update starts only when the ping succeeds; a failed reply and a thrown exception
            ' both end with the same network message.
            Dim reply As PingReply = myPing.Send("update-host.example")
            If reply.Status = IPStatus.Success Then
                ' The process count includes this one, so a second running copy disposes its own
                ' form and never starts the worker.
                If Process.GetProcessesByName(Process.GetCurrentProcess.ProcessName).Length > 1 Then
                    Me.Dispose()
                    Exit Sub
                End If
                ' 网络通顺
                ' 开启线程，开始更新
                t = New Thread(AddressOf ProcUpdate)
                t.Start()

            Else
                l_info.Text = "您的网络不通，无法连接到服务器！"
            End If
        Catch ex As Exception
            l_info.Text = "您的网络不通，无法连接到服务器！"
        End Try
        ' This runs on every path, so the local version is shown even when offline.
        l_当前版本.Text = (Config.VER)
    End Sub
    ''' <summary>
    ''' 过程：更新过程
    ''' </summary><remarks></remarks>
    Public Sub ProcUpdate()
        w("联系服务器。检测更新中。。。")
        Dim ws As New WsUpdateServer.UploadServer
        Try
            ws.Url = Config.ServerUrl & "/UploadServer.asmx"
            ws.UserAgent = Config.UA
            StrLocalVer = Config.VER                            ' 获取本地版本号
            ' Both version strings are parsed by Version below, so they must look like "1.2.3";
            ' anything else throws into the Catch and shows a message box.
            StrServerVer = ws.ServerVer()                       ' 获取服务器版本号
            OnUiThread(Me, AddressOf InitUi)
            OnUiThread(Me, AddressOf Me.Refresh)
            Threading.Thread.Sleep(2000)                        '挺住2秒以便用户看清版本号
            '比较 本地版本号/ 服务器版本号
            If New Version(StrLocalVer).CompareTo(New Version(StrServerVer)) < 0 Then

                ' The old backup is deleted first because File.Copy without overwrite throws when
                ' the target exists.
                Dim olddb, newDb As String                      ' 备份文件到bak目录
                olddb = Application.StartupPath & "\bak\mydb.mdb"

                newDb = Application.StartupPath & "\database\mydb.mdb"
                If File.Exists(olddb) Then
                    File.Delete(olddb)
                End If
                If File.Exists(newDb) Then
                    File.Copy(newDb, olddb)
                End If

                OnUiThread(Me, Sub() pb.Visible = True)
                '----------FROM  服务器一侧，替换文件-------------------
                Files = ws.NewFileFiles()
                ' A Nothing result is treated as zero files, which skips the download loop and
                ' leaves Config.VER unchanged.
                If Not Files Is Nothing Then
                    IntFileCount = Files.Length
                Else
                    IntFileCount = 0
                End If

                '下载文件
                If IntFileCount > 0 Then
                    Dim i As Integer
                    For i = 0 To IntFileCount - 1
                        Me.DownFile(Config.ServerUrl & "/NewFiles/" & Files(i))
                        ' After each file the label shows how many remain: with 3 files it reads
                        ' 2, 1, 0.
                        OnUiThread(Me, Sub() l_文件数.Text = (IntFileCount - i - 1))
                    Next
                    ' These settings are written only after every download succeeded; a DownFile
                    ' exception leaves the loop before reaching them.
                    Config.VER = StrServerVer
                    Config.DataBaseNew = "1"
                End If
                ' Runs even when no files were listed, and always ends the process.
                startExe()
            Else
                OnUiThread(Me, Sub() pb.Visible = False)
                w("您的版本是最新版本，无须更新。。。")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' 过程:运行安装包
    ''' </summary><remarks></remarks>
    Public Sub startExe()

        Dim exepath = Application.StartupPath & "\setup.exe"
        If File.Exists(exepath) Then
            System.Diagnostics.Process.Start(exepath)
        End If
        ' The process exits here whether or not setup.exe was found.
        Environment.Exit(0)
        Me.Close()
    End Sub
    ''' <summary>
    ''' 过程：下载文件
    ''' </summary><remarks></remarks>
    Public Sub DownFile(ByVal Url As String)
        Dim Count As Integer = 0
        Dim BufferLen As Integer = 1024
        Dim BufferRead() As Byte = New Byte(BufferLen - 1) {}
        Dim ReadLen As Integer = 0, SumReadLen As Integer = 0, ConentLen As Integer = 0
        Dim br As BinaryReader
        Dim bw As BinaryWriter
        Try
            Url = Url.ToLower
            Url = Url.Replace("\", "/")
            Url = Url.Replace("//", "/")
            Url = Url.Replace(":/", "://")
            Dim filePath As String

            ' The part after "/newfiles/" becomes the path relative to the startup folder.
            filePath = Url.Substring(Url.IndexOf("/newfiles/") + Len("/newfiles/"))


            filePath = Application.StartupPath & "\" & filePath
            filePath = filePath.Replace("/", "\").Replace("\", Path.DirectorySeparatorChar)
            filePath = filePath.Replace("\\", "\")

            ' basePath ends with a separator, so a sibling folder such as "appX" does not pass as
            ' being inside "app"; any resolved path outside the startup folder is rejected.
            Dim basePath As String = Path.GetFullPath(Application.StartupPath).TrimEnd(Path.DirectorySeparatorChar) & Path.DirectorySeparatorChar
            filePath = Path.GetFullPath(filePath)
            If Not filePath.StartsWith(basePath, StringComparison.OrdinalIgnoreCase) Then
                Throw New IOException("文件路径无效：")
            End If

            ' Parent folders of nested files are created before the FileStream opens.
            Dim fileDir = filePath.Substring(0, filePath.LastIndexOf(Path.DirectorySeparatorChar))
            If Not IO.Directory.Exists(fileDir) Then
                IO.Directory.CreateDirectory(fileDir)
            End If

            Dim r As HttpWebRequest = HttpWebRequest.Create(Url)
            r.UserAgent = Config.UA
            r.CookieContainer = New CookieContainer()
            Dim Resp As HttpWebResponse = r.GetResponse
            ConentLen = Resp.ContentLength
            OnUiThread(Me, Sub() pb.Minimum = 0)
            OnUiThread(Me, Sub() pb.Maximum = Resp.ContentLength)
            Dim FS As New FileStream(filePath, FileMode.Create)
            br = New BinaryReader(Resp.GetResponseStream)
            bw = New BinaryWriter(FS)
            ' Reads 1024-byte chunks until Read returns 0 at the end of the response.
            ReadLen = br.Read(BufferRead, 0, BufferRead.Length)
            Do While ReadLen > 0
                Count += ReadLen
                SumReadLen += ReadLen
                OnUiThread(Me, Sub() pb.Value = SumReadLen)
                bw.Write(BufferRead, 0, ReadLen)
                ReadLen = br.Read(BufferRead, 0, BufferRead.Length)
                ' VB "/" is floating division, so 512 of 2048 bytes is 0.25, shown by "p" as a
                ' percentage.
                w("进度：" & (SumReadLen / ConentLen).ToString("p"))
            Loop
        Catch ex As Exception
            ' The URL is appended so the message box in ProcUpdate names the failing file.
            Throw New IOException(ex.Message & Url, ex)
        Finally
            ' Closing the reader and writer also closes the response stream and file; either is
            ' Nothing if setup failed before it was created.
            If Not bw Is Nothing Then bw.Close()
            If Not br Is Nothing Then br.Close()
        End Try

    End Sub
    ''' <summary>
    ''' 初始化Ui
    ''' </summary><remarks></remarks>
    Public Sub InitUi()
        ' Called after the server version is known; IntFileCount is still 0 at that point.
        l_当前版本.Text = (StrLocalVer)
        L_服务器版本.Text = (StrServerVer)
        l_文件数.Text = (IntFileCount)
        w("联系服务器。检测更新中。。。")
    End Sub
    ''' <summary>
    ''' 输出消息
    ''' </summary><remarks></remarks>
    Public Sub w(ByVal StrInfo As String)
        ' The worker thread calls this too, so the label update goes through OnUiThread like the
        ' other UI changes.
        OnUiThread(Me, Sub() l_info.Text = (StrInfo))
    End Sub
End Class
