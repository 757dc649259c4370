' Lets the user choose between a local Access database and one in a shared folder on another
' computer, rewrites the application's config file to match, and can upgrade the local database
' schema. On load, the RegCopy and RegPath appSettings decide which radio button is checked and
' what the path box shows. The radio handlers and the browse button keep the path box and browse
' button enabled only in shared mode. Saving writes the DNS and DSN2 connection strings and the
' RegCopy, RegIp and RegPath settings through helper methods that each load, edit and save the
' config file separately. The upgrade button creates tables, adds columns and inserts lookup rows,
' swallowing the errors of each step so it can be run again.
Imports System.Net
Imports System.Data.OleDb
Imports System.Xml
Imports System.Configuration

Public Class Form1
    ''' <summary>
    ''' Local mode clears and locks the path box, because the local branch of Button2_Click builds
    ''' its connection strings without the path.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        TextBox1.Text = ""
        TextBox1.Enabled = False
        Button1.Enabled = False
    End Sub

    ''' <summary>
    ''' Shared mode clears the box so a folder must be chosen again; Form1_Load keeps the saved path
    ''' only because it sets TextBox1.Text after checking a radio button.
    ''' </summary>
    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        TextBox1.Text = ""
        TextBox1.Enabled = True
        Button1.Enabled = True
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If RadioButton2.Checked = True Then
            ' Only an OK result copies the chosen folder into the box; the enable calls repeat
            ' what RadioButton2_CheckedChanged already did.
            If FolderBrowserDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                TextBox1.Text = FolderBrowserDialog1.SelectedPath
                TextBox1.Enabled = True
                Button1.Enabled = True
            Else
                ' A cancelled dialog leaves the existing text in the box unchanged and only shows
                ' a prompt.
                Dim msgIcon As Windows.Forms.MessageBoxIcon = MessageBoxIcon.Information
                MessageBox.Show("请选择一台服务数据库", "红豆婚介管理软件", MessageBoxButtons.OK, msgIcon)
            End If
        Else
            ' Reached only if the button was clicked while local mode is selected; it puts the
            ' controls back into the local-mode state.
            TextBox1.Text = ""
            TextBox1.Enabled = False
            Button1.Enabled = False
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Saves the chosen mode. Shared mode requires a non-empty path; either mode ends by closing
    ''' the form after all config writes have been saved.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If RadioButton2.Checked = True Then
            If TextBox1.Text = "" Then

                Dim msgIcon As Windows.Forms.MessageBoxIcon = MessageBoxIcon.Information
                MessageBox.Show("请设置共享的数据库文件夹", "红豆婚介管理软件", MessageBoxButtons.OK, msgIcon)
            Else

                Dim strTemp, strNetConnection, strAppId, strIp, strName, strNetPythonConnection As String
                Dim intLen As Integer
                Dim strParts() As String

                ' The local machine name is the host to resolve whenever the path is not a UNC
                ' path, such as a mapped drive letter or a local folder.
                Dim strComputerName As String = Environment.MachineName()
                Dim strNetPath As String = TextBox1.Text()


                ' Takes the server name from a UNC path: "\\srv\share\db" loses its first
                ' character to give "\srv\share\db", which splits into "", "srv", "share", "db",
                ' so index 1 is "srv".
                If Strings.Left(strNetPath, 2) = "\\" Then
                    strTemp = strNetPath
                    intLen = Len(strTemp)
                    strTemp = Strings.Right(strTemp, intLen - 1)
                    strParts = strTemp.Split("\"c)
                    strName = strParts(1)

                Else
                    strName = strComputerName
                End If
                ' Exceptions from name resolution are not caught here, so a failed lookup stops
                ' the save before any config entry is written.
                Dim ipHost As IPHostEntry = Dns.GetHostEntry(strName)
                ' Fallback when every address is IPv6 link-local; an empty address list would make
                ' this index throw before the loop runs.
                strIp = ipHost.AddressList(0).ToString
                For Each ipAddr As IPAddress In ipHost.AddressList
                    If Not ipAddr.IsIPv6LinkLocal Then
                        strIp = ipAddr.ToString
                        Exit For
                    End If
                Next

                ' The shared folder is expected to contain mydb.mdb; nothing here checks that the
                ' file exists.
                strNetConnection = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & TextBox1.Text & "\mydb.mdb;Persist Security Info=False;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"

                ' The DNS connection string is written before the IP-based one; each
                ' UpdateConfig_dns_conn call reloads the file, so the second write keeps the
                ' first.
                UpdateConfig_dns_conn("DNS", strNetConnection)

                ' Only the first resolved address that is not IPv6 link-local is used. The same address goes into DSN2, RegIp
                ' and the message below.
                strNetPythonConnection = "Data Source=" & strIp & ";Initial Catalog=12925;Integrated Security=SSPI;"

                UpdateConfig_dns_conn("DSN2", strNetPythonConnection)

                ' RegCopy = 1 is what Form1_Load reads to select shared mode next time; the
                ' Integer is converted to the string "1".
                UpdateConfig("RegCopy", 1)
                UpdateConfig("RegIp", strIp)
                ' RegPath stores the folder exactly as typed or picked, so Form1_Load can show it
                ' again.
                UpdateConfig("RegPath", TextBox1.Text)
                Dim msgIcon As Windows.Forms.MessageBoxIcon = MessageBoxIcon.Information
                MessageBox.Show("服务器电脑为" & strIp & "的网络数据设置已经成功。", "红豆婚介管理软件", MessageBoxButtons.OK, msgIcon)
                Me.Close()
            End If

        Else
            Dim strNetConnection, strNetPythonConnection As String
            ' |DataDirectory| is substituted by ADO.NET when the connection opens, so the local
            ' file is found relative to that directory instead of a fixed path.
            strNetConnection = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=|DataDirectory|\database\mydb.mdb;Persist Security Info=False;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"

            UpdateConfig_dns_conn("DNS", strNetConnection)

            ' The local DSN2 uses localhost in place of a resolved address, so no DNS lookup
            ' happens in this branch.
            strNetPythonConnection = "Data Source=localhost;Initial Catalog=12925;Integrated Security=SSPI;"

            UpdateConfig_dns_conn("DSN2", strNetPythonConnection)
            ' These three values undo the shared-mode settings: RegCopy 0 selects local mode on
            ' the next load and the empty RegPath leaves the box blank.
            UpdateConfig("RegCopy", 0)
            UpdateConfig("RegIp", 0)
            UpdateConfig("RegPath", "")
            Dim msgIcon As Windows.Forms.MessageBoxIcon = MessageBoxIcon.Information
            MessageBox.Show("本地数据库设置成功。", "红豆婚介管理软件", MessageBoxButtons.OK, msgIcon)
            Me.Close()
        End If
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The string from getSystemParam is implicitly converted to Integer, so the config must
        ' hold a numeric RegCopy entry; a missing entry returns "" and the conversion fails.
        Dim intCopy As Integer = getSystemParam("RegCopy")
        Dim strPath As String = getSystemParam("RegPath")
        ' Only 0 and 1 are handled; any other number leaves both radio buttons and the controls in
        ' their designer state.
        If intCopy = 0 Then
            RadioButton1.Checked = True
            TextBox1.Enabled = False
            Button1.Enabled = False
        ElseIf intCopy = 1 Then
            RadioButton2.Checked = True
            TextBox1.Enabled = True
            Button1.Enabled = True
        End If
        ' Set last because checking either radio button raises its CheckedChanged handler, which
        ' clears the box; setting the text earlier would lose the saved path.
        TextBox1.Text = strPath
    End Sub
 
    ''' <summary>
    ''' Returns the value attribute of the appSettings entry whose key matches, or "" when no such
    ''' entry exists. The file is read fresh on each call.
    ''' </summary>
    Public Function getSystemParam(ByVal key As String) As String
        ' The config file is located next to the running executable, so running from another
        ' folder reads a different file or fails to load.
        Dim cfgPath As String = Application.StartupPath() & "\婚介管理系统.exe.config"
        Dim doc As New XmlDocument()
        ' Clearing the resolver stops XmlDocument from fetching any external DTD or entity the
        ' file refers to while loading.
        doc.XmlResolver = Nothing
        doc.Load(cfgPath)
        Dim root As XmlNode = doc.SelectSingleNode("//appSettings")
        ' The key is placed inside single quotes in the XPath text, so a key containing an
        ' apostrophe makes the expression invalid.
        Dim temp As XmlElement = root.SelectSingleNode("//add[@key='" & key & "']")
        If Not (temp Is Nothing) Then
            Return temp.GetAttribute("value")
        End If
        Return ""
    End Function

    ''' <summary>
    ''' Same lookup as getSystemParam, but on connectionStrings entries matched by name, returning
    ''' their connectionString attribute or "".
    ''' </summary>
    Public Function getSystemParam_dns(ByVal key As String) As String
        Dim cfgPath As String = Application.StartupPath() & "\婚介管理系统.exe.config"
        Dim doc As New XmlDocument()
        doc.XmlResolver = Nothing
        doc.Load(cfgPath)
        Dim root As XmlNode = doc.SelectSingleNode("//connectionStrings")
        Dim temp As XmlElement = root.SelectSingleNode("//add[@name='" & key & "']")
        If Not (temp Is Nothing) Then
            Return temp.GetAttribute("connectionString")
        End If
        Return ""
    End Function

    ''' <summary>
    ''' Updates an existing appSettings entry and saves the file; a key with no entry is neither
    ''' created nor reported, and the file is left untouched.
    ''' </summary>
    Public Sub UpdateConfig(ByVal key As String, ByVal value As String)
        Dim cfgPath As String = Application.StartupPath() & "\婚介管理系统.exe.config"
        Dim doc As New XmlDocument()
        doc.XmlResolver = Nothing
        doc.Load(cfgPath)
        Dim root As XmlNode = doc.SelectSingleNode("//appSettings")
        Dim temp As XmlElement = root.SelectSingleNode("//add[@key='" & key & "']")
        If Not (temp Is Nothing) Then
            temp.SetAttribute("value", value)
            doc.Save(cfgPath)
        End If
    End Sub

    ''' <summary>
    ''' Connection-string counterpart of UpdateConfig: changes the connectionString attribute of an
    ''' existing named entry and saves only when the entry is found.
    ''' </summary>
    Public Sub UpdateConfig_dns_conn(ByVal key As String, ByVal value As String)
        Dim cfgPath As String = Application.StartupPath() & "\婚介管理系统.exe.config"
        Dim doc As New XmlDocument()
        doc.XmlResolver = Nothing
        doc.Load(cfgPath)
        Dim root As XmlNode = doc.SelectSingleNode("//connectionStrings")
        Dim temp As XmlElement = root.SelectSingleNode("//add[@name='" & key & "']")
        If Not (temp Is Nothing) Then
            temp.SetAttribute("connectionString", value)
            doc.Save(cfgPath)
        End If
    End Sub

    ''' <summary>
    ''' Upgrades the schema. Each Try block is a unit: the first failing statement skips the rest of
    ''' that block, and errors are discarded, so rerunning skips existing tables, columns and rows.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Built from the DNS connection string held by ConfigurationManager, not from the file
        ' helpers above, so it targets whichever database that setting named when the
        ' configuration was read.
        Dim myConnection As New System.Data.OleDb.OleDbConnection(System.Configuration.ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim folder_class As ADOX.Catalog
        Dim cmd As OleDb.OleDbCommand
        Dim cn As ADODB.Connection
        folder_class = New ADOX.CatalogClass
        cn = New ADODB.ConnectionClass
        ' Unlike myConnection, the ADOX catalog always works on mydb.mdb in the database folder
        ' under the startup path, whatever DNS points to.
        cn.Open("Provider=Microsoft.Jet.OLEDB.4.0;" & "Data Source=" & Application.StartupPath & "\database\mydb.mdb")
        folder_class.ActiveConnection = cn

        Dim intNum As Integer = 0
        Dim strPath As String = ""
        Dim a11, a12, a13, a14, a15, a16, a17, a18, a19, a20, a21, a22 As String
        Dim strSvn1, strSvn2 As String
        a11 = "id_a11"
        a12 = "id_a12"
        a13 = "id_a13"
        a14 = "id_a14"
        a15 = "id_a15"
        a16 = "id_a16"
        a17 = "id_a17"
        a18 = "id_a18"
        a19 = "id_a19"
        a20 = "id_a20"
        strSvn1 = "id_uu"
        strSvn2 = "SMS_uu"
        ' Tables.Append throws when the table already exists, and the empty Catch turns that into
        ' skipping the table.
        Try
            Dim tbl As New ADOX.Table
            tbl.Name = "members_order_book"
            Dim col As New ADOX.Column
            ' ParentCatalog must be set before the column's provider properties such as
            ' AutoIncrement can be accessed.
            col.ParentCatalog = folder_class
            col.Name = "id"
            col.Type = ADOX.DataTypeEnum.adInteger
            col.Properties("AutoIncrement").Value = True
            tbl.Columns.Append(col, ADOX.DataTypeEnum.adVarWChar)
            ' The auto-increment id column becomes the primary key, so these tables get their ids
            ' from Jet rather than from inserted values.
            tbl.Keys.Append("FirstTablePrimaryKey", ADOX.KeyTypeEnum.adKeyPrimary, col)
            tbl.Columns.Append("id_num", ADOX.DataTypeEnum.adInteger, 9)
            tbl.Columns.Append("id_name", ADOX.DataTypeEnum.adVarWChar, 50)
            tbl.Columns.Append("id_sex", ADOX.DataTypeEnum.adVarWChar, 50)
            tbl.Columns.Append("id_age", ADOX.DataTypeEnum.adInteger, 9)
            tbl.Columns.Append("id_sj", ADOX.DataTypeEnum.adVarWChar, 50)
            tbl.Columns.Append("id_hn", ADOX.DataTypeEnum.adVarWChar, 50)
            tbl.Columns.Append("id_bz", ADOX.DataTypeEnum.adVarWChar, 100)
            tbl.Columns.Append("id_date", ADOX.DataTypeEnum.adDate, 0)
            tbl.Columns.Append("id_user", ADOX.DataTypeEnum.adInteger, 9)
            folder_class.Tables.Append(tbl)
        Catch ex As System.Exception
        End Try

        Try
            Dim tbl As New ADOX.Table
            tbl.Name = "members_vouchers"
            Dim col As New ADOX.Column
            col.ParentCatalog = folder_class
            col.Name = "id"
            col.Type = ADOX.DataTypeEnum.adInteger
            col.Properties("AutoIncrement").Value = True
            tbl.Columns.Append(col, ADOX.DataTypeEnum.adVarWChar)
            tbl.Keys.Append("FirstTablePrimaryKey", ADOX.KeyTypeEnum.adKeyPrimary, col)
            tbl.Columns.Append("id_class", ADOX.DataTypeEnum.adInteger, 9)
            tbl.Columns.Append("id_num", ADOX.DataTypeEnum.adInteger, 9)
            tbl.Columns.Append("id_name", ADOX.DataTypeEnum.adVarWChar, 50)
            tbl.Columns.Append("id_sex", ADOX.DataTypeEnum.adVarWChar, 50)
            tbl.Columns.Append("id_age", ADOX.DataTypeEnum.adInteger, 9)
            tbl.Columns.Append("id_sj", ADOX.DataTypeEnum.adVarWChar, 50)
            tbl.Columns.Append("id_money", ADOX.DataTypeEnum.adInteger, 9)
            tbl.Columns.Append("id_date1", ADOX.DataTypeEnum.adDate, 0)
            tbl.Columns.Append("id_date2", ADOX.DataTypeEnum.adDate, 0)
            tbl.Columns.Append("id_user", ADOX.DataTypeEnum.adInteger, 9)
            tbl.Columns.Append("id_zt", ADOX.DataTypeEnum.adInteger, 9)
            folder_class.Tables.Append(tbl)
        Catch ex As System.Exception
        End Try

        Try
            Dim tbl As New ADOX.Table
            tbl.Name = "members_order"
            Dim col As New ADOX.Column
            col.ParentCatalog = folder_class
            col.Name = "id"
            col.Type = ADOX.DataTypeEnum.adInteger
            col.Properties("AutoIncrement").Value = True
            tbl.Columns.Append(col, ADOX.DataTypeEnum.adVarWChar)
            tbl.Keys.Append("FirstTablePrimaryKey", ADOX.KeyTypeEnum.adKeyPrimary, col)
            tbl.Columns.Append("id_no", ADOX.DataTypeEnum.adDouble, 32)
            tbl.Columns.Append("id_num", ADOX.DataTypeEnum.adInteger, 9)
            tbl.Columns.Append("id_txt", ADOX.DataTypeEnum.adVarWChar, 200)
            tbl.Columns.Append("id_date", ADOX.DataTypeEnum.adDate, 0)
            tbl.Columns.Append("id_class", ADOX.DataTypeEnum.adInteger, 9)
            tbl.Columns.Append("id_pay", ADOX.DataTypeEnum.adInteger, 9)
            tbl.Columns.Append("id_pay_class", ADOX.DataTypeEnum.adInteger, 9)
            tbl.Columns.Append("id_zt", ADOX.DataTypeEnum.adInteger, 9)
            tbl.Columns.Append("id_money", ADOX.DataTypeEnum.adDouble, 32)
            tbl.Columns.Append("id_fw_name", ADOX.DataTypeEnum.adVarWChar, 50)
            tbl.Columns.Append("id_from_date", ADOX.DataTypeEnum.adDate, 0)
            tbl.Columns.Append("id_end_date", ADOX.DataTypeEnum.adDate, 0)
            tbl.Columns.Append("id_from", ADOX.DataTypeEnum.adInteger, 9)
            tbl.Columns.Append("id_user", ADOX.DataTypeEnum.adInteger, 9)
            folder_class.Tables.Append(tbl)
        Catch ex As System.Exception
        End Try

        Try
            Dim tbl As New ADOX.Table
            ' A table named members_vouchers may already exist from the earlier block;
            ' Tables.Append then throws and this block is skipped.
            tbl.Name = "members_vouchers"
            Dim col As New ADOX.Column
            col.ParentCatalog = folder_class
            col.Name = "id"
            col.Type = ADOX.DataTypeEnum.adInteger
            col.Properties("AutoIncrement").Value = True
            tbl.Columns.Append(col, ADOX.DataTypeEnum.adVarWChar)
            tbl.Keys.Append("FirstTablePrimaryKey", ADOX.KeyTypeEnum.adKeyPrimary, col)
            tbl.Columns.Append("id_class", ADOX.DataTypeEnum.adInteger, 9)
            tbl.Columns.Append("id_num", ADOX.DataTypeEnum.adInteger, 9)
            tbl.Columns.Append("id_name", ADOX.DataTypeEnum.adVarWChar, 50)
            tbl.Columns.Append("id_sex", ADOX.DataTypeEnum.adVarWChar, 10)
            tbl.Columns.Append("id_age", ADOX.DataTypeEnum.adInteger, 9)
            tbl.Columns.Append("id_sj", ADOX.DataTypeEnum.adVarWChar, 50)
            tbl.Columns.Append("id_money", ADOX.DataTypeEnum.adInteger, 9)
            tbl.Columns.Append("id_date1", ADOX.DataTypeEnum.adDate, 0)
            tbl.Columns.Append("id_date2", ADOX.DataTypeEnum.adDate, 0)
            tbl.Columns.Append("id_user", ADOX.DataTypeEnum.adInteger, 9)
            tbl.Columns.Append("id_zt", ADOX.DataTypeEnum.adInteger, 9)
            folder_class.Tables.Append(tbl)
        Catch ex As System.Exception
        End Try


        Try
            Dim tbl As New ADOX.Table
            tbl.Name = "order_uu"
            Dim col As New ADOX.Column
            col.ParentCatalog = folder_class
            col.Name = "id"
            col.Type = ADOX.DataTypeEnum.adInteger
            col.Properties("AutoIncrement").Value = True
            tbl.Columns.Append(col, ADOX.DataTypeEnum.adVarWChar)
            tbl.Keys.Append("FirstTablePrimaryKey", ADOX.KeyTypeEnum.adKeyPrimary, col)
            tbl.Columns.Append("id_no", ADOX.DataTypeEnum.adDouble, 32)
            tbl.Columns.Append("id_num", ADOX.DataTypeEnum.adInteger, 9)
            tbl.Columns.Append("id_txt", ADOX.DataTypeEnum.adVarWChar, 200)
            tbl.Columns.Append("id_uu1", ADOX.DataTypeEnum.adDouble, 32)
            tbl.Columns.Append("id_uu2", ADOX.DataTypeEnum.adDouble, 32)
            tbl.Columns.Append("id_date", ADOX.DataTypeEnum.adDate, 0)
            tbl.Columns.Append("id_class", ADOX.DataTypeEnum.adInteger, 9)
            tbl.Columns.Append("id_zt", ADOX.DataTypeEnum.adInteger, 9)
            tbl.Columns.Append("id_fb_num", ADOX.DataTypeEnum.adVarWChar, 50)
            tbl.Columns.Append("id_tj", ADOX.DataTypeEnum.adInteger, 2)
            tbl.Columns.Append("id_to", ADOX.DataTypeEnum.adInteger, 9)
            tbl.Columns.Append("id_uud", ADOX.DataTypeEnum.adDouble, 32)
            folder_class.Tables.Append(tbl)
        Catch ex As System.Exception
        End Try

        '支付方式
        Try
            ' Unlike the tables above, the id here is a plain integer key, because the seed
            ' inserts below supply ids 1 to 4 explicitly.
            Dim tbl As New ADOX.Table
            tbl.Name = "order_pay"
            tbl.Columns.Append("id", ADOX.DataTypeEnum.adInteger, 9)
            tbl.Keys.Append("FirstTablePrimaryKey", ADOX.KeyTypeEnum.adKeyPrimary, "id")
            tbl.Columns.Append("id_name", ADOX.DataTypeEnum.adVarWChar, 50)
            tbl.Columns.Append("id_order", ADOX.DataTypeEnum.adInteger, 9)
            folder_class.Tables.Append(tbl)
        Catch ex As System.Exception
        End Try

        '服务项目
        Try
            Dim tbl As New ADOX.Table
            tbl.Name = "order_service"
            tbl.Columns.Append("id", ADOX.DataTypeEnum.adInteger, 9)
            tbl.Keys.Append("FirstTablePrimaryKey", ADOX.KeyTypeEnum.adKeyPrimary, "id")
            tbl.Columns.Append("id_name", ADOX.DataTypeEnum.adVarWChar, 50)
            tbl.Columns.Append("id_order", ADOX.DataTypeEnum.adInteger, 9)
            folder_class.Tables.Append(tbl)

            '订单状态
            Dim tbl2 As New ADOX.Table
            ' order_zt shares the Try of order_service, so if order_service already exists the
            ' throw skips creating order_zt as well.
            tbl2.Name = "order_zt"
            Dim col As New ADOX.Column
            col.ParentCatalog = folder_class
            col.Name = "id"
            col.Type = ADOX.DataTypeEnum.adInteger
            ' No AutoIncrement is set, because order_zt rows are inserted later with explicit ids.
            tbl2.Columns.Append(col, ADOX.DataTypeEnum.adInteger, 9)
            tbl2.Keys.Append("FirstTablePrimaryKey", ADOX.KeyTypeEnum.adKeyPrimary, col)
            tbl2.Columns.Append("id_name", ADOX.DataTypeEnum.adVarWChar, 50)
            tbl2.Columns.Append("id_order", ADOX.DataTypeEnum.adInteger, 9)
            folder_class.Tables.Append(tbl2)
            ' Only reached when the whole block succeeds; otherwise the catalog variable keeps its
            ' reference.
            folder_class = Nothing
        Catch ex As System.Exception
        End Try

        ' Closes the ADODB connection once the catalog work is done, before the OleDb connection
        ' is opened for the SQL steps.
        cn.Close()

        Try
            myConnection.Open()
            ' Jet DDL that sets column defaults on members_order; a failure here skips the second
            ' ALTER and leaves the connection open until the next block closes it.
            strPath = "alter table  members_order  ALTER  id_txt   varchar  default ''"
            cmd = New OleDbCommand(strPath, myConnection)
            cmd.ExecuteNonQuery()

            strPath = "alter table  members_order  ALTER  id_class   int  default 0"
            cmd = New OleDbCommand(strPath, myConnection)
            cmd.ExecuteNonQuery()


            myConnection.Close()
        Catch ex As Exception

        End Try
        Try
            ' Close comes first because a throw in the previous block can leave the connection
            ' open; closing an already closed OleDbConnection does nothing.
            myConnection.Close()
            myConnection.Open()
            strPath = "alter table  order_uu  ALTER  id_zt   int  default 0"
            cmd = New OleDbCommand(strPath, myConnection)
            cmd.ExecuteNonQuery()
            myConnection.Close()
        Catch ex As Exception

        End Try

        Try
            myConnection.Close()
            myConnection.Open()
            ' Fixed ids match the non-auto-increment key; on a rerun the first insert breaks the
            ' primary key, so the order_service inserts in this block are skipped too.
            strPath = "insert into order_pay(id,id_name,id_order) values(1,'网上银行',1)"
            cmd = New OleDbCommand(strPath, myConnection)
            cmd.ExecuteNonQuery()
            strPath = "insert into order_pay(id,id_name,id_order) values(2,'银行转帐',2)"
            cmd = New OleDbCommand(strPath, myConnection)
            cmd.ExecuteNonQuery()
            strPath = "insert into order_pay(id,id_name,id_order) values(3,'上门缴费',3)"
            cmd = New OleDbCommand(strPath, myConnection)
            cmd.ExecuteNonQuery()
            strPath = "insert into order_pay(id,id_name,id_order) values(4,'邮政汇款',4)"
            cmd = New OleDbCommand(strPath, myConnection)
            cmd.ExecuteNonQuery()
            myConnection.Close()

            ' Opened again after the Close above; the four service rows use ids 1 to 4 and their
            ' order values match the ids.
            myConnection.Open()
            strPath = "insert into order_service(id,id_name,id_order) values(1,'银卡会员',1)"
            cmd = New OleDbCommand(strPath, myConnection)
            cmd.ExecuteNonQuery()
            strPath = "insert into order_service(id,id_name,id_order) values(2,'金卡会员',2)"
            cmd = New OleDbCommand(strPath, myConnection)
            cmd.ExecuteNonQuery()
            strPath = "insert into order_service(id,id_name,id_order) values(3,'水晶会员',3)"
            cmd = New OleDbCommand(strPath, myConnection)
            cmd.ExecuteNonQuery()
            strPath = "insert into order_service(id,id_name,id_order) values(4,'铂金会员',4)"
            cmd = New OleDbCommand(strPath, myConnection)
            cmd.ExecuteNonQuery()
            myConnection.Close()

        Catch ex As Exception

        End Try

        Try
            myConnection.Close()
            myConnection.Open()
            ' The two status rows use ids 3 and 1 with order values 1 and 3; a rerun fails on the
            ' first insert and adds nothing.
            strPath = "insert into order_zt(id,id_name,id_order) values(3,'成功',1)"
            cmd = New OleDbCommand(strPath, myConnection)
            cmd.ExecuteNonQuery()
            strPath = "insert into order_zt(id,id_name,id_order) values(1,'进行中',3)"
            cmd = New OleDbCommand(strPath, myConnection)
            cmd.ExecuteNonQuery()
            myConnection.Close()
        Catch ex As Exception

        End Try

        Try
            myConnection.Close()

            myConnection.Open()
            ' Each column is added with a default and then set to 0 with an UPDATE, because the
            ' default applies only to rows inserted afterwards, not to rows already in
            ' members_admin.
            strPath = "alter table  members_admin  add  " & a11 & "   int  default 0"
            cmd = New OleDbCommand(strPath, myConnection)
            cmd.ExecuteNonQuery()
            strPath = "Update members_admin  set " & a11 & "=0 "
            cmd = New OleDbCommand(strPath, myConnection)
            cmd.ExecuteNonQuery()

            ' From here to id_a20 the same ALTER-then-UPDATE pair repeats; if any of these columns
            ' already exists its ALTER throws and every later column, including the members_system
            ' ones, is skipped.
            strPath = "alter table  members_admin   add   " & a12 & "   int  default 0"
            cmd = New OleDbCommand(strPath, myConnection)
            cmd.ExecuteNonQuery()
            strPath = "Update members_admin  set " & a12 & "=0 "
            cmd = New OleDbCommand(strPath, myConnection)
            cmd.ExecuteNonQuery()

            strPath = "alter table  members_admin  add  " & a13 & "   int  default 0"
            cmd = New OleDbCommand(strPath, myConnection)
            cmd.ExecuteNonQuery()
            strPath = "Update members_admin  set " & a13 & "=0 "
            cmd = New OleDbCommand(strPath, myConnection)
            cmd.ExecuteNonQuery()

            strPath = "alter table  members_admin   add   " & a14 & "   int  default 0"
            cmd = New OleDbCommand(strPath, myConnection)
            cmd.ExecuteNonQuery()
            strPath = "Update members_admin  set " & a14 & "=0 "
            cmd = New OleDbCommand(strPath, myConnection)
            cmd.ExecuteNonQuery()

            strPath = "alter table  members_admin  add  " & a15 & "   int  default 0"
            cmd = New OleDbCommand(strPath, myConnection)
            cmd.ExecuteNonQuery()
            strPath = "Update members_admin  set " & a15 & "=0 "
            cmd = New OleDbCommand(strPath, myConnection)
            cmd.ExecuteNonQuery()

            strPath = "alter table  members_admin   add   " & a16 & "   int  default 0"
            cmd = New OleDbCommand(strPath, myConnection)
            cmd.ExecuteNonQuery()
            strPath = "Update members_admin  set " & a16 & "=0 "
            cmd = New OleDbCommand(strPath, myConnection)
            cmd.ExecuteNonQuery()

            strPath = "alter table  members_admin   add   " & a17 & "   int  default 0"
            cmd = New OleDbCommand(strPath, myConnection)
            cmd.ExecuteNonQuery()
            strPath = "Update members_admin  set " & a17 & "=0 "
            cmd = New OleDbCommand(strPath, myConnection)
            cmd.ExecuteNonQuery()

            strPath = "alter table  members_admin   add   " & a18 & "   int  default 0"
            cmd = New OleDbCommand(strPath, myConnection)
            cmd.ExecuteNonQuery()
            strPath = "Update members_admin  set " & a18 & "=0 "
            cmd = New OleDbCommand(strPath, myConnection)
            cmd.ExecuteNonQuery()

            strPath = "alter table  members_admin   add   " & a19 & "   int  default 0"
            cmd = New OleDbCommand(strPath, myConnection)
            cmd.ExecuteNonQuery()
            strPath = "Update members_admin  set " & a19 & "=0 "
            cmd = New OleDbCommand(strPath, myConnection)
            cmd.ExecuteNonQuery()

            strPath = "alter table  members_admin   add   " & a20 & "   int  default 0"
            cmd = New OleDbCommand(strPath, myConnection)
            cmd.ExecuteNonQuery()
            strPath = "Update members_admin  set " & a20 & "=0 "
            cmd = New OleDbCommand(strPath, myConnection)
            cmd.ExecuteNonQuery()
            myConnection.Close()

            'system
            myConnection.Open()
            ' Adds the first members_system column as DOUBLE with default 0, then sets existing
            ' rows to 0 for the same reason as the columns above.
            strPath = "alter table  members_system   add   " & strSvn1 & "   DOUBLE  default 0"
            cmd = New OleDbCommand(strPath, myConnection)
            cmd.ExecuteNonQuery()
            strPath = "Update members_system  set " & strSvn1 & "=0 "
            cmd = New OleDbCommand(strPath, myConnection)
            cmd.ExecuteNonQuery()

            ' The second members_system column gets default 0.1, and the following UPDATE writes
            ' 0.1 into rows that existed before the column was added.
            strPath = "alter table  members_system   add   " & strSvn2 & "   DOUBLE  default 0.1"
            cmd = New OleDbCommand(strPath, myConnection)
            cmd.ExecuteNonQuery()
            strPath = "Update members_system  set " & strSvn2 & "=0.1 "
            cmd = New OleDbCommand(strPath, myConnection)
            cmd.ExecuteNonQuery()
            myConnection.Close()
        Catch ex As Exception
            ' Only this last Catch closes the connection, so it is not left open after a failure
            ' in this final block.
            myConnection.Close()
        End Try
        ' This message is shown whatever happened above, because no Catch reports an error.
        Dim msgIcon As Windows.Forms.MessageBoxIcon = MessageBoxIcon.Information
        MessageBox.Show("数据库升级成功。", "红豆婚介管理软件", MessageBoxButtons.OK, msgIcon)

    End Sub
End Class
