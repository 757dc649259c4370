Imports 婚介管理系统

Public Class EventTests
    <Fact>
    Public Sub PartyCreatesAnEventWhoseInviteesPartyViewLists()
        Harness.FreshDatabase()
        FinanceTests.AddMember(1001, "张伟", "m", 30)
        FinanceTests.AddMember(1002, "王芳", "f", 25)
        FinanceTests.AddMember(1003, "李娜", "f", 40)
        Dim list As New party_list
        list.Show()
        Harness.OnDialog(Of party)(Sub(p)
                                       p.TextBox1.Text = "春季联谊会"
                                       p.CheckBox4.Checked = True
                                       p.ComboBox3.SelectedIndex = 1
                                       p.Button3.PerformClick()
                                       p.Button1.PerformClick()
                                   End Sub)
        list.Button2.PerformClick()
        Assert.Equal(1, list.DataGridView1.RowCount)
        Dim id As Integer = CInt(Harness.Scalar("select id from members_party where id_title='春季联谊会' and id_all_man=2 and id_all_No=2"))

        Dim view As New party_view(id)
        view.Show()
        Assert.Equal({1002, 1003}, view.DataGridView1.Rows.Cast(Of DataGridViewRow).Select(Function(r) CInt(r.Cells("id_num").Value)).OrderBy(Function(n) n))
        Dim scope As New party_fanwei(id)
        scope.Show()
        Assert.Contains("本次通知的会员人数：2", scope.Label1.Text)
        Assert.Contains("男 0 人，女 2 人", scope.Label1.Text)
        Assert.Contains("25 岁 到 40 岁", scope.Label1.Text)
    End Sub

    <Fact>
    Public Sub PartyNeedsATitleAndInvitees()
        Harness.FreshDatabase()
        Dim p As New party
        p.Show()
        p.Button1.PerformClick()
        p.TextBox1.Text = "春季联谊会"
        p.Button1.PerformClick()
        Assert.Equal({"活动内容不能为空", "没有要通知的会员！"}, Harness.Messages)
        Assert.Equal(0L, Harness.Scalar("select count(*) from members_party"))
    End Sub
End Class
