Imports System.Data.OleDb
Imports System.Configuration
''' <summary>
''' Order follow-up (跟单) list of members_order_book: prospects or members that a matchmaker (红娘)
''' follows up. Selecting a row fills the fields below the list; 添加 inserts them as a new row,
''' 修改 writes them to the selected row, 删除 removes it.
''' </summary>
Public Class order_book
    ''' <summary>
    ''' Shared by ToDBC clean-up, and by the id_user column formatting that turns an admin number
    ''' into a name.
    ''' </summary>
    Dim basic As New Basic

    Private Sub order_book_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim cn As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim da As New OleDbDataAdapter("select id,admin_name from members_admin order by id asc", cn)
        Dim ds As New DataSet
        cn.Open()
        da.Fill(ds)
        cn.Close()
        ComboBox2.DisplayMember = "admin_name"
        ComboBox2.ValueMember = "id"
        ComboBox2.DataSource = ds.Tables(0)
        ' Setting Text selects the admin whose name matches the logged-in user, if there is one.
        ' The 红娘 field is saved as this text, not as an id.
        ComboBox2.Text = Login_UserName
        ' ComboBox1 index 1 means "f" and any other index means "m". This mapping is used by the
        ' row selection, FindMember and AddValues.
        ComboBox1.SelectedIndex = 0
        load_data()
    End Sub

    ''' <summary>
    ''' Reloads the whole table. It runs on load and after every insert, update and delete, and any
    ''' current row it leaves raises SelectionChanged, which fills the fields.
    ''' </summary>
    Public Sub load_data()
        Dim cn As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        ' Newest follow-up date first; rows with the same date are ordered newest id first.
        Dim da As New OleDbDataAdapter("select id,id_num,id_name,id_sex,id_age,id_sj,id_hn,id_date,id_bz,id_user from members_order_book order by id_date desc,id desc", cn)
        Dim ds As New DataSet
        cn.Open()
        da.Fill(ds)
        cn.Close()
        DataGridView1.AllowUserToAddRows = False
        DataGridView1.ReadOnly = True
        DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        DataGridView1.MultiSelect = False
        DataGridView1.DataSource = ds.Tables(0)
        ' Pairs of column name and header text, read two at a time by the loop below.
        Dim heads() As String = {"id", "编号", "id_num", "会员编号", "id_name", "姓名", "id_sex", "性别", "id_age", "年龄", "id_sj", "手机", _
            "id_hn", "红娘", "id_date", "跟单日期", "id_bz", "备注", "id_user", "录入人"}
        ' For each even i, heads(i) is the column and heads(i + 1) is its header. Every column
        ' gets width 55, and three are widened afterwards.
        For i As Integer = 0 To heads.Length - 1 Step 2
            DataGridView1.Columns(heads(i)).HeaderText = heads(i + 1)
            DataGridView1.Columns(heads(i)).Width = 55
        Next
        DataGridView1.Columns("id_sj").Width = 85
        DataGridView1.Columns("id_date").Width = 75
        DataGridView1.Columns("id_bz").Width = 150
    End Sub

    Private Sub DataGridView1_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DataGridView1.CellFormatting
        ' Null cells keep their default display and are not passed to the conversions below.
        If IsDBNull(e.Value) Then Exit Sub
        Select Case DataGridView1.Columns(e.ColumnIndex).Name
            ' Only "m" shows 男, and every other value, including "f", shows 女.
            Case "id_sex" : e.Value = IIf(e.Value = "m", "男", "女")
            Case "id_date" : e.Value = Format(e.Value, "yyyy-MM-dd")
            ' id_user holds an admin number that is shown as a name.
            Case "id_user" : e.Value = basic.ManageNumToName_Code(e.Value)
        End Select
    End Sub

    Private Sub DataGridView1_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView1.SelectionChanged
        ' The event can fire with no current row, for example while the data source is being
        ' replaced.
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        Dim row As DataGridViewRow = DataGridView1.CurrentRow
        TextBox1.Text = row.Cells("id_num").Value.ToString
        TextBox2.Text = row.Cells("id_name").Value.ToString
        ' "f" selects index 1 and any other value index 0, the reverse of what AddValues writes.
        ComboBox1.SelectedIndex = IIf(row.Cells("id_sex").Value.ToString = "f", 1, 0)
        TextBox3.Text = row.Cells("id_age").Value.ToString
        TextBox4.Text = row.Cells("id_sj").Value.ToString
        ' id_hn is stored as text, so the combo is set by Text rather than by value.
        ComboBox2.Text = row.Cells("id_hn").Value.ToString
        ' A DateTimePicker cannot take DBNull, so a null date leaves the picker's previous value.
        If Not IsDBNull(row.Cells("id_date").Value) Then DateTimePicker1.Value = row.Cells("id_date").Value
        TextBox5.Text = row.Cells("id_bz").Value.ToString
    End Sub

    ' A member number copies the member's name, sex, age and mobile (as vouchers_edit does).
    Private Sub TextBox1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.Leave
        TextBox1.Text = basic.ToDBC(TextBox1.Text)
        ' A value of 0 or a non-numeric entry skips the lookup. CheckInput accepts 0 as a number
        ' that needs no member record.
        If IsNumeric(TextBox1.Text) AndAlso Val(TextBox1.Text) <> 0 Then FindMember()
    End Sub

    ''' <summary>
    ''' Returns True only when members_user has the number, and then overwrites name, sex, age and
    ''' mobile with the stored values. Otherwise it returns the default False and leaves the fields
    ''' unchanged.
    ''' </summary>
    Private Function FindMember() As Boolean
        Dim cn As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim cmd As New OleDbCommand("select id_truename,id_sex,id_age,id_sj from members_user where id_num=?", cn)
        ' Callers check IsNumeric first, so CInt receives a number here.
        cmd.Parameters.AddWithValue("@id_num", CInt(TextBox1.Text))
        cn.Open()
        Dim reader As OleDbDataReader = cmd.ExecuteReader
        If reader.Read Then
            TextBox2.Text = reader(0).ToString
            ComboBox1.SelectedIndex = IIf(reader(1).ToString = "f", 1, 0)
            TextBox3.Text = reader(2).ToString
            TextBox4.Text = reader(3).ToString
            FindMember = True
        End If
        cn.Close()
    End Function

    Private Sub TextBox3_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox3.Leave
        TextBox3.Text = basic.ToDBC(TextBox3.Text)
    End Sub

    ''' <summary>
    ''' The checks run in order and stop at the first failure, moving focus to the field at fault. A
    ''' non-zero member number must exist in members_user.
    ''' </summary>
    Private Function CheckInput() As Boolean
        If Not IsNumeric(TextBox1.Text) Then
            MessageBox.Show("会员编号为数字!", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            TextBox1.Focus()
            Return False
        End If
        ' FindMember runs again here, so for a non-zero number the saved name, sex, age and mobile
        ' come from the member record and replace any hand edits.
        If CInt(TextBox1.Text) <> 0 AndAlso Not FindMember() Then
            MessageBox.Show("无此会员编号!", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            TextBox1.Focus()
            Return False
        End If
        If Trim(TextBox2.Text).Length = 0 Then
            MessageBox.Show("姓名不能为空", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            TextBox2.Focus()
            Return False
        End If
        ' An empty age becomes "0" so that the numeric check and CInt in AddValues succeed.
        If Trim(TextBox3.Text).Length = 0 Then TextBox3.Text = "0"
        If Not IsNumeric(TextBox3.Text) Then
            MessageBox.Show("年龄为数字!", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            TextBox3.Focus()
            Return False
        End If
        Return True
    End Function

    ' Parameters in the order of the columns in both the insert and the update.
    Private Sub AddValues(ByVal cmd As OleDbCommand)
        ' OleDb ignores the parameter names, so these must be added in the exact order of the
        ' columns in both statements.
        cmd.Parameters.Add(New OleDbParameter("@id_num", OleDbType.Integer)).Value = CInt(TextBox1.Text)
        cmd.Parameters.Add(New OleDbParameter("@id_name", OleDbType.VarChar)).Value = Trim(TextBox2.Text)
        cmd.Parameters.Add(New OleDbParameter("@id_sex", OleDbType.VarChar)).Value = IIf(ComboBox1.SelectedIndex = 1, "f", "m")
        cmd.Parameters.Add(New OleDbParameter("@id_age", OleDbType.Integer)).Value = CInt(TextBox3.Text)
        cmd.Parameters.Add(New OleDbParameter("@id_sj", OleDbType.VarChar)).Value = TextBox4.Text
        cmd.Parameters.Add(New OleDbParameter("@id_hn", OleDbType.VarChar)).Value = ComboBox2.Text
        cmd.Parameters.Add(New OleDbParameter("@id_bz", OleDbType.VarChar)).Value = TextBox5.Text
        ' Only the date part of the picker is stored.
        cmd.Parameters.Add(New OleDbParameter("@id_date", OleDbType.Date)).Value = DateTimePicker1.Value.Date
        ' Always the logged-in user, so an update also changes 录入人 to whoever saves it.
        cmd.Parameters.Add(New OleDbParameter("@id_user", OleDbType.Integer)).Value = Login_UserId
    End Sub

    '添加
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Not CheckInput() Then Exit Sub
        Dim cn As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        ' The new row is not selected after load_data, so the current row moves to the top of the
        ' list.
        Dim cmd As New OleDbCommand("insert into members_order_book(id_num,id_name,id_sex,id_age,id_sj,id_hn,id_bz,id_date,id_user) values (@id_num,@id_name,@id_sex,@id_age,@id_sj,@id_hn,@id_bz,@id_date,@id_user)", cn)
        AddValues(cmd)
        cn.Open()
        cmd.ExecuteNonQuery()
        cn.Close()
        load_data()
    End Sub

    '修改
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' With no rows there is no current row to update, so the method stops before validation.
        If DataGridView1.RowCount = 0 OrElse Not CheckInput() Then Exit Sub
        Dim cn As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim cmd As New OleDbCommand("update members_order_book set id_num=@id_num,id_name=@id_name,id_sex=@id_sex,id_age=@id_age,id_sj=@id_sj,id_hn=@id_hn,id_bz=@id_bz,id_date=@id_date,id_user=@id_user where id=@id", cn)
        AddValues(cmd)
        ' Added after AddValues because the where-clause placeholder comes last in the update.
        cmd.Parameters.Add(New OleDbParameter("@id", OleDbType.Integer)).Value = DataGridView1.CurrentRow.Cells("id").Value
        cn.Open()
        cmd.ExecuteNonQuery()
        cn.Close()
        load_data()
    End Sub

    '删除
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If DataGridView1.RowCount = 0 Then Exit Sub
        If MessageBox.Show("您确实要删除么？", "红豆婚介管理软件", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            Dim cn As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
            Dim cmd As New OleDbCommand("delete from members_order_book where id=?", cn)
            ' Deletes by the id of the current row, which is hidden in the fields but shown in the
            ' 编号 column.
            cmd.Parameters.AddWithValue("@id", DataGridView1.CurrentRow.Cells("id").Value)
            cn.Open()
            cmd.ExecuteNonQuery()
            cn.Close()
            load_data()
        End If
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Me.Close()
    End Sub
End Class
