Imports 婚介管理系统

''' <summary>约见 › 添加约见 (member_yj_add).</summary>
Public Class MeetingAddTests
    ''' <summary>
    ''' Each test starts from an empty database signed in as admin, with member 401, who has a phone
    ''' number, and member 402, and gets the add form already shown.
    ''' </summary>
    Private Shared Function Meeting() As member_yj_add
        Drive.FreshDatabase()
        Drive.Member(401, "王甲", sj:="13800000001")
        Drive.Member(402, "赵乙")
        Dim f As New member_yj_add
        f.Show()
        Return f
    End Function

    ''' <summary>
    ''' Enters member A in TextBox5 and confirms with Button1, then member B in TextBox9 and
    ''' confirms with Button3; each confirm can raise its own message, so one bad pair adds up to
    ''' two.
    ''' </summary>
    Private Shared Sub Pick(ByVal f As member_yj_add, ByVal a As String, ByVal b As String)
        f.TextBox5.Text = a
        f.Button1.PerformClick()
        f.TextBox9.Text = b
        f.Button3.PerformClick()
    End Sub

    <Fact>
    Public Sub AddsAMeetingAndOpensItForEditing()
        Dim f As member_yj_add = Meeting()
        f.TextBox1.Text = "3"
        f.ComboBox1.SelectedValue = 1
        Assert.Equal("admin", f.TextBox4.Text)
        Pick(f, "401", "402")
        Assert.Equal({"王甲", "13800000001", "赵乙"}, {f.TextBox6.Text, f.TextBox7.Text, f.TextBox10.Text})
        f.ComboBox2.SelectedValue = 3
        f.ComboBox3.SelectedValue = 3
        f.RichTextBox1.Text = "周末见面"
        Assert.Equal(401, Drive.Opened(Of MemberInfo)(AddressOf f.Button2.PerformClick).MemberId)
        Dim edit As member_yj_edit = Drive.Opened(Of member_yj_edit)(AddressOf f.Button5.PerformClick)
        Assert.NotNull(edit)
        Assert.Equal({"您确定要添加新的约见吗？"}, Harness.Messages)
        ' Reading the row: A 401, B 402, type 1, owner admin, 3 days, the two combo values 3 and
        ' 3, status 2, adding user 1 from the login, the note, a due day three days from today and
        ' today's date; the first meeting in a fresh table gets 10000.
        Assert.Equal("401,402,1,admin,3,3,3,2,1,周末见面," & Date.Today.AddDays(3).ToString("yyyy-MM-dd") & "," & Date.Today.ToString("yyyy-MM-dd"),
                     Harness.Scalar("select id_num||','||id_to||','||id_class||','||id_name||','||id_day||','||id_y1||','||id_y2||','||id_all_zt||','||id_add_user||','||id_bz_txt||','||substr(id_time,1,10)||','||substr(id_all_date,1,10) from members_yj where id_no=10000"))
        Assert.False(f.Visible)
    End Sub

    <Fact>
    Public Sub RefusesMissingOrWrongInputsAndAsksAgainForAKnownPair()
        Dim f As member_yj_add = Meeting()
        ' The pair is stored with the members reversed, yet the final save still warns about 401
        ' and 402, so the duplicate check matches either direction.
        Harness.Scalar("insert into members_yj(id_no, id_num, id_to) values(10000, 402, 401)")
        ' No click happens here: typing "x" and then "" already gives the format message and the
        ' missing-interval message, and "2" leaves a valid value.
        For Each days As String In {"x", "", "2"}
            f.TextBox1.Text = days
        Next
        f.Button5.PerformClick()
        f.ComboBox1.SelectedValue = 2
        Assert.Equal("会员甲", f.TextBox4.Text)
        f.Button5.PerformClick()
        Pick(f, "", "abc")
        Pick(f, "999", "")
        f.TextBox10.Text = "赵乙"
        f.Button3.PerformClick()
        Assert.Equal("402", f.TextBox9.Text)
        f.Button5.PerformClick()
        Pick(f, "401", "401")
        f.Button5.PerformClick()
        Pick(f, "401", "402")
        f.Button5.PerformClick()
        Assert.Equal({"您输入下次访问时间间隔格式不正确", "请输入下次访问时间间隔", "请输入约见种类", "请选定会员甲",
                      "请输入会员甲的姓名或编号", "你输入的会员乙编号格式不正确", "你输入的会员甲编号999不存在", "请输入会员乙的姓名或编号", "请选定会员甲",
                      "请选定会员甲与会员乙不能相同", "您确定要添加新的约见吗？"}, Harness.Messages.Take(11))
        ' After the confirmation, the duplicate warning ends the attempt: the table keeps its
        ' single row and the form stays open.
        Assert.StartsWith("注意：数据库有会员401与会员402的约见记录！", Harness.Messages(11))
        Assert.Equal(1L, Harness.Scalar("select count(*) from members_yj"))
        Assert.True(f.Visible)
    End Sub
End Class
