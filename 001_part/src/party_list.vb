' Lists activity records from the members_party table in a read-only grid and is the hub for
' adding, viewing, deleting, searching and summarising them. Every path that changes or filters
' the list ends in loadData, which runs a SELECT over the same eight columns and then relabels and
' sizes those columns. The search and summary buttons assemble their WHERE clauses the same way,
' from two check boxes, two date pickers and a text box. The delete button removes the activity
' and the rows in members_partyxx that carry its id.
Imports System.Data.OleDb
Imports System.Configuration
Public Class party_list

    Private Sub party_list_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Both pickers show date and time down to the minute, so the range filters below compare
        ' whole timestamps rather than just days.
        DateTimePicker1.CustomFormat = "yyyy'年'MM'月'dd'日' HH'时'mm'分'"
        DateTimePicker1.Format = DateTimePickerFormat.Custom
        DateTimePicker2.CustomFormat = "yyyy'年'MM'月'dd'日' HH'时'mm'分'"
        DateTimePicker2.Format = DateTimePickerFormat.Custom
        Dim sql As String = ""
        sql = "select id,id_open_date,id_title,id_all_man,id_all_No,id_all_yes,id_all_need,id_all_come from members_party order by id desc"
        loadData(sql)
    End Sub

    ''' <summary>
    ''' Runs any SELECT and binds the first result table to the grid. The column setup at the end
    ''' looks columns up by name, so every query passed in must return all eight listed columns
    ''' under these names.
    ''' </summary>
    Public Sub loadData(ByVal sql As String)
        DataGridView1.Width = 830
        DataGridView1.AllowUserToAddRows = False
        DataGridView1.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
        DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        DataGridView1.ColumnHeadersDefaultCellStyle.WrapMode = DataGridViewTriState.False
        DataGridView1.ReadOnly = True
        DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        ' The connection is closed in Finally once the adapter has filled the DataSet, so the grid
        ' binds to detached data.
        Dim conn As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        conn.Open()
        Try
        Dim da As New OleDbDataAdapter(sql, conn)
        Dim ds As New DataSet
        da.Fill(ds)
        DataGridView1.DataSource = ds.Tables(0)
        Finally
        conn.Close()
        End Try


        ' This step must follow the DataSource assignment, because the grid builds its columns
        ' from the bound table. The widths total 600 pixels inside an 830-pixel grid, and the
        ' string widths are converted to integers implicitly.
        DataGridView1.Columns("id").HeaderText = "编号"
        DataGridView1.Columns("id").Width = "40"
        DataGridView1.Columns("id_open_date").HeaderText = "活动时间"
        DataGridView1.Columns("id_open_date").Width = "100"
        DataGridView1.Columns("id_title").HeaderText = "活动内容"
        DataGridView1.Columns("id_title").Width = "200"
        DataGridView1.Columns("id_all_man").HeaderText = "总人数"
        DataGridView1.Columns("id_all_man").Width = "50"
        DataGridView1.Columns("id_all_No").HeaderText = "未通知"
        DataGridView1.Columns("id_all_No").Width = "50"
        DataGridView1.Columns("id_all_yes").HeaderText = "已通知"
        DataGridView1.Columns("id_all_yes").Width = "50"
        DataGridView1.Columns("id_all_need").HeaderText = "愿参加"
        DataGridView1.Columns("id_all_need").Width = "50"
        DataGridView1.Columns("id_all_come").HeaderText = "实际参加"
        DataGridView1.Columns("id_all_come").Width = "60"

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim frm As New party
        SetMid(frm)
        ' The list is reloaded only when the add dialog returns OK, so a cancelled dialog leaves
        ' the grid as it was.
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then

            Dim sql As String = ""
            sql = "select id,id_open_date,id_title,id_all_man,id_all_No,id_all_yes,id_all_need,id_all_come from members_party order by id desc"
            loadData(sql)
        End If
    End Sub

    Private Sub DataGridView1_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        ' A RowIndex of -1 is the column header, so double-clicking a header opens nothing.
        If (e.RowIndex > -1) Then
            ' The id is read from the current row, not from e.RowIndex.
            Dim id As Integer = DataGridView1.CurrentRow.Cells("id").Value
            Dim frm As New party_view(id)
            SetMid(frm)
            frm.ShowDialog()
        End If
    End Sub


    ''' <summary>
    ''' Paints a 1-based row number into each row header: row index 0 is drawn as 1, offset 20
    ''' pixels right and 4 pixels down from the row's top-left corner.
    ''' </summary>
    Private Sub DataGridView1_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles DataGridView1.RowPostPaint
        Using sb As New SolidBrush(DataGridView1.RowHeadersDefaultCellStyle.ForeColor)
        e.Graphics.DrawString((e.RowIndex + 1).ToString(System.Globalization.CultureInfo.CurrentUICulture), DataGridView1.DefaultCellStyle.Font, sb, e.RowBounds.Location.X + 20, e.RowBounds.Location.Y + 4)
        End Using
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' On an empty grid CurrentRow is Nothing, so this guard prevents a null access when
        ' reading the id.
        If DataGridView1.RowCount > 0 Then
            Dim id As Integer = DataGridView1.CurrentRow.Cells("id").Value
            Dim frm As New party_view(id)
            SetMid(frm)
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim sql As String = ""
                sql = "select id,id_open_date,id_title,id_all_man,id_all_No,id_all_yes,id_all_need,id_all_come from members_party order by id desc"
                loadData(sql)
            End If
        End If

    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' Asks for confirmation before deleting the selected activity. Both deletes run on one open
    ''' connection, and the grid is reloaded after the connection is closed.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        If DataGridView1.RowCount > 0 Then

            Dim id As Integer = DataGridView1.CurrentRow.Cells("id").Value

            Dim res As Windows.Forms.DialogResult
            res = MessageBox.Show("您确定要删除活动信息吗？", "红豆婚介管理软件", MessageBoxButtons.OKCancel, MessageBoxIcon.Question)
            If res = Windows.Forms.DialogResult.OK Then
                Dim conn As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
                Dim sql As String = ""
                conn.Open()
                Try

                ' The integer id is concatenated directly, so no quoting is needed.
                sql = "delete from members_party where id=" & id & ""
                Dim comm As New OleDbCommand(sql, conn)
                comm.ExecuteNonQuery()

                ' Rows in members_partyxx are matched by id_id, the activity's id, so the related
                ' rows go with the activity.
                sql = "delete from members_partyxx where id_id=" & id & ""
                comm = New OleDbCommand(sql, conn)
                comm.ExecuteNonQuery()

                Finally
                conn.Close()
                End Try
                sql = "select id,id_open_date,id_title,id_all_man,id_all_No,id_all_yes,id_all_need,id_all_come from members_party order by id desc"
                loadData(sql)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Picks one of four queries. Both boxes checked filters by date range and title; CheckBox1
    ''' alone filters by date range; CheckBox2 alone filters by title; neither lists everything.
    ''' Whenever CheckBox2 is checked, an empty text box stops the search with a message.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim sql As String = ""
        If CheckBox1.Checked And CheckBox2.Checked Then
            If TextBox1.Text = "" Then
                MessageBox.Show("活动内容不能为空", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            ' Dates are wrapped in # as Access-style date literals. Single quotes in the search
            ' text are doubled so the text stays inside the quoted LIKE pattern; for example
            ' O'Neil becomes O''Neil inside '%...%'.
            sql = "select id,id_open_date,id_title,id_all_man,id_all_No,id_all_yes,id_all_need,id_all_come  from members_party where id_open_date>=#" & DateTimePicker1.Value & "# and  id_open_date<=#" & DateTimePicker2.Value & "#  and id_title like '%" & TextBox1.Text.Replace("'", "''") & "%' order by id desc"
            loadData(sql)

        ElseIf CheckBox1.Checked Then

            sql = "select id,id_open_date,id_title,id_all_man,id_all_No,id_all_yes,id_all_need,id_all_come  from members_party where id_open_date>=#" & DateTimePicker1.Value & "# and  id_open_date<=#" & DateTimePicker2.Value & "#   order by id desc"
            loadData(sql)
        ElseIf CheckBox2.Checked Then
            If TextBox1.Text = "" Then
                MessageBox.Show("活动内容不能为空", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            sql = "select id,id_open_date,id_title,id_all_man,id_all_No,id_all_yes,id_all_need,id_all_come  from members_party where   id_title like '%" & TextBox1.Text.Replace("'", "''") & "%' order by id desc"
            loadData(sql)
        Else
            sql = "select id,id_open_date,id_title,id_all_man,id_all_No,id_all_yes,id_all_need,id_all_come from members_party order by id desc"
            loadData(sql)
        End If
    End Sub

    ''' <summary>
    ''' Builds the same four filtered queries as Button5, but does not run them here. It passes the
    ''' SQL and a readable scope description to party_hztj.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Dim sql As String = ""
        ' The scope text keeps this "all activities" default only in the Else branch, where no
        ' filter applies.
        Dim daxiao As String = "范围：全部活动"
        If CheckBox1.Checked And CheckBox2.Checked Then
            If TextBox1.Text = "" Then
                MessageBox.Show("活动内容不能为空", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            sql = "select id,id_open_date,id_title,id_all_man,id_all_No,id_all_yes,id_all_need,id_all_come  from members_party where id_open_date>=#" & DateTimePicker1.Value & "# and  id_open_date<=#" & DateTimePicker2.Value & "#  and id_title like '%" & TextBox1.Text.Replace("'", "''") & "%'  order by id desc"
            ' The start of the range comes from the picker's formatted Text, while the end comes
            ' from its Value converted to a string, so the two dates may be written differently in
            ' the description.
            daxiao = "范围：（活动时间从" & DateTimePicker1.Text & "到" & DateTimePicker2.Value & "）（活动内容包含'" & TextBox1.Text & "'）"

        ElseIf CheckBox1.Checked Then

            sql = "select id,id_open_date,id_title,id_all_man,id_all_No,id_all_yes,id_all_need,id_all_come  from members_party where id_open_date>=#" & DateTimePicker1.Value & "# and  id_open_date<=#" & DateTimePicker2.Value & "#    order by id desc"
            daxiao = "范围：（活动时间从" & DateTimePicker1.Text & "到" & DateTimePicker2.Value & "）"
        ElseIf CheckBox2.Checked Then
            If TextBox1.Text = "" Then
                MessageBox.Show("活动内容不能为空", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            sql = "select id,id_open_date,id_title,id_all_man,id_all_No,id_all_yes,id_all_need,id_all_come  from members_party where   id_title like '%" & TextBox1.Text.Replace("'", "''") & "%' order by id desc"
            daxiao = "范围：（活动内容包含'" & TextBox1.Text & "'）"
        Else
            sql = "select id,id_open_date,id_title,id_all_man,id_all_No,id_all_yes,id_all_need,id_all_come from members_party order by id desc"
        End If
        Dim frm As New party_hztj(sql, daxiao)
        SetMid(frm)
        frm.ShowDialog()
    End Sub
End Class
