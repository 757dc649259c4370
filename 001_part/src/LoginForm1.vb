Imports System.Data.OleDb
Imports System.Configuration
Imports System.Data
Imports System.Security.Cryptography
Imports System.IO
Imports System.Net
Imports System.Threading
Imports System.Text
Imports Microsoft.Win32
Imports System.Net.NetworkInformation
Imports System.Xml

Public Class LoginForm1
    ''' <summary>
    ''' Holds the local version text for the comparison in ProcUpdate; the Integer 0 becomes the
    ''' string "0" here, and ProcUpdate replaces it with Config.VER before any comparison.
    ''' </summary>
    Dim StrLocalVer As String = 0
    Dim StrServerVer As String = 0
    ''' <summary>
    ''' IntFileCount and Files are filled only by ProcUpdate, from the server's list of new files;
    ''' IntFileCount is zero when the server returns Nothing.
    ''' </summary>
    Dim IntFileCount As Integer = 0
    Dim Files() As String
    ''' <summary>
    ''' Background update thread; it is assigned in Load only when the ping succeeds and no other
    ''' copy of the process is running, and FormClosing reads its state.
    ''' </summary>
    Dim t As Thread

    ''' <summary>
    ''' Checks both fields, looks up an active admin (id_zt=1) by name and hashed password, stores
    ''' the user's name, class and id in the login globals, flags the row with id_ask_zt=1, writes a
    ''' login log row, then hides this form and opens MDIParent1.
    ''' </summary>
    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        '判断用户名或密码是否为空
        If UsernameTextBox.Text = "" Then
            MessageBox.Show("用户名不能为空!", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            UsernameTextBox.Focus()
            Exit Sub
        End If
        If PasswordTextBox.Text = "" Then
            MessageBox.Show("密码不能为空!", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            PasswordTextBox.Focus()
            Exit Sub
        End If


        Dim conn As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim strSQL As String = ""
        ' The password is hashed before the query, so the admin_psd column is compared against the
        ' MD5 result and the typed text never enters the SQL.
        Dim md5str As String = MD5(PasswordTextBox.Text, 32)

        Try
        conn.Open()
        strSQL = "select * from members_admin where admin_name=@admin_name and admin_psd=@admin_psd and id_zt=1"
        Dim cmd As New OleDbCommand(strSQL, conn)
        ' OleDb binds parameters by position, not by name, so they must be added in the same order
        ' as the placeholders in strSQL.
        cmd.Parameters.Add(New OleDbParameter("@admin_name", OleDbType.VarChar, 50))
        cmd.Parameters("@admin_name").Value = UsernameTextBox.Text
        cmd.Parameters.Add(New OleDbParameter("@admin_psd", OleDbType.VarChar, 50))
        cmd.Parameters("@admin_psd").Value = md5str
        Dim reader As OleDbDataReader = cmd.ExecuteReader()
        '判断用户是否验证成功
        If reader.Read() Then
            Login_UserName = reader("admin_name")
            Login_UserClass = reader("admin_class")
            Login_UserId = reader("id")

            ' The open reader still holds the connection, so it is closed and reopened before the
            ' next command can run on it.
            conn.Close()
            conn.Open()
            strSQL = "update members_admin set id_ask_zt=1 where id=" & Login_UserId & ""
            cmd = New OleDbCommand(strSQL, conn)
            cmd.ExecuteNonQuery()
            conn.Close()


            ' Default log id for an empty log table, where max(id) returns DBNull; otherwise the
            ' next id is max plus one, e.g. a max of 1005 gives 1006.
            Dim i As Integer = 1000
            Dim MachineNow As String, hostinf As IPHostEntry
            MachineNow = Environment.MachineName ' 得到本机名称
            ' The machine's own host entry supplies the logged IP, which is whichever address
            ' resolution lists first in AddressList.
            hostinf = Dns.GetHostEntry(MachineNow)


            '登陆日志
            conn.Open()
            strSQL = "select max(id) from members_adminlog"
            cmd = New OleDbCommand(strSQL, conn)
            reader = cmd.ExecuteReader()
            If reader.Read() Then
                If reader.IsDBNull(0) Then
                Else
                    i = reader.Item(0) + 1
                End If
            End If
            conn.Close()

            conn.Open()
            strSQL = "Insert Into Members_adminlog(id,userid,pass,logintime,ip,isok) Values(@id,@userid,@pass,@logintime,@ip,@isok)"
            cmd = New OleDbCommand(strSQL, conn)
            cmd.Parameters.Add(New OleDbParameter("@id", OleDbType.Integer))
            cmd.Parameters.Add(New OleDbParameter("@userid", OleDbType.VarChar, 50))
            cmd.Parameters.Add(New OleDbParameter("@pass", OleDbType.VarChar, 50))
            cmd.Parameters.Add(New OleDbParameter("@logintime", OleDbType.Date))
            cmd.Parameters.Add(New OleDbParameter("@ip", OleDbType.VarChar, 50))
            cmd.Parameters.Add(New OleDbParameter("@isok", OleDbType.Integer))
            cmd.Parameters("@id").Value = i
            cmd.Parameters("@userid").Value = Login_UserId
            cmd.Parameters("@pass").Value = Login_UserName
            cmd.Parameters("@logintime").Value = DateTime.Now
            cmd.Parameters("@ip").Value = hostinf.AddressList(0).ToString()
            cmd.Parameters("@isok").Value = 1
            cmd.ExecuteNonQuery()
            conn.Close()

            ' The login form is only hidden here, so its FormClosing handler does not run on a
            ' successful login.
            Me.Hide()

            '显示主窗口
            Dim MDIParent1 As New MDIParent1()
            MDIParent1.Show()
        Else
            '无效的密码
            conn.Close()
            MessageBox.Show("无效的密码，请重试!", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            UsernameTextBox.Focus()
        End If
        Finally
            ' Runs on every path, including after the explicit closes above; calling Close on an
            ' already closed OleDbConnection does not throw.
            conn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Rewrites one appSettings value in the .exe.config file beside the executable and saves it; a
    ''' key with no matching add element leaves the file untouched. Values already read through
    ''' ConfigurationManager stay cached for this process.
    ''' </summary>
    Public Sub UpdateConfig(ByVal key As String, ByVal value As String)
        Dim strfile As String = Windows.Forms.Application.StartupPath() & "\婚介管理系统.exe.config"
        Dim xmlDoc As New XmlDocument()
        ' Clearing the resolver stops Load from fetching external DTDs or entities referenced by
        ' the file.
        xmlDoc.XmlResolver = Nothing
        xmlDoc.Load(strfile)
        Dim node As XmlNode = xmlDoc.SelectSingleNode("//appSettings")
        Dim element As XmlElement = node.SelectSingleNode("//add[@key='" + key & "']")
        If Not element Is Nothing Then
            element.SetAttribute("value", value)
            xmlDoc.Save(strfile)
        End If
    End Sub
    ''' <summary>
    ''' Same pattern as UpdateConfig, but matches an add element by its name attribute and replaces
    ''' its connectionString attribute.
    ''' </summary>
    Public Sub UpdateConfig_dns_conn(ByVal key As String, ByVal value As String)
        Dim strfile As String = Windows.Forms.Application.StartupPath() & "\婚介管理系统.exe.config"
        Dim xmlDoc As New XmlDocument()
        xmlDoc.XmlResolver = Nothing
        xmlDoc.Load(strfile)
        Dim node As XmlNode = xmlDoc.SelectSingleNode("//connectionStrings")
        Dim element As XmlElement = node.SelectSingleNode("//add[@name='" + key & "']")
        If Not element Is Nothing Then
            element.SetAttribute("connectionString", value)
            xmlDoc.Save(strfile)
        End If
    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Returns True only when HKCU\Software has a direct subkey whose name equals the checked name
    ''' exactly; the comparison is case-sensitive under VB's default binary compare.
    ''' </summary>
    Private Function IsRegeditItemExist() As Boolean
        Dim HKCU As RegistryKey = Registry.CurrentUser
        Dim Key As RegistryKey = HKCU.OpenSubKey("Software", True)
        Dim subkey() As String = Key.GetSubKeyNames
        For Each i As String In subkey
            If i = "Torsator" Then
                HKCU.Close()
                Return True
            End If
        Next
        HKCU.Close()
        Return False
    End Function

    ''' <summary>
    ''' Expects hex text, two characters per byte: "A1FF" gives i = 4/2 - 1 = 1, so two bytes. An
    ''' odd length such as 5 rounds 1.5 up to 2, and the last Substring(4, 2) then throws.
    ''' </summary>
    Public Shared Function Decrypt(ByVal pToDecrypt As String, ByVal sKey As String) As String
        Dim des As New DESCryptoServiceProvider()
        Dim inputByteArray() As Byte
        Dim i As Integer
        Dim tint As Integer
        i = pToDecrypt.Length / 2 - 1
        ReDim inputByteArray(i)
        For tint = 0 To i
            Dim x As Integer
            x = Convert.ToInt32(pToDecrypt.Substring(tint * 2, 2), 16)
            inputByteArray(tint) = CType(x, Byte)
        Next
        'Key 必须是8位
        des.Key = Encoding.ASCII.GetBytes(sKey)
        'IV 必须是8位
        des.IV = Encoding.ASCII.GetBytes(sKey)
        Dim ms As New System.IO.MemoryStream()
        ' In Write mode, ciphertext goes into the decryptor and plaintext collects in ms.
        ' FlushFinalBlock strips the padding and throws CryptographicException for a wrong key or
        ' corrupt input; the result is decoded with the system ANSI code page.
        Dim cs As New CryptoStream(ms, des.CreateDecryptor(), CryptoStreamMode.Write)
        cs.Write(inputByteArray, 0, inputByteArray.Length)
        cs.FlushFinalBlock()
        Return Encoding.Default.GetString(ms.ToArray())
    End Function

    ''' <summary>
    ''' While the update thread is running, or sleeping in its two-second pause (WaitSleepJoin),
    ''' closing is cancelled so a download is not cut off. Otherwise the form is disposed, and any
    ''' exception here is swallowed.
    ''' </summary>
    Private Sub LoginForm1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            If t.ThreadState = System.Threading.ThreadState.Running Or t.ThreadState = System.Threading.ThreadState.WaitSleepJoin Then
                e.Cancel = True
            Else
                Dispose()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub LoginForm1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Disables the cross-thread check so the worker thread in ProcUpdate can touch controls,
        ' for example through w in DownFile and the Refresh call.
        Control.CheckForIllegalCrossThreadCalls = False
        SetMid(Me)
        Dim StrAuth As String


        ' A flag of "1" marks that an update has just run: the pre-update copy in bak is copied
        ' back over the working database, in case the downloaded files replaced it, and the flag
        ' is reset so this happens once.
        If Config.DataBaseNew = "1" Then
            Config.DataBaseNew = "0"
            Dim backupdb As String = Application.StartupPath & "\bak\mydb.mdb"
            Dim usedb As String = Application.StartupPath & "\database\mydb.mdb"
            If File.Exists(backupdb) Then
                If File.Exists(usedb) Then
                    File.Delete(usedb)
                End If
                File.Copy(backupdb, usedb)
            End If
        End If


        ' "*" is kept as literal text; any other RegKey value is treated as hex DES ciphertext and
        ' decrypted for comparison with the registry value.
        StrAuth = System.Configuration.ConfigurationManager.AppSettings("RegKey")
        If StrAuth = "*" Then

        Else
            StrAuth = Decrypt(StrAuth, "CHANGEME")
        End If


        ' The title shows the full edition only when the registry subkey exists and its stored
        ' RegKey equals the decrypted config key; every other case shows the trial edition.
        If (IsRegeditItemExist()) Then
            Dim StrRealAuth As String
            StrRealAuth = Registry.CurrentUser.OpenSubKey("software", True).OpenSubKey("Torsator").OpenSubKey("Torsator.INI").GetValue("RegKey")
            If StrAuth = StrRealAuth Then
                Me.Text = "红豆婚介管理系统V" & Config.VER & "正式版"
            Else
                Me.Text = "红豆婚介管理系统V" & Config.VER & "试用版"
            End If
        Else
            Me.Text = "红豆婚介管理系统V" & Config.VER & "试用版"
        End If

        Try
            Dim Pinger As New Ping
            ' The update check runs only when the host answers the ping. A failed reply or an
            ' exception, for example an unresolvable host, just enables OK.
            Dim PingReply As PingReply = Pinger.Send("wap.update.example")
            If PingReply.Status = IPStatus.Success Then
                ' More than one process with this name means another copy is already running, so
                ' this copy disposes its login form without checking for updates.
                If Process.GetProcessesByName(Process.GetCurrentProcess.ProcessName).Length > 1 Then
                    Me.Dispose()
                    Exit Sub
                End If
                t = New Thread(AddressOf ProcUpdate)
                t.Start()
                Label1.Visible = True
                Label1.BringToFront()
                ' OK stays disabled until ProcUpdate calls SetUi(True, False), which happens only
                ' when no update is needed.
                OK.Enabled = False
            Else
                OK.Enabled = True
            End If
        Catch ex As Exception
            OK.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Runs on the worker thread t: it asks the web service for its version, and if that is newer
    ''' it backs up the database, downloads every listed file, records the new version and exits
    ''' through startExe.
    ''' </summary>
    Sub ProcUpdate()
        If Label1.InvokeRequired Then
            Dim d As New delagateSetText(AddressOf w)
            Dim arg(0) As Object
            arg(0) = "联系服务器。检测更新中。。。"
            Label1.Invoke(d, arg)
        Else
            w("联系服务器。检测更新中。。。")
        End If
        Try
            Dim ws As New 婚介管理系统.WsUpdateServer.UploadServer
            ws.Url = Config.ServerUrl & "/UploadServer.asmx"
            ws.UserAgent = Config.UA
            StrLocalVer = Config.VER
            StrServerVer = ws.ServerVer()
            InitUi()
            Me.Invoke(New dd(AddressOf Me.Refresh))

            '休息两秒钟
            Thread.Sleep(2000)
            ' Version compares each component as a number: local "2.1.0" against server "2.10"
            ' compares minor 1 with 10, gives -1, and so starts the update.
            If New Version(StrLocalVer).CompareTo(New Version(StrServerVer)) < 0 Then
                ' OK stays disabled and the progress bar hidden while the database is copied to
                ' bak; the bar is shown only afterwards, for the downloads.
                SetUi(False, False)
                Dim backupdb As String = Application.StartupPath & "\bak\mydb.mdb"
                Dim usedb As String = Application.StartupPath & "\database\mydb.mdb"
                If File.Exists(backupdb) Then
                    File.Delete(backupdb)
                End If
                If File.Exists(usedb) Then
                    File.Copy(usedb, backupdb)
                End If
                SetUi(False, True)

                Files = ws.NewFileFiles()
                If Not Files Is Nothing Then
                    IntFileCount = Files.Length
                Else
                    IntFileCount = 0
                End If
                ' The version and database flag change only when at least one file was listed;
                ' with an empty list the process still exits through startExe.
                If IntFileCount > 0 Then
                    For i As Integer = 0 To IntFileCount - 1
                        DownFile(Config.ServerUrl & "/NewFiles/" & Files(i))
                    Next
                    Config.VER = StrServerVer
                    Config.DataBaseNew = "1"
                End If

                startExe()
            Else
                ' No update is needed: login is enabled, and the progress bar stays hidden.
                SetUi(True, False)
                If Label1.InvokeRequired Then
                    Dim d As New delagateSetText(AddressOf w)
                    Dim arg(0) As Object
                    arg(0) = "您的版本是最新版本，无须更新。。。"
                    Label1.Invoke(d, arg)
                Else
                    w("您的版本是最新版本，无须更新。。。")
                End If
            End If

        Catch ex As Exception
            ' Any failure, including one raised by DownFile, ends the update here, so later files
            ' are not downloaded and startExe is not reached.
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Delegate Sub dd()
    Private Delegate Sub delagateSetText(ByVal t As String)

    ''' <summary>
    ''' Launches setup.exe from the application folder when it exists, then ends the whole process
    ''' with exit code 0 either way.
    ''' </summary>
    Sub startExe()
        Dim exe As String = Application.StartupPath & "\setup.exe"
        If File.Exists(exe) Then
            Process.Start(exe)
        End If
        Environment.Exit(0)
        Me.Close()
    End Sub

    Sub DownFile(ByVal Url As String)
        Dim r As BinaryReader
        Dim writer As BinaryWriter
        Dim offset As Integer = 0
        Dim bufferSize As Integer = 1024
        Dim buffer() As Byte = New Byte(bufferSize - 1) {}
        Dim readCount As Integer = 0
        Dim writeCount As Integer = 0
        Dim FileSize As Integer = 0
        Try
            Url = Url.ToLower
            Url = Url.Replace("\", "/")
            Url = Url.Replace("//", "/")
            Url = Url.Replace(":/", "://")
            ' The local relative path is whatever follows "/newfiles/", so "a/b.dll" becomes
            ' StartupPath\a\b.dll.
            Dim LocalFile As String = Url.Substring(Url.IndexOf("/newfiles/") + Len("/newfiles/"))
            LocalFile = Application.StartupPath & "\" & LocalFile
            LocalFile = LocalFile.Replace("/", "\").Replace("\", Path.DirectorySeparatorChar)
            LocalFile = LocalFile.Replace("\\", "\")
            ' BasePath ends with a separator, so a sibling folder that shares the name prefix
            ' fails the check. GetFullPath resolves ".." first, so any path leading outside the
            ' application folder is rejected.
            Dim BasePath As String = Path.GetFullPath(Application.StartupPath).TrimEnd(Path.DirectorySeparatorChar) & Path.DirectorySeparatorChar
            LocalFile = Path.GetFullPath(LocalFile)
            If Not LocalFile.StartsWith(BasePath, StringComparison.OrdinalIgnoreCase) Then
                Throw New IOException("文件路径无效：" & LocalFile)
            End If

            Dim LocalpathT As String = LocalFile.Substring(0, LocalFile.LastIndexOf(Path.DirectorySeparatorChar))
            If (Not Directory.Exists(LocalpathT)) Then
                Directory.CreateDirectory(LocalpathT)
            End If

            Dim request As HttpWebRequest = CType(WebRequest.Create(Url), HttpWebRequest)
            request.UserAgent = Config.UA
            request.CookieContainer = New CookieContainer
            Dim response As HttpWebResponse = CType(request.GetResponse(), HttpWebResponse)
            FileSize = response.ContentLength
            SetProgress(response.ContentLength, 0)
            ' FileMode.Create overwrites an existing file of the same name.
            Dim stream As New FileStream(LocalFile, FileMode.Create)
            r = New BinaryReader(response.GetResponseStream())
            writer = New BinaryWriter(stream)
            readCount = r.Read(buffer, 0, buffer.Length)
            Do While (readCount > 0)
                offset += readCount
                writeCount += readCount
                SetProgress(FileSize, writeCount)
                writer.Write(buffer, 0, readCount)
                readCount = r.Read(buffer, 0, buffer.Length)
                ' Progress text is the written fraction as a percentage, e.g. 512 of 2048 bytes
                ' gives 0.25, shown as about 25 % in the current culture's format.
                Me.w("进度：" & (writeCount / FileSize).ToString("p"))
            Loop
        Catch ex As Exception
            ' Rethrows with the URL appended to the message, so ProcUpdate's message box names the
            ' file that failed.
            Throw New IOException(ex.Message & Url, ex)
        Finally
            ' Closing the writer also closes the FileStream beneath it.
            If Not writer Is Nothing Then
                writer.Close()
            End If
            If Not r Is Nothing Then
                r.Close()
            End If
        End Try
    End Sub

    Sub InitUi()
        w("联系服务器。检测更新中。。。")
    End Sub
    ''' <summary>
    ''' Sets the status label's text by passing a lambda to OnUiThread with Label1 as its control;
    ''' ProcUpdate and DownFile call it from the worker thread.
    ''' </summary>
    Sub w(ByVal StrInfo As String)
        OnUiThread(Label1, Sub() Label1.Text = StrInfo)
    End Sub

    Private Sub SetUi(ByVal okEnabled As Boolean, ByVal pbVisible As Boolean)
        OnUiThread(Me, Sub()
                           OK.Enabled = okEnabled
                           pb.Visible = pbVisible
                       End Sub)
    End Sub

    ''' <summary>
    ''' Maximum is set before Value because a ProgressBar throws when Value falls outside
    ''' Minimum..Maximum.
    ''' </summary>
    Private Sub SetProgress(ByVal max As Integer, ByVal value As Integer)
        OnUiThread(pb, Sub()
                           pb.Minimum = 0
                           pb.Maximum = max
                           pb.Value = value
                       End Sub)
    End Sub

End Class
