' Lists the rows of the whz_family table in a read-only grid ordered by id_order, and lets the
' user add, edit, delete and reorder them. Each action opens its own OleDb connection from the
' "DNS" connection string, changes the table and then calls load_data, which rebuilds the grid
' from a fresh query. The grid holds no edits of its own. Adding and editing happen in the
' data_family_add and data_family_edit dialogs, and the grid reloads only when they return OK.
' Reordering swaps id_order between the selected row and the value NeighbourOrder returns, using
' 10000 as a temporary parking value.
Imports System.Data.OleDb
Imports System.Configuration
Imports System.Globalization
Public Class data_family

    Private Sub data_family_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        load_data()
    End Sub

    Public Sub load_data()
        ' The grid is rebuilt on every call, so the column setup below runs again each time. It
        ' has to follow the binding, because the named columns exist only once the table is bound.
        Dim CN As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim FromSQL As String = ""
        Dim FROM_DA As OleDbDataAdapter
        Dim ds As DataSet

        CN.Open()
        ' Ordering by id_order makes grid position follow the stored order, which the move buttons
        ' rely on when they read id_order from the current row.
        FromSQL = "select id,id_name,id_order from whz_family order by id_order asc"
        FROM_DA = New OleDbDataAdapter(FromSQL, CN)
        ds = New DataSet()
        FROM_DA.Fill(ds)
        DataGridView1.DataSource = ds.Tables(0)
        CN.Close()
        ' Rows can't be added or typed into here; every change goes through the buttons and
        ' dialogs, followed by a reload.
        DataGridView1.AllowUserToAddRows = False
        DataGridView1.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
        DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        DataGridView1.ColumnHeadersDefaultCellStyle.WrapMode = DataGridViewTriState.[False]
        DataGridView1.ReadOnly = True
        DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        DataGridView1.Columns("id").HeaderText = "编号"
        DataGridView1.Columns("id").Width = "40"
        DataGridView1.Columns("id_name").HeaderText = "家庭成员"
        DataGridView1.Columns("id_name").Width = "90"
        DataGridView1.Columns("id_order").HeaderText = "序号"
        DataGridView1.Columns("id_order").Width = "40"
        ' id_order stays in the bound table but hidden, because both move handlers read it from
        ' CurrentRow.
        DataGridView1.Columns("id_order").Visible = False
    End Sub
    ''' <summary>
    ''' Draws a 1-based row number in each row header, placed 20 and 4 pixels from the row's
    ''' top-left corner. For example, RowIndex 0 shows 1. The number follows display position, not
    ''' id or id_order.
    ''' </summary>
    Private Sub DataGridView1_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles DataGridView1.RowPostPaint
        Dim brush As New SolidBrush(DataGridView1.RowHeadersDefaultCellStyle.ForeColor)
        e.Graphics.DrawString((e.RowIndex + 1).ToString(CultureInfo.CurrentUICulture), DataGridView1.DefaultCellStyle.Font, brush, e.RowBounds.Location.X + 20, e.RowBounds.Location.Y + 4)
        brush.Dispose()
    End Sub
    ''' <summary>
    ''' Deletes the selected entry after a Yes/No confirmation, but only when no row in members_user
    ''' refers to it through id_family.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' With no rows CurrentRow would be Nothing, so each row-based handler checks RowCount
        ' first.
        If DataGridView1.RowCount > 0 Then
            Dim CN As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
            Dim CMD As OleDbCommand
            Dim SQL As String
            Dim dr As OleDbDataReader
            Dim id As Integer
            Dim dr_intan As DialogResult
            Dim Int_skrmer As Integer = 0
            dr_intan = MessageBox.Show("您确实要删除么？", "红豆婚介管理软件", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If dr_intan = System.Windows.Forms.DialogResult.Yes Then
                id = DataGridView1.CurrentRow.Cells("id").Value
                CN.Open()
                'Count the members that use this family member
                SQL = "select count(*) from members_user where id_family=@id_family"
                CMD = New OleDbCommand(SQL, CN)
                CMD.Parameters.Add(New OleDbParameter("@id_family", OleDbType.Integer))
                CMD.Parameters("@id_family").Value = id
                dr = CMD.ExecuteReader()
                If dr.Read = True Then
                    ' Int_skrmer starts at 0, so only a count of zero lets the delete go ahead.
                    Int_skrmer = dr.Item(0)
                End If
                CN.Close()
                If Int_skrmer = 0 Then
                    CN.Open()
                    SQL = "delete from whz_family where id=@id"
                    CMD = New OleDbCommand(SQL, CN)
                    CMD.Parameters.Add(New OleDbParameter("@id", OleDbType.Integer))
                    CMD.Parameters("@id").Value = id
                    CMD.ExecuteNonQuery()
                    CN.Close()
                    ' The remaining rows keep their id_order values, so the sequence can have gaps
                    ' after a delete. The move handlers work from the values as stored.
                    load_data()
                Else
                    MessageBox.Show("此家庭成员已经在会员数据库中使用，请先调整会员家庭成员再删除！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        End If
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Opens the add dialog modally after SetMid is given it; the grid is reloaded only when the
    ''' dialog returns OK.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim testForm As New data_family_add
        SetMid(testForm)
        If testForm.ShowDialog() = DialogResult.OK Then
            load_data()
        End If
    End Sub

    ''' <summary>
    ''' Passes the selected row's id to data_family_edit through its constructor and reloads only on
    ''' OK.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim id As Integer
        If DataGridView1.RowCount > 0 Then
            id = DataGridView1.CurrentRow.Cells("id").Value
            Dim testForm As New data_family_edit(id)
            SetMid(testForm)
            If testForm.ShowDialog() = DialogResult.OK Then
                load_data()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Moves the selected row one place up by exchanging its id_order with the value NeighbourOrder
    ''' returns when called with this table, the row's id_order and True.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If DataGridView1.RowCount > 0 Then
            Dim CN As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
            Dim CMD As OleDbCommand
            Dim SQL As String
            Dim dr As OleDbDataReader
            Dim id As Integer
            Dim id_order As Integer
            Dim id_order_in As Integer
            ' Stays at 1 if min() comes back DBNull.
            Dim id_order_min As Integer = 1
            id = DataGridView1.CurrentRow.Cells("id").Value
            id_order = DataGridView1.CurrentRow.Cells("id_order").Value
            id_order_in = NeighbourOrder("whz_family", id_order, True)
            'Find the min id_order
            CN.Open()
            SQL = "select min(id_order) from whz_family"
            CMD = New OleDbCommand(SQL, CN)
            dr = CMD.ExecuteReader()
            If dr.Read = True Then
                If dr.IsDBNull(0) Then
                Else
                    id_order_min = dr.Item(0)
                End If
            End If
            CN.Close()

            ' The row holding the smallest id_order is already at the top, so nothing is swapped.
            ' For example, with orders 1, 3 and 7, selecting 1 stops here.
            If id_order = id_order_min Then
                MessageBox.Show("已经到最顶端了，不能移动了！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            CN.Open()
            ' The three updates share one transaction. If any of them throws, Commit is skipped
            ' and the Finally block closes the connection with the work uncommitted.
            Dim TR As OleDbTransaction = CN.BeginTransaction()
            Try

                ' 10000 works as a parking value only while no real row holds it. If one did, the
                ' third update would rewrite that row as well.
                SQL = "Update  whz_family set id_order=10000 where id_order=@id_order"
                CMD = New OleDbCommand(SQL, CN, TR)
                CMD.Parameters.Add(New OleDbParameter("@id_order", OleDbType.Integer))
                CMD.Parameters("@id_order").Value = id_order
                CMD.ExecuteNonQuery()

                ' Example: selected row 5 and neighbour 4. Step one sets 5 to 10000, this step moves 4
                ' to 5, and the last step sets 10000 to 4.
                SQL = "Update  whz_family set id_order=id_order+1 where id_order=@id_order_in"
                CMD = New OleDbCommand(SQL, CN, TR)
                CMD.Parameters.Add(New OleDbParameter("@id_order_in", OleDbType.Integer))
                CMD.Parameters("@id_order_in").Value = id_order_in
                CMD.ExecuteNonQuery()

                SQL = "Update  whz_family set id_order=@id_order_in where id_order=10000"
                CMD = New OleDbCommand(SQL, CN, TR)
                CMD.Parameters.Add(New OleDbParameter("@id_order_in", OleDbType.Integer))
                CMD.Parameters("@id_order_in").Value = id_order_in
                CMD.ExecuteNonQuery()
                TR.Commit()
            Finally
                CN.Close()
            End Try


            load_data()

        End If
    End Sub

    ''' <summary>
    ''' Mirrors the move-up handler for moving down. NeighbourOrder is called with False, and the
    ''' bottom check uses max(id_order) instead of min.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        If DataGridView1.RowCount > 0 Then
            Dim CN As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
            Dim CMD As OleDbCommand
            Dim SQL As String

            Dim dr As OleDbDataReader
            Dim id As Integer
            Dim id_order As Integer
            Dim id_order_in As Integer
            ' Stays at 1 if max() comes back DBNull.
            Dim id_order_max As Integer = 1
            id = DataGridView1.CurrentRow.Cells("id").Value
            id_order = DataGridView1.CurrentRow.Cells("id_order").Value
            id_order_in = NeighbourOrder("whz_family", id_order, False)

            'Find the max id_order
            CN.Open()
            SQL = "select max(id_order) from whz_family"
            CMD = New OleDbCommand(SQL, CN)
            dr = CMD.ExecuteReader()
            If dr.Read = True Then
                If dr.IsDBNull(0) Then
                Else
                    id_order_max = dr.Item(0)
                End If
            End If
            CN.Close()

            ' For example, with orders 1, 2 and 5, selecting 5 stops here because it is already
            ' the maximum.
            If id_order = id_order_max Then
                MessageBox.Show("已经到最底端了，不能移动了！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            CN.Open()

            ' This is the same three-step swap as moving up, in the other direction. The row is
            ' parked at 10000, the row below shifts up by one, then the parked row takes
            ' id_order_in, so 5 and 6 become 6 and 5.
            SQL = "Update whz_family set id_order=10000 where id_order=@id_order"
            ' These three updates run on the bare connection with no transaction, so each one
            ' takes effect as soon as it executes.
            CMD = New OleDbCommand(SQL, CN)
            CMD.Parameters.Add(New OleDbParameter("@id_order", OleDbType.Integer))
            CMD.Parameters("@id_order").Value = id_order
            CMD.ExecuteNonQuery()

            ' Subtracting 1 is what lets the neighbour take the selected row's old place when the
            ' two orders are adjacent.
            SQL = "Update whz_family set id_order=id_order-1 where id_order=@id_order_in"
            CMD = New OleDbCommand(SQL, CN)
            CMD.Parameters.Add(New OleDbParameter("@id_order_in", OleDbType.Integer))
            CMD.Parameters("@id_order_in").Value = id_order_in
            CMD.ExecuteNonQuery()

            SQL = "Update whz_family set id_order=@id_order_in where id_order=10000"
            CMD = New OleDbCommand(SQL, CN)
            CMD.Parameters.Add(New OleDbParameter("@id_order_in", OleDbType.Integer))
            CMD.Parameters("@id_order_in").Value = id_order_in
            CMD.ExecuteNonQuery()
            CN.Close()


            load_data()

        End If
    End Sub

End Class
