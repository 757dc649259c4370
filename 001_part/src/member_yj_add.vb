' Records a new meeting between two members in table members_yj. On load, the form fills the
' meeting-type combo and both state combos from lookup tables, pre-fills the user and clock
' fields, and starts a one-second timer that keeps the clock text current. Member A (number
' TextBox5, name TextBox6) and member B (TextBox9, TextBox10) are looked up by number or name; the
' TextChanged handlers enable Button2 or Button4 only while the number and name belong to the same
' members_user row. Button5 treats those enabled flags as proof that both members are chosen.
' Changing either state combo derives a status code into TextBox13 and TextBox14, which Button5
' saves together with a new id_no taken as the table maximum plus one, then hands that id to
' member_yj_edit.
Imports System.Data.OleDb

Public Class member_yj_add
    ''' <summary>
    ''' Shared helper instance; its ToDBC is applied to the member-number boxes on Leave, and its
    ''' NumtoyjztName_Code turns the derived status code into the label shown in TextBox13.
    ''' </summary>
    Dim myBasic As New Basic

    ''' <summary>
    ''' The three lookups reuse one connection, opening and closing it around each query, and give
    ''' each query its own DataSet so each combo binds to a separate table.
    ''' </summary>
    Private Sub member_yj_add_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim myconn As New OleDbConnection(System.Configuration.ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim str As String = ""
        Dim MydataRow As DataRow
        Dim MyOleDa As OleDbDataAdapter
        Dim MyDs As DataSet
        '----------------------------------------------------------------
        '读取约见种类
        myconn.Open()
        str = "select * from yj_class order by id asc"
        MyOleDa = New OleDbDataAdapter(str, myconn)
        MyDs = New DataSet()
        MyOleDa.Fill(MyDs)
        ' A blank row with id 0 is put at index 0 before binding, so the combo starts empty;
        ' Button5 refuses a SelectedValue of 0, which forces the user to pick a real meeting type.
        MydataRow = MyDs.Tables(0).NewRow()
        MydataRow.Item("id") = 0
        MydataRow.Item("id_name") = "    "
        ' The string "0" is converted to the Integer index 0, so the blank row goes to the top
        ' ahead of the rows ordered by id.
        MyDs.Tables(0).Rows.InsertAt(MydataRow, "0")
        ComboBox1.DataSource = MyDs.Tables(0)
        ComboBox1.DisplayMember = "id_name"
        ComboBox1.ValueMember = "id"
        myconn.Close()
        '----------------------------------------------------------------
        '读取状态
        myconn.Open()
        ' Member A's state combo. It is filled from yj_state in its own DataSet, apart from member
        ' B's, so choosing a state for one member does not move the other's selection.
        str = "select * from yj_state order by id asc"
        MyOleDa = New OleDbDataAdapter(str, myconn)
        MyDs = New DataSet()
        MyOleDa.Fill(MyDs)
        ComboBox2.DisplayMember = "id_name"
        ComboBox2.ValueMember = "id"
        ComboBox2.DataSource = MyDs.Tables(0)
        myconn.Close()
        '----------------------------------------------------------------
        '读取状态
        myconn.Open()
        ' Member B's state combo, loaded from the same table as member A's but into a new DataSet
        ' so the two selections stay independent.
        str = "select * from yj_state order by id asc"
        MyOleDa = New OleDbDataAdapter(str, myconn)
        MyDs = New DataSet()
        MyOleDa.Fill(MyDs)
        ComboBox3.DisplayMember = "id_name"
        ComboBox3.ValueMember = "id"
        ComboBox3.DataSource = MyDs.Tables(0)
        myconn.Close()
        '----------------------------------------------------------------
        TextBox13.Text = "未处理"
        ' The logged-in user's name is shown twice, for the adder and for the handling user; the
        ' insert saves Login_UserId, not these texts.
        TextBox16.Text = Login_UserName
        TextBox2.Text = Login_UserName
        ' These two time texts are for display only and are refreshed by Timer1_Tick; the insert
        ' stamps id_add_date and id_rep_date with Now at the moment of saving.
        TextBox15.Text = Format(Date.Now, "yyyy'年'MM'月'dd'日'  HH'时'mm'分'")
        TextBox3.Text = Format(Date.Now, "yyyy'年'MM'月'dd'日'  HH'时'mm'分'")

        ' The meeting time is saved from this picker's Value; the format only shows it, without seconds.
        DateTimePicker2.CustomFormat = "yyyy'年'MM'月'dd'日' HH'时'mm'分'"
        DateTimePicker2.Format = DateTimePickerFormat.Custom

        ' Next-visit date picker. TextBox1_TextChanged sets it to Now plus the typed number of
        ' days, and only its date part is saved.
        DateTimePicker1.Format = DateTimePickerFormat.Custom

        ' The interval is 1000 ms, so the displayed minute changes at most one second late.
        Timer1.Start()
        Timer1.Interval = 1000
        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Fills TextBox4, which is saved as id_name: the logged-in user's name for a staff
    ''' recommendation, the fixed label for member A for a member-requested meeting, and blank for
    ''' any other type, including the blank row.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        If ComboBox1.Text = "工作人员推荐" Then
            TextBox4.Text = Login_UserName
        ElseIf ComboBox1.Text = "会员约见" Then
            TextBox4.Text = "会员甲"
        Else
            TextBox4.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Saves the meeting. The checks run in a fixed order and each failure focuses the field at
    ''' fault and writes nothing: next visit in the future, a meeting type chosen, member A
    ''' confirmed, member B confirmed, and A differing from B. After the checks it computes the new
    ''' id_no, asks for confirmation, warns about an existing pair, inserts, and switches to the
    ''' edit form.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim myconn As New OleDbConnection(System.Configuration.ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim mycom As OleDbCommand
        Dim myda As OleDbDataReader
        Dim str As String = ""
        Dim rowid As Integer
        Dim myRc As DialogResult
        Dim M_bz As Integer
        Dim myrc2 As DialogResult
        Dim mystr As String
        Dim YJMember As Integer
        ' The comparison includes the time of day. TextBox1 sets the picker to Now plus N days, so
        ' N = 0 gives a value already in the past by the time of the click and is rejected. N = 3
        ' typed at 10:00 gives three days later at 10:00 and passes.
        If DateTimePicker1.Value <= Now Then
            MessageBox.Show("下次访问时间必须大于今天", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            DateTimePicker1.Focus()
            Exit Sub
        End If
        ' A SelectedValue of 0 means the blank row inserted at load is still selected.
        If ComboBox1.SelectedValue = 0 Then
            MessageBox.Show("请输入约见种类", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ComboBox1.Focus()
            Exit Sub
        End If

        ' Button2 is enabled only by the lookup and TextChanged handlers, and only when TextBox5's
        ' number and TextBox6's name match one members_user row, so its state serves as the
        ' "member A confirmed" flag.
        If Button2.Enabled = False Then
            MessageBox.Show("请选定会员甲", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            TextBox5.Focus()
            Exit Sub
        End If

        ' Button4 plays the same role for member B, set by Button3_Click and the TextBox9 and
        ' TextBox10 handlers.
        If Button4.Enabled = False Then
            MessageBox.Show("请选定会员乙", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            TextBox9.Focus()
            Exit Sub
        End If
        '----------------------------------------------------------

        If TextBox5.Text = TextBox9.Text Then
            MessageBox.Show("请选定会员甲与会员乙不能相同", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            TextBox9.Focus()
            Exit Sub
        End If

        ' 10000 is the first id_no used when members_yj is empty, because MAX then returns NULL.
        ' With an existing maximum of 10057, the new record gets 10058.
        rowid = 10000
        M_bz = 0
        ' The check box becomes id_zt, stored as 1 when checked and 0 otherwise.
        If CheckBox1.Checked = True Then
            M_bz = 1
        Else
            M_bz = 0
        End If

        ' The next id is read before the confirmation dialog, and the same value is used by both
        ' insert branches and passed to member_yj_edit.
        myconn.Open()
        str = "select max(id_no) from members_yj"
        mycom = New OleDbCommand(str, myconn)
        myda = mycom.ExecuteReader
        If myda.Read = True Then
            If myda.IsDBNull(0) = True Then
                rowid = 10000
            Else
                rowid = myda.Item(0) + 1
            End If
        End If
        myconn.Close()


        ' Cancel reaches the final Else and leaves without querying or writing anything more.
        myRc = MessageBox.Show("您确定要添加新的约见吗？", "红豆婚介管理软件", MessageBoxButtons.OKCancel, MessageBoxIcon.Question)
        YJMember = 0
        If myRc = DialogResult.OK Then
            '检测是否有相同的配对曾经也有其约见访问记录存在
            myconn.Open()
            ' Looks for an earlier meeting between the same two members in either direction. OleDb
            ' binds these placeholders by position, so the four Add calls below must stay in this
            ' order: A, B, A, B. That gives (id_num=A and id_to=B) or (id_to=A and id_num=B).
            str = "select * from members_yj where (id_num=@num1 and id_to=@to1) or (id_to=@to2 and id_num=@num2)"
            mycom = New OleDbCommand(str, myconn)
            With mycom.Parameters
                .Add(New OleDbParameter("@num1", OleDbType.Integer))
                .Item("@num1").Value = TextBox5.Text
            End With
            With mycom.Parameters
                .Add(New OleDbParameter("@to1", OleDbType.Integer))
                .Item("@to1").Value = TextBox9.Text
            End With
            With mycom.Parameters
                .Add(New OleDbParameter("@to2", OleDbType.Integer))
                .Item("@to2").Value = TextBox5.Text
            End With
            With mycom.Parameters
                .Add(New OleDbParameter("@num2", OleDbType.Integer))
                .Item("@num2").Value = TextBox9.Text
            End With
            myda = mycom.ExecuteReader
            ' One matching row is enough to mark the pair as already having a meeting record.
            If myda.Read = True Then
                YJMember = 1
            End If
            myconn.Close()

            ' For an existing pair, a second Yes/No dialog decides the outcome: Yes inserts anyway
            ' and No leaves without writing.
            If YJMember = 1 Then
                mystr = "注意：数据库有会员" & TextBox5.Text & "与会员" & TextBox9.Text & "的约见记录！" & vbCr
                mystr = mystr & "建议您取消添加！" & vbCr & vbCr
                mystr = mystr & "您确定要添加重复的约见记录吗？" & vbCr
                mystr = mystr & "按'是'添加重复的约见记录，按'否'取消添加。"
                myrc2 = MessageBox.Show(mystr, "红豆婚介管理软件", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If myrc2 = DialogResult.Yes Then
                    myconn.Open()
                    ' Nineteen columns with matching placeholders. Because OleDb binds by
                    ' position, the Add calls below must follow exactly this column order, and
                    ' this list must be kept identical to the one in the no-duplicate branch.
                    str = "insert into members_yj(id_no,id_time,id_day,id_zt,id_add_user,id_add_date,id_class,id_name,id_num,id_name1," & _
                    "id_y1,id_to,id_name2,id_y2,id_all_date,id_all_zt,id_user,id_rep_date,id_bz_txt) values(@id_no,@id_time,@id_day,@id_zt,@id_add_user,@id_add_date,@id_class,@id_name,@id_num,@id_name1," & _
                    "@id_y1,@id_to,@id_name2,@id_y2,@id_all_date,@id_all_zt,@id_user,@id_rep_date,@id_bz_txt)"
                    mycom = New OleDbCommand(str, myconn)
                    With mycom.Parameters
                        .Add(New OleDbParameter("@id_no", OleDbType.Integer))
                        .Item("@id_no").Value = rowid
                    End With
                    With mycom.Parameters
                        .Add(New OleDbParameter("@id_time", OleDbType.Date))
                        ' Only the date part of the next-visit picker is stored, so the time that
                        ' TextBox1 carried over from Now is dropped.
                        .Item("@id_time").Value = DateTimePicker1.Value.Date
                    End With
                    With mycom.Parameters
                        .Add(New OleDbParameter("@id_day", OleDbType.Double))
                        ' The visit interval in days, as typed into TextBox1, stored as a Double
                        ' so fractional intervals survive.
                        .Item("@id_day").Value = TextBox1.Text
                    End With
                    With mycom.Parameters
                        .Add(New OleDbParameter("@id_zt", OleDbType.Integer))
                        .Item("@id_zt").Value = M_bz
                    End With
                    With mycom.Parameters
                        .Add(New OleDbParameter("@id_add_user", OleDbType.Integer))
                        ' The logged-in user id is saved both as the adder and, further down, as
                        ' id_user.
                        .Item("@id_add_user").Value = Login_UserId
                    End With
                    With mycom.Parameters
                        .Add(New OleDbParameter("@id_add_date", OleDbType.Date))
                        .Item("@id_add_date").Value = Now
                    End With
                    With mycom.Parameters
                        .Add(New OleDbParameter("@id_class", OleDbType.Integer))
                        ' The meeting type's id from yj_class. It is never 0 here because the
                        ' earlier check rejects the blank row.
                        .Item("@id_class").Value = ComboBox1.SelectedValue
                    End With
                    With mycom.Parameters
                        .Add(New OleDbParameter("@id_name", OleDbType.VarChar))
                        .Item("@id_name").Value = TextBox4.Text
                    End With
                    With mycom.Parameters
                        .Add(New OleDbParameter("@id_num", OleDbType.Integer))
                        .Item("@id_num").Value = TextBox5.Text
                    End With
                    With mycom.Parameters
                        .Add(New OleDbParameter("@id_name1", OleDbType.VarChar))
                        .Item("@id_name1").Value = TextBox6.Text
                    End With
                    With mycom.Parameters
                        .Add(New OleDbParameter("@id_y1", OleDbType.Integer))
                        ' Member A's state id from yj_state; id_y2 below holds member B's state
                        ' from ComboBox3.
                        .Item("@id_y1").Value = ComboBox2.SelectedValue
                    End With
                    With mycom.Parameters
                        .Add(New OleDbParameter("@id_to", OleDbType.Integer))
                        .Item("@id_to").Value = TextBox9.Text
                    End With
                    With mycom.Parameters
                        .Add(New OleDbParameter("@id_name2", OleDbType.VarChar))
                        .Item("@id_name2").Value = TextBox10.Text
                    End With
                    With mycom.Parameters
                        .Add(New OleDbParameter("@id_y2", OleDbType.Integer))
                        .Item("@id_y2").Value = ComboBox3.SelectedValue
                    End With
                    With mycom.Parameters
                        .Add(New OleDbParameter("@id_all_date", OleDbType.Date))
                        .Item("@id_all_date").Value = DateTimePicker2.Value
                    End With
                    With mycom.Parameters
                        .Add(New OleDbParameter("@id_all_zt", OleDbType.Integer))
                        ' The status code that the state combo handlers derived from the two
                        ' member states.
                        .Item("@id_all_zt").Value = TextBox14.Text
                    End With
                    With mycom.Parameters
                        .Add(New OleDbParameter("@id_user", OleDbType.Integer))
                        .Item("@id_user").Value = Login_UserId
                    End With
                    With mycom.Parameters
                        .Add(New OleDbParameter("@id_rep_date", OleDbType.Date))
                        .Item("@id_rep_date").Value = Now
                    End With
                    With mycom.Parameters
                        ' The remark text goes into a VarChar parameter declared with size 225.
                        .Add(New OleDbParameter("@id_bz_txt", OleDbType.VarChar, 225))
                        .Item("@id_bz_txt").Value = RichTextBox1.Text
                    End With
                    ' Finally closes the connection even when the insert throws; the exception
                    ' still propagates, so the form stays open and member_yj_edit is not shown.
                    Try
                        mycom.ExecuteNonQuery()
                    Finally
                        myconn.Close()
                    End Try
                    ' The add form closes first, then member_yj_edit opens modally on rowid, which
                    ' is the id_no just written, so the user goes straight on to the new record.
                    Me.Close()
                    Dim MyForm2 As New member_yj_edit(rowid)
                    SetMid(MyForm2)
                    MyForm2.ShowDialog()
                Else
                    Exit Sub
                End If
            Else
                ' Path for a new pair: the same insert as the duplicate branch, with the same
                ' parameter order, run without a second prompt.
                myconn.Open()
                str = "insert into members_yj(id_no,id_time,id_day,id_zt,id_add_user,id_add_date,id_class,id_name,id_num,id_name1," & _
                "id_y1,id_to,id_name2,id_y2,id_all_date,id_all_zt,id_user,id_rep_date,id_bz_txt) values(@id_no,@id_time,@id_day,@id_zt,@id_add_user,@id_add_date,@id_class,@id_name,@id_num,@id_name1," & _
                "@id_y1,@id_to,@id_name2,@id_y2,@id_all_date,@id_all_zt,@id_user,@id_rep_date,@id_bz_txt)"
                mycom = New OleDbCommand(str, myconn)
                With mycom.Parameters
                    .Add(New OleDbParameter("@id_no", OleDbType.Integer))
                    .Item("@id_no").Value = rowid
                End With
                With mycom.Parameters
                    .Add(New OleDbParameter("@id_time", OleDbType.Date))
                    .Item("@id_time").Value = DateTimePicker1.Value.Date
                End With
                With mycom.Parameters
                    .Add(New OleDbParameter("@id_day", OleDbType.Double))
                    .Item("@id_day").Value = TextBox1.Text
                End With
                With mycom.Parameters
                    .Add(New OleDbParameter("@id_zt", OleDbType.Integer))
                    .Item("@id_zt").Value = M_bz
                End With
                With mycom.Parameters
                    .Add(New OleDbParameter("@id_add_user", OleDbType.Integer))
                    .Item("@id_add_user").Value = Login_UserId
                End With
                With mycom.Parameters
                    .Add(New OleDbParameter("@id_add_date", OleDbType.Date))
                    .Item("@id_add_date").Value = Now
                End With
                With mycom.Parameters
                    .Add(New OleDbParameter("@id_class", OleDbType.Integer))
                    .Item("@id_class").Value = ComboBox1.SelectedValue
                End With
                With mycom.Parameters
                    .Add(New OleDbParameter("@id_name", OleDbType.VarChar))
                    .Item("@id_name").Value = TextBox4.Text
                End With
                With mycom.Parameters
                    .Add(New OleDbParameter("@id_num", OleDbType.Integer))
                    .Item("@id_num").Value = TextBox5.Text
                End With
                With mycom.Parameters
                    .Add(New OleDbParameter("@id_name1", OleDbType.VarChar))
                    .Item("@id_name1").Value = TextBox6.Text
                End With
                With mycom.Parameters
                    .Add(New OleDbParameter("@id_y1", OleDbType.Integer))
                    .Item("@id_y1").Value = ComboBox2.SelectedValue
                End With
                With mycom.Parameters
                    .Add(New OleDbParameter("@id_to", OleDbType.Integer))
                    .Item("@id_to").Value = TextBox9.Text
                End With
                With mycom.Parameters
                    .Add(New OleDbParameter("@id_name2", OleDbType.VarChar))
                    .Item("@id_name2").Value = TextBox10.Text
                End With
                With mycom.Parameters
                    .Add(New OleDbParameter("@id_y2", OleDbType.Integer))
                    .Item("@id_y2").Value = ComboBox3.SelectedValue
                End With
                With mycom.Parameters
                    .Add(New OleDbParameter("@id_all_date", OleDbType.Date))
                    .Item("@id_all_date").Value = DateTimePicker2.Value
                End With
                With mycom.Parameters
                    .Add(New OleDbParameter("@id_all_zt", OleDbType.Integer))
                    .Item("@id_all_zt").Value = TextBox14.Text
                End With
                With mycom.Parameters
                    .Add(New OleDbParameter("@id_user", OleDbType.Integer))
                    .Item("@id_user").Value = Login_UserId
                End With
                With mycom.Parameters
                    .Add(New OleDbParameter("@id_rep_date", OleDbType.Date))
                    .Item("@id_rep_date").Value = Now
                End With
                With mycom.Parameters
                    .Add(New OleDbParameter("@id_bz_txt", OleDbType.VarChar, 225))
                    .Item("@id_bz_txt").Value = RichTextBox1.Text
                End With
                mycom.ExecuteNonQuery()
                myconn.Close()
                Me.Close()
                ' Opens the edit form on the id just inserted, as in the duplicate branch.
                Dim MyForm3 As New member_yj_edit(rowid)
                SetMid(MyForm3)
                MyForm3.ShowDialog()
            End If
        Else
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Looks up member A. A number in TextBox5 takes priority; the name in TextBox6 is used only
    ''' when the number box is blank. A hit fills the name, mobile and phone boxes and enables
    ''' Button2; a miss clears them and disables Button2.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        '检测输入值
        Dim myconn As New OleDbConnection(System.Configuration.ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim mycom As OleDbCommand
        Dim myda As OleDbDataReader
        Dim str As String = ""
        Dim mytext As String
        Dim Lent As Integer
        Dim myText2 As String
        Dim Lent2 As Integer

        mytext = Trim(TextBox5.Text)
        Lent = Len(mytext)

        myText2 = Trim(TextBox6.Text)
        Lent2 = Len(myText2)

        If Lent = 0 And Lent2 = 0 Then
            MsgBox("请输入会员甲的姓名或编号", , "红豆婚介管理软件")
            Exit Sub
        End If

        If Lent > 0 Then
            ' IsNumeric runs before CInt so text that is not a number gets a message instead of a
            ' conversion error. CInt rounds a decimal entry, so "12.6" is looked up as 13.
            If IsNumeric(TextBox5.Text) = True Then

                myconn.Open()
                str = "select id_num,id_truename,id_sj,id_tel from members_user where id_num=" & CInt(TextBox5.Text) & ""
                mycom = New OleDbCommand(str, myconn)
                myda = mycom.ExecuteReader
                If myda.Read = True Then
                    ' Setting the name fires TextBox6_TextChanged, which sets Button2 from its own
                    ' name-to-number check. The explicit enable below runs after it and so has the
                    ' last word.
                    TextBox6.Text = myda.Item("id_truename")
                    ' Indexes 2 and 3 are id_sj and id_tel in the select list. A NULL value leaves
                    ' that box unchanged rather than clearing it.
                    If myda.IsDBNull(2) = True Then
                    Else
                        TextBox7.Text = myda(2)
                    End If

                    If myda.IsDBNull(3) = True Then
                    Else
                        TextBox8.Text = myda(3)
                    End If
                    Button2.Enabled = True
                Else
                    ' Clearing TextBox6 fires its TextChanged handler, which finds no name and
                    ' disables Button2 as well.
                    TextBox5.Focus()
                    TextBox6.Text = ""
                    TextBox7.Text = ""
                    TextBox8.Text = ""
                    Button2.Enabled = False
                    MsgBox("你输入的会员甲编号" & TextBox5.Text & "不存在", , "红豆婚介管理软件")
                End If
                myconn.Close()
            Else
                MsgBox("你输入的会员甲编号格式不正确", , "红豆婚介管理软件")
                Exit Sub
            End If
        ElseIf Lent2 > 0 And Lent = 0 Then
            '通过姓名进行查找
            myconn.Open()
            ' Name search with a parameter. If several members share the name, the first row
            ' returned is used.
            str = "select id_num,id_truename,id_sj,id_tel from members_user where id_truename=@id_truename"
            mycom = New OleDbCommand(str, myconn)
            With mycom.Parameters
                .Add(New OleDbParameter("@id_truename", OleDbType.VarChar))
                .Item("@id_truename").Value = TextBox6.Text
            End With
            myda = mycom.ExecuteReader
            If myda.Read = True Then
                ' Writing the number fires TextBox5_TextChanged, which re-checks that this
                ' number's name equals TextBox6 before the explicit enable that follows.
                TextBox5.Text = myda.Item("id_num")

                If myda.IsDBNull(2) = True Then
                Else
                    TextBox7.Text = myda(2)
                End If

                If myda.IsDBNull(3) = True Then
                Else
                    TextBox8.Text = myda(3)
                End If
                Button2.Enabled = True
            Else
                TextBox6.Focus()
                TextBox5.Text = ""
                TextBox7.Text = ""
                TextBox8.Text = ""
                Button2.Enabled = False
                MsgBox("你输入的会员甲姓名" & TextBox6.Text & "不存在", , "红豆婚介管理软件")
            End If
            myconn.Close()
        End If


    End Sub

    ''' <summary>
    ''' The number text is normalised with ToDBC on leaving the box. If this changes the text,
    ''' TextBox5_TextChanged runs again on the new value.
    ''' </summary>
    Private Sub TextBox5_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox5.Leave
        TextBox5.Text = myBasic.ToDBC(TextBox5.Text)
    End Sub

    ''' <summary>
    ''' Runs a query on every keystroke. Button2 is enabled only when the number typed so far
    ''' belongs to a member whose name exactly equals TextBox6, without trimming; typing "1", "12",
    ''' "123" queries three times.
    ''' </summary>
    Private Sub TextBox5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox5.TextChanged
        Dim myconn As New OleDbConnection(System.Configuration.ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim mycom As OleDbCommand
        Dim myda As OleDbDataReader
        Dim str As String = ""
        Dim M_name As String
        Dim mytext As String
        Dim Lent As Integer

        mytext = Trim(TextBox5.Text)
        Lent = Len(mytext)
        ' The marker "&&" stands in when the text is empty, not numeric, or not found, so an empty
        ' TextBox6 does not count as a match for an unknown number.
        M_name = "&&"

        If Lent > 0 Then
            If IsNumeric(TextBox5.Text) = True Then
                myconn.Open()
                str = "select id_truename from members_user where id_num=" & CInt(TextBox5.Text) & ""
                mycom = New OleDbCommand(str, myconn)
                myda = mycom.ExecuteReader
                If myda.Read = True Then
                    M_name = myda(0)
                End If
                myconn.Close()
            End If
        End If
        If M_name = TextBox6.Text Then
            Button2.Enabled = True
        Else
            Button2.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Mirror of the number check: it resolves the typed name to an id_num and enables Button2 only
    ''' when that id equals the number in TextBox5. M_num stays 0 for a blank or unknown name.
    ''' </summary>
    Private Sub TextBox6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox6.TextChanged
        Dim myconn As New OleDbConnection(System.Configuration.ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim mycom As OleDbCommand
        Dim myda As OleDbDataReader
        Dim str As String = ""
        Dim M_num As Integer
        Dim mytext As String
        Dim Lent As Integer

        mytext = Trim(TextBox6.Text)
        Lent = Len(mytext)
        M_num = 0

        If Lent > 0 Then
            myconn.Open()
            str = "select id_num  from members_user where id_truename=@id_truename"
            mycom = New OleDbCommand(str, myconn)
            With mycom.Parameters
                .Add(New OleDbParameter("@id_truename", OleDbType.VarChar))
                .Item("@id_truename").Value = TextBox6.Text
            End With
            myda = mycom.ExecuteReader
            If myda.Read = True Then
                M_num = myda(0)
            End If
            myconn.Close()
        End If

        If TextBox5.Text <> "" Then
            ' AndAlso keeps non-numeric text from reaching the comparison of the Integer with the
            ' string, which would otherwise fail to convert.
            If IsNumeric(TextBox5.Text) AndAlso M_num = TextBox5.Text Then
                Button2.Enabled = True
            Else
                Button2.Enabled = False
            End If
        Else
            Button2.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Member B's lookup, identical in rules to Button1_Click but using TextBox9 (number),
    ''' TextBox10 (name), TextBox11 and TextBox12 (mobile and phone) and Button4.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        '检测输入值
        Dim myconn As New OleDbConnection(System.Configuration.ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim mycom As OleDbCommand
        Dim myda As OleDbDataReader
        Dim str As String = ""
        Dim mytext As String
        Dim Lent As Integer
        Dim myText2 As String
        Dim Lent2 As Integer

        mytext = Trim(TextBox9.Text)
        Lent = Len(mytext)

        myText2 = Trim(TextBox10.Text)
        Lent2 = Len(myText2)

        If Lent = 0 And Lent2 = 0 Then
            MsgBox("请输入会员乙的姓名或编号", , "红豆婚介管理软件")
            Exit Sub
        End If

        If Lent > 0 Then
            If IsNumeric(TextBox9.Text) = True Then

                myconn.Open()
                str = "select id_num,id_truename,id_sj,id_tel from members_user where id_num=" & CInt(TextBox9.Text) & ""
                mycom = New OleDbCommand(str, myconn)
                myda = mycom.ExecuteReader
                If myda.Read = True Then
                    ' Setting the name fires TextBox10_TextChanged before the explicit enable of
                    ' Button4 below, so the explicit enable decides the final state.
                    TextBox10.Text = myda.Item("id_truename")
                    If myda.IsDBNull(2) = True Then
                    Else
                        TextBox11.Text = myda(2)
                    End If

                    If myda.IsDBNull(3) = True Then
                    Else
                        TextBox12.Text = myda(3)
                    End If
                    Button4.Enabled = True
                Else
                    TextBox9.Focus()
                    TextBox10.Text = ""
                    TextBox11.Text = ""
                    TextBox12.Text = ""
                    Button4.Enabled = False
                    MsgBox("你输入的会员乙编号" & TextBox9.Text & "不存在", , "红豆婚介管理软件")
                End If
                myconn.Close()
            Else
                MsgBox("你输入的会员乙编号格式不正确", , "红豆婚介管理软件")
                Exit Sub
            End If
        ElseIf Lent2 > 0 And Lent = 0 Then
            '通过姓名进行查找
            myconn.Open()
            str = "select id_num,id_truename,id_sj,id_tel from members_user where id_truename=@id_truename"
            mycom = New OleDbCommand(str, myconn)
            With mycom.Parameters
                .Add(New OleDbParameter("@id_truename", OleDbType.VarChar))
                .Item("@id_truename").Value = TextBox10.Text
            End With
            myda = mycom.ExecuteReader
            If myda.Read = True Then
                ' Writing the number fires TextBox9_TextChanged, which re-checks the number
                ' against the name in TextBox10.
                TextBox9.Text = myda.Item("id_num")

                If myda.IsDBNull(2) = True Then
                Else
                    TextBox11.Text = myda(2)
                End If

                If myda.IsDBNull(3) = True Then
                Else
                    TextBox12.Text = myda(3)
                End If
                Button4.Enabled = True
            Else
                TextBox10.Focus()
                TextBox9.Text = ""
                TextBox11.Text = ""
                TextBox12.Text = ""
                Button4.Enabled = False
                MsgBox("你输入的会员乙姓名" & TextBox10.Text & "不存在", , "红豆婚介管理软件")
            End If
            myconn.Close()
        End If
    End Sub

    ''' <summary>
    ''' Applies ToDBC to member B's number on leaving the box, as for member A.
    ''' </summary>
    Private Sub TextBox9_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox9.Leave
        TextBox9.Text = myBasic.ToDBC(TextBox9.Text)
    End Sub

    ''' <summary>
    ''' Keeps Button4 enabled only while the number in TextBox9 resolves to exactly the name in
    ''' TextBox10; "&amp;&amp;" plays the same no-match role as in the member A check.
    ''' </summary>
    Private Sub TextBox9_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox9.TextChanged
        Dim myconn As New OleDbConnection(System.Configuration.ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim mycom As OleDbCommand
        Dim myda As OleDbDataReader
        Dim str As String = ""
        Dim M_name As String
        Dim mytext As String
        Dim Lent As Integer

        mytext = Trim(TextBox9.Text)
        Lent = Len(mytext)
        M_name = "&&"

        If Lent > 0 Then
            If IsNumeric(TextBox9.Text) = True Then
                myconn.Open()
                str = "select id_truename from members_user where id_num=" & CInt(TextBox9.Text) & ""
                mycom = New OleDbCommand(str, myconn)
                myda = mycom.ExecuteReader
                If myda.Read = True Then
                    M_name = myda(0)
                End If
                myconn.Close()
            End If
        End If
        If M_name = TextBox10.Text Then
            Button4.Enabled = True
        Else
            Button4.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Resolves member B's name to an id_num and compares it with TextBox9, disabling Button4 when
    ''' the number is blank, not numeric, or different.
    ''' </summary>
    Private Sub TextBox10_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox10.TextChanged
        Dim myconn As New OleDbConnection(System.Configuration.ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim mycom As OleDbCommand
        Dim myda As OleDbDataReader
        Dim str As String = ""
        Dim M_num As Integer
        Dim mytext As String
        Dim Lent As Integer

        mytext = Trim(TextBox10.Text)
        Lent = Len(mytext)
        M_num = 0

        If Lent > 0 Then
            myconn.Open()
            str = "select id_num  from members_user where id_truename=@id_truename"
            mycom = New OleDbCommand(str, myconn)
            With mycom.Parameters
                .Add(New OleDbParameter("@id_truename", OleDbType.VarChar))
                .Item("@id_truename").Value = TextBox10.Text
            End With
            myda = mycom.ExecuteReader
            If myda.Read = True Then
                M_num = myda(0)
            End If
            myconn.Close()
        End If

        If TextBox9.Text <> "" Then
            If IsNumeric(TextBox9.Text) AndAlso M_num = TextBox9.Text Then
                Button4.Enabled = True
            Else
                Button4.Enabled = False
            End If
        Else
            Button4.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Derives the meeting status from both member states; the body is the same as in ComboBox3's
    ''' handler, so changing either combo gives the same result. CInt of an empty selection gives 0.
    ''' A state of 1 on either side yields 3, both 0 yields 0, both 3 yields 2, and other pairs
    ''' within 0 to 3 yield 1. For example, A = 3 with B = 0 gives 1.
    ''' </summary>
    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        '读取表单应该得到的处理状态
        Dim M_st As Integer
        M_st = 0

        Select Case CInt(ComboBox2.SelectedValue)
            Case 0 '本地会员
                Select Case CInt(ComboBox3.SelectedValue)
                    Case 0 '本地会员
                        M_st = 0
                    Case 1 '公司会员
                        M_st = 3
                    Case 2 '网上会员乙
                        M_st = 1
                    Case 3 '网上会员甲
                        M_st = 1
                End Select
            ' Member A's state 1 gives 3 without looking at member B.
            Case 1 '公司会员
                M_st = 3
            Case 2 '网络会员
                Select Case CInt(ComboBox3.SelectedValue)
                    Case 0 '本地会员
                        M_st = 1
                    Case 1 '公司会员
                        M_st = 3
                    Case 2 '网上会员乙
                        M_st = 1
                    Case 3 '网上会员甲
                        M_st = 1
                End Select
            Case 3 '网络会员甲
                Select Case CInt(ComboBox3.SelectedValue)
                    Case 0 '本地会员
                        M_st = 1
                    Case 1 '公司会员
                        M_st = 3
                    Case 2 '网上会员乙
                        M_st = 1
                    Case 3 '网上会员甲
                        M_st = 2
                End Select
        End Select
        ' TextBox13 shows the status label for the user, and TextBox14 keeps the numeric code that
        ' Button5 saves as id_all_zt.
        TextBox13.Text = myBasic.NumtoyjztName_Code(M_st)
        TextBox14.Text = M_st
    End Sub

    ''' <summary>
    ''' Same table as ComboBox2's handler. The two must be edited together, or the saved status
    ''' would depend on which combo was changed last.
    ''' </summary>
    Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectedIndexChanged
        '读取表单应该得到的处理状态
        Dim M_st As Integer
        M_st = 0

        Select Case CInt(ComboBox2.SelectedValue)
            Case 0 '本地会员
                Select Case CInt(ComboBox3.SelectedValue)
                    Case 0 '本地会员
                        M_st = 0
                    Case 1 '公司会员
                        M_st = 3
                    Case 2 '网上会员乙
                        M_st = 1
                    Case 3 '网上会员甲
                        M_st = 1
                End Select
            Case 1 '公司会员
                M_st = 3
            Case 2 '网络会员
                Select Case CInt(ComboBox3.SelectedValue)
                    Case 0 '本地会员
                        M_st = 1
                    Case 1 '公司会员
                        M_st = 3
                    Case 2 '网上会员乙
                        M_st = 1
                    Case 3 '网上会员甲
                        M_st = 1
                End Select
            Case 3 '网络会员甲
                Select Case CInt(ComboBox3.SelectedValue)
                    Case 0 '本地会员
                        M_st = 1
                    Case 1 '公司会员
                        M_st = 3
                    Case 2 '网上会员乙
                        M_st = 1
                    Case 3 '网上会员甲
                        M_st = 2
                End Select
        End Select
        TextBox13.Text = myBasic.NumtoyjztName_Code(M_st)
        TextBox14.Text = M_st
    End Sub

    ''' <summary>
    ''' Choosing a preset from ComboBox5 replaces the whole remark text rather than appending to it.
    ''' </summary>
    Private Sub ComboBox5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox5.SelectedIndexChanged
        RichTextBox1.Text = ComboBox5.Text
    End Sub

    ''' <summary>
    ''' Keeps both time displays at the current minute; the saved timestamps are taken separately at
    ''' insert time.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        TextBox15.Text = Format(Date.Now, "yyyy'年'MM'月'dd'日'  HH'时'mm'分'")
        TextBox3.Text = Format(Date.Now, "yyyy'年'MM'月'dd'日'  HH'时'mm'分'")
    End Sub

    ''' <summary>
    ''' Converts the interval in days into the next-visit date by adding it to the current time. "7"
    ''' typed at 09:30 gives seven days later at 09:30, and "1.5" gives 36 hours later. An empty box
    ''' shows a prompt every time it is cleared and leaves the picker as it was.
    ''' </summary>
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        Dim mytext As String
        Dim Lent As Integer

        mytext = Trim(TextBox1.Text)
        Lent = Len(mytext)

        If Lent = 0 Then
            MsgBox("请输入下次访问时间间隔", , "红豆婚介管理软件")
            Exit Sub
        End If

        If IsNumeric(mytext) = True Then
            ' The text is converted to a Double for AddDays; the Button5 check later requires the
            ' result to lie after the time of saving.
            DateTimePicker1.Value = Now.AddDays(mytext)
        Else
            MsgBox("您输入下次访问时间间隔格式不正确", , "红豆婚介管理软件")
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Shows member A's details. The number in TextBox5 is converted to an Integer; this button is
    ''' meant to be enabled only once the number has resolved to a member.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim Memberid As Integer
        Memberid = TextBox5.Text
        Dim mida As New MemberInfo(Memberid)
        SetMid(mida)
        mida.ShowDialog()
    End Sub

    ''' <summary>
    ''' Shows member B's details from the number in TextBox9, enabled under the same rule through
    ''' Button4.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim Memberid As Integer
        Memberid = TextBox9.Text
        Dim mida As New MemberInfo(Memberid)
        SetMid(mida)
        mida.ShowDialog()
    End Sub

    ''' <summary>
    ''' Closes the form without saving anything.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Me.Close()
    End Sub
End Class
