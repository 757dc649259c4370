Imports System.IO
Imports 婚介管理系统

Public Class LoginTests
    ''' <summary>
    ''' SignIn builds a new LoginForm1 each time, so earlier attempts leave nothing behind, and
    ''' returns it so the caller can check whether it hid itself; any message box the OK click
    ''' raises is answered by the harness timer while the click is still running.
    ''' </summary>
    Private Function SignIn(ByVal user As String, ByVal password As String) As LoginForm1
        Dim login As New LoginForm1
        login.Show()
        login.UsernameTextBox.Text = user
        login.PasswordTextBox.Text = password
        login.OK.PerformClick()
        Return login
    End Function

    <Fact>
    Public Sub AdminLogsInToTheMainWindowAndIsLogged()
        Harness.FreshDatabase()
        ' A correct admin login must hide the login form, show a visible MDIParent1, set
        ' Login_UserId to 1, and write log row 1000 for user '1' with isok=1 and "admin" in its
        ' pass column.
        Dim login As LoginForm1 = SignIn("admin", "123456")
        Assert.False(login.Visible)
        Assert.Contains(Application.OpenForms.Cast(Of Form), Function(f) TypeOf f Is MDIParent1 AndAlso f.Visible)
        Assert.Equal(1, Login_UserId)
        Assert.Equal("admin", Harness.Scalar("select pass from members_adminlog where id=1000 and userid='1' and isok=1"))
        ' id_ask_zt of admin row 1 must read 1 after the login.
        Assert.Equal(1L, Harness.Scalar("select id_ask_zt from members_admin where id=1"))
    End Sub

    <Fact>
    Public Sub WrongPasswordIsRefused()
        Harness.FreshDatabase()
        ' The first attempt checks the seeded password; the stored admin_psd is then replaced with
        ' the program's 32-character MD5 of "红豆", so the "绿豆" attempt is refused against a hash
        ' the test set itself.
        Dim login As LoginForm1 = SignIn("admin", "654321")
        Harness.Scalar("update members_admin set admin_psd='" & MD5("红豆", 32) & "' where id=1")
        login = SignIn("admin", "绿豆")
        ' Both refusals give the same message, the last login form stays visible, and neither
        ' failed attempt writes a log row.
        Assert.Equal({"无效的密码，请重试!", "无效的密码，请重试!"}, Harness.Messages)
        Assert.True(login.Visible)
        Assert.Equal(0L, Harness.Scalar("select count(*) from members_adminlog"))
    End Sub

    <Fact>
    Public Sub EmptyUserNameOrPasswordIsRefused()
        Harness.FreshDatabase()
        ' Each empty field is checked on its own form, and the messages must arrive in this order:
        ' user name first, then password.
        SignIn("", "123456")
        SignIn("admin", "")
        Assert.Equal({"用户名不能为空!", "密码不能为空!"}, Harness.Messages)
    End Sub

    <Fact>
    Public Sub HomeScreenOpensInTheMainWindowAndWritesTheLookupFiles()
        Harness.FreshDatabase()
        ' Deleting ClassList.xml first proves that showing MDIParent1 writes it, rather than
        ' finding an older copy.
        File.Delete(Path.Combine(Application.StartupPath, "xml", "ClassList.xml"))
        ' Setting the login globals directly skips the login form.
        Login_UserId = 1
        Login_UserName = "admin"
        Dim main As New MDIParent1
        main.Show()
        Assert.Contains(main.MdiChildren, Function(f) TypeOf f Is Main)
        ' Both lookup files are read as GB2312.
        Dim classes As String = File.ReadAllText(Path.Combine(Application.StartupPath, "xml", "ClassList.xml"), System.Text.Encoding.GetEncoding("GB2312"))
        Assert.Contains("info='普通会员'", classes)
        Assert.Contains("info='admin'", File.ReadAllText(Path.Combine(Application.StartupPath, "xml", "AdminList.xml"), System.Text.Encoding.GetEncoding("GB2312")))
    End Sub

    <Fact>
    Public Sub SettingsToolSavesLocalModeIntoTheProgramsConfig()
        Harness.FreshDatabase()
        Dim config As String = Path.Combine(Application.StartupPath, "婚介管理系统.exe.config")
        Dim original As String = File.ReadAllText(config)
        Try
            ' RegPath is set to a share and the data source is set to x.mdb, so saving in local
            ' mode must put both back.
            File.WriteAllText(config, original.Replace("key=""RegPath"" value=""""", "key=""RegPath"" value=""\\server\share""").Replace("database\mydb.mdb;Persist", "x.mdb;Persist"))
            Dim tool As New 数据库设置.Form1
            tool.Show()
            tool.RadioButton1.Checked = True
            tool.Button2.PerformClick()
            Assert.Equal({"本地数据库设置成功。"}, Harness.Messages)
            Dim saved As New Xml.XmlDocument
            saved.Load(config)
            Assert.Equal("", saved.SelectSingleNode("//add[@key='RegPath']/@value").Value)
            Assert.Equal("0", saved.SelectSingleNode("//add[@key='RegCopy']/@value").Value)
            Assert.Equal("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=|DataDirectory|\database\mydb.mdb;Persist Security Info=False;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;", saved.SelectSingleNode("//add[@name='DNS']/@connectionString").Value)
        Finally
            ' The original config is restored even when an assertion fails, so later tests read
            ' the unchanged file.
            File.WriteAllText(config, original)
        End Try
    End Sub
End Class
