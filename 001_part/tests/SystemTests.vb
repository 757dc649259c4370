Imports 婚介管理系统

Public Class SystemTests
    Private Function MainWindow() As MDIParent1
        ' The login globals are set before the window is built, since the window is created right
        ' after them.
        Login_UserId = 1
        Login_UserName = "admin"
        Dim main As New MDIParent1
        main.Show()
        Return main
    End Function

    <Fact>
    Public Sub SettingsSavedInMemberSystemAreAppliedByTheMainWindow()
        Harness.FreshDatabase()
        Dim main As MDIParent1 = MainWindow()
        Assert.True(main.ToolStrip.Visible)
        ' The edits are queued with BeginInvoke, so they run on the modal dialog's message loop
        ' after the handler returns instead of before the dialog finishes showing.
        Harness.OnDialog(Of member_system)(Sub(f) f.BeginInvoke(New MethodInvoker(Sub()
                                                                                    f.CheckBox2.Checked = False
                                                                                    f.TextBox2.Text = "入会登记表"
                                                                                    f.Button1.PerformClick()
                                                                                End Sub)))
        main.ContentsToolStripMenuItem.PerformClick()
        ' Unchecking CheckBox2 stores id_gjl 0, and the main window hides its toolbar as soon as
        ' the settings dialog returns.
        Assert.False(main.ToolStrip.Visible)
        Assert.Equal(0L, Harness.Scalar("select id_gjl from members_system where id=1"))
        Assert.Equal("入会登记表", Harness.Scalar("select id_rhbt from members_system where id=1"))
    End Sub

    <Fact>
    Public Sub LockScreenRefusesAWrongPasswordAndOpensOnTheRightOne()
        Harness.FreshDatabase()
        Dim main As MDIParent1 = MainWindow()
        Dim lock As New system_Lock With {.parent_form = main}
        lock.Show()
        Assert.False(main.Visible)
        lock.TextBox1.Text = "654321"
        lock.Button1.PerformClick()
        ' The lock form is still visible after Close, so it stays open while the password is
        ' wrong.
        lock.Close()
        Assert.Equal({"无效的密码，请重试!"}, Harness.Messages)
        Assert.True(lock.Visible)
        lock.TextBox1.Text = "123456"
        lock.Button1.PerformClick()
        Assert.False(lock.Visible)
        Assert.True(main.Visible)
    End Sub

    <Fact>
    Public Sub RegistrationRefusesAnUnreadableKeyAndTheProgramStaysTrial()
        Harness.FreshDatabase()
        Dim reg As New system_reg
        reg.Show()
        reg.TextBox3.Text = "NOT-A-KEY"
        reg.Button1.PerformClick()
        Assert.Equal({"注册码无效，请重新输入！"}, Harness.Messages)
        ' A refused key leaves RegKey at "*", and the main window's title still shows the trial
        ' label.
        Assert.Equal("*", XmlConfig.GetConfig("RegKey"))
        Assert.Contains("试用版", MainWindow().Text)
    End Sub
End Class
