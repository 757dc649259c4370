Imports System.Data.OleDb
Imports System.Configuration

''' <summary>
''' Maintains personality types in whz_xg. id_order sets the display position; the move buttons
''' swap a row with the row holding the next lower or higher id_order.
''' </summary>
Public Class data_xg

    ''' <summary>
    ''' Loading fills the grid as soon as the form opens, so every button handler below acts on rows
    ''' that are already listed.
    ''' </summary>
    Private Sub data_xg_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.load_data()
    End Sub
    ''' <summary>
    ''' Rebuilds the grid from whz_xg on every call; each handler that changes the table calls it
    ''' afterwards, so the grid, including the hidden id_order values, reflects what is stored.
    ''' </summary>
    Public Sub load_data()

        ' The connection string is read from the "DNS" entry in the application configuration, and
        ' every handler opens its own connection instead of sharing one.
        Dim connection As New System.Data.OleDb.OleDbConnection(System.Configuration.ConfigurationManager.ConnectionStrings("DNS").ConnectionString)

        Dim connection_string_sql As String = ""

        connection.Open()

        '计算用法语句
        connection_string_sql = "select id,id_name,id_order from whz_xg order by id_order asc"

        ' Sorting by id_order ascending makes id_order the display position, with the smallest
        ' value at the top.
        Dim adaptor As New System.Data.OleDb.OleDbDataAdapter(connection_string_sql, connection)

        Dim dataset As New System.Data.DataSet

        adaptor.Fill(dataset)

        ' The grid builds its columns from this table, so the column setup below only works once
        ' DataSource is set.
        Me.DataGridView1.DataSource = dataset.Tables(0)

        connection.Close()

        ' With no blank new-row line, RowCount counts only stored types, so the RowCount > 0
        ' checks mean at least one type is listed.
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
        Me.DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        Me.DataGridView1.ColumnHeadersDefaultCellStyle.WrapMode = DataGridViewTriState.[False]
        ' With ReadOnly and full-row selection, changes go only through the add and edit dialogs,
        ' and CurrentRow is the row every button acts on.
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        ' Columns are found by the names in the select statement, so renaming a column in that SQL
        ' breaks these lines.
        Me.DataGridView1.Columns("id").HeaderText = "编号"
        Me.DataGridView1.Columns("id").Width = "40"
        Me.DataGridView1.Columns("id_name").HeaderText = "性格类型"
        Me.DataGridView1.Columns("id_name").Width = "100"
        Me.DataGridView1.Columns("id_order").HeaderText = "序号"
        Me.DataGridView1.Columns("id_order").Width = "40"
        ' Hidden from view but kept in the grid: the move buttons read id_order from the selected
        ' row.
        Me.DataGridView1.Columns("id_order").Visible = False

    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        ' RowCount > 0 ensures CurrentRow exists before its cells are read.
        If DataGridView1.RowCount > 0 Then

            Dim connection As New System.Data.OleDb.OleDbConnection(System.Configuration.ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
            Dim command As System.Data.OleDb.OleDbCommand

            '计算用法语句
            Dim connection_string_sql As String = ""

            '删除确认及操作
            Dim response As System.Windows.Forms.DialogResult
            Dim count As Integer = 0
            Dim datareader As System.Data.OleDb.OleDbDataReader
            Dim id As Integer

            ' Nothing is deleted unless the user answers Yes.
            response = MessageBox.Show("您确实要删除么？", "喜鹊婚介管理软件", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

            If response = DialogResult.Yes Then

                id = DataGridView1.CurrentRow.Cells("id").Value

                connection.Open()

                '计算是否已经被使用
                connection_string_sql = "select count(*) from members_user where id_xg=@id"

                ' Members whose id_xg points at this type block the delete; count stays 0 if the
                ' reader returns no row.
                command = New OleDbCommand(connection_string_sql, connection)

                ' OleDb binds parameters by position, not by name; each command here has a single
                ' parameter, so its position always matches.
                command.Parameters.Add(New OleDbParameter("@id", OleDbType.Integer))
                command.Parameters("@id").Value = id

                datareader = command.ExecuteReader

                If datareader.Read Then
                    count = datareader.Item(0)
                End If

                ' The connection is closed before being reopened for the delete.
                connection.Close()

                ' A type is removed only when no member references it, so members_user.id_xg never
                ' points at a deleted type through this form.
                If count = 0 Then

                    connection.Open()

                    '计算用法语句
                    connection_string_sql = "delete from whz_xg where id=@id"

                    command = New OleDbCommand(connection_string_sql, connection)

                    command.Parameters.Add(New OleDbParameter("@id", OleDbType.Integer))
                    command.Parameters("@id").Value = id

                    command.ExecuteNonQuery()

                    connection.Close()

                    Me.load_data()

                Else
                    ' The row stays in whz_xg, and the grid is not reloaded.
                    MessageBox.Show("此性格类型已经在会员数据库中使用，请先调整会员性格类型再删除！", "喜鹊婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

            End If

        End If


    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The grid reloads only when the add dialog returns OK; a cancelled add leaves it unchanged.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim form As New data_xg_add
        SetMid(form)
        ' A cancelled add leaves the grid unchanged.
        If form.ShowDialog() = DialogResult.OK Then
            Me.load_data()
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If DataGridView1.RowCount > 0 Then
            Dim id As Integer
            id = DataGridView1.CurrentRow.Cells("id").Value
            ' The edit dialog receives the id of the selected type, and the grid reloads only when
            ' the dialog returns OK.
            Dim form As New data_xg_edit(id)
            SetMid(form)
            If form.ShowDialog() = DialogResult.OK Then
                Me.load_data()
            End If
        End If

    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        If DataGridView1.RowCount > 0 Then
            Dim connection As New System.Data.OleDb.OleDbConnection(System.Configuration.ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
            Dim command As System.Data.OleDb.OleDbCommand

            Dim id As Integer
            Dim id_order, id_order_up, id_order_min As Integer
            Dim datareader As System.Data.OleDb.OleDbDataReader
            Dim connection_string_sql As String = ""

            id = DataGridView1.CurrentRow.Cells("id").Value
            ' This is the value from the last load_data, not a fresh read from the table.
            id_order = DataGridView1.CurrentRow.Cells("id_order").Value

            ' The row to exchange with is the neighbour on the "up" side of the current id_order,
            ' as computed by NeighbourOrder.
            id_order_up = NeighbourOrder("whz_xg", id_order, True)

            ' The value 1 stays only when min(id_order) is NULL, which happens when whz_xg has no
            ' rows.
            id_order_min = 1


            connection.Open()

            '计算操作语句
            connection_string_sql = "select min(id_order) from whz_xg"

            command = New OleDbCommand(connection_string_sql, connection)

            datareader = command.ExecuteReader

            If datareader.Read Then
                If datareader.IsDBNull(0) Then
                Else
                    id_order_min = datareader.Item(0)
                End If
            End If

            connection.Close()

            ' The grid value is compared with a fresh minimum from the table; when they are equal,
            ' the row is already at the top and nothing is written.
            If id_order = id_order_min Then
                MessageBox.Show("已经到最顶端了，不能移动了！", "喜鹊婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            connection.Open()

            '计算操作语句
            connection_string_sql = "Update whz_xg set id_order=10000 where id_order=@id_order"

            ' The moving row is parked at 10000 first. Otherwise, after the next update, two rows
            ' could share the same id_order, and the final update could not tell them apart. This
            ' assumes that no real row holds id_order 10000.
            command = New OleDbCommand(connection_string_sql, connection)

            command.Parameters.Add(New OleDbParameter("@id_order", OleDbType.Integer))
            command.Parameters("@id_order").Value = id_order

            command.ExecuteNonQuery()

            '计算操作语句
            connection_string_sql = "Update whz_xg set id_order=id_order+1 where id_order=@id_order_up"

            ' The neighbour moves to id_order_up+1. For example, with current 5 and neighbour 4,
            ' row 4 becomes 5 while the moving row waits at 10000.
            command = New OleDbCommand(connection_string_sql, connection)

            command.Parameters.Add(New OleDbParameter("@id_order_up", OleDbType.Integer))
            command.Parameters("@id_order_up").Value = id_order_up

            command.ExecuteNonQuery()

            '计算操作语句
            connection_string_sql = "Update whz_xg set id_order=@id_order_up where id_order=10000"

            ' The parked row takes the neighbour's old value. Continuing the example, 10000
            ' becomes 4, so the two rows have exchanged positions 4 and 5.
            command = New OleDbCommand(connection_string_sql, connection)

            command.Parameters.Add(New OleDbParameter("@id_order_up", OleDbType.Integer))
            command.Parameters("@id_order_up").Value = id_order_up

            command.ExecuteNonQuery()

            connection.Close()

            ' The reload puts the rows in their new order; the selection is not restored to the
            ' moved row.
            Me.load_data()

        End If

    End Sub

    ''' <summary>
    ''' Mirror of moving up: this swaps with the row at the next higher id_order and stops at the largest
    ''' id_order.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click

        If DataGridView1.RowCount > 0 Then
            Dim connection As New System.Data.OleDb.OleDbConnection(System.Configuration.ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
            Dim command As System.Data.OleDb.OleDbCommand

            Dim id As Integer
            Dim id_order, id_order_down, id_order_max As Integer
            Dim datareader As System.Data.OleDb.OleDbDataReader
            Dim connection_string_sql As String = ""

            id = DataGridView1.CurrentRow.Cells("id").Value
            id_order = DataGridView1.CurrentRow.Cells("id_order").Value

            ' The neighbour on the "down" side is used, since this move goes toward larger
            ' id_order values.
            id_order_down = NeighbourOrder("whz_xg", id_order, False)
            ' The value 1 stays only when max(id_order) is NULL.
            id_order_max = 1


            connection.Open()

            '计算操作语句
            connection_string_sql = "select max(id_order) from whz_xg"

            command = New OleDbCommand(connection_string_sql, connection)

            datareader = command.ExecuteReader

            If datareader.Read Then
                If datareader.IsDBNull(0) Then
                Else
                    id_order_max = datareader.Item(0)
                End If
            End If

            connection.Close()

            ' Equal to the table maximum means the row is already at the bottom, so the handler
            ' shows a message and exits before any update.
            If id_order = id_order_max Then
                MessageBox.Show("已经到最底端了，不能移动了！", "喜鹊婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            connection.Open()

            '计算操作语句
            connection_string_sql = "Update whz_xg set id_order=10000 where id_order=@id_order"

            ' The moving row is parked at 10000, for the same reason as in the move up, so it can
            ' be found again in the last step.
            command = New OleDbCommand(connection_string_sql, connection)

            command.Parameters.Add(New OleDbParameter("@id_order", OleDbType.Integer))
            command.Parameters("@id_order").Value = id_order

            command.ExecuteNonQuery()

            '计算操作语句
            connection_string_sql = "Update whz_xg  set id_order=id_order-1 where id_order=@id_order_down"

            ' The neighbour moves to id_order_down-1. For example, with current 4 and neighbour 5,
            ' row 5 becomes 4.
            command = New OleDbCommand(connection_string_sql, connection)

            command.Parameters.Add(New OleDbParameter("@id_order_down", OleDbType.Integer))
            command.Parameters("@id_order_down").Value = id_order_down

            command.ExecuteNonQuery()

            '计算操作语句
            connection_string_sql = "Update whz_xg   set id_order=@id_order_down where id_order=10000"

            ' The parked row takes the neighbour's old value. In the example, 10000 becomes 5,
            ' which completes the exchange of positions 4 and 5.
            command = New OleDbCommand(connection_string_sql, connection)

            command.Parameters.Add(New OleDbParameter("@id_order_down", OleDbType.Integer))
            command.Parameters("@id_order_down").Value = id_order_down

            command.ExecuteNonQuery()

            connection.Close()

            ' The grid is reloaded so the new order and the new hidden id_order values are shown.
            Me.load_data()

        End If


    End Sub
End Class
