' Shows the whz_money lookup rows in a read-only grid ordered by id_order, and lets the user add,
' edit, delete and move them up or down. load_data is the one place that queries the table and
' rebinds the grid. Every action that changes the table calls it afterwards, either directly or
' when the add or edit dialog returns OK. The move buttons read id and id_order from the selected
' grid row and swap that row's id_order with its neighbour's, using 10000 as a temporary slot.
' Delete first checks that no members_user row still refers to the id.
Imports System.Data
Imports System.Data.OleDb
Imports System.Data.Common
Imports System.Configuration
Public Class data_money

    Private Sub data_money_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        load_data()
    End Sub
    ''' <summary>
    ''' Runs the ordered query again and binds a fresh DataTable to the grid. It then reapplies the
    ''' grid settings and column headers on every call.
    ''' </summary>
    Sub load_data()
        Dim academy_data As OleDbConnection
        Dim academy_da As OleDbDataAdapter
        Dim academy_ds As DataSet
        Dim strSQL As String
        academy_data = New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        strSQL = ""

        academy_data.Open()
        strSQL = "select id,id_name,id_order from whz_money order by id_order asc"
        academy_da = New OleDbDataAdapter(strSQL, academy_data)
        academy_ds = New DataSet()
        academy_da.Fill(academy_ds)
        ' The grid's column names come from the column list in the query above. Renaming a column
        ' there also means changing the Columns.Item lookups below and the Cells lookups in the
        ' button handlers.
        DataGridView1.DataSource = academy_ds.Tables(0)
        academy_data.Close()

        DataGridView1.AllowUserToAddRows = False
        DataGridView1.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
        DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        DataGridView1.ColumnHeadersDefaultCellStyle.WrapMode = DataGridViewTriState.False
        DataGridView1.ReadOnly = True
        DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        DataGridView1.Columns.Item("id").HeaderText = "编号"
        DataGridView1.Columns.Item("id").Width = "40"
        DataGridView1.Columns.Item("id_name").HeaderText = "月收入"
        DataGridView1.Columns.Item("id_name").Width = "90"
        DataGridView1.Columns.Item("id_order").HeaderText = "序号"
        DataGridView1.Columns.Item("id_order").Width = "40"
        ' id_order stays in the grid even though it is hidden, because Button4 and Button6 read it
        ' from the current row.
        DataGridView1.Columns.Item("id_order").Visible = False
    End Sub
    ''' <summary>
    ''' Draws a 1-based row number in each row header, 20 by 4 pixels in from the row's top-left
    ''' corner. It uses the header fore color and the default cell font. The number comes from the
    ''' display index, so it is not the id or the id_order.
    ''' </summary>
    Private Sub DataGridView1_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles DataGridView1.RowPostPaint
        Dim indexBrush As SolidBrush
        indexBrush = New SolidBrush(DataGridView1.RowHeadersDefaultCellStyle.ForeColor)
        e.Graphics.DrawString((e.RowIndex + 1).ToString(System.Globalization.CultureInfo.CurrentUICulture), DataGridView1.DefaultCellStyle.Font, indexBrush, (e.RowBounds.Location.X + 20), (e.RowBounds.Location.Y + 4))
        indexBrush.Dispose()
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If DataGridView1.RowCount > 0 Then
            Dim academy_data As OleDbConnection
            Dim academy_cmd As OleDbCommand
            Dim academy_read As OleDbDataReader
            Dim strSQL As String
            Dim txtNum As Integer = 0
            Dim caozuoid As Integer
            Dim res_val As DialogResult
            academy_data = New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
            res_val = MessageBox.Show("您确实要删除么？", "红豆婚介管理软件", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If res_val = DialogResult.Yes Then
                ' The selected row's id is both the value checked against members_user and the key
                ' of the delete.
                caozuoid = DataGridView1.CurrentRow.Cells("id").Value
                academy_data.Open()
                strSQL = "select count(*) from members_user where id_money=@id_money"
                academy_cmd = New OleDbCommand(strSQL, academy_data)
                academy_cmd.Parameters.Add(New OleDbParameter("@id_money", OleDbType.Integer))
                academy_cmd.Parameters("@id_money").Value = caozuoid
                academy_read = academy_cmd.ExecuteReader()
                ' count(*) returns a single row, so txtNum receives the number of members whose
                ' id_money equals this id.
                If academy_read.Read Then
                    txtNum = academy_read.Item(0)
                End If
                academy_data.Close()
                ' The row is deleted, and the grid reloaded, only when no member refers to it.
                ' Otherwise nothing changes and the user is told to reassign those members first.
                If txtNum = 0 Then
                    academy_data.Open()
                    strSQL = "delete from whz_money where id=@id"
                    academy_cmd = New OleDbCommand(strSQL, academy_data)
                    academy_cmd.Parameters.Add(New OleDbParameter("@id", OleDbType.Integer))
                    academy_cmd.Parameters("@id").Value = caozuoid
                    academy_cmd.ExecuteNonQuery()
                    academy_data.Close()
                    load_data()
                Else
                    MessageBox.Show("此月收入已经在会员数据库中使用，请先调整会员月收入再删除！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                End If


            End If

        End If
    End Sub

    ''' <summary>
    ''' Opens the edit dialog for the selected row's id. The grid is reloaded only if the dialog
    ''' returns OK.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If DataGridView1.RowCount > 0 Then
            Dim txtID As Integer
            txtID = DataGridView1.CurrentRow.Cells("id").Value
            Dim EditForm As New data_money_edit(txtID)
            SetMid(EditForm)
            If EditForm.ShowDialog = DialogResult.OK Then
                load_data()
            End If
        End If
    End Sub


    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If DataGridView1.RowCount > 0 Then
            Dim academy_data As OleDbConnection
            Dim academy_cmd As OleDbCommand
            Dim academy_read As OleDbDataReader
            Dim strSQL As String
            Dim txtorder As Integer
            Dim caozuoid As Integer
            Dim caozuoorder As Integer
            ' Stays 1 if min(id_order) comes back null.
            Dim MinOrder As Integer = 1
            academy_data = New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
            caozuoid = DataGridView1.CurrentRow.Cells("id").Value
            caozuoorder = DataGridView1.CurrentRow.Cells("id_order").Value
            ' The row above is the one with the largest order below caozuoorder, so gaps left by
            ' deletes are skipped.
            txtorder = NeighbourOrder("whz_money", caozuoorder, True)

            academy_data.Open()
            strSQL = "select min(id_order) from whz_money"
            academy_cmd = New OleDbCommand(strSQL, academy_data)
            academy_read = academy_cmd.ExecuteReader()
            If academy_read.Read Then
                If academy_read.IsDBNull(0) Then

                Else
                    MinOrder = academy_read.Item(0)
                End If
            End If
            academy_data.Close()
            ' The row that already holds the smallest id_order has nothing above it, so the table
            ' is left unchanged.
            If caozuoorder = MinOrder Then
                MessageBox.Show("已经到最顶端了，不能移动了！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                Exit Sub
            End If

            ' First step of the swap: the selected row is parked at 10000. This stops the later
            ' updates, which match rows by id_order value, from also catching it. No real row may
            ' hold 10000.
            academy_data.Open()
            strSQL = "Update  whz_money set id_order=10000 where id_order=@id_order"
            academy_cmd = New OleDbCommand(strSQL, academy_data)
            academy_cmd.Parameters.Add(New OleDbParameter("@id_order", OleDbType.Integer))
            academy_cmd.Parameters("@id_order").Value = caozuoorder
            academy_cmd.ExecuteNonQuery()

            ' The neighbour above is moved down by one.
            strSQL = "Update  whz_money set id_order=id_order+1 where id_order=@id_order"
            academy_cmd = New OleDbCommand(strSQL, academy_data)
            academy_cmd.Parameters.Add(New OleDbParameter("@id_order", OleDbType.Integer))
            academy_cmd.Parameters("@id_order").Value = txtorder
            academy_cmd.ExecuteNonQuery()

            ' The parked row takes the neighbour's old order. Example with orders 4 and 5, moving
            ' the row at 5 up: 5 becomes 10000, 4 becomes 5, then 10000 becomes 4.
            strSQL = "Update  whz_money  set id_order=@id_order where id_order=10000"
            academy_cmd = New OleDbCommand(strSQL, academy_data)
            academy_cmd.Parameters.Add(New OleDbParameter("@id_order", OleDbType.Integer))
            academy_cmd.Parameters("@id_order").Value = txtorder
            academy_cmd.ExecuteNonQuery()
            academy_data.Close()
            load_data()
        End If
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        If DataGridView1.RowCount > 0 Then
            Dim academy_data As OleDbConnection
            Dim academy_cmd As OleDbCommand
            Dim academy_read As OleDbDataReader
            Dim strSQL As String
            Dim txtorder As Integer
            Dim caozuoid As Integer
            Dim caozuoorder As Integer
            ' Stays 1 if max(id_order) comes back null.
            Dim MaxOrder As Integer = 1
            academy_data = New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
            caozuoid = DataGridView1.CurrentRow.Cells("id").Value
            caozuoorder = DataGridView1.CurrentRow.Cells("id_order").Value
            ' The row below is the one with the smallest order above caozuoorder.
            txtorder = NeighbourOrder("whz_money", caozuoorder, False)

            academy_data.Open()
            strSQL = "select max(id_order) from whz_money"
            academy_cmd = New OleDbCommand(strSQL, academy_data)
            academy_read = academy_cmd.ExecuteReader()
            If academy_read.Read Then
                If academy_read.IsDBNull(0) Then

                Else
                    MaxOrder = academy_read.Item(0)
                End If
            End If
            academy_data.Close()
            ' The row that already holds the largest id_order has nothing below it, so the table
            ' is left unchanged.
            If caozuoorder = MaxOrder Then
                MessageBox.Show("已经到最底端了，不能移动了！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                Exit Sub
            End If

            ' The same three-step swap as Button4, mirrored: the selected row is parked at 10000
            ' and the neighbour below is decremented instead of incremented.
            academy_data.Open()
            strSQL = "Update whz_money set id_order=10000 where id_order=@id_order"
            academy_cmd = New OleDbCommand(strSQL, academy_data)
            academy_cmd.Parameters.Add(New OleDbParameter("@id_order", OleDbType.Integer))
            academy_cmd.Parameters("@id_order").Value = caozuoorder
            academy_cmd.ExecuteNonQuery()

            strSQL = "Update whz_money set id_order=id_order-1 where id_order=@id_order"
            academy_cmd = New OleDbCommand(strSQL, academy_data)
            academy_cmd.Parameters.Add(New OleDbParameter("@id_order", OleDbType.Integer))
            academy_cmd.Parameters("@id_order").Value = txtorder
            academy_cmd.ExecuteNonQuery()

            ' Example, moving the row at 4 down past the row at 5: 4 becomes 10000, 5 becomes 4,
            ' then 10000 becomes 5.
            strSQL = "Update whz_money set id_order=@id_order where id_order=10000"
            academy_cmd = New OleDbCommand(strSQL, academy_data)
            academy_cmd.Parameters.Add(New OleDbParameter("@id_order", OleDbType.Integer))
            academy_cmd.Parameters("@id_order").Value = txtorder
            academy_cmd.ExecuteNonQuery()
            academy_data.Close()
            load_data()
        End If
    End Sub

    ''' <summary>
    ''' Opens the add dialog. The grid is reloaded only if the dialog returns OK, so a cancelled add
    ''' leaves the grid as it was.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim addForm As New data_money_add
        SetMid(addForm)
        If addForm.ShowDialog = DialogResult.OK Then
            load_data()
        End If
    End Sub
End Class
