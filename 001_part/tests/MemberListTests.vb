Imports System.IO
Imports 婚介管理系统

Public Class MemberListTests
    ''' <summary>Inserts members straight into the test database: (id_num, name, sex, age, id_mar, id_edu).</summary>
    Private Sub AddMembers(ByVal ParamArray rows()() As Object)
        ' Each row array becomes String.Format's whole argument list, so its six values fill {0}
        ' to {5}; class 0, pass 1 and a fixed join time are added to every row.
        Harness.Scalar("insert into members_user(id_num,id_truename,id_sex,id_age,id_mar,id_edu,id_class,id_pass,id_date) values " &
            String.Join(",", rows.Select(Function(r) String.Format("({0},'{1}','{2}',{3},{4},{5},0,1,'2024-01-01 00:00:00')", r))))
    End Sub

    ''' <summary>Clicks the button and returns the member number of the MemberInfo it opens (-1 if none).</summary>
    Private Function OpensMemberInfo(ByVal click As Action) As Integer
        ' Stays -1 when no MemberInfo opens, because the hook never runs.
        Dim opened As Integer = -1
        Harness.OnDialog(Of MemberInfo)(Sub(m)
                                            opened = m.MemberId
                                            m.Close()
                                        End Sub)
        click()
        Return opened
    End Function

    <Fact>
    Public Sub MainStoresTheRecomputedAgeAsAWholeNumber()
        Drive.FreshDatabase()
        ' The birth date is one day short of 31 full years, yet after Main opens the member is
        ' expected at exactly 31, stored as a whole number.
        Drive.Member(7, "王五", Format(Date.Today.AddYears(-31).AddDays(1), "yyyy-MM-dd"))
        Dim f As New Main
        f.Show()
        Assert.Equal(1L, Harness.Scalar("select count(*) from members_user where id_age=31"))
    End Sub

    <Fact>
    Public Sub OpenMemberRecordShowsThePagedListAndOpensTheSelectedMember()
        Harness.FreshDatabase()
        ' 25 members numbered 1001 to 1025, even numbers male and odd numbers female, all aged 30.
        AddMembers(Enumerable.Range(1001, 25).Select(Function(n) New Object() {n, "会员" & n, IIf(n Mod 2 = 0, "m", "f"), 30, 1, 4}).ToArray())
        Login_UserId = 1
        Dim main As New MDIParent1
        main.Show()
        ' The menu opens the list and at once the first listed member, 1025, so the list runs by
        ' number downward.
        Assert.Equal(1025, OpensMemberInfo(Sub() main.CutToolStripMenuItem.PerformClick()))
        Dim list As member_list = main.MdiChildren.OfType(Of member_list).Single()
        Assert.Equal(20, list.DataGridView1.RowCount)
        ' At 20 rows per page, 25 members make page 1 of 2, and the next-page button leaves 5
        ' rows.
        Assert.Equal({"25", "1", "2"}, {list.ToolStripLabel1.Text, list.ToolStripLabel3.Text, list.ToolStripLabel4.Text})
        Assert.Equal({"女", "普通会员", "未婚", "正常"}, {"id_sex", "id_class", "id_mar", "id_pass"}.Select(Function(c) list.DataGridView1.Rows(0).Cells(c).FormattedValue.ToString))
        list.ToolStripButton3.PerformClick()
        Assert.Equal(5, list.DataGridView1.RowCount)
        list.DataGridView1.CurrentCell = list.DataGridView1.Rows(2).Cells(0)
        ' The third row of page 2 is 1003 (after 1005 and 1004), and selecting it sets
        ' member_listdata_cell, which Button2 then opens.
        Assert.Equal(1003, member_listdata_cell)
        Assert.Equal(1003, OpensMemberInfo(Sub() list.Button2.PerformClick()))
        ' Every member is 30, so the 41-50 node lists nobody and the open button is turned off.
        list.TreeView1.SelectedNode = list.TreeView1.Nodes("root3").Nodes("41-50")
        Assert.Equal(0, list.DataGridView1.RowCount)
        Assert.False(list.Button2.Enabled)
    End Sub

    <Fact>
    Public Sub MemberSearchFindsByCriteriaAndOpensTheMember()
        Harness.FreshDatabase()
        AddMembers({1001, "张三", "m", 30, 1, 4}, {1002, "李四", "f", 28, 2, 4}, {1003, "王五", "f", 35, 1, 5})
        Dim f As New member_Search
        f.Show()
        f.CheckBox2.Checked = True
        ' The first filter pair drops 1001 and education 4 drops 1003, leaving only 1002.
        f.ComboBox1.SelectedIndex = 1
        f.CheckBox5.Checked = True
        f.ComboBox3.SelectedValue = 4
        f.Button1.PerformClick()
        Assert.Equal(1002, f.DataGridView1.Rows.Cast(Of DataGridViewRow).Single().Cells("id_num").Value)
        Assert.Equal(1002, OpensMemberInfo(Sub() f.Button2.PerformClick()))
        f.CheckBox2.Checked = False
        f.CheckBox5.Checked = False
        f.CheckBox3.Checked = True
        f.TextBox2.Text = "30"
        f.TextBox3.Text = "40"
        f.CheckBox4.Checked = True
        f.ComboBox2.SelectedValue = 1
        f.Button1.PerformClick()
        ' Ages 30 to 40 with marital value 1 give 1003 and then 1001, highest number first, so the
        ' age 30 lower bound is inclusive.
        Assert.Equal({1003, 1001}, f.DataGridView1.Rows.Cast(Of DataGridViewRow).Select(Function(r) CInt(r.Cells("id_num").Value)))
        f.CheckBox10.Checked = True
        f.Button1.PerformClick()
        Assert.Equal(0, f.DataGridView1.RowCount)
        Assert.Equal("总共查找到会员：0位", f.Label4.Text)
        Assert.False(f.Button2.Enabled)
    End Sub

    <Fact>
    Public Sub UploadedPhotoAppearsInTheAlbum()
        Harness.FreshDatabase()
        AddMembers({1001, "张三", "m", 30, 1, 4})
        Login_UserId = 1
        Dim file As String = Path.Combine(Path.GetTempPath(), "member_pic_test.png")
        Using bmp As New Bitmap(400, 300)
            bmp.Save(file, Imaging.ImageFormat.Png)
        End Using
        Dim album As New member_album(1001)
        album.Show()
        Harness.OnDialog(Of member_pic)(Sub(p)
                                            p.TextBox2.Text = file
                                            p.TextBox1.Text = "生活照"
                                            p.Button4.PerformClick()
                                        End Sub)
        album.Button1.PerformClick()
        Assert.Equal("生活照", album.ListView1.Items.Cast(Of ListViewItem).Single().Text)
        ' Reads a stored blob back as an image to check its pixel size: the thumbnail is 150x125,
        ' and the big picture keeps the file's 400x300.
        Dim size As Func(Of String, Size) = Function(c) Image.FromStream(New MemoryStream(CType(Harness.Scalar("select " & c & " from members_photo where id_num=1001"), Byte()))).Size
        Assert.Equal({New Size(150, 125), New Size(400, 300)}, {size("id_sam_pic"), size("id_big_pic")})
    End Sub
End Class
