' Maintenance list for whz_house entries. load_data fills DataGridView1 from the table sorted by
' id_order, and every change is followed by another load_data. Button1 and Button3 open the add
' and edit dialogs and reload only when those return OK. Button2 deletes the selected entry only
' when no members_user row refers to it. Button4 and Button6 move the selected entry up or down by
' rewriting id_order values. Each handler opens its own connection from the "DNS" connection
' string and reads the selected row's id and id_order straight from the grid cells.
Imports System.Data.OleDb
Imports System.Configuration

Public Class data_house

    Private Sub data_house_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        load_data()
    End Sub
    Public Sub load_data()
        Dim DNS As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim str_sql As String = ""
        Dim da As OleDbDataAdapter
        Dim ds As DataSet
        '打开数据库
        DNS.Open()

        str_sql = "select id,id_name,id_order from whz_house order by id_order asc"

        da = New OleDbDataAdapter(str_sql, DNS)
        ds = New DataSet()
        da.Fill(ds)
        ' The column settings below must run after binding, because the id, id_name and id_order
        ' columns exist only once DataSource is set. Renaming a field in the SELECT would break
        ' the lookups by name.
        DataGridView1.DataSource = ds.Tables(0)
        '关闭数据库
        DNS.Close()

        DataGridView1.AllowUserToAddRows = False
        DataGridView1.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
        DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        DataGridView1.ColumnHeadersDefaultCellStyle.WrapMode = DataGridViewTriState.[False]
        DataGridView1.ReadOnly = True
        DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect

        DataGridView1.Columns("id").HeaderText = "编号"
        DataGridView1.Columns("id").Width = "40"
        DataGridView1.Columns("id_name").HeaderText = "住房情况"
        DataGridView1.Columns("id_name").Width = "90"
        DataGridView1.Columns("id_order").HeaderText = "序号"
        DataGridView1.Columns("id_order").Width = "40"
        ' id_order stays bound although hidden, because the move handlers read it from the current
        ' row.
        DataGridView1.Columns("id_order").Visible = False
    End Sub

    Private Sub DataGridView1_RowPostPaint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles DataGridView1.RowPostPaint
        '填充行头
        '定义画笔
        Dim dr As New Drawing.SolidBrush(DataGridView1.RowHeadersDefaultCellStyle.ForeColor) '获得继承form或用户设置的颜色
        ' Draws the 1-based row number in the row header, 20 pixels right and 4 pixels down from
        ' the row's top-left corner. For example, RowIndex 0 is drawn as 1.
        e.Graphics.DrawString((e.RowIndex + 1).ToString(System.Globalization.CultureInfo.CurrentUICulture), DataGridView1.DefaultCellStyle.Font, dr, e.RowBounds.Location.X + 20, e.RowBounds.Location.Y + 4)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        Dim DNS As OleDbConnection
        Dim str_sql As String
        Dim dbcomm As OleDbCommand
        Dim dbRead As OleDbDataReader
        Dim countRow As Integer
        Dim msgBoxResult As DialogResult
        Dim rowID As Integer

        ' Checking RowCount first means CurrentRow is only read when the grid has rows.
        If (DataGridView1.RowCount > 0) Then
            '默认取值
            DNS = New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
            countRow = 0
            msgBoxResult = MessageBox.Show("您确实要删除么？", "红豆婚介管理软件", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If (msgBoxResult = DialogResult.Yes) Then
                rowID = DataGridView1.CurrentRow.Cells("id").Value

                DNS.Open()
                ' Counts the members that refer to this entry through id_house. The delete below
                ' runs only when that count is 0; otherwise the user is told to change those
                ' members first.
                str_sql = "select count(*) from members_user where id_house=" & rowID & ""
                dbcomm = New OleDbCommand(str_sql, DNS)
                dbRead = dbcomm.ExecuteReader()
                If (dbRead.Read()) Then
                    countRow = CInt(dbRead.Item(0))
                End If
                DNS.Close()

                If (countRow = 0) Then
                    '执行具体操作
                    DNS.Open()
                    str_sql = "delete from whz_house where id=" & rowID & ""
                    dbcomm = New OleDbCommand(str_sql, DNS)
                    dbcomm.ExecuteNonQuery()
                    DNS.Close()
                    load_data()
                Else
                    MessageBox.Show("此住房情况已经在会员数据库中使用，请先调整会员住房情况再删除！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        End If
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Dim add_business As New data_house_add
        '设置新改ID
        SetMid(add_business)
        Dim dr As DialogResult = add_business.ShowDialog()
        ' Reload only when the dialog reports OK, so a cancelled add leaves the grid as it was.
        If dr = Windows.Forms.DialogResult.OK Then
            load_data()
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim edit_business As data_house_edit
        Dim rowID As Integer
        If (DataGridView1.RowCount > 0) Then
            rowID = DataGridView1.CurrentRow.Cells("id").Value
            edit_business = New data_house_edit(rowID)
            '设置新改ID
            SetMid(edit_business)
            Dim dr As DialogResult = edit_business.ShowDialog()
            If dr = Windows.Forms.DialogResult.OK Then
                load_data()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Swaps the current row with the row that has the next lower id_order.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim DNS As OleDbConnection
        Dim str_sql As String
        Dim dbcomm As OleDbCommand
        Dim dbRead As OleDbDataReader
        Dim rowID, order_new, order_size, minOrder As Integer

        If (DataGridView1.RowCount > 0) Then
            DNS = New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
            rowID = DataGridView1.CurrentRow.Cells("id").Value
            order_size = DataGridView1.CurrentRow.Cells("id_order").Value
            ' NeighbourOrder supplies the id_order value that the current row takes in the last
            ' update below.
            order_new = NeighbourOrder("whz_house", order_size, True)
            '不能再向上移动的处理
            minOrder = 1
            DNS.Open()
            str_sql = "select min(id_order) from whz_house"
            dbcomm = New OleDbCommand(str_sql, DNS)
            dbRead = dbcomm.ExecuteReader()
            If (dbRead.Read()) Then
                If dbRead.IsDBNull(0) Then
                Else
                    minOrder = dbRead.Item(0)
                End If
            End If
            DNS.Close()

            ' The current row already has the lowest id_order, so nothing is updated and the grid
            ' is not reloaded.
            If (order_size = minOrder) Then
                MessageBox.Show("已经到最顶端了，不能移动了！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            DNS.Open()
            '执行具体操作
            str_sql = "Update  whz_house set id_order=10000 where id_order=" & order_size & ""
            dbcomm = New OleDbCommand(str_sql, DNS)
            dbcomm.ExecuteNonQuery()

            str_sql = "Update  whz_house set id_order=id_order+1 where id_order=" & order_new & ""
            dbcomm = New OleDbCommand(str_sql, DNS)
            dbcomm.ExecuteNonQuery()

            str_sql = "Update  whz_house set id_order=" & order_new & " where id_order=10000"
            dbcomm = New OleDbCommand(str_sql, DNS)
            dbcomm.ExecuteNonQuery()

            DNS.Close()
            load_data()
        End If
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Dim DNS As OleDbConnection
        Dim str_sql As String
        Dim dbcomm As OleDbCommand
        Dim dbRead As OleDbDataReader
        Dim rowID, order_new, order_size, max_order_size As Integer

        If (DataGridView1.RowCount > 0) Then
            DNS = New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
            rowID = DataGridView1.CurrentRow.Cells("id").Value
            order_size = DataGridView1.CurrentRow.Cells("id_order").Value
            order_new = NeighbourOrder("whz_house", order_size, False)

            '不能再向下移动的处理
            max_order_size = 1
            DNS.Open()
            str_sql = "select max(id_order) from whz_house"
            dbcomm = New OleDbCommand(str_sql, DNS)
            dbRead = dbcomm.ExecuteReader()
            If (dbRead.Read()) Then
                If dbRead.IsDBNull(0) Then
                Else
                    max_order_size = dbRead.Item(0)
                End If
            End If
            DNS.Close()

            ' The current row already has the highest id_order, so the move stops here.
            If (order_size = max_order_size) Then
                MessageBox.Show("已经到最底端了，不能移动了！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            DNS.Open()
            '执行具体操作
            str_sql = "Update whz_house set id_order=10000 where id_order=" & order_size & ""
            dbcomm = New OleDbCommand(str_sql, DNS)
            dbcomm.ExecuteNonQuery()

            str_sql = "Update whz_house set id_order=id_order-1 where id_order=" & order_new & ""
            dbcomm = New OleDbCommand(str_sql, DNS)
            dbcomm.ExecuteNonQuery()

            str_sql = "Update whz_house set id_order=" & order_new & " where id_order=10000"
            dbcomm = New OleDbCommand(str_sql, DNS)
            dbcomm.ExecuteNonQuery()

            DNS.Close()
            ' Reloading re-sorts the grid by the new id_order values.
            load_data()
        End If
    End Sub
End Class
