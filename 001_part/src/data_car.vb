''' <summary>
''' Manages the whz_car list shown in DataGridView1, sorted by id_order. load_data rebinds the grid
''' and runs again after every change. Add and edit use modal dialogs and reload only on an OK
''' result. Delete is refused while any members_user row still refers to the id through id_car. The
''' two move buttons swap a row with its neighbour by rewriting id_order values. Each handler opens
''' its own connection from the "DNS" connection string and reads id and id_order from the grid's
''' current row.
''' </summary>
Public Class data_car

    Private Sub data_car_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Me.load_data()
    End Sub
    Public Sub load_data()
        '连接数据库
        Dim DA As New System.Data.OleDb.OleDbConnection(System.Configuration.ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        '取数据
        Dim My_DataGrid As System.Data.OleDb.OleDbDataAdapter
        Dim myDataSet As DataSet
        Dim intRow As Integer
        '从数据库中查找
        Dim strSelect As String = ""

        strSelect = "select id,id_name,id_order from whz_car order by id_order asc"
        ' The data adapter opens and closes a closed connection by itself during Fill, so this
        ' method never calls Open.
        My_DataGrid = New OleDb.OleDbDataAdapter(strSelect, DA)
        myDataSet = New DataSet
        My_DataGrid.Fill(myDataSet)
        ' The grid builds its columns from the bound table, so the column settings below only work
        ' after this assignment.
        Me.DataGridView1.DataSource = myDataSet.Tables(0)

        DA.Close()

        Me.DataGridView1.AllowUserToAddRows = False '增加行为false
        Me.DataGridView1.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
        Me.DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        Me.DataGridView1.ColumnHeadersDefaultCellStyle.WrapMode = DataGridViewTriState.[False]
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        '设置各个列标题名称及宽度
        DataGridView1.Columns("id").HeaderText = "编号"
        DataGridView1.Columns("id").Width = "40"
        DataGridView1.Columns("id_name").HeaderText = "备车情况"
        DataGridView1.Columns("id_name").Width = "90"
        DataGridView1.Columns("id_order").HeaderText = "序号"
        DataGridView1.Columns("id_order").Width = "40"
        ' The column is hidden but stays in the grid, because the move handlers read the selected
        ' row's order from its id_order cell.
        DataGridView1.Columns("id_order").Visible = False
    End Sub
    Private Sub DataGridView1_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles DataGridView1.RowPostPaint
        Dim brush As New System.Drawing.SolidBrush(Me.DataGridView1.RowHeadersDefaultCellStyle.ForeColor)
        ' Draws the 1-based row number in the row header, 20 pixels right of and 4 pixels below
        ' the row's top-left corner. For example, row index 0 shows "1".
        e.Graphics.DrawString((e.RowIndex + 1).ToString(System.Globalization.CultureInfo.CurrentUICulture),
            Me.DataGridView1.DefaultCellStyle.Font, brush, e.RowBounds.Location.X + 20,
            e.RowBounds.Location.Y + 4)
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        '删除一个备车情况
        If Me.DataGridView1.RowCount > 0 Then
            '连接数据库
            Dim DA As New System.Data.OleDb.OleDbConnection(System.Configuration.ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
            '使用此备车情况的会员数
            Dim f_cnt As Integer = 0
            Dim result1 As DialogResult = MessageBox.Show("您确实要删除么？", "红豆婚介管理软件", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If result1 = Windows.Forms.DialogResult.Yes Then
                Dim v_id As Integer
                Dim strSql As String
                v_id = Me.DataGridView1.CurrentRow.Cells("id").Value()
                '求使用此备车情况的会员数
                Dim myDataReader As OleDb.OleDbDataReader
                DA.Open() '连接数据库
                ' Counts the members that use this entry. Deletion only goes ahead when the count
                ' is 0, so no member is left pointing to a missing id_car.
                strSql = "select count(*) from members_user where id_car=" & v_id & ""
                '范围行数
                Dim myCmd As New OleDb.OleDbCommand(strSql, DA)

                myDataReader = myCmd.ExecuteReader()
                If myDataReader.Read() Then
                    f_cnt = myDataReader.Item(0)
                End If

                DA.Close()
                If f_cnt = 0 Then
                    DA.Open() '连接数据库
                    strSql = "delete from whz_car where id=" & v_id & ""
                    Dim Command As OleDb.OleDbCommand
                    Command = New OleDb.OleDbCommand(strSql, DA)
                    Command.ExecuteNonQuery()
                    DA.Close()
                    ' The grid is rebound only after a successful delete. On refusal the list is
                    ' unchanged, so it is not reloaded.
                    Call Me.load_data()
                Else
                    MessageBox.Show("此备车情况已经在会员数据库中使用，请先调整会员备车情况再删除！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

            End If

        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        '添加一个备车情况
        Dim obj As data_car_add
        obj = New data_car_add()
        Call SetMid(obj)
        ' The list is reloaded only when the dialog returns OK, so cancelling the dialog leaves
        ' the grid as it was.
        If obj.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Call Me.load_data()
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        '更改备车情况
        If Me.DataGridView1.RowCount > 0 Then
            Dim v_id As Integer
            Dim obj As data_car_edit
            v_id = Me.DataGridView1.CurrentRow.Cells("id").Value()
            ' The selected id goes to the edit dialog's constructor, so the dialog works on the
            ' row highlighted here.
            obj = New data_car_edit(v_id)
            '准备传值，获得父窗体指针
            Call SetMid(obj)
            If obj.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Call Me.load_data()
            End If
        End If
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        '上移
        If Me.DataGridView1.RowCount > 0 Then
            Dim DA As New System.Data.OleDb.OleDbConnection(System.Configuration.ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
            Dim v_id As Integer
            Dim v_id_order As Integer
            Dim prev_id_order As Integer
            Dim i_min As Integer
            Dim strSql As String
            Dim Command As OleDb.OleDbCommand
            '求最小序号
            Dim myDataReader As OleDb.OleDbDataReader
            v_id = Me.DataGridView1.CurrentRow.Cells("id").Value()
            v_id_order = Me.DataGridView1.CurrentRow.Cells("id_order").Value()
            ' The neighbour above is the largest id_order below this one, so id_order values may
            ' have gaps.
            prev_id_order = NeighbourOrder("whz_car", v_id_order, True)
            ' i_min stays 1 when min(id_order) is NULL.
            i_min = 1
            DA.Open() '连接数据库
            strSql = "select min(id_order) from whz_car"
            Command = New OleDb.OleDbCommand(strSql, DA)
            myDataReader = Command.ExecuteReader()
            If myDataReader.Read() Then
                If myDataReader.IsDBNull(0) Then

                Else
                    i_min = myDataReader.Item(0)
                End If


            End If
            DA.Close()
            ' The row already holding the smallest order cannot move up, so nothing is written.
            If v_id_order = i_min Then
                MessageBox.Show("已经到最顶端了，不能移动了！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            DA.Open() '连接数据库
            ' The moving row is first set aside at 10000, so the neighbour's new value cannot
            ' clash with it. Example: orders 2 and 5 with the current row at 5. Step one sets 5 to
            ' 10000, step two sets 2 to 3, and step three sets 10000 to 2. The selected row is now
            ' first and its neighbour is at 3.
            strSql = "Update whz_car set id_order=10000 where id_order=" & v_id_order & ""
            Command = New OleDb.OleDbCommand(strSql, DA)
            Command.ExecuteNonQuery()
            ' With no gap between the two rows, prev_id_order + 1 equals the old v_id_order. That
            ' value is free only because the moving row was set aside first.
            strSql = "Update whz_car set id_order=id_order+1 where id_order=" & prev_id_order & ""
            Command = New OleDb.OleDbCommand(strSql, DA)
            Command.ExecuteNonQuery()
            strSql = "Update whz_car set id_order=" & prev_id_order & " where id_order=10000"
            Command = New OleDb.OleDbCommand(strSql, DA)
            Command.ExecuteNonQuery()
            DA.Close()
            Call Me.load_data()
        End If
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        '下移
        If Me.DataGridView1.RowCount > 0 Then
            Dim DA As New System.Data.OleDb.OleDbConnection(System.Configuration.ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
            Dim v_id As Integer
            Dim v_id_order As Integer
            Dim next_id_order As Integer
            Dim i_max As Integer
            Dim strSql As String
            Dim Command As OleDb.OleDbCommand
            '求最大序号
            Dim myDataReader As OleDb.OleDbDataReader
            v_id = Me.DataGridView1.CurrentRow.Cells("id").Value()
            v_id_order = Me.DataGridView1.CurrentRow.Cells("id_order").Value()
            ' The neighbour below is the smallest id_order above this one, so id_order values may
            ' have gaps.
            next_id_order = NeighbourOrder("whz_car", v_id_order, False)
            ' i_max stays 1 when max(id_order) is NULL.
            i_max = 1
            DA.Open() '连接数据库
            strSql = "select max(id_order) from whz_car"
            Command = New OleDb.OleDbCommand(strSql, DA)
            myDataReader = Command.ExecuteReader()
            If myDataReader.Read() Then
                If myDataReader.IsDBNull(0) Then

                Else
                    i_max = myDataReader.Item(0)
                End If
            End If
            DA.Close()
            ' The row with the largest order cannot move down, so the handler stops before any
            ' update.
            If v_id_order = i_max Then
                MessageBox.Show("已经到最底端了，不能移动了！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            DA.Open() '连接数据库
            ' This mirrors the move up. Example: orders 3 and 7 with the current row at 3. Step
            ' one sets 3 to 10000, step two sets 7 to 6, and step three sets 10000 to 7. The
            ' selected row takes its neighbour's old order and the neighbour sits at 6.
            strSql = "Update whz_car set id_order=10000 where id_order=" & v_id_order & ""
            Command = New OleDb.OleDbCommand(strSql, DA)
            Command.ExecuteNonQuery()
            strSql = "Update whz_car set id_order=id_order-1 where id_order=" & next_id_order & ""
            Command = New OleDb.OleDbCommand(strSql, DA)
            Command.ExecuteNonQuery()
            strSql = "Update whz_car set id_order=" & next_id_order & " where id_order=10000"
            Command = New OleDb.OleDbCommand(strSql, DA)
            Command.ExecuteNonQuery()
            DA.Close()
            ' Reloading sorts the grid by the new id_order values so the swap becomes visible.
            Call Me.load_data()
        End If
    End Sub
End Class
