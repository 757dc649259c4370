Imports System.Reflection
Imports 婚介管理系统

''' <summary>会员 › 联谊活动通知管理: party_list, party_view, party_tj, party_hztj.</summary>
Public Class PartyTests
    ''' <summary>Activity 1 (spring, 60 days ago) with four invitees, of which 2 are notified and 1 of those will come; activity 2 (summer, today) with none.</summary>
    Private Shared Sub Parties()
        Drive.FreshDatabase()
        ' Activity 1's open date is 60 days back and activity 2's is today, so a date range around
        ' today picks only activity 2. Activity 1's saved totals are 4 invitees, 2 not notified, 2
        ' notified, 1 willing and 0 attended.
        Harness.Scalar("insert into members_party(id, id_open_date, id_title, id_all_man, id_all_No, id_all_yes, id_all_need, id_all_come) values(1, '" & Date.Today.AddDays(-60).ToString("yyyy-MM-dd") & " 10:00:00', '春季联谊', 4, 2, 2, 1, 0), (2, '" & Date.Today.ToString("yyyy-MM-dd") & " 10:00:00', '夏日舞会', 0, 0, 0, 0, 0)")
        ' All four invitees belong to activity 1 through id_id. Rows with id_zt 0 (甲, 乙) form the
        ' not-notified list and rows with id_zt 1 (丙, 丁) form the notified list. Only 丙 has
        ' id_need 1, which matches the saved id_all_need of 1.
        Harness.Scalar("insert into members_partyxx(id, id_id, id_num, id_truename, id_zt, id_need) values(1, 1, 301, '甲', 0, 0), (2, 1, 302, '乙', 0, 0), (3, 1, 303, '丙', 1, 1), (4, 1, 304, '丁', 1, 0)")
    End Sub

    ''' <summary>
    ''' Raises a real CellClick on the given cell. CurrentCell is set first so handlers that read it
    ''' see the clicked cell. The protected OnCellClick is then invoked by reflection, because
    ''' DataGridView has no public way to raise the event.
    ''' </summary>
    Private Shared Sub CellClick(ByVal grid As DataGridView, ByVal column As Integer, ByVal row As Integer)
        grid.CurrentCell = grid.Rows(row).Cells(column)
        GetType(DataGridView).GetMethod("OnCellClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(grid, {New DataGridViewCellEventArgs(column, row)})
    End Sub

    <Fact>
    Public Sub ListSearchesAndDeletesActivities()
        Parties()
        Dim f As New party_list
        f.Show()
        ' With no filter the grid lists activity 2 ahead of activity 1.
        Assert.Equal({2, 1}, f.DataGridView1.Rows.Cast(Of DataGridViewRow).Select(Function(r) CInt(r.Cells("id").Value)))
        f.CheckBox2.Checked = True
        ' The content filter is switched on with an empty text box, so the search is refused with
        ' a single message and nothing else is recorded.
        f.Button5.PerformClick()
        Assert.Equal({"活动内容不能为空"}, Harness.Messages)
        f.TextBox1.Text = "春季"
        f.Button5.PerformClick()
        ' "春季" matches only activity 1's title.
        Assert.Equal(1, f.DataGridView1.RowCount)
        f.CheckBox2.Checked = False
        f.CheckBox1.Checked = True
        f.DateTimePicker1.Value = Date.Today.AddDays(-1)
        f.DateTimePicker2.Value = Date.Today.AddDays(1)
        ' Yesterday to tomorrow takes in today's activity 2 but not activity 1, which is 60 days
        ' earlier.
        f.Button5.PerformClick()
        Assert.Equal(2, f.DataGridView1.Rows(0).Cells("id").Value)
        f.CheckBox1.Checked = False
        ' With both filters off, the search reloads both activities, so row 1 is activity 1 again.
        f.Button5.PerformClick()
        f.DataGridView1.CurrentCell = f.DataGridView1.Rows(1).Cells(0)
        f.Button3.PerformClick()
        ' Adding the two counts checks that deleting activity 1 also removes its four invitee
        ' rows; either row left behind would make the sum non-zero.
        Assert.Equal(0L, Harness.Scalar("select (select count(*) from members_party where id=1) + (select count(*) from members_partyxx where id_id=1)"))
        Assert.Equal(1, f.DataGridView1.RowCount)
    End Sub

    <Fact>
    Public Sub StatisticsSumTheFilteredActivities()
        Parties()
        Dim f As New party_list
        f.Show()
        f.CheckBox2.Checked = True
        f.TextBox1.Text = "春季"
        Dim all As party_hztj = Drive.Opened(Of party_hztj)(AddressOf f.Button6.PerformClick)
        ' The scope text restates the content filter that was active when the summary opened.
        Assert.Equal("范围：（活动内容包含'春季'）", all.RichTextBox1.Text)
        ' Share of not-notified invitees: 2 of 4 is 0.5, which FormatPercent shows with 2
        ' decimals.
        Assert.StartsWith("活动总共人数：4" & vbLf & vbLf & "未通知会员人数：2占总人数" & FormatPercent(0.5, 2), all.Label1.Text)
        f.TextBox1.Text = "夏日"
        ' The 17 characters cover the two labels and the blank line between them, so this holds
        ' only when no number follows the total label for the activity matched by "夏日".
        Assert.Equal("活动总共人数：" & vbLf & vbLf & "未通知会员人数：", Drive.Opened(Of party_hztj)(AddressOf f.Button6.PerformClick).Label1.Text.Substring(0, 17))
    End Sub

    <Fact>
    Public Sub ListOpensAnActivityAndReloadsWithItsSavedTotals()
        Parties()
        ' The saved counts are zeroed first, so the 2 and 2 seen after the view closes must have
        ' been rewritten from the invitee rows.
        Harness.Scalar("update members_party set id_all_No=0, id_all_yes=0 where id=1")
        Dim f As New party_list
        f.Show()
        f.DataGridView1.CurrentCell = f.DataGridView1.Rows(1).Cells(0)
        ' Row 1 is activity 1, and the view it opens reports that id.
        Assert.Equal(1, Drive.Opened(Of party_view)(AddressOf f.Button1.PerformClick).MemberId)
        ' The list has reloaded after the view returned, and shows 2 not notified and 2 notified,
        ' the counts given by id_zt.
        Assert.Equal({2, 2}, {f.DataGridView1.Rows(1).Cells("id_all_No").Value, f.DataGridView1.Rows(1).Cells("id_all_yes").Value})
        Assert.NotNull(Drive.Opened(Of party)(AddressOf f.Button2.PerformClick))
    End Sub

    <Fact>
    Public Sub ViewMovesInviteesBetweenListsAndSavesTheTotalsOnClose()
        Parties()
        Dim v As New party_view(1)
        v.Show()
        Assert.Equal({"春季联谊", "4", "未通知会员列表：2", "已通知会员列表：2"}, {v.TextBox2.Text, v.TextBox3.Text, v.TextBox4.Text, v.TextBox5.Text})
        ' Moves the top not-notified row across three times. Only two rows exist, so on the third
        ' pass the list is empty and the button is clicked with no row selected.
        For i As Integer = 1 To 3
            If v.DataGridView1.RowCount > 0 Then v.DataGridView1.CurrentCell = v.DataGridView1.Rows(0).Cells(0)
            v.Button6.PerformClick()
        Next
        v.DataGridView2.CurrentCell = v.DataGridView2.Rows(0).Cells(0)
        ' Moving one notified row back leaves 1 not notified and 3 notified.
        v.Button7.PerformClick()
        Assert.Equal({"未通知会员列表：1", "已通知会员列表：3"}, {v.TextBox4.Text, v.TextBox5.Text})
        ' This click on column 6 of the remaining not-notified row is what later leaves 甲 with
        ' id_contact_zt 1.
        CellClick(v.DataGridView1, 6, 0)
        CellClick(v.DataGridView2, 7, 0)
        ' Judging by the saved totals, these two clicks on the notified list raise the willing
        ' count from 1 to 2 and the attended count from 0 to 1.
        CellClick(v.DataGridView2, 8, 1)
        v.Button5.PerformClick()
        ' Across every click in this test only one message is recorded.
        Assert.Equal({"已经没有选择的数据了"}, Harness.Messages)
        ' Closing the view stores 1 not notified, 3 notified, 2 willing and 1 attended on activity
        ' 1.
        Assert.Equal("1,3,2,1", Harness.Scalar("select id_all_No || ',' || id_all_yes || ',' || id_all_need || ',' || id_all_come from members_party where id=1"))
        Assert.Equal("甲", Harness.Scalar("select id_truename from members_partyxx where id_zt=0 and id_contact_zt=1"))
    End Sub

    <Fact>
    Public Sub ViewStoresTheReasonPickedOverTheCell()
        Parties()
        Dim v As New party_view(1)
        v.Show()
        ' Making column 5 current shows a ComboBox hosted inside the grid; Single fails if there
        ' is none or more than one.
        v.DataGridView1.CurrentCell = v.DataGridView1.Rows(0).Cells(5)
        Dim reasons As ComboBox = v.DataGridView1.Controls.OfType(Of ComboBox)().Single()
        Assert.Equal(3, reasons.Items.Count)
        ' Picking a reason writes it to that invitee's id_reason at once, with no save button
        ' pressed.
        reasons.SelectedIndex = 1
        Assert.Equal("系电话无效", Harness.Scalar("select id_reason from members_partyxx where id=" & CInt(v.DataGridView1.Rows(0).Cells("id").Value)))
    End Sub

    <Fact>
    Public Sub ActivityStatisticsGiveEachCountWithItsShareAndScopeOpens()
        Parties()
        Dim v As New party_view(1)
        v.Show()
        Assert.NotNull(Drive.Opened(Of party_fanwei)(AddressOf v.Button4.PerformClick))
        Dim tj As party_tj = Drive.Opened(Of party_tj)(AddressOf v.Button3.PerformClick)
        Assert.Equal(1, tj.MemberId)
        ' Each share is count over the 4 invitees: 2/4 gives 50%, 1/4 gives 25% and 0/4 gives 0%.
        ' The trailing empty element adds the blank-line separator after the last count.
        Assert.Equal(String.Join(vbLf & vbLf, "本次活动通知的总共人数：4", "未通知会员人数：2占总人数" & FormatPercent(0.5, 2), "已通知会员人数：2占总人数" & FormatPercent(0.5, 2),
                                 "愿意参加的人数：1占总人数" & FormatPercent(0.25, 2), "实际参加的人数：0占总人数" & FormatPercent(0, 2), ""), tj.Label1.Text)
    End Sub
End Class
