Imports System.Data.OleDb
Imports System.Configuration
''' <summary>
''' Creates an activity (members_party) and its invitee list: one members_partyxx row, not yet
''' notified, for each member left in the grid. Members are chosen with SMS_send's criteria.
''' </summary>
Public Class party

    Private Sub party_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The picker shows and keeps the time to the minute, and the full value is saved as
        ' id_open_date.
        DateTimePicker1.CustomFormat = "yyyy'年'MM'月'dd'日' HH'时'mm'分'"
        DateTimePicker1.Format = DateTimePickerFormat.Custom
        BindList(ComboBox1, "select * from members_dj order by id_order asc")
        BindList(ComboBox2, "select * from whz_pass order by id asc")
        ' The sex combo starts on its first item, so CheckBox4 always has a value to compare.
        ComboBox3.SelectedIndex = 0
        BindList(ComboBox4, "select * from whz_mar order by id asc")
        BindList(ComboBox5, "select * from whz_work order by id_order asc")
        BindList(ComboBox6, "select * from whz_money order by id asc")
        BindList(ComboBox7, "select * from whz_edu order by id asc")
        DataGridView1.AllowUserToAddRows = False
        ' The grid is read-only for edits but allows deleting rows. Rows removed with Delete drop
        ' out of the invitee list that Button1_Click saves.
        DataGridView1.AllowUserToDeleteRows = True
        DataGridView1.ReadOnly = True
        DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        Label3.Text = "选中会员后按Delete键可移出通知名单。"
    End Sub

    ''' <summary>
    ''' Every table passed in must have id_name and id columns, which are used as display text and
    ''' value.
    ''' </summary>
    Private Sub BindList(ByVal box As ComboBox, ByVal sql As String)
        Dim cn As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim ds As New DataSet()
        cn.Open()
        Dim cmm As New OleDbDataAdapter(sql, cn)
        cmm.Fill(ds)
        cn.Close()
        box.DisplayMember = "id_name"
        box.ValueMember = "id"
        box.DataSource = ds.Tables(0)
    End Sub

    '查询 (criteria as SMS_send.Button3_Click)
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim pars As New List(Of OleDbParameter)
        ' "where 1=1" lets each ticked condition be appended with " and".
        Dim ss As String = "select id_num,id_truename,id_tel,id_sj from members_user where 1=1 "
        If CheckBox1.Checked Then
            If Trim(TextBox2.Text).Length = 0 Then
                MessageBox.Show("请输入会员编号或会员姓名", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            ' The text is wrapped in % on both sides, so it may match any part of the member
            ' number or name, not only the whole value.
            If IsNumeric(TextBox2.Text) Then
                ss = ss & " and id_num like ?"
                pars.Add(New OleDbParameter("@id_num", "%" & Trim(TextBox2.Text) & "%"))
            Else
                ss = ss & " and id_truename like ?"
                pars.Add(New OleDbParameter("@id_truename", "%" & Trim(TextBox2.Text) & "%"))
            End If
        End If
        If CheckBox2.Checked Then
            ss = ss & " and id_class=?"
            pars.Add(New OleDbParameter("@id_class", ComboBox1.SelectedValue))
        End If
        If CheckBox3.Checked Then
            ss = ss & " and id_pass=?"
            pars.Add(New OleDbParameter("@id_pass", ComboBox2.SelectedValue))
        End If
        If CheckBox4.Checked Then
            ' The sex condition is a literal: "男" gives 'm' and any other text gives 'f'.
            ss = ss & IIf(ComboBox3.Text = "男", " and id_sex='m'", " and id_sex='f'")
        End If
        If CheckBox5.Checked Then
            ss = ss & " and id_mar=?"
            pars.Add(New OleDbParameter("@id_mar", ComboBox4.SelectedValue))
        End If
        If CheckBox6.Checked Then
            ss = ss & " and id_work=?"
            pars.Add(New OleDbParameter("@id_work", ComboBox5.SelectedValue))
        End If
        If CheckBox7.Checked Then
            ss = ss & " and id_money=?"
            pars.Add(New OleDbParameter("@id_money", ComboBox6.SelectedValue))
        End If
        If CheckBox8.Checked Then
            ss = ss & " and id_edu=?"
            pars.Add(New OleDbParameter("@id_edu", ComboBox7.SelectedValue))
        End If
        If CheckBox9.Checked Then
            ' Exactly two digits, so one-digit or three-digit ages are refused before the range
            ' check.
            Dim reg As New System.Text.RegularExpressions.Regex("^[0-9]{2}$")
            Dim start_age As String = Trim(TextBox3.Text)
            Dim end_age As String = Trim(TextBox4.Text)
            ' The string is compared with the number after implicit conversion. For example, "17"
            ' fails because 17 < 18, and "05" fails the same way.
            If Not reg.IsMatch(start_age) OrElse start_age < 18 OrElse start_age > 99 Then
                MessageBox.Show("年龄一填写的格式不正确", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
                TextBox3.Focus()
                Exit Sub
            End If
            If Not reg.IsMatch(end_age) OrElse end_age < 18 OrElse end_age > 99 Then
                MessageBox.Show("年龄二填写的格式不正确", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
                TextBox4.Focus()
                Exit Sub
            End If
            If CInt(start_age) > CInt(end_age) Then
                MessageBox.Show("年龄二要大于年龄一", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
                TextBox4.Focus()
                Exit Sub
            End If
            ' Both ends are inclusive, so 20 to 25 includes members aged 20 and 25.
            ss = ss & " and id_age>=? and id_age<=?"
            pars.Add(New OleDbParameter("@id_age1", CInt(start_age)))
            pars.Add(New OleDbParameter("@id_age2", CInt(end_age)))
        End If

        Dim cn As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim cmm As New OleDbDataAdapter(ss & " order by id_num asc", cn)
        ' The parameters are added in the order their conditions were appended, which matches the
        ' ? marks.
        cmm.SelectCommand.Parameters.AddRange(pars.ToArray())
        Dim ds As New DataSet()
        cn.Open()
        cmm.Fill(ds)
        cn.Close()
        DataGridView1.DataSource = ds.Tables(0)
        DataGridView1.Columns("id_num").HeaderText = "会员编号"
        DataGridView1.Columns("id_truename").HeaderText = "姓名"
        DataGridView1.Columns("id_tel").HeaderText = "电话"
        DataGridView1.Columns("id_sj").HeaderText = "手机"
        DataGridView1.Columns("id_tel").Width = 120
        DataGridView1.Columns("id_sj").Width = 120
        If DataGridView1.RowCount = 0 Then
            MessageBox.Show("没有符合条件的会员！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    '保存活动
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Trim(TextBox1.Text).Length = 0 Then
            MessageBox.Show("活动内容不能为空", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            TextBox1.Focus()
            Exit Sub
        End If
        If DataGridView1.RowCount = 0 Then
            MessageBox.Show("没有要通知的会员！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' Counted after any Delete removals, so it is the number of invitees actually saved.
        Dim all As Integer = DataGridView1.RowCount
        Dim cn As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim cmd As OleDbCommand
        cn.Open()
        ' Everyone starts on the 未通知 list, so id_all_No equals the total.
        cmd = New OleDbCommand("insert into members_party(id_open_date,id_title,id_all_man,id_all_No,id_all_yes,id_all_need,id_all_come) values (?,?,?,?,0,0,0)", cn)
        ' The full picker value is saved, with the time included.
        cmd.Parameters.Add(New OleDbParameter("@id_open_date", OleDbType.Date)).Value = DateTimePicker1.Value
        cmd.Parameters.Add(New OleDbParameter("@id_title", OleDbType.VarChar)).Value = Trim(TextBox1.Text)
        cmd.Parameters.Add(New OleDbParameter("@id_all_man", OleDbType.Integer)).Value = all
        cmd.Parameters.Add(New OleDbParameter("@id_all_No", OleDbType.Integer)).Value = all
        cmd.ExecuteNonQuery()
        ' The highest id is read as the new activity's id. It is read on the same open connection
        ' straight after the insert.
        cmd = New OleDbCommand("select max(id) from members_party", cn)
        Dim partyId As Integer = cmd.ExecuteScalar()
        For Each row As DataGridViewRow In DataGridView1.Rows
            ' Each invitee starts with an empty reason and all state flags at 0, matching the zero
            ' counts saved with the activity.
            cmd = New OleDbCommand("insert into members_partyxx(id_id,id_num,id_truename,id_tel,id_sj,id_reason,id_contact_zt,id_zt,id_need,id_come) values (?,?,?,?,?,'',0,0,0,0)", cn)
            cmd.Parameters.Add(New OleDbParameter("@id_id", OleDbType.Integer)).Value = partyId
            cmd.Parameters.Add(New OleDbParameter("@id_num", OleDbType.Integer)).Value = row.Cells("id_num").Value
            ' ToString turns null cells into empty strings, so these text columns get "" instead
            ' of DBNull.
            cmd.Parameters.Add(New OleDbParameter("@id_truename", OleDbType.VarChar)).Value = row.Cells("id_truename").Value.ToString
            cmd.Parameters.Add(New OleDbParameter("@id_tel", OleDbType.VarChar)).Value = row.Cells("id_tel").Value.ToString
            cmd.Parameters.Add(New OleDbParameter("@id_sj", OleDbType.VarChar)).Value = row.Cells("id_sj").Value.ToString
            cmd.ExecuteNonQuery()
        Next
        cn.Close()
        ' Returning OK closes the dialog after every invitee row has been inserted.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
