Imports 婚介管理系统

Public Class MeetingTests

    ''' <summary>
    ''' Reads one column of every row as Integer, in the order the grid shows the rows; an empty
    ''' grid gives an empty array.
    ''' </summary>
    Private Function Ids(ByVal grid As DataGridView, ByVal column As String) As Integer()
        Return grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) CInt(r.Cells(column).Value)).ToArray()
    End Function

    ''' <summary>
    ''' Finds the one row whose first cell holds the given label and returns all its cells as text;
    ''' Single throws if there is no such row or more than one.
    ''' </summary>
    Private Function Row(ByVal grid As DataGridView, ByVal name As String) As String()
        Dim r As DataGridViewRow = grid.Rows.Cast(Of DataGridViewRow).Single(Function(x) CStr(x.Cells(0).Value) = name)
        Return r.Cells.Cast(Of DataGridViewCell).Select(Function(c) CStr(c.Value)).ToArray()
    End Function

    <Fact>
    Public Sub MeetingAddedIsListedOpenedAndEdited()
        Harness.FreshDatabase()
        Login_UserId = 1
        Login_UserName = "admin"
        Harness.Scalar("insert into members_user (id_num,id_truename,id_sex) values (101,'张三','m'),(102,'李四','f')")
        Dim add As New member_yj_add
        add.Show()
        add.ComboBox1.SelectedValue = 1
        add.TextBox5.Text = "101"
        add.Button1.PerformClick()
        add.TextBox9.Text = "102"
        add.Button3.PerformClick()
        Dim shown As String = ""
        ' The hook runs when the edit form opens during the save click and keeps its header, both
        ' names and status text for the check; closing the form there lets the click return.
        Harness.OnDialog(Of member_yj_edit)(Sub(f)
                                                shown = f.Label23.Text & f.TextBox6.Text & f.TextBox10.Text & f.TextBox13.Text
                                                f.Close()
                                            End Sub)
        add.Button5.PerformClick()
        Assert.Equal("约见编号：10000张三李四未处理", shown)

        ' 约见 › 查看约见记录 shows the list, which keeps its current meeting, and opens that meeting.
        Dim main As New MDIParent1
        main.Show()
        ' This hook fills the result fields and queues the save click with BeginInvoke, so the
        ' save runs from the message loop after the hook returns rather than inside it.
        Harness.OnDialog(Of member_yj_edit)(Sub(f)
                                                f.ComboBox2.SelectedValue = 3
                                                f.ComboBox3.SelectedValue = 3
                                                f.RichTextBox1.Text = "双方同意再见面"
                                                f.BeginInvoke(New Action(AddressOf f.Button5.PerformClick))
                                            End Sub)
        main.ToolStripMenuItemEdit.PerformClick()
        Dim list As member_yj = main.MdiChildren.OfType(Of member_yj).Single()
        Assert.Equal({10000}, Ids(list.DataGridView1, "id_no"))
        ' member_yjdata_cell holds the list's current meeting number, which the menu path opened
        ' and which Button2 later reopens.
        Assert.Equal(10000, member_yjdata_cell)
        ' With both result combos at 3, the stored status becomes 2, as in the add test, and the
        ' editor shows that status as 约见成功.
        Assert.Equal(2L, Harness.Scalar("select id_all_zt from members_yj where id_no=10000"))
        Assert.Equal("双方同意再见面", Harness.Scalar("select id_bz_txt from members_yj where id_no=10000"))

        Harness.OnDialog(Of member_yj_edit)(Sub(f)
                                                shown = f.TextBox13.Text & f.RichTextBox1.Text
                                                f.Close()
                                            End Sub)
        list.Button2.PerformClick()
        Assert.Equal("约见成功双方同意再见面", shown)
    End Sub

    <Fact>
    Public Sub MeetingSearchFindsByMemberAndDateRange()
        Harness.FreshDatabase()
        Harness.Scalar("insert into members_yj (id_no,id_num,id_name1,id_to,id_name2,id_all_date,id_class,id_user) values " &
                       "(10000,101,'张三',102,'李四','2024-03-10 10:00:00',1,1),(10001,101,'张三',103,'王五','2024-05-01 09:00:00',2,1)")
        Dim s As New member_yj_search
        s.Show()
        ' With CheckBox1 on, the text is matched against member B, first by number and then by
        ' name, and each search finds only its own meeting.
        s.CheckBox1.Checked = True
        s.TextBox1.Text = "102"
        s.Button1.PerformClick()
        Assert.Equal({10000}, Ids(s.DataGridView1, "id_no"))
        s.TextBox1.Text = "王五"
        s.Button1.PerformClick()
        Assert.Equal({10001}, Ids(s.DataGridView1, "id_no"))

        s.CheckBox1.Checked = False
        s.CheckBox2.Checked = True
        ' The first range ends on the day of meeting 10000, which is at 10:00, and still finds it,
        ' so the end bound covers that whole day; the second range falls between the two meetings
        ' and finds none.
        s.DateTimePicker1.Value = #3/1/2024#
        s.DateTimePicker2.Value = #3/10/2024#
        s.Button1.PerformClick()
        Assert.Equal({10000}, Ids(s.DataGridView1, "id_no"))
        s.DateTimePicker1.Value = #3/11/2024#
        s.DateTimePicker2.Value = #4/30/2024#
        s.Button1.PerformClick()
        Assert.Empty(Ids(s.DataGridView1, "id_no"))
        Assert.Equal("总共查找到约见记录共有：0条", s.Label4.Text)

        Dim u As New member_yj_user(101)
        u.Show()
        ' The per-member list shows both meetings of member 101, the later one first.
        Assert.Equal({10001, 10000}, Ids(u.DataGridView1, "id_no"))
    End Sub

    ''' <summary>征友要求 as MemberInfo keeps it in id_DNA: 35 values joined by "|", all off but the given index, value pairs.</summary>
    Private Function Wish(ByVal ParamArray pairs() As Object) As String
        ' Starts all 35 slots as Nothing, fills each given index with the value after it, and
        ' writes "0" for the rest, so Wish(0, 1, 1, 20, 2, 30) gives "1|20|30|0|…"; an odd number
        ' of arguments reads past the end.
        Dim w(34) As String
        For i As Integer = 0 To pairs.Length - 1 Step 2
            w(pairs(i)) = pairs(i + 1)
        Next
        Return String.Join("|", w.Select(Function(x) If(x, "0")))
    End Function

    <Fact>
    Public Sub MatchListsMembersOfTheOtherSexWhoFit()
        Harness.FreshDatabase()
        ' 张三 asks for 20-30 years, 大专 or above, 未婚 or 离异.
        Harness.Scalar("insert into members_user (id_num,id_truename,id_sex,id_age,id_edu,id_mar,id_DNA) values " &
             "(101,'张三','m',30,4,1,'" & Wish(0, 1, 1, 20, 2, 30, 6, 1, 7, 3, 13, 1, 14, "1,2") & "'),(102,'李四','f',25,4,1,'" & Wish(0, 1, 1, 25, 2, 35) & "')," &
             "(103,'王五','f',35,4,1,''),(104,'赵六','f',22,2,1,''),(105,'钱七','f',28,5,3,''),(106,'孙八','f',24,5,2,'" & Wish(0, 1, 1, 40, 2, 50) & "')," &
             "(107,'周九','m',25,4,1,'')")
        Dim m As New member_Match
        m.Show()
        m.TextBox1.Text = "101"
        m.Button1.PerformClick()
        ' Checked one way, only 102 and 106 fit: 103 fails on age, 104 on education, 105 on
        ' marital value, and 107 is the same sex.
        Assert.Equal({102, 106}, Ids(m.DataGridView1, "id_num"))
        ' Two-way: 孙八 asks for 40-50 years, which 张三 is not.
        m.RadioButton2.Checked = True
        ' The name is accepted as the search key, just as the number was.
        m.TextBox1.Text = "张三"
        m.Button1.PerformClick()
        Assert.Equal({102}, Ids(m.DataGridView1, "id_num"))
    End Sub

    <Fact>
    Public Sub StatisticsCountTheMembersByItemAndSex()
        Harness.FreshDatabase()
        Harness.Scalar("insert into members_user (id_num,id_sex,id_age,id_class,id_mar,id_edu,id_money,id_house) values " &
                       "(101,'m',25,0,1,4,2,1),(102,'f',32,1,1,3,3,2),(103,'f',45,1,2,0,0,0)")
        Harness.Scalar("insert into members_yj (id_no,id_num,id_to) values (10000,101,102)")
        Dim t As New member_tongji
        t.Show()
        ' Zero values are left out of the item counts: member 103 has education 0 and house 0, so
        ' those totals are 2 while the member total is 3.
        Assert.Equal({3, 1, 3, 1, 2, 2, 1, 1, 2, 1, 1}, {member_tongjidata_member_all, member_tongjidata_yj, member_tongjidata_class_all,
                     member_tongjidata_class_man, member_tongjidata_class_woman, member_tongjidata_edu_all, member_tongjidata_edu_man,
                     member_tongjidata_edu_woman, member_tongjidata_house_all, member_tongjidata_house_man, member_tongjidata_age_man})
        t.ComboBox1.SelectedIndex = 2
        ' Each row reads label, count, share of all members to two decimals, men, then women; two
        ' of the three members are 未婚, one of each sex.
        Assert.Equal({"未婚", "2", FormatPercent(2 / 3, 2), "1", "1"}, Row(t.DataGridView1, "未婚"))
        Assert.Equal({"离异", "1", FormatPercent(1 / 3, 2), "0", "1"}, Row(t.DataGridView1, "离异"))
        t.ComboBox1.SelectedIndex = 1
        ' Index 1 groups by age, and the one 32-year-old woman falls in the 30-39 band.
        Assert.Equal({"30-39岁", "1", FormatPercent(1 / 3, 2), "0", "1"}, Row(t.DataGridView1, "30-39岁"))
    End Sub
End Class
