' Edits one row of the members_vouchers table, chosen by the integer id passed to the constructor
' and kept in MemberId. On load, the row's values fill the controls. CheckBox1 switches between
' two modes: a voucher tied to a member number (id_class 0) or one with the age, name, sj and sex
' typed in by hand (id_class 1). Button3 checks the input. In member-number mode it copies name,
' sex, age and sj from members_user. It then writes every column back with one parameterised
' UPDATE and returns DialogResult.OK. Both database methods read the "DNS" connection string from
' the application configuration.
Imports System.Data.OleDb
Imports System.Configuration

Public Class vouchers_edit
    Dim basic As New Basic
    Public MemberId As Integer
    Sub New(ByVal txtValue As Integer)
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

        '在 InitializeComponent() 调用之后添加任何初始化。
        MemberId = txtValue
    End Sub
    Private Sub vouchers_edit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.DateTimePicker1.Format = DateTimePickerFormat.Custom
        Me.DateTimePicker1.CustomFormat = "yyyy-MM-dd"
        Me.DateTimePicker2.Format = DateTimePickerFormat.Custom
        Me.DateTimePicker2.CustomFormat = "yyyy-MM-dd"

        Dim con As OleDbConnection
        Dim cmd As OleDbCommand
        Dim reader As OleDbDataReader
        Dim sqlstr As String = ""
        con = New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString())
        con.Open()
        Try
        ' MemberId is an Integer, so it goes into the SQL without quotes; if no row matches, Read
        ' returns False and the controls keep their designer defaults.
        sqlstr = "select * from members_vouchers where id=" & MemberId & ""
        cmd = New OleDbCommand(sqlstr, con)
        reader = cmd.ExecuteReader()
        If reader.Read Then
            ' id_class 0 is member-number mode, the same value Button3 writes as lx. These enable
            ' states must stay in step with CheckBox1_CheckedChanged, which also runs when Checked
            ' changes here.
            If reader("id_class") = 0 Then
                CheckBox1.Checked = True
                TextBox1.Enabled = True
                RadioButton1.Enabled = False
                RadioButton2.Enabled = False
                TextBox3.Enabled = False
                TextBox4.Enabled = False
                TextBox5.Enabled = False
                TextBox1.Text = reader("id_num")
            Else
                CheckBox1.Checked = False
                TextBox1.Enabled = False
                RadioButton1.Enabled = True
                RadioButton2.Enabled = True
                TextBox3.Enabled = True
                TextBox4.Enabled = True
                TextBox5.Enabled = True
            End If
            ' Any id_sex other than "m" selects RadioButton2, which matches Button3 writing only
            ' "m" or "f".
            If reader("id_sex") = "m" Then
                RadioButton1.Checked = True
                RadioButton2.Checked = False
            Else
                RadioButton1.Checked = False
                RadioButton2.Checked = True
            End If
            TextBox3.Text = reader("id_age")
            TextBox4.Text = reader("id_name")
            TextBox5.Text = reader("id_sj")
            TextBox2.Text = reader("id_money")
            ' Set through Value: Mono's picker parses Text only in its CustomFormat.
            DateTimePicker1.Value = reader("id_date1")
            DateTimePicker2.Value = reader("id_date2")
            ' Only 1 checks CheckBox2; any other status clears it. Button3 writes back only 1 or
            ' 0.
            If reader("id_zt") = 1 Then
                CheckBox2.Checked = True
            Else
                CheckBox2.Checked = False
            End If
        End If
        Finally
            ' Closing the connection in Finally also ends the open reader, even when a column read
            ' throws.
            con.Close()
        End Try
    End Sub
    Private Sub TextBox1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.Leave
        ' Replaces the text with basic.ToDBC's result when focus leaves, so Button3's IsNumeric
        ' checks see the converted text; TextBox4 has no such handler.
        TextBox1.Text = basic.ToDBC(TextBox1.Text)
    End Sub
    Private Sub TextBox2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox2.Leave
        TextBox2.Text = basic.ToDBC(TextBox2.Text)
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Checked means member-number mode: only the member number is typed, and the personal
        ' fields come from members_user at save time.
        If CheckBox1.Checked = True Then
            TextBox1.Enabled = True
            RadioButton1.Enabled = False
            RadioButton2.Enabled = False
            TextBox3.Enabled = False
            TextBox4.Enabled = False
            TextBox5.Enabled = False
        Else
            TextBox1.Enabled = False
            RadioButton1.Enabled = True
            RadioButton2.Enabled = True
            TextBox3.Enabled = True
            TextBox4.Enabled = True
            TextBox5.Enabled = True
        End If
    End Sub
    Private Sub TextBox3_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox3.Leave
        TextBox3.Text = basic.ToDBC(TextBox3.Text)
    End Sub
    Private Sub TextBox5_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox5.Leave
        TextBox5.Text = basic.ToDBC(TextBox5.Text)
    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim conn As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString())
        Dim sql As String = ""
        Dim cmd As OleDbCommand
        Dim reader As OleDbDataReader
        Dim txtValue As String
        Dim textLength As Integer
        Dim name As String = ""
        Dim sex, sj As String
        sex = "" : sj = ""
        Dim age, lx As Integer
        age = 0 : lx = 0
        ' Every Exit Sub below still passes through Finally; calling Close on an already closed
        ' OleDbConnection is allowed, so the extra Close calls do not throw.
        Try
        If CheckBox1.Checked = True Then
            lx = 0
            txtValue = Trim(TextBox1.Text)
            textLength = Len(txtValue)
            If textLength = 0 Then
                MessageBox.Show("会员编号不能为空", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
                TextBox1.Focus()
                Exit Sub
            End If
            ' IsNumeric tests the untrimmed text, while the empty check above used the trimmed
            ' copy.
            If (IsNumeric(TextBox1.Text)) Then
                ' A member number of 0 skips the lookup, so the update writes an empty name, sex
                ' and sj with age 0 and id_num 0.
                If TextBox1.Text = 0 Then
                Else
                    conn.Open()
                    ' reader(0) below is id_truename, the first column in this select list.
                    sql = "select id_truename,id_sex,id_sj,id_age from members_user where id_num=" & CInt(TextBox1.Text) & ""
                    cmd = New OleDbCommand(sql, conn)
                    reader = cmd.ExecuteReader()
                    If reader.Read Then
                        name = reader(0)
                        sex = reader("id_sex")
                        age = reader("id_age")
                        sj = reader("id_sj")
                        conn.Close()
                    Else
                        conn.Close()
                        MessageBox.Show("无此会员编号!", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Exit Sub
                    End If
                    conn.Close()
                End If
            Else
                MessageBox.Show("会员编号为数字!", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
        Else
            ' Manual mode requires only a numeric age; name and sj may be empty.
            txtValue = Trim(TextBox3.Text)
            textLength = Len(txtValue)
            If textLength = 0 Then
                MessageBox.Show("年龄不能为空", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
                TextBox3.Focus()
                Exit Sub
            Else
                If (IsNumeric(TextBox3.Text)) Then
                Else
                    MessageBox.Show("年龄为数字!", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
            End If
            If RadioButton1.Checked = True Then
                sex = "m"
            Else
                sex = "f"
            End If
            ' Implicit String-to-Integer conversion rounds, so an age typed as "25.6" passes
            ' IsNumeric and is stored as 26.
            age = TextBox3.Text
            name = TextBox4.Text
            lx = 1
            sj = TextBox5.Text
        End If
        ' The voucher amount is required and numeric in both modes.
        txtValue = Trim(TextBox2.Text)
        textLength = Len(txtValue)
        If textLength = 0 Then
            MessageBox.Show("代金券不能为空", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            TextBox2.Focus()
            Exit Sub
        Else
            If (IsNumeric(TextBox2.Text)) Then
            Else
                MessageBox.Show("代金券为数字!", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
        End If
        Dim status As Integer
        status = 0
        If CheckBox2.Checked = True Then
            status = 1
        Else
            status = 0
        End If
        ' Only the WHERE id comes from MemberId; all other values go in as parameters.
        sql = "update members_vouchers set id_class=@id_class,id_num=@id_num,id_name=@id_name,id_sex=@id_sex,id_age=@id_age,id_sj=@id_sj,id_money=@id_money,id_date1=@id_date1,id_date2=@id_date2,id_user=@id_user,id_zt=@id_zt where id=" & MemberId & ""
        conn.Open()
        cmd = New OleDbCommand(sql, conn)
        ' OleDb binds parameters by position, not by name, so the Add order below must match the
        ' order of the @ placeholders in the SET list.
        cmd.Parameters.Add(New OleDbParameter("@id_class", OleDbType.Integer))
        cmd.Parameters("@id_class").Value = lx
        cmd.Parameters.Add(New OleDbParameter("@id_num", OleDbType.Integer))
        ' In manual mode TextBox1 is disabled but not cleared, so this stores whatever text it
        ' still holds.
        cmd.Parameters("@id_num").Value = Me.TextBox1.Text
        cmd.Parameters.Add(New OleDbParameter("@id_name", OleDbType.VarChar, 50))
        cmd.Parameters("@id_name").Value = name
        cmd.Parameters.Add(New OleDbParameter("@id_sex", OleDbType.VarChar, 50))
        cmd.Parameters("@id_sex").Value = sex
        cmd.Parameters.Add(New OleDbParameter("@id_age", OleDbType.Integer))
        cmd.Parameters("@id_age").Value = age
        cmd.Parameters.Add(New OleDbParameter("@id_sj", OleDbType.VarChar, 50))
        cmd.Parameters("@id_sj").Value = sj
        cmd.Parameters.Add(New OleDbParameter("@id_money", OleDbType.Integer))
        ' The text is passed as is and converted to Integer on execution; it was already checked
        ' as numeric above.
        cmd.Parameters("@id_money").Value = Me.TextBox2.Text
        cmd.Parameters.Add(New OleDbParameter("@id_date1", OleDbType.Date))
        cmd.Parameters("@id_date1").Value = Me.DateTimePicker1.Value
        cmd.Parameters.Add(New OleDbParameter("@id_date2", OleDbType.Date))
        cmd.Parameters("@id_date2").Value = Me.DateTimePicker2.Value
        cmd.Parameters.Add(New OleDbParameter("@id_user", OleDbType.Integer))
        ' The row records the value of Login_UserId as id_user each time it is saved.
        cmd.Parameters("@id_user").Value = Login_UserId
        cmd.Parameters.Add(New OleDbParameter("@id_zt", OleDbType.Integer))
        cmd.Parameters("@id_zt").Value = status
        cmd.ExecuteNonQuery()
        conn.Close()
        ' When the form was opened with ShowDialog, setting DialogResult closes it and tells the
        ' caller the update ran.
        Me.DialogResult = DialogResult.OK
        Finally
            conn.Close()
        End Try
    End Sub
End Class
