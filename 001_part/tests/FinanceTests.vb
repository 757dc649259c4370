Imports 婚介管理系统

Public Class FinanceTests
    ''' <summary>Puts a member into members_user (no form saves one yet) and signs in as admin.</summary>
    Friend Shared Sub AddMember(ByVal num As Integer, ByVal name As String, ByVal sex As String, ByVal age As Integer)
        Harness.Scalar(String.Format("insert into members_user(id_num,id_truename,id_sex,id_age,id_tel,id_sj,id_class) values ({0},'{1}','{2}',{3},'','1390000{0}',1)", num, name, sex, age))
        Login_UserId = 1
        Login_UserName = "admin"
    End Sub

    <Fact>
    Public Sub TopUpRaisesTheBalanceAndIsListedInTheLedgerAndTheMembersFinance()
        Harness.FreshDatabase()
        AddMember(1001, "王芳", "f", 30)
        Harness.Answer = DialogResult.Yes
        Dim add As New caiwu_add
        add.Show()
        add.TextBox1.Text = "100"
        add.TextBox2.Text = "1001"
        add.Button1.PerformClick()
        Assert.Equal(100.0, Harness.Scalar("select id_uu from members_system where id=1"))
        Assert.Equal("1 100 100 1001 admin", Harness.Scalar("select id_class||' '||id_uu1||' '||id_uu2||' '||id_to||' '||id_fb_num from order_uu").ToString.Replace(".0", ""))
        Assert.Contains("当前余额100.00元", Harness.Messages.Last())

        Dim manage As New caiwu_manage
        manage.Show()
        Assert.Equal(1, manage.DataGridView1.RowCount)
        Assert.Equal(1001, CInt(manage.DataGridView1.Rows(0).Cells("id_to").Value))
        Assert.Contains("充值：100.00元", manage.Label1.Text)

        Dim person As New caiwu_person(1001)
        person.Show()
        Assert.Equal("王芳__个人财务", person.Text)
        Assert.Equal(1, person.DataGridView2.RowCount)
        Assert.Contains("充值100.00元", person.Label1.Text)
        person.TabControl1.SelectedIndex = 1
        Application.DoEvents()
        Assert.Equal("金额", person.DataGridView2.Columns("id_uu1").HeaderText)
    End Sub

    <Fact>
    Public Sub TopUpRefusesAMissingAmountOrAnUnknownMember()
        Harness.FreshDatabase()
        Dim add As New caiwu_add
        add.Show()
        add.Button1.PerformClick()
        add.TextBox1.Text = "-5"
        add.Button1.PerformClick()
        add.TextBox1.Text = "50"
        add.TextBox2.Text = "999"
        add.Button1.PerformClick()
        Assert.Equal({"充值金额不能为空!", "充值金额为大于0的数字!", "无此会员编号!"}, Harness.Messages)
        Assert.Equal(0L, Harness.Scalar("select count(*) from order_uu"))
        Assert.Equal(0.0, Harness.Scalar("select id_uu from members_system where id=1"))
    End Sub

    <Fact>
    Public Sub VoucherAddedInManageOpensInEdit()
        Harness.FreshDatabase()
        Login_UserId = 1
        Dim manage As New vouchers_manage
        manage.Show()
        Harness.OnDialog(Of vouchers_edit)(Sub(f)
                                               f.TextBox3.Text = "35"
                                               f.TextBox4.Text = "张三"
                                               f.TextBox2.Text = "80"
                                               f.Button3.PerformClick()
                                           End Sub)
        manage.Button1.PerformClick()
        Assert.Equal(1, manage.DataGridView1.RowCount)
        Assert.Equal("张三 80 1", Harness.Scalar("select id_name||' '||id_money||' '||id_class from members_vouchers"))

        Dim shown As String = ""
        Harness.OnDialog(Of vouchers_edit)(Sub(f)
                                               shown = f.TextBox4.Text & " " & f.TextBox2.Text
                                               f.Close()
                                           End Sub)
        manage.Button3.PerformClick()
        Assert.Equal("张三 80", shown)

        ' An add that is not saved leaves no voucher behind.
        Harness.OnDialog(Of vouchers_edit)(Sub(f) f.Close())
        manage.Button1.PerformClick()
        Assert.Equal(1L, Harness.Scalar("select count(*) from members_vouchers"))
    End Sub

    <Fact>
    Public Sub OrderBookAddsEditsAndDeletesAFollowUp()
        Harness.FreshDatabase()
        AddMember(1001, "王芳", "f", 30)
        Dim book As New order_book
        book.Show()
        book.TextBox2.Text = "李四"
        book.TextBox3.Text = "28"
        book.TextBox5.Text = "首次来访"
        book.Button1.PerformClick()
        Assert.Equal(1, book.DataGridView1.RowCount)
        Assert.Equal("0 李四 m 28 admin 首次来访", Harness.Scalar("select id_num||' '||id_name||' '||id_sex||' '||id_age||' '||id_hn||' '||id_bz from members_order_book"))

        book.TextBox1.Text = "999"
        book.Button2.PerformClick()
        book.TextBox1.Text = "1001"
        book.TextBox5.Text = "已回访"
        book.Button2.PerformClick()
        Assert.Equal({"无此会员编号!"}, Harness.Messages)
        Assert.Equal("1001 王芳 f 已回访", Harness.Scalar("select id_num||' '||id_name||' '||id_sex||' '||id_bz from members_order_book"))

        Harness.Answer = DialogResult.Yes
        book.Button3.PerformClick()
        Assert.Equal(0, book.DataGridView1.RowCount)
        Assert.Equal(0L, Harness.Scalar("select count(*) from members_order_book"))
    End Sub

    <Fact>
    Public Sub ServiceItemIsRenamedAndAnEmptyNameRefused()
        Harness.FreshDatabase()
        Dim edit As New order_service_edit(1)
        edit.Show()
        Assert.Equal("银卡会员", edit.TextBox1.Text)
        edit.TextBox1.Text = "  "
        edit.Button1.PerformClick()
        Assert.Equal({"服务项目名称不能为空！"}, Harness.Messages)
        Assert.Equal("银卡会员", Harness.Scalar("select id_name from order_service where id=1"))

        Dim list As New order_service
        list.Show()
        Harness.OnDialog(Of order_service_edit)(Sub(f)
                                                    f.TextBox1.Text = "钻石会员"
                                                    f.Button1.PerformClick()
                                                End Sub)
        list.Button3.PerformClick()
        Assert.Equal("钻石会员", Harness.Scalar("select id_name from order_service where id=1"))
        Assert.Equal("钻石会员", list.DataGridView1.Rows(0).Cells("id_name").Value)
    End Sub
End Class
