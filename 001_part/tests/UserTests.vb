Imports 婚介管理系统

Public Class UserTests
    Private Function SignIn(ByVal user As String, ByVal password As String) As LoginForm1
        Dim login As New LoginForm1
        login.Show()
        login.UsernameTextBox.Text = user
        login.PasswordTextBox.Text = password
        ' A successful sign-in hides the login form, so Visible tells success from failure.
        login.OK.PerformClick()
        Return login
    End Function

    Private Sub AddUser(ByVal users As user_manage, ByVal name As String, ByVal enabled As Boolean)
        users.TextBox1.Text = name
        users.TextBox2.Text = "654321"
        users.TextBox3.Text = "654321"
        users.CheckBox1.Checked = enabled
        users.Button1.PerformClick()
    End Sub

    <Fact>
    Public Sub AnAddedOperatorCanLogInAndSeeHisLoginAndADisabledOneCannot()
        Harness.FreshDatabase()
        Dim users As New user_manage
        users.Show()
        AddUser(users, "zhang", True)
        AddUser(users, "li", False)
        ' Three rows: the seeded admin plus the two added operators.
        Assert.Equal(3, users.DataGridView1.RowCount)
        ' Messages from adding users are cleared, so only sign-in messages are counted below.
        Harness.Messages.Clear()
        Assert.False(SignIn("zhang", "654321").Visible)
        Assert.Equal("zhang", Login_UserName)
        ' A disabled operator gets the same refusal as a wrong password, and the login form stays
        ' open.
        Assert.True(SignIn("li", "654321").Visible)
        Assert.Equal({"无效的密码，请重试!"}, Harness.Messages)
        ' 登录记录 on his row lists the login.
        Dim logins As Integer = 0
        ' The log dialog is modal, so its row count is captured in the handler before it closes.
        Harness.OnDialog(Of user_manage_log)(Sub(f)
                                                 logins = f.DataGridView1.RowCount
                                                 f.Close()
                                             End Sub)
        ' Row 1 is zhang, so the log shows only his one sign-in.
        users.DataGridView1.CurrentCell = users.DataGridView1.Rows(1).Cells(1)
        users.Button4.PerformClick()
        Assert.Equal(1, logins)
    End Sub

    <Fact>
    Public Sub PasswordChangeNeedsTheRightOldPassword()
        Harness.FreshDatabase()
        Login_UserId = 1
        Dim psd As New member_psd
        psd.Show()
        psd.TextBox1.Text = "000000"
        psd.TextBox2.Text = "abcdef"
        psd.TextBox3.Text = "abcdef"
        psd.Button1.PerformClick()
        ' The wrong old password leaves the stored hash as the 32-character MD5 of the seeded
        ' password.
        Assert.Equal(MD5("123456", 32), Harness.Scalar("select admin_psd from members_admin where id=1"))
        psd.TextBox1.Text = "123456"
        psd.Button1.PerformClick()
        Assert.Equal({"原密码不正确!", "密码修改成功！"}, Harness.Messages)
        Assert.Equal(MD5("abcdef", 32), Harness.Scalar("select admin_psd from members_admin where id=1"))
    End Sub
End Class
