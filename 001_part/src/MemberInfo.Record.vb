Partial Public Class MemberInfo

    ''' <summary>The controls of MemberColumns, in that order.</summary>
    Private Function Held() As Control()
        ' Each control here is written from and read back to the column at the same index in
        ' MemberColumns, so a new control must go in at the same position as its column.
        Return New Control() {ComboBox21, DateTimePicker3, DateTimePicker4, ComboBox22, ComboBox23, ComboBox30, CheckBox1, _
            TextBox2, TextBox3, ComboBox1, ComboBox2, ComboBox3, ComboBox4, ComboBox5, ComboBox6, ComboBox7, ComboBox8, _
            ComboBox9, ComboBox10, ComboBox11, ComboBox12, ComboBox13, ComboBox14, ComboBox15, ComboBox16, ComboBox17, _
            TextBox4, ComboBox18, TextBox6, TextBox5, TextBox7, TextBox8, TextBox9, TextBox12, TextBox13, TextBox10, _
            TextBox11, TextBox15, ComboBox19, ComboBox20, TextBox23, RichTextBox2}
    End Function

    ''' <summary>征友要求, in the order of reg.Wished.</summary>
    Private Function Wished() As Control()
        ' SetWishes reads the id_DNA text into these controls by position, and Wishes builds it
        ' from them the same way, so changing the order makes stored wishes load into the wrong
        ' controls.
        Return New Control() {CheckBox6, TextBox26, TextBox27, CheckBox2, TextBox24, TextBox25, CheckBox3, ComboBox26, _
            CheckBox4, ComboBox24, CheckBox13, CheckBox14, ComboBox25, CheckBox5, CheckedListBox1, CheckBox17, CheckedListBox2, _
            CheckBox7, CheckedListBox3, CheckBox8, CheckedListBox4, CheckBox9, CheckedListBox5, CheckBox10, CheckedListBox6, _
            CheckBox11, CheckedListBox7, CheckBox12, CheckedListBox8, CheckBox16, CheckedListBox9, CheckBox15, ComboBox27, _
            ComboBox28, ComboBox29}
    End Function

    Private Sub MemberInfo_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ' The scroll range is the panel's overflow plus 100 pixels of slack. A 1500-pixel panel in
        ' a 600-pixel client gives a Maximum of 1000, and VScrollBar1_Scroll moves Panel1.Top by
        ' that amount.
        VScrollBar1.Maximum = (Panel1.Height - Me.ClientSize.Height) + 100
        VScrollBar1.Height = Me.ClientSize.Height
        ' Moving the group boxes into Panel1 makes them scroll with the panel instead of staying
        ' fixed on the form.
        GroupBox2.Parent = Panel1
        GroupBox3.Parent = Panel1
        GroupBox4.Parent = Panel1
        ' This must be set before the worker starts, because DoWork assigns a Value of 160, which
        ' needs a Maximum of at least 160.
        ToolStripProgressBar1.Maximum = 320
        ' DoWork invokes WholeLogin back on the form's thread, so all list filling and member
        ' loading happens there.
        bgwLogin.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' Fills the lookup lists (as reg.MemberInfo does) and loads member MemberId into the controls.
    ''' </summary>
    Sub WholeLogin(ByVal worker As System.ComponentModel.BackgroundWorker)
        ' The array holds pairs: a control at each even index, followed by the table that fills
        ' it. An entry added without its partner shifts every later pair.
        Dim lists() As Object = {ComboBox21, "members_dj", ComboBox22, "whz_pass", ComboBox23, "whz_mystar", ComboBox2, "whz_mar", _
            ComboBox3, "whz_edu", ComboBox4, "whz_work", ComboBox5, "whz_money", ComboBox6, "whz_ads", ComboBox7, "whz_city", _
            ComboBox11, "whz_body", ComboBox12, "whz_face", ComboBox13, "whz_xg", ComboBox14, "whz_house", ComboBox15, "whz_child", _
            ComboBox16, "whz_Family", ComboBox17, "whz_car", ComboBox18, "whz_card", ComboBox19, "whz_party_day", _
            ComboBox20, "whz_party_time", ComboBox26, "whz_edu", ComboBox24, "whz_money", CheckedListBox1, "whz_mar", _
            CheckedListBox4, "whz_car", CheckedListBox5, "whz_work", CheckedListBox7, "whz_ads", CheckedListBox8, "whz_city", _
            CheckedListBox9, "whz_anas"}
        For i As Integer = 0 To lists.Length - 1 Step 2
            ' Each table listed above is read in full in id_order.
            FillList(lists(i), "select * from " & lists(i + 1) & " order by id_order asc")
        Next
        ' These lists need a different query, value column, display column or leading row, so they
        ' are filled one by one.
        FillList(ComboBox30, "select admin_name,id from members_admin order by id asc", , , "admin_name")
        FillList(ComboBox1, "select * from mingzu order by id_order asc", , "id_num")
        FillList(CheckedListBox6, "select * from mingzu order by id_order asc", , "id_num")
        FillList(CheckedListBox2, "select * from whz_child where id>0 order by id_order asc")
        FillList(CheckedListBox3, "select * from whz_house where id>0 order by id_order asc")
        FillList(ComboBox25, "select * from whz_dj order by id_order asc", "--不限--")
        ' The cascade starts from the rows whose ParentId is 0. Here a choice in ComboBox8 fills
        ' ComboBox9; in the search section a choice in ComboBox27 fills ComboBox28.
        FillList(ComboBox8, "select * from members_ads where ParentId=0 order by Node_class asc", "请选择", "NodeID", "NodeName")
        FillList(ComboBox27, "select * from members_ads where ParentId=0 order by Node_class asc", "--不限--", "NodeID", "NodeName")
        ' Lists are filled before the member loads, so the stored values have entries to select.
        LoadMember()
        ' The bar is set to full before it is hidden.
        ToolStripProgressBar1.Value = ToolStripProgressBar1.Maximum
        ToolStripProgressBar1.Visible = False
    End Sub

    ''' <summary>籍贯: a province fills the cities, a city the counties.</summary>
    Private Sub ComboBox8_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ComboBox8.SelectedIndexChanged, ComboBox9.SelectedIndexChanged
        Dim b As ComboBox = sender
        ' An unbound list has no NodeID values to read, so nothing cascades.
        If b.DataSource Is Nothing Then Exit Sub
        ' A missing value becomes "", which Val turns into 0.
        Dim v As Integer = CInt(Val(b.SelectedValue & ""))
        ' If 0 were passed, the query would return the top-level rows. Passing -1 instead keeps
        ' those rows out of the next list.
        FillList(If(b Is ComboBox8, ComboBox9, ComboBox10), "select * from members_ads where parentid=? order by Node_class asc", "请选择", "NodeID", "NodeName", If(v = 0, -1, v))
    End Sub

    Private Sub LoadMember()
        Dim t As New DataTable
        Dim da As New OleDb.OleDbDataAdapter("select * from members_user where id_num=?", New OleDb.OleDbConnection(System.Configuration.ConfigurationManager.ConnectionStrings("DNS").ConnectionString))
        da.SelectCommand.Parameters.AddWithValue("?", MemberId)
        da.Fill(t)
        ' If the member has no row, the controls keep whatever they already show.
        If t.Rows.Count = 0 Then Exit Sub
        Dim r As DataRow = t.Rows(0)
        Dim cs() As Control = Held()
        For i As Integer = 0 To cs.Length - 1
            SetField(cs(i), r(MemberColumns(i)))
        Next
        TextBox19.Text = r("id_num")
        ' A missing or non-date value leaves the box empty rather than failing in Format.
        TextBox18.Text = If(IsDate(r("id_date")), Format(r("id_date"), "yyyy-MM-dd"), "")
        TextBox1.Text = If(IsDate(r("id_da_date")), Format(r("id_da_date"), "yyyy-MM-dd HH:mm:ss"), "")
        TextBox16.Text = basic.ManageNumToName_Code(r("id_dl_user"))
        TextBox17.Text = basic.ManageNumToName_Code(r("id_dl_poeple"))
        ' Appending "" turns DBNull into "", so any value other than "m" selects RadioButton2.
        RadioButton1.Checked = (r("id_sex") & "" = "m")
        RadioButton2.Checked = Not RadioButton1.Checked
        ' If there is no valid birth date, the picker keeps its previous value, and saving writes
        ' that value back.
        If IsDate(r("id_birth")) Then DateTimePicker2.Value = CDate(r("id_birth"))
        TextBox20.Text = r("id_age") & ""
        TextBox21.Text = r("id_anas") & ""
        TextBox22.Text = r("id_star") & ""
        TextBox14.Text = r("id_bz") & ""
        SetWishes(Wished(), r("id_DNA") & "")
        LoadPhoto()
    End Sub

    ''' <summary>The member's default photo (id_class=1) in PictureBox8.</summary>
    Private Sub LoadPhoto()
        Dim conn As New OleDb.OleDbConnection(System.Configuration.ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim cmd As New OleDb.OleDbCommand("select id_sam_pic from members_photo where id_num=? and id_class=1", conn)
        cmd.Parameters.AddWithValue("?", MemberId)
        conn.Open()
        Dim dr As OleDb.OleDbDataReader = cmd.ExecuteReader()
        ' Clearing first means a member without a photo does not show the previous member's image.
        PictureBox8.Image = Nothing
        If dr.Read() AndAlso Not dr.IsDBNull(0) Then
            ' The stored bytes are decoded through a MemoryStream.
            PictureBox8.Image = Image.FromStream(New IO.MemoryStream(DirectCast(dr(0), Byte())))
        End If
        conn.Close()
    End Sub

    ''' <summary>上一位 / 下一位: the member with the next lower / higher number; at either end that button is disabled.</summary>
    Private Sub ToolStripButton1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripButton1.Click, ToolStripButton2.Click
        Dim back As Boolean = sender Is ToolStripButton1
        Dim conn As New OleDb.OleDbConnection(System.Configuration.ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        ' The largest lower id is the previous member, and the smallest higher id is the next.
        ' With ids 3, 7 and 9 and current id 7, the first button gives 3 and the second gives 9.
        Dim cmd As New OleDb.OleDbCommand(If(back, "select max(id_num) from members_user where id_num<?", "select min(id_num) from members_user where id_num>?"), conn)
        cmd.Parameters.AddWithValue("?", MemberId)
        conn.Open()
        Dim v As Object = cmd.ExecuteScalar()
        conn.Close()
        ' With no row on that side, the aggregate is NULL, so only the clicked button is disabled
        ' and the current member stays.
        If IsDBNull(v) Then
            CType(sender, ToolStripButton).Enabled = False
            Exit Sub
        End If
        MemberId = v
        ' Any move leaves a neighbour behind, so both directions are enabled again.
        ToolStripButton1.Enabled = True
        ToolStripButton2.Enabled = True
        LoadMember()
    End Sub

    ''' <summary>保存: every control back into the member's members_user row.</summary>
    Private Sub ToolStripButton3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripButton3.Click
        ' Copying MemberColumns keeps the AddRange below from changing it.
        Dim cols As New List(Of String)(MemberColumns)
        Dim vals As New List(Of Object)
        For Each c As Control In Held()
            vals.Add(FieldValue(c))
        Next
        Dim b As Date = DateTimePicker2.Value
        cols.AddRange({"id_sex", "id_birth", "id_age", "id_anas", "id_star", "id_DNA", "id_bz", "id_dl_poeple", "id_da_date"})
        ' Age and the two columns after it are recomputed from the picker's date rather than read
        ' from TextBox20 to TextBox22. Each value lines up with the column at the same index
        ' above.
        vals.AddRange({If(RadioButton1.Checked, "m", "f"), Format(b, "yyyy-MM-dd"), MemberAge(b), Shuxiang(b), Xingzuo(b), Wishes(Wished()), Trim(TextBox14.Text), Login_UserId, Now})
        ' The last value fills the id_num placeholder.
        vals.Add(MemberId)
        ' For columns {a, b} the statement becomes "a=?,b=? where id_num=?", one "?" per value in
        ' order.
        RunMemberSql("update members_user set " & String.Join("=?,", cols) & "=? where id_num=?", vals)
        MessageBox.Show("会员档案保存成功！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
        ' Reloading shows the stored results, including the recomputed age.
        LoadMember()
    End Sub

    ''' <summary>个人相册: the member's album; its photo changes show on return.</summary>
    Private Sub Button2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button2.Click
        Dim d As New member_album(MemberId)
        SetMid(d)
        d.ShowDialog()
        ' The photo is reread once the album closes, so any change to the default photo appears.
        LoadPhoto()
    End Sub
End Class
