''' <summary>
''' Drives the registration form reg and the member record MemberInfo, both of which load their data
''' through a BackgroundWorker named bgwLogin, and checks what they write to members_user. Shown is
''' the gate every test passes first: it shows the form, waits for that worker, lets its completion
''' run and fails on any error the worker reported. OpenReg builds on it with a fresh database and a
''' filled-in member 1001, while Members seeds rows before OpenRecord opens a MemberInfo. Results
''' are read back through Harness.Scalar and Harness.Messages.
''' </summary>
Public Class MemberRecordTests
    ''' <summary>Shows the form and waits until its loader has filled it, without an error.</summary>
    Private Sub Shown(ByVal f As Form, ByVal loader As System.ComponentModel.BackgroundWorker)
        ' The handler is attached before Show, so a worker that finishes at once still reports its
        ' error.
        Dim err As Exception = Nothing
        AddHandler loader.RunWorkerCompleted, Sub(o, ev) err = ev.Error
        f.Show()
        Assert.True(Harness.WaitFor(Function() Not loader.IsBusy))
        ' RunWorkerCompleted is raised through the UI message loop, so DoEvents lets it run before
        ' err is checked.
        Application.DoEvents()
        Assert.Null(err)
    End Sub

    Private Function OpenReg() As reg
        Harness.FreshDatabase()
        Login_UserId = 1
        Dim f As New reg
        Shown(f, f.bgwLogin)
        f.TextBox1.Text = "1001"
        f.TextBox4.Text = "张小红"
        f.TextBox2.Text = "165"
        ' RadioButton2 is what makes the saved member's sex f.
        f.RadioButton2.Checked = True
        ' Moves all ten lists past their first entry to index 1.
        For Each c As ComboBox In {f.ComboBox1, f.ComboBox2, f.ComboBox3, f.ComboBox4, f.ComboBox5, f.ComboBox6, f.ComboBox7, f.ComboBox8, f.ComboBox9, f.ComboBox10}
            c.SelectedIndex = 1
        Next
        Return f
    End Function

    Private Function OpenRecord(ByVal id As Integer) As MemberInfo
        Dim f As New MemberInfo(id)
        Shown(f, f.bgwLogin)
        Return f
    End Function

    ''' <summary>Fresh database, created by the program, with the given rows.</summary>
    Private Sub Members(ByVal sql As String)
        Harness.FreshDatabase()
        Harness.Scalar(sql)
    End Sub

    <Fact>
    Public Sub RegSavesTheNewMemberWithItsFields()
        Dim f As reg = OpenReg()
        f.TextBox12.Text = "13912345678"
        f.DateTimePicker2.Value = New Date(1990, 3, 25)
        f.CheckBox1.Checked = True
        f.CheckedListBox1.SetItemChecked(0, True)
        Dim png As New IO.MemoryStream
        Call New Bitmap(2, 2).Save(png, Imaging.ImageFormat.Png)
        ' Stores a photo row for 1001 before saving, written as a hex blob literal from a 2x2 PNG;
        ' after the save the member has a non-empty id_photo, id_photo_zt 3 and the row's id_dj 2.
        Harness.Scalar("insert into members_photo (id_num,id_class,id_dj,id_sam_pic) values (1001,1,2,X'" & BitConverter.ToString(png.ToArray()).Replace("-", "") & "')")
        f.ComboBox25.SelectedIndex = 1
        ' Moving ComboBox25 away and back to index 0 leaves ComboBox26 holding only 不限.
        f.ComboBox25.SelectedIndex = 0
        Assert.Equal({"--不限--"}, f.ComboBox26.Items.Cast(Of Object).Select(Function(o) f.ComboBox26.GetItemText(o)))
        f.ToolStripButton1.PerformClick()
        Assert.Equal({"会员档案保存成功！"}, Harness.Messages)
        Assert.Equal("3|2", Harness.Scalar("select id_photo_zt||'|'||id_photo_dj from members_user where id_num=1001 and length(id_photo)>0"))
        ' Star and zodiac are derived from the birth date set above.
        Assert.Equal("张小红|f|1990-03-25|马|白羊|13912345678|1|1|101|10101", Harness.Scalar("select id_truename||'|'||id_sex||'|'||id_birth||'|'||id_anas||'|'||id_star||'|'||id_sj||'|'||id_mingzu||'|'||id_city1||'|'||id_city2||'|'||id_ads2 from members_user where id_num=1001"))
        Assert.StartsWith("1|20|79|0|150|189|", CStr(Harness.Scalar("select id_DNA from members_user where id_num=1001")))
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub RegClosesAtTheTrialLimitAndSavesNothing()
        ' A recursive CTE inserts members 1 to 101, one more than the trial's 100.
        Members("with recursive n(x) as (select 1 union all select x+1 from n where x<101) insert into members_user (id_num) select x from n")
        Dim thrown As Exception = Nothing
        Dim record As Threading.ThreadExceptionEventHandler = Sub(o, ev) thrown = ev.Exception
        ' Catches any exception the form raises on the UI thread while it closes itself during
        ' load; the handler is removed in Finally so it never reaches other tests.
        AddHandler Application.ThreadException, record
        Try
            Dim f As New reg
            Shown(f, f.bgwLogin)
            Assert.True(Harness.WaitFor(Function() f.IsDisposed, 2000))
            Assert.Null(thrown)
        Finally
            RemoveHandler Application.ThreadException, record
        End Try
        Assert.Equal({"试用版软件只能添加100个用户，请删除会员后再添加！"}, Harness.Messages)
        Assert.Equal(101L, Harness.Scalar("select count(*) from members_user"))
    End Sub

    <Fact>
    Public Sub RegRefusesAnEmptyNameAndATakenNumber()
        Dim f As reg = OpenReg()
        f.TextBox4.Text = ""
        f.ToolStripButton1.PerformClick()
        Harness.Scalar("insert into members_user (id_num) values (1001)")
        f.TextBox4.Text = "张小红"
        f.ToolStripButton1.PerformClick()
        ' An 11-digit number is all digits but is still refused as not a number.
        f.TextBox1.Text = "12345678901"
        f.ToolStripButton1.PerformClick()
        Harness.Answer = DialogResult.Yes
        ' With Answer set to Yes, Button2 shows the photo warning and then rejects the still bad
        ' number again.
        f.Button2.PerformClick()
        Assert.Equal({"系统未检测到你的真实姓名输入！", "编号不能重复", "会员编号必须为数字！", "一旦上传照片，会员编号就不可更改！", "会员编号必须为数字！"}, Harness.Messages)
        Assert.Equal(1L, Harness.Scalar("select count(*) from members_user"))
    End Sub

    <Fact>
    Public Sub MemberInfoLoadsEditsAndSavesTheMember()
        Members("insert into members_user (id_num,id_truename,id_sex,id_birth,id_mar,id_city1,id_city2,id_ads2,id_DNA) values (5,'李四','m','1985-06-30',2,'3','302','30201','1|25|35|0|150|189|0|0|0|0|0|0|0|1|2,3')")
        Dim f As MemberInfo = OpenRecord(5)
        ' id_mar 2 shows as 离异, and the city codes 3 and 302 show as names.
        Assert.Equal({"5", "李四", "离异", "深圳市", "南山区"}, {f.TextBox19.Text, f.TextBox4.Text, f.ComboBox2.Text, f.ComboBox9.Text, f.ComboBox10.Text})
        ' DNA slot 1 holds 25, so CheckBox6 is on and TextBox26 is enabled; slot 14, "2,3", checks
        ' two items.
        Assert.True(f.RadioButton1.Checked And f.CheckBox6.Checked And f.TextBox26.Enabled)
        Assert.Equal("25", f.TextBox26.Text)
        Assert.Equal(2, f.CheckedListBox1.CheckedItems.Count)
        f.TextBox4.Text = "李五"
        f.ComboBox2.SelectedIndex = 0
        f.ToolStripButton3.PerformClick()
        Assert.Equal({"会员档案保存成功！"}, Harness.Messages)
        ' Index 0 saves marital value 1, and star and zodiac are recomputed from the unchanged
        ' birth date.
        Assert.Equal("李五|1|巨蟹|牛|1985-06-30", Harness.Scalar("select id_truename||'|'||id_mar||'|'||id_star||'|'||id_anas||'|'||id_birth from members_user where id_num=5"))
        Assert.StartsWith("1|25|35|", CStr(Harness.Scalar("select id_DNA from members_user where id_num=5")))
    End Sub

    <Fact>
    Public Sub NextMovesToTheNextNumberAndStopsAtTheLast()
        Members("insert into members_user (id_num,id_truename) values (5,'李四'),(9,'王五')")
        Dim f As MemberInfo = OpenRecord(5)
        ' Next skips the missing numbers 6 to 8 and lands on 9; at 9 it disables itself, and
        ' ToolStripButton1 goes back to 5.
        f.ToolStripButton2.PerformClick()
        Assert.Equal({"9", "王五"}, {f.TextBox19.Text, f.TextBox4.Text})
        f.ToolStripButton2.PerformClick()
        Assert.False(f.ToolStripButton2.Enabled)
        f.ToolStripButton1.PerformClick()
        Assert.Equal("李四", f.TextBox4.Text)
    End Sub
End Class
