''' <summary>
''' 帮助 › 软件注册: shows RegDate and RegMachineKey as the config holds them and stores a typed
''' registration key as the config's RegKey. A key that the Decrypt of a check reading RegKey
''' (LoginForm1, Main and reg with one key, MDIParent1 with another) cannot read is refused, so no
''' check throws on it; whether the program is 正式版 stays decided by those checks alone.
''' </summary>
Public Class system_reg

    Private Sub system_reg_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TextBox1.Text = XmlConfig.GetConfig("RegDate")
        TextBox2.Text = XmlConfig.GetConfig("RegMachineKey")
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim key As String = Trim(TextBox3.Text)
        Dim readable As Boolean = key <> ""
        Try
            LoginForm1.Decrypt(key, "CHANGEME")
            MDIParent1.Decrypt(key, "YOUR_KEY")
        Catch ex As Exception
            readable = False
        End Try
        If Not readable Then
            MessageBox.Show("注册码无效，请重新输入！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            TextBox3.Focus()
            Exit Sub
        End If
        XmlConfig.GetConfig("RegKey") = key
        System.Configuration.ConfigurationManager.RefreshSection("appSettings")
        MessageBox.Show("注册码已保存，重新启动软件后生效。", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
