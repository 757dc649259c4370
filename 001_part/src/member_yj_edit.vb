Imports System.Data.OleDb

''' <summary>
''' One meeting record of members_yj, keyed by id_no as member_yj_add and member_yj pass it, with the
''' fields of member_yj_add; 保存 updates the row. As in member_yj_add, Button2 (Button4) enabled
''' means member A (B) was confirmed against members_user.
''' </summary>
Public Class member_yj_edit
    Dim myBasic As New Basic
    Dim id_no As Integer

    Public Sub New(ByVal id_no As Integer)
        InitializeComponent()
        Me.id_no = id_no
    End Sub

    Private Sub member_yj_edit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim kinds As DataTable = member_yj.Query("select * from yj_class order by id asc")
        Dim MydataRow As DataRow = kinds.NewRow()
        MydataRow.Item("id") = 0
        MydataRow.Item("id_name") = "    "
        ' A blank row with id 0 is put at the top, so "no kind" has the value 0, which
        ' Button5_Click rejects.
        kinds.Rows.InsertAt(MydataRow, 0)
        ComboBox1.DisplayMember = "id_name"
        ComboBox1.ValueMember = "id"
        ComboBox1.DataSource = kinds
        For Each c As ComboBox In New ComboBox() {ComboBox2, ComboBox3}
            c.DisplayMember = "id_name"
            c.ValueMember = "id"
            ' Each combo gets its own table from a separate Query. If they shared one DataTable,
            ' choosing in one would move the other.
            c.DataSource = member_yj.Query("select * from yj_state order by id asc")
        Next
        DateTimePicker1.CustomFormat = "yyyy'年'MM'月'dd'日'"
        DateTimePicker1.Format = DateTimePickerFormat.Custom
        DateTimePicker2.CustomFormat = "yyyy'年'MM'月'dd'日' HH'时'mm'分'"
        DateTimePicker2.Format = DateTimePickerFormat.Custom
        Label23.Text = "约见编号：" & id_no

        Dim yj As DataTable = member_yj.Query("select * from members_yj where id_no=?", id_no)
        ' For an unknown id_no, saving is disabled and the fields stay at their defaults.
        If yj.Rows.Count = 0 Then
            MessageBox.Show("没有编号为" & id_no & "的约见记录", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Button5.Enabled = False
            Exit Sub
        End If
        Dim row As DataRow = yj.Rows(0)
        Dim time As Func(Of Object, String) = Function(d) If(IsDBNull(d), "", Format(d, "yyyy'年'MM'月'dd'日'  HH'时'mm'分'"))
        ' The interval sets the next visit to now + days, so the stored next visit goes in after it.
        TextBox1.Text = row("id_day")
        ' When id_time is DBNull, the picker keeps the now-plus-interval value set by
        ' TextBox1_TextChanged.
        If Not IsDBNull(row("id_time")) Then DateTimePicker1.Value = row("id_time")
        CheckBox1.Checked = (row("id_zt") = 1)
        TextBox2.Text = myBasic.ManageNumToName_Code(row("id_add_user"))
        TextBox3.Text = time(row("id_add_date"))
        ' Setting the kind raises ComboBox1_SelectedIndexChanged, which rewrites TextBox4, so the
        ' stored name is put back on the next line.
        ComboBox1.SelectedValue = row("id_class")
        TextBox4.Text = row("id_name") & ""
        TextBox5.Text = row("id_num")
        ' Setting TextBox5 disabled Button2. Pick looks the member up again, refills the name and
        ' phones from members_user, and re-enables the button only if the member is found.
        Pick(TextBox5, TextBox6, TextBox7, TextBox8, Button2, "甲")
        TextBox9.Text = row("id_to")
        Pick(TextBox9, TextBox10, TextBox11, TextBox12, Button4, "乙")
        ComboBox2.SelectedValue = row("id_y1")
        ComboBox3.SelectedValue = row("id_y2")
        If Not IsDBNull(row("id_all_date")) Then DateTimePicker2.Value = row("id_all_date")
        TextBox13.Text = myBasic.NumtoyjztName_Code(row("id_all_zt"))
        TextBox14.Text = row("id_all_zt")
        TextBox16.Text = myBasic.ManageNumToName_Code(row("id_user"))
        TextBox15.Text = time(row("id_rep_date"))
        RichTextBox1.Text = row("id_bz_txt") & ""
    End Sub

    ''' <summary>
    ''' 选定 of one side: a number wins, else the first member of that name; fills number, name and
    ''' phones and enables the side's 档案 button.
    ''' </summary>
    Private Sub Pick(ByVal num As TextBox, ByVal name As TextBox, ByVal tel As TextBox, ByVal sj As TextBox, ByVal file As Button, ByVal side As String)
        Dim found As DataTable
        ' If both boxes are blank, nothing changes, including the button state.
        If Trim(num.Text) = "" And Trim(name.Text) = "" Then
            MsgBox("请输入会员" & side & "的姓名或编号", , "红豆婚介管理软件")
            Exit Sub
        End If
        ' The number is checked first, so a typed name is ignored whenever there is a number.
        If Trim(num.Text) <> "" Then
            If Not IsNumeric(num.Text) Then
                MsgBox("你输入的会员" & side & "编号格式不正确", , "红豆婚介管理软件")
                Exit Sub
            End If
            found = member_yj.Query("select id_num,id_truename,id_tel,id_sj from members_user where id_num=?", CInt(num.Text))
        Else
            ' The name must match exactly. With duplicate names, the first row returned is used.
            found = member_yj.Query("select id_num,id_truename,id_tel,id_sj from members_user where id_truename=?", name.Text)
        End If
        If found.Rows.Count > 0 Then
            ' These assignments raise TextChanged, which disables the button, so enabling it has
            ' to come after them.
            num.Text = found.Rows(0)("id_num")
            name.Text = found.Rows(0)("id_truename")
            tel.Text = found.Rows(0)("id_tel") & ""
            sj.Text = found.Rows(0)("id_sj") & ""
            file.Enabled = True
        ElseIf Trim(num.Text) <> "" Then
            file.Enabled = False
            MsgBox("你输入的会员" & side & "编号" & num.Text & "不存在", , "红豆婚介管理软件")
        Else
            file.Enabled = False
            MsgBox("你输入的会员" & side & "姓名" & name.Text & "不存在", , "红豆婚介管理软件")
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Pick(TextBox5, TextBox6, TextBox7, TextBox8, Button2, "甲")
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Pick(TextBox9, TextBox10, TextBox11, TextBox12, Button4, "乙")
    End Sub

    ''' <summary>
    ''' A changed number or name must be confirmed again with 选定.
    ''' </summary>
    Private Sub TextBox5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox5.TextChanged, TextBox6.TextChanged
        Button2.Enabled = False
    End Sub

    Private Sub TextBox9_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox9.TextChanged, TextBox10.TextChanged
        Button4.Enabled = False
    End Sub

    Private Sub TextBox5_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox5.Leave, TextBox9.Leave
        sender.Text = Basic.ToDBC(sender.Text)
    End Sub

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
    ''' member_yj_add's status rule: a refusal (1) on either side ends it (3), both agreeing (3) is a
    ''' success (2), no opinion on both sides (0) is untouched (0), anything else is under way (1).
    ''' </summary>
    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged, ComboBox3.SelectedIndexChanged
        Dim y1 As Integer = CInt(ComboBox2.SelectedValue)
        Dim y2 As Integer = CInt(ComboBox3.SelectedValue)
        ' Two combinations not covered below fall through to 1. For example, y1=3 and y2=2 give 1,
        ' while y1=1 and y2=3 give 3.
        Dim M_st As Integer = 1
        If y1 = 1 Or y2 = 1 Then
            M_st = 3
        ElseIf y1 = 3 And y2 = 3 Then
            M_st = 2
        ElseIf y1 = 0 And y2 = 0 Then
            M_st = 0
        End If
        TextBox13.Text = myBasic.NumtoyjztName_Code(M_st)
        TextBox14.Text = M_st
    End Sub

    Private Sub ComboBox5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox5.SelectedIndexChanged
        RichTextBox1.Text = ComboBox5.Text
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        If Trim(TextBox1.Text) = "" Then
            MsgBox("请输入下次访问时间间隔", , "红豆婚介管理软件")
        ElseIf IsNumeric(Trim(TextBox1.Text)) Then
            ' Each valid change moves the next visit to the current time plus that many days. For
            ' example, "7" gives a week from now and "1.5" gives 36 hours from now.
            DateTimePicker1.Value = Now.AddDays(Trim(TextBox1.Text))
        Else
            MsgBox("您输入下次访问时间间隔格式不正确", , "红豆婚介管理软件")
        End If
    End Sub

    '保存：member_yj_add 的检查，然后更新
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim msg As String = ""
        ' The checks run in order and only the first failure is reported. An interval of 0 fails
        ' here because the next visit is not later than Now.
        If DateTimePicker1.Value <= Now Then
            msg = "下次访问时间必须大于今天"
        ElseIf ComboBox1.SelectedValue = 0 Then
            msg = "请输入约见种类"
        ElseIf Button2.Enabled = False Then
            msg = "请选定会员甲"
        ElseIf Button4.Enabled = False Then
            msg = "请选定会员乙"
        ElseIf TextBox5.Text = TextBox9.Text Then
            msg = "请选定会员甲与会员乙不能相同"
        End If
        If msg <> "" Then
            MessageBox.Show(msg, "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        If MessageBox.Show("您确定要修改这条约见记录吗？", "红豆婚介管理软件", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) <> DialogResult.OK Then Exit Sub

        Dim myconn As New OleDbConnection(System.Configuration.ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim mycom As New OleDbCommand("update members_yj set id_time=?,id_day=?,id_zt=?,id_class=?,id_name=?,id_num=?,id_name1=?,id_y1=?,id_to=?," & _
            "id_name2=?,id_y2=?,id_all_date=?,id_all_zt=?,id_user=?,id_rep_date=?,id_bz_txt=? where id_no=?", myconn)
        ' The values follow the ? markers in order, with id_no last for the where clause. The next
        ' visit keeps only its date, while id_user and id_rep_date record who saved and when.
        For Each v As Object In New Object() {DateTimePicker1.Value.Date, CInt(Val(TextBox1.Text)), If(CheckBox1.Checked, 1, 0), CInt(ComboBox1.SelectedValue), _
            TextBox4.Text, CInt(TextBox5.Text), TextBox6.Text, CInt(ComboBox2.SelectedValue), CInt(TextBox9.Text), TextBox10.Text, _
            CInt(ComboBox3.SelectedValue), DateTimePicker2.Value, CInt(TextBox14.Text), Login_UserId, Now, RichTextBox1.Text, id_no}
            mycom.Parameters.AddWithValue("?", v)
        Next
        myconn.Open()
        mycom.ExecuteNonQuery()
        myconn.Close()
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click, Button4.Click
        ' The member is opened by the number in the box, which this button only allows after a
        ' successful 选定.
        Dim mida As New MemberInfo(If(sender Is Button2, TextBox5.Text, TextBox9.Text))
        SetMid(mida)
        mida.ShowDialog()
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Me.Close()
    End Sub
End Class
