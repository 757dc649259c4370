Imports System.Net
Imports System.Xml

''' <summary>
''' 系统 › 数据库设置: the settings tool's database choice (002 Form1) inside the program. It writes
''' DNS, DSN2, RegCopy, RegIp and RegPath into 婚介管理系统.exe.config; a restart applies them.
''' </summary>
Public Class web_set
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        TextBox1.Text = ""
        TextBox1.Enabled = False
        Button1.Enabled = False
    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        TextBox1.Text = ""
        TextBox1.Enabled = True
        Button1.Enabled = True
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If FolderBrowserDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            TextBox1.Text = FolderBrowserDialog1.SelectedPath
        Else
            MessageBox.Show("请选择一台服务数据库", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If RadioButton2.Checked = True Then
            If TextBox1.Text = "" Then
                MessageBox.Show("请设置共享的数据库文件夹", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            ' The host is the first segment of a UNC path, else this computer.
            Dim strName As String = Environment.MachineName()
            If Strings.Left(TextBox1.Text, 2) = "\\" Then
                strName = TextBox1.Text.Substring(2).Split("\"c)(0)
            End If
            Dim strIp As String = Dns.GetHostEntry(strName).AddressList(0).ToString
            UpdateConfig_dns_conn("DNS", "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & TextBox1.Text & "\mydb.mdb;Persist Security Info=False;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;")
            UpdateConfig_dns_conn("DSN2", "Data Source=" & strIp & ";Initial Catalog=12925;Integrated Security=SSPI;")
            XmlConfig.GetConfig("RegCopy") = "1"
            XmlConfig.GetConfig("RegIp") = strIp
            XmlConfig.GetConfig("RegPath") = TextBox1.Text
            MessageBox.Show("服务器电脑为" & strIp & "的网络数据设置已经成功。", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            UpdateConfig_dns_conn("DNS", "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=|DataDirectory|\database\mydb.mdb;Persist Security Info=False;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;")
            UpdateConfig_dns_conn("DSN2", "Data Source=localhost;Initial Catalog=12925;Integrated Security=SSPI;")
            XmlConfig.GetConfig("RegCopy") = "0"
            XmlConfig.GetConfig("RegIp") = "0"
            XmlConfig.GetConfig("RegPath") = ""
            MessageBox.Show("本地数据库设置成功。", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        Me.Close()
    End Sub

    Private Sub web_set_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim strPath As String = XmlConfig.GetConfig("RegPath")
        If XmlConfig.GetConfig("RegCopy") = "1" Then
            RadioButton2.Checked = True
        Else
            RadioButton1.Checked = True
        End If
        TextBox1.Text = strPath
    End Sub

    ''' <summary>
    ''' Updates an existing connection string entry, matched by name, as 002 Form1 does.
    ''' </summary>
    Private Sub UpdateConfig_dns_conn(ByVal key As String, ByVal value As String)
        Dim cfgPath As String = Application.StartupPath() & "\婚介管理系统.exe.config"
        Dim doc As New XmlDocument()
        doc.XmlResolver = Nothing
        doc.Load(cfgPath)
        Dim temp As XmlElement = doc.SelectSingleNode("//connectionStrings/add[@name='" & key & "']")
        If Not (temp Is Nothing) Then
            temp.SetAttribute("connectionString", value)
            doc.Save(cfgPath)
        End If
    End Sub
End Class
