Imports System.Reflection
Imports 婚介管理系统

''' <summary>The main window: the menu items and toolbar buttons of these areas, 窗口 toggles, 更改用户, 退出系统.</summary>
Public Class WindowTests
    Private Shared Function SignIn() As MDIParent1
        Drive.FreshDatabase()
        Dim login As New LoginForm1
        login.Show()
        login.UsernameTextBox.Text = "admin"
        login.PasswordTextBox.Text = "123456"
        login.OK.PerformClick()
        ' Single fails unless exactly one main window is open after signing in.
        Return Application.OpenForms.OfType(Of MDIParent1).Single()
    End Function

    Private Shared Function Item(ByVal m As MDIParent1, ByVal name As String) As ToolStripItem
        ' Non-public binding is included because menu items and toolbar buttons are looked up by
        ' name through properties that may not be public.
        Return CType(GetType(MDIParent1).GetProperty(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(m), ToolStripItem)
    End Function

    <Theory>
    <InlineData("ToolStripMenuItem", "member_birth")>
    <InlineData("ToolStripButton4", "member_birth")>
    <InlineData("SelectAllToolStripMenuItem", "party_list")>
    <InlineData("ToolStripButton3", "party_list")>
    <InlineData("StatusBarToolStripMenuItem", "member_yj_add")>
    <InlineData("订单查询ToolStripMenuItem", "order_search")>
    <InlineData("支付方式ToolStripMenuItem", "order_pay")>
    <InlineData("服务项目ToolStripMenuItem", "order_service")>
    <InlineData("等级设置ToolStripMenuItem", "data_class")>
    <InlineData("职业ToolStripMenuItem", "data_work")>
    <InlineData("学历ToolStripMenuItem", "data_edu")>
    <InlineData("收入ToolStripMenuItem", "data_money")>
    <InlineData("住房情况ToolStripMenuItem", "data_house")>
    <InlineData("备车情况ToolStripMenuItem", "data_car")>
    <InlineData("民族ToolStripMenuItem", "data_mingzu")>
    <InlineData("子女情况ToolStripMenuItem", "data_child")>
    <InlineData("ToolStripMenuItem3", "data_family")>
    <InlineData("ToolStripMenuItem4", "data_body")>
    <InlineData("相貌自评ToolStripMenuItem", "data_face")>
    <InlineData("性格类型ToolStripMenuItem", "data_xg")>
    Public Sub MenuItemOpensItsWindow(ByVal name As String, ByVal form As String)
        Dim m As MDIParent1 = SignIn()
        Dim shown As String = Nothing
        ' The dialog watcher is registered before the click, records the form's type name and
        ' closes it so the click returns.
        Drive.OnDialog(form, Sub(f)
                                 shown = f.GetType().Name
                                 f.Close()
                             End Sub)
        Item(m, name).PerformClick()
        Assert.Equal(form, shown)
    End Sub

    <Theory>
    <InlineData("订单管理ToolStripMenuItem")>
    <InlineData("ToolStripButton13")>
    Public Sub OrderManagementOpensOnceInTheMainWindow(ByVal name As String)
        Dim m As MDIParent1 = SignIn()
        Item(m, name).PerformClick()
        Item(m, name).PerformClick()
        ' After two clicks only one order_main child exists, so a second click does not open a
        ' second copy.
        Assert.Single(m.MdiChildren.OfType(Of order_main))
    End Sub

    <Fact>
    Public Sub ToolbarAndStatusBarFollowTheSettingsAndToggle()
        Drive.FreshDatabase()
        ' id_gjl 0 makes the new window start with the toolbar hidden and unchecked while the
        ' status bar stays shown.
        Harness.Scalar("update members_system set id_gjl=0 where id=1")
        Dim m As New MDIParent1
        m.Show()
        Assert.Equal({False, False, True, True}, {m.工具栏ToolStripMenuItem.Checked, m.ToolStrip.Visible, m.状态栏ToolStripMenuItem.Checked, m.StatusStrip.Visible})
        m.工具栏ToolStripMenuItem.PerformClick()
        m.状态栏ToolStripMenuItem.PerformClick()
        Assert.Equal({True, True, False, False}, {m.工具栏ToolStripMenuItem.Checked, m.ToolStrip.Visible, m.状态栏ToolStripMenuItem.Checked, m.StatusStrip.Visible})
    End Sub

    <Fact>
    Public Sub SwitchUserAnsweredNoKeepsTheSession()
        Dim m As MDIParent1 = SignIn()
        Harness.Answer = DialogResult.No
        m.SaveAsToolStripMenuItem.PerformClick()
        m.ToolStripButton11.PerformClick()
        ' The menu item and the toolbar button ask the same question, and answering No to both
        ' keeps the window.
        Assert.Equal({"您确定要切换用户吗？", "您确定要切换用户吗？"}, Harness.Messages)
        Assert.True(m.Visible)
    End Sub

    <Fact>
    Public Sub ExitAsksThenSignsTheUserOutAndClosesEverything()
        Dim m As MDIParent1 = SignIn()
        Harness.Answer = DialogResult.No
        m.ToolStripButton10.PerformClick()
        Assert.True(m.Visible)
        ' Answering No leaves id_ask_zt at 1, the value it holds after signing in.
        Assert.Equal(1L, Harness.Scalar("select id_ask_zt from members_admin where id=1"))
        Harness.Answer = DialogResult.Yes
        m.ExitToolStripMenuItem.PerformClick()
        ' The condition never becomes true, so this simply waits 300 ms for the closing to finish.
        Harness.WaitFor(Function() False, 300)
        Assert.Equal({"您确定要关闭系统吗？", "您确定要关闭系统吗？"}, Harness.Messages)
        Assert.Equal(0L, Harness.Scalar("select id_ask_zt from members_admin where id=1"))
        ' Answering Yes sets id_ask_zt back to 0 and leaves no forms open.
        Assert.Empty(Application.OpenForms.Cast(Of Form))
    End Sub
End Class
