Imports 婚介管理系统

''' <summary>订单 › 订单管理 / 订单查询, a member's orders and the order editor.</summary>
Public Class OrderTests
    ''' <summary>
    ''' Inserts one order with the given number, member, state id_zt and amount, dated daysAgo days
    ''' back plus one more minute, so even a zero-day order is stamped before now; payment, service
    ''' name, period, match number 0 and user 1 are fixed.
    ''' </summary>
    Private Shared Sub Order(ByVal no As Double, ByVal num As Integer, ByVal state As Integer, ByVal money As Integer, ByVal daysAgo As Integer)
        Harness.Scalar("insert into members_order(id_no, id_num, id_date, id_pay, id_pay_class, id_zt, id_money, id_fw_name, id_from_date, id_end_date, id_from, id_user) values(" &
                       no & ", " & num & ", '" & Now.AddMinutes(-1).AddDays(-daysAgo).ToString("yyyy-MM-dd HH:mm:ss") & "', 1, 2, " & state & ", " & money & ", '金卡会员', '2024-01-01 00:00:00', '2025-01-01 00:00:00', 0, 1)")
    End Sub

    ''' <summary>Member 101 张三 with an order in progress (100) and a successful one (200) today, member 102 李四 with an old success (300).</summary>
    Private Shared Sub Orders()
        ' Drive.FreshDatabase also signs in user 1, whom the added orders below expect.
        Drive.FreshDatabase()
        Member(101, "张三")
        Member(102, "李四")
        Order(1, 101, 1, 100, 0)
        Order(2, 101, 3, 200, 0)
        Order(3, 102, 3, 300, 70)
    End Sub

    ''' <summary>
    ''' Selects a top-level node by key, or a child key under a parent key, and returns how many
    ''' rows the grid then shows; a key that is not found throws at (0).
    ''' </summary>
    Private Shared Function Pick(ByVal f As order_main, ByVal parent As String, ByVal node As String) As Integer
        f.TreeView1.SelectedNode = If(parent Is Nothing, f.TreeView1.Nodes.Find(node, False)(0), f.TreeView1.Nodes.Find(parent, False)(0).Nodes.Find(node, False)(0))
        Return f.DataGridView1.RowCount
    End Function

    <Fact>
    Public Sub OrderManagementListsEachBranchOfTheTree()
        Orders()
        Dim f As New order_main
        f.Show()
        Assert.Equal(3, Pick(f, Nothing, "root0"))
        ' Label3 describes the current selection and Label5 the whole table: 3 orders, 100 + 200 +
        ' 300.
        Assert.Equal("所有订单：共有订单3条，共计：" & FormatCurrency(600, 2) & "元。", f.Label3.Text)
        Assert.Equal("当前数据库中共有订单3条，共计" & FormatCurrency(600, 2) & "元。", f.Label5.Text)
        Assert.Equal(1, Pick(f, "root0", "1"))
        Assert.Equal(2, Pick(f, "root0", "3"))
        ' Under root1, the node keyed 1 shows order 2, so a child key does not mean the same
        ' filter in every branch.
        Assert.Equal(1, Pick(f, "root1", "1"))
        ' Order numbers come back as Double, hence 2D.
        Assert.Equal(2D, f.DataGridView1.Rows(0).Cells("id_no").Value)
        Assert.Equal(1, Pick(f, "root1", "3"))
        Assert.Equal(3, Pick(f, "root2", "1"))
        Assert.Equal("金卡会员", f.DataGridView1.Rows(0).Cells("id_pay_class").FormattedValue)
    End Sub

    <Fact>
    Public Sub OrderManagementFindsAMembersOrdersByNumber()
        Orders()
        Dim f As New order_main
        f.Show()
        ' An empty box and a non-number each give one message; 101 then lists its 2 orders, 100 +
        ' 200.
        For Each text As String In {"", "abc", "101"}
            f.TextBox1.Text = text
            f.Button1.PerformClick()
        Next
        Assert.Equal({"请输入会员编号", "会员编号为数字"}, Harness.Messages)
        Assert.Equal(2, f.DataGridView1.RowCount)
        Assert.Equal("编号为101：共有订单：2条，共计：" & FormatCurrency(300, 2) & "元。", f.Label3.Text)
    End Sub

    <Fact>
    Public Sub OrderManagementPagesThroughTheList()
        Orders()
        For i As Integer = 10 To 34
            Order(i, 102, 1, 1, 1)
        Next
        Dim f As New order_main
        f.Show()
        ' The test expects 14 rows per page when the form is at most 600 high and 20 rows
        ' otherwise.
        Dim size As Integer = If(f.Height <= 600, 14, 20)
        Pick(f, Nothing, "root0")
        ' 28 orders make 2 pages at either size.
        Assert.Equal({"28", "1", CStr(Math.Ceiling(28 / size))}, {f.ToolStripLabel1.Text, f.ToolStripLabel3.Text, f.ToolStripLabel4.Text})
        Dim pay As Object = f.DataGridView1.Rows(0).Cells("id_pay").FormattedValue
        f.ToolStripButton3.PerformClick()
        ' Page 2 holds 8 rows at size 20 and 14 rows at size 14, which is what Math.Min gives.
        Assert.Equal(Math.Min(size, 28 - size), f.DataGridView1.RowCount)
        ' The payment column keeps its header and formatting after paging.
        Assert.Equal({"支付方式", pay}, {f.DataGridView1.Columns("id_pay").HeaderText, f.DataGridView1.Rows(0).Cells("id_pay").FormattedValue})
        f.ToolStripButton4.PerformClick()
        ' The last page holds what is left after the full pages: 28 - 20 = 8, or 28 - 14 = 14.
        Assert.Equal(28 - (CInt(Math.Ceiling(28 / size)) - 1) * size, f.DataGridView1.RowCount)
        f.ToolStripButton2.PerformClick()
        ' Previous and then first return to a full page 1.
        f.ToolStripButton1.PerformClick()
        Assert.Equal(size, f.DataGridView1.RowCount)
        Assert.Equal("1", f.ToolStripLabel3.Text)
    End Sub

    <Fact>
    Public Sub OrderManagementOpensTheOrderTheMemberAndTheirOrders()
        Orders()
        Dim f As New order_main
        f.Show()
        Pick(f, Nothing, "root0")
        ' Order 3, the one from 70 days ago, is third, after the two orders of today.
        f.DataGridView1.CurrentCell = f.DataGridView1.Rows(2).Cells(0)
        ' The editor's MemberId holds the order number 3, not a member; the other two buttons open
        ' member 102 and that member's orders.
        Assert.Equal(3D, Opened(Of members_order_edit)(AddressOf f.Button2.PerformClick).MemberId)
        Assert.Equal(102, Opened(Of MemberInfo)(AddressOf f.Button5.PerformClick).MemberId)
        Assert.Equal(102, Opened(Of member_order)(AddressOf f.Button3.PerformClick).MemberId)
    End Sub

    <Fact>
    Public Sub OrderManagementDeletesOnlyOrdersInProgress()
        Orders()
        Dim f As New order_main
        f.Show()
        Pick(f, Nothing, "root0")
        ' Order 2 is finished and is refused; order 1 is in progress and is deleted after the
        ' confirmation.
        For Each no As Double In {2, 1}
            f.DataGridView1.CurrentCell = f.DataGridView1.Rows.Cast(Of DataGridViewRow).First(Function(r) CDbl(r.Cells("id_no").Value) = no).Cells(0)
            f.Button4.PerformClick()
        Next
        Assert.Equal({"订单记录只能删除‘进行中’的！", "您确定要删除约见信息吗？"}, Harness.Messages)
        ' id_no is cast because it is stored as a real number; the grid keeps 2 rows.
        Assert.Equal("2,3", Harness.Scalar("select group_concat(cast(id_no as int), ',') from members_order"))
        Assert.Equal(2, f.DataGridView1.RowCount)
    End Sub

    <Fact>
    Public Sub DeletingSeveralSelectedOrdersKeepsTheFinishedOnes()
        ' The same check runs on the main order list and on member 101's own orders, each from a
        ' fresh fixture.
        For Each open As Func(Of Form) In New Func(Of Form)() {Function() New order_main, Function() New member_order(101)}
            Orders()
            Dim f As Form = open()
            f.Show()
            If TypeOf f Is order_main Then Pick(f, Nothing, "root0")
            Dim grid As DataGridView = CType(f.Controls.Find("DataGridView1", True)(0), DataGridView)
            grid.CurrentCell = grid.Rows.Cast(Of DataGridViewRow).First(Function(r) CDbl(r.Cells("id_no").Value) = 1).Cells(0)
            ' All rows are selected with order 1 current, and only order 1, the one in progress,
            ' is removed.
            grid.SelectAll()
            CType(f.Controls.Find(If(TypeOf f Is order_main, "Button4", "Button2"), True)(0), Button).PerformClick()
            Assert.Equal("2,3", Harness.Scalar("select group_concat(cast(id_no as int), ',') from members_order"))
        Next
    End Sub

    <Fact>
    Public Sub MemberOrdersListsAndAddsAnOrder()
        Orders()
        Dim f As New member_order(101)
        f.Show()
        Assert.Equal("张三__个人订单", f.Text)
        Assert.Equal(2, f.DataGridView1.RowCount)
        f.TabControl1.SelectedIndex = 1
        f.TextBox1.Text = "102"
        Assert.True(f.Button4.Enabled)
        Assert.Equal(102, Opened(Of MemberInfo)(AddressOf f.Button4.PerformClick).MemberId)
        f.ComboBox1.SelectedValue = 1
        f.TextBox2.Text = "500.5"
        f.Button3.PerformClick()
        ' The new order number is today's date as yyyyMMdd followed by 0001, the first order of
        ' the day in this fixture.
        Dim no As Double = CDbl(Date.Today.ToString("yyyyMMdd") & "0001")
        ' The order is saved with state 1, the typed amount, match number 102 and the signed-in
        ' user 1.
        Assert.Equal("101,1,500.5,102,1", Harness.Scalar("select id_num || ',' || id_zt || ',' || id_money || ',' || id_from || ',' || id_user from members_order where id_no=" & no))
        Assert.Equal(0, f.TabControl1.SelectedIndex)
        Assert.Equal(3, f.DataGridView1.RowCount)
        ' The tab returns to the list: 100 + 200 + 500.5 = 800.5.
        Assert.Equal("总共有3条记录，总计" & FormatCurrency(800.5, 2) & "元。", f.Label1.Text)
        Assert.Empty(Harness.Messages)
    End Sub

    <Fact>
    Public Sub MemberOrdersRefuseABadMatchNumberOrAmount()
        Orders()
        Dim f As New member_order(101)
        f.Show()
        f.TabControl1.SelectedIndex = 1
        ' Each pair is (match number, amount); "0" passes the number check, so the last two pairs
        ' are stopped by the amount.
        For Each pair As String() In {({"", "1"}), ({"x", "1"}), ({"999", "1"}), ({"0", ""}), ({"0", "abc"})}
            f.TextBox1.Text = pair(0)
            f.TextBox2.Text = pair(1)
            f.Button3.PerformClick()
        Next
        Assert.Equal({"牵线编号不能为空", "牵线编号为数字!", "无此牵线编号!", "订单金额不能为空", "订单金额为数字!"}, Harness.Messages)
        Assert.Equal(3L, Harness.Scalar("select count(*) from members_order"))
    End Sub

    <Fact>
    Public Sub MemberOrdersEditAndDeleteAnOrder()
        Orders()
        Dim f As New member_order(101)
        f.Show()
        ' Row 1 is opened in the editor, whose Button3 saves the new amount, and the list reloads
        ' with it.
        f.DataGridView1.CurrentCell = f.DataGridView1.Rows(1).Cells(0)
        Dim no As Object = f.DataGridView1.CurrentRow.Cells("id_no").Value
        Harness.OnDialog(Of members_order_edit)(Sub(d)
                                                    d.TextBox2.Text = "888"
                                                    d.Button3.PerformClick()
                                                End Sub)
        f.Button1.PerformClick()
        Assert.Equal(888D, Harness.Scalar("select id_money from members_order where id_no=" & no.ToString()))
        Assert.Contains(f.DataGridView1.Rows.Cast(Of DataGridViewRow), Function(r) CDbl(r.Cells("id_money").Value) = 888)
        ' Then the in-progress order is deleted, leaving one row.
        f.DataGridView1.CurrentCell = f.DataGridView1.Rows.Cast(Of DataGridViewRow).First(Function(r) CInt(r.Cells("id_zt").Value) = 1).Cells(0)
        f.Button2.PerformClick()
        Assert.Equal(0L, Harness.Scalar("select count(*) from members_order where id_no=1"))
        Assert.Equal(1, f.DataGridView1.RowCount)
    End Sub

    <Fact>
    Public Sub OrderEditorSavesAndOpensTheMatchedMembersRecord()
        Orders()
        Harness.Scalar("insert into members_admin (id, admin_name) values (2, '王红')")
        ' Order 2 is given to admin 2 so the test can see whether saving keeps that owner.
        Harness.Scalar("update members_order set id_user=2 where id_no=2")
        Dim f As New members_order_edit(2)
        f.Show()
        Assert.Equal("101的2号订单", f.Text)
        ' Button1, which opens the matched member, stays off until a match number is typed.
        Assert.False(f.Button1.Enabled)
        f.TextBox1.Text = "102"
        Assert.True(f.Button1.Enabled)
        Assert.Equal(102, Opened(Of MemberInfo)(AddressOf f.Button1.PerformClick).MemberId)
        f.TextBox2.Text = "300.5"
        ' 999 is unknown and x is not a number; 102 saves together with the 300.5 typed before the
        ' loop.
        For Each text As String In {"999", "x", "102"}
            f.TextBox1.Text = text
            f.Button3.PerformClick()
        Next
        Assert.Equal({"无此牵线编号!", "牵线编号为数字!"}, Harness.Messages)
        ' The owner stays 2 although admin 1 is signed in.
        Assert.Equal("102,2,300.5", Harness.Scalar("select id_from || ',' || id_user || ',' || id_money from members_order where id_no=2"))
    End Sub

    <Fact>
    Public Sub OrderSearchFiltersAndOpensTheResults()
        Orders()
        Dim f As New order_search
        f.Show()
        f.CheckBox1.Checked = True
        ' A start of tomorrow puts the start after the end picker, which is refused with one
        ' message.
        f.DateTimePicker1.Value = Date.Today.AddDays(1)
        f.Button1.PerformClick()
        Assert.Equal({"‘下单时间’时间二必须大于时间一"}, Harness.Messages)
        f.DateTimePicker1.Value = Date.Today.AddDays(-7)
        f.DateTimePicker2.Value = Date.Today.AddDays(1)
        ' Over the last week with state 3, only order 2 is found, because order 3 is 70 days old.
        f.CheckBox5.Checked = True
        f.ComboBox4.SelectedValue = 3
        f.Button1.PerformClick()
        Assert.Equal("总共查找到订单记录共有：1条，共计：" & FormatCurrency(200, 2) & "元。", f.Label4.Text)
        Assert.Equal(2D, Opened(Of members_order_edit)(AddressOf f.Button2.PerformClick).MemberId)
        Assert.Equal(101, Opened(Of member_order)(AddressOf f.Button4.PerformClick).MemberId)
        Assert.Equal(101, Opened(Of MemberInfo)(AddressOf f.Button5.PerformClick).MemberId)
        f.CheckBox1.Checked = False
        f.CheckBox2.Checked = True
        f.ComboBox1.SelectedValue = 2
        f.Button1.PerformClick()
        ' With no rows, the open button is turned off.
        Assert.Equal(0, f.DataGridView1.RowCount)
        Assert.False(f.Button2.Enabled)
    End Sub
End Class

''' <summary>Small helpers the area tests share.</summary>
Friend Module Drive
    ''' <summary>A fresh database with admin signed in.</summary>
    Sub FreshDatabase()
        ' Signs in as user 1 named admin, the values that saved rows are expected to carry as
        ' adding user and owner.
        Harness.FreshDatabase()
        Login_UserId = 1
        Login_UserName = "admin"
    End Sub

    Sub Member(ByVal num As Integer, ByVal name As String, Optional ByVal birth As String = "", Optional ByVal sj As String = "")
        ' Sex m and login user 1 are fixed, and an omitted birth date or phone is stored as an
        ' empty string.
        Harness.Scalar("insert into members_user(id_num, id_truename, id_login_user, id_sex, id_birth, id_sj) values(" & num & ", '" & name & "', 1, 'm', '" & birth & "', '" & sj & "')")
    End Sub

    ''' <summary>Clicks, closes the dialog of type T that opens and returns it.</summary>
    Function Opened(Of T As Form)(ByVal click As Action) As T
        ' Registers the hook before clicking, because the form opens during the click, and closing
        ' it inside the hook lets the click return; returns Nothing when no T opened.
        Dim shown As T = Nothing
        Harness.OnDialog(Of T)(Sub(f)
                                   shown = f
                                   f.Close()
                               End Sub)
        click()
        Return shown
    End Function

    ''' <summary>
    ''' Generic bridge that lets OnDialog pick T at run time.
    ''' </summary>
    Private Sub Hook(Of T As Form)(ByVal action As Action(Of Form))
        Harness.OnDialog(Of T)(Sub(f) action(f))
    End Sub

    ''' <summary>Harness.OnDialog for a form named at run time.</summary>
    Sub OnDialog(ByVal form As String, ByVal action As Action(Of Form))
        ' Finds the private Shared Hook, makes it generic over the type named 婚介管理系统. plus the
        ' form name in Main's assembly, and invokes it; an unknown name passes Nothing to
        ' MakeGenericMethod, which then throws.
        GetType(Drive).GetMethod("Hook", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).MakeGenericMethod(GetType(Main).Assembly.GetType("婚介管理系统." & form)).Invoke(Nothing, {action})
    End Sub
End Module
