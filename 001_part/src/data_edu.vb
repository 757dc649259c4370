' Lists education levels from the whz_edu table in a read-only grid sorted by id_order, and lets
' the user add, edit, delete and reorder them. Delete and the move buttons call load_data after
' writing. Add and edit call it only when their dialog returns OK. This way the grid is requeried
' and rebound after each change. Delete is refused while any members_user row still references the
' level. The move buttons swap id_order values between the selected row and its neighbour in three
' updates.
Imports System.Data.OleDb
Imports System.Configuration '引用 System.Configuration 必须增加此命名空间
Public Class data_edu

    Private Sub data_edu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '窗口加载
        load_data()
    End Sub
    '加载数据集

    Public Sub load_data()
        ' Each handler opens its own connection from the DNS connection string and closes it when
        ' its queries are done.
        Dim sqlconn As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim da As OleDbDataAdapter
        Dim ds As DataSet
        Dim sqlDim As String = ""
        sqlconn.Open()
        ' Sorting by id_order ascending makes the grid's row order the display order that the move
        ' buttons edit.
        sqlDim = "select id,id_name,id_order from whz_edu order by id_order asc"
        da = New OleDbDataAdapter(sqlDim, sqlconn)
        ds = New DataSet
        da.Fill(ds)
        ' Binding the first table creates the id, id_name and id_order columns, so the Columns
        ' lookups below only work after this line.
        DataGridView1.DataSource = ds.Tables(0)
        sqlconn.Close()

        '防止用户添加新行
        DataGridView1.AllowUserToAddRows = False
        '不自动调整高度
        DataGridView1.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
        '不自动调整宽度
        DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        '禁止换行
        DataGridView1.ColumnHeadersDefaultCellStyle.WrapMode = DataGridViewTriState.False

        '设置为只读

        DataGridView1.ReadOnly = True
        '只能选中单行
        DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        DataGridView1.Columns("id").HeaderText = "编号"
        DataGridView1.Columns("id").Width = "40"
        DataGridView1.Columns("id_name").HeaderText = "学历"
        DataGridView1.Columns("id_name").Width = "90"
        DataGridView1.Columns("id_order").HeaderText = "序号"
        DataGridView1.Columns("id_order").Width = "40"
        ' id_order stays bound but hidden, because Button4 and Button6 still read it from the
        ' current row to know its position.
        DataGridView1.Columns("id_order").Visible = False
    End Sub

    '重新定义行号的显示
    Private Sub DataGridView1_RowPostPaint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles DataGridView1.RowPostPaint
        ' Row numbers are drawn over the row header in the header's text colour after each row
        ' paints; RowIndex is zero-based, so the first row shows 1.
        Using b As New SolidBrush(Me.DataGridView1.RowHeadersDefaultCellStyle.ForeColor)
        ' The text sits 20 pixels right of and 4 pixels below the row's top-left corner.
        e.Graphics.DrawString((e.RowIndex + 1).ToString(System.Globalization.CultureInfo.CurrentUICulture), _
            Me.DataGridView1.DefaultCellStyle.Font, _
                              b, e.RowBounds.Location.X + 20, e.RowBounds.Location.Y + 4)
        End Using

    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        '关闭窗口
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        '删除对应的学历
        If Me.DataGridView1.RowCount > 0 Then
            '判断是否有行记录
            Dim sqlconn As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
            Dim sqlcom As OleDbCommand
            Dim sqlread As OleDbDataReader
            Dim trycheck As Integer = 0
            ' Nothing is touched unless the user answers Yes.
            Dim result As DialogResult = MessageBox.Show("您确实要删除么？", "红豆婚介管理软件", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If result = DialogResult.Yes Then '如果是确定删除
                ' The grid is full-row select and read-only, so CurrentRow is the highlighted
                ' education level and its id is the one deleted.
                Dim _id As Integer = DataGridView1.CurrentRow.Cells("id").Value
                '判断会员表里面是否有使用此学历
                sqlconn.Open()

                ' Counts members whose id_edu points at this level; a count above zero blocks the
                ' delete and shows a message instead.
                Dim sqlDim33 As String = "select count(*) from members_user where id_edu=" & _id & ""
                sqlcom = New OleDbCommand(sqlDim33, sqlconn)
                sqlread = sqlcom.ExecuteReader
                If sqlread.Read Then
                    trycheck = sqlread(0)
                End If
                sqlconn.Close()
                If trycheck = 0 Then
                    '没有使用继续删除操作
                    sqlconn.Open()
                    Dim sqlDim22 As String = "delete from whz_edu where id=" & _id & ""

                    '命令语句
                    sqlcom = New OleDbCommand(sqlDim22, sqlconn)
                    '执行SQL 命令
                    sqlcom.ExecuteNonQuery()
                    sqlconn.Close()
                    ' Reload so the deleted row leaves the grid.
                    load_data()
                    Exit Sub

                Else
                    MessageBox.Show("此学历已经在会员数据库中使用，请先调整会员学历再删除！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If



            End If


        End If

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        '添加对应的学历
        Dim frm As data_edu_add = New data_edu_add

        '设置从属窗口
        SetMid(frm)
        ' Only an OK result from the add dialog triggers a reload; closing it any other way leaves
        ' the grid as it was.
        If (frm.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then
            load_data()

        End If

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        '更改对应的学历
        If Me.DataGridView1.RowCount > 0 Then
            Dim _id As Integer = Me.DataGridView1.CurrentRow.Cells("id").Value

            ' The edit dialog receives the selected row's id, which tells it which record to
            ' change.
            Dim frm As data_edu_edit = New data_edu_edit(_id)
            '设置从属窗口
            SetMid(frm)
            If (frm.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then
                load_data()

            End If
        End If

    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        '上移
        If Me.DataGridView1.RowCount > 0 Then
            Dim sqlconn As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
            Dim _id, _up, start_order, end_order As Integer
            Dim sqlcom As OleDbCommand
            Dim sqlread As OleDbDataReader
            Dim sqlDim2 As String
            _id = Me.DataGridView1.CurrentRow.Cells("id").Value
            _up = Me.DataGridView1.CurrentRow.Cells("id_order").Value
            ' end_order is the order of the row directly above, the largest one below _up, so gaps
            ' left by deletes are skipped.
            end_order = NeighbourOrder("whz_edu", _up, True)
            ' If the table holds no orders, min returns DBNull and start_order keeps 1.
            start_order = 1
            sqlconn.Open()
            '确定最小值
            sqlDim2 = "select min(id_order) from whz_edu"
            ' 定义命令
            sqlcom = New OleDbCommand(sqlDim2, sqlconn)
            ' 定义查询数据集
            sqlread = sqlcom.ExecuteReader
            If sqlread.Read Then
                If sqlread.IsDBNull(0) Then
                Else
                    start_order = sqlread(0)
                End If

            End If

            sqlconn.Close()
            ' A row whose order equals the smallest order is already at the top.
            If _up = start_order Then
                MessageBox.Show("已经到最顶端了，不能移动了！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            sqlconn.Open()
            ' Swap in three steps, for example _up 3 and end_order 2: the selected row is parked
            ' at 10000, the row at 2 becomes 3, then the parked row takes 2. Parking first keeps
            ' the two rows from sharing an order mid-swap, so the last update hits only the
            ' selected row.
            sqlDim2 = "Update  whz_edu set id_order=10000 where id_order=" & _up & ""
            ' 定义命令
            sqlcom = New OleDbCommand(sqlDim2, sqlconn)
            ' 执行SQL 命令
            sqlcom.ExecuteNonQuery()
            sqlDim2 = "Update  whz_edu set id_order=id_order+1 where id_order=" & end_order & ""
            ' 定义命令
            sqlcom = New OleDbCommand(sqlDim2, sqlconn)
            ' 执行SQL 命令
            sqlcom.ExecuteNonQuery()
            sqlDim2 = "Update  whz_edu set id_order=" & end_order & " where id_order=10000"
            ' 定义命令
            sqlcom = New OleDbCommand(sqlDim2, sqlconn)
            ' 执行SQL 命令
            sqlcom.ExecuteNonQuery()
            sqlconn.Close()
            load_data()
        End If
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        '下移
        If Me.DataGridView1.RowCount > 0 Then
            Dim sqlconn As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
            Dim _id, _up, start_order, end_order As Integer
            Dim sqlcom As OleDbCommand
            Dim sqlread As OleDbDataReader
            Dim sqlDim2 As String
            _id = Me.DataGridView1.CurrentRow.Cells("id").Value
            _up = Me.DataGridView1.CurrentRow.Cells("id_order").Value
            ' Called with False where Button4 passes True; the result is the order the selected
            ' row will take.
            end_order = NeighbourOrder("whz_edu", _up, False)
            start_order = 1
            sqlconn.Open()
            '确定最大值
            sqlDim2 = "select max(id_order) from whz_edu"
            ' 定义命令
            sqlcom = New OleDbCommand(sqlDim2, sqlconn)
            ' 定义查询数据集
            sqlread = sqlcom.ExecuteReader
            If sqlread.Read Then
                If sqlread.IsDBNull(0) Then
                Else
                    start_order = sqlread(0)
                End If

            End If

            sqlconn.Close()
            ' Here start_order holds the largest order, so a match means the row is already last.
            If _up = start_order Then
                MessageBox.Show("已经到最底端了，不能移动了！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            sqlconn.Open()
            ' The same three-step swap mirrored, for example _up 2 and end_order 3: the selected
            ' row goes to 10000, the row at 3 drops to 2, and the parked row takes 3.
            sqlDim2 = "Update whz_edu set id_order=10000 where id_order=" & _up & ""
            ' 定义命令
            sqlcom = New OleDbCommand(sqlDim2, sqlconn)
            ' 执行SQL 命令
            sqlcom.ExecuteNonQuery()
            sqlDim2 = "Update whz_edu set id_order=id_order-1 where id_order=" & end_order & ""
            ' 定义命令
            sqlcom = New OleDbCommand(sqlDim2, sqlconn)
            ' 执行SQL 命令
            sqlcom.ExecuteNonQuery()
            sqlDim2 = "Update whz_edu set id_order=" & end_order & " where id_order=10000"
            ' 定义命令
            sqlcom = New OleDbCommand(sqlDim2, sqlconn)
            ' 执行SQL 命令
            sqlcom.ExecuteNonQuery()
            sqlconn.Close()
            load_data()
        End If
    End Sub
End Class
