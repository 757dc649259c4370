' Lists the occupation records in the whz_work table in a grid and lets the user add, edit, delete
' and reorder them. Each handler opens its own OleDb connection from the "DNS" connection string
' and then calls load_data to rebuild the grid from the table. The grid row order comes from the
' id_order column. The move buttons change that column directly in the database, and the add and
' edit dialogs trigger a reload only when they close with OK.
Imports dotnetCharting
Imports System.Drawing
Imports System.Math
Imports System.Data
Imports System.Data.OleDb
Imports System.Configuration


Public Class data_work
    '================窗体
    Private Sub data_work_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call load_data()
    End Sub

    Public Sub load_data()
        ' The adapter fills a new DataSet on every call, and binding its first table replaces the
        ' previous grid source, so repeated calls leave no stale rows behind.
        Dim oleconn As OleDbConnection = New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim strsql As String = ""
        Dim adapter As OleDbDataAdapter
        Dim ds As DataSet
        oleconn.Open()
        ' Sorting ascending on id_order is what makes the up and down buttons visibly move rows,
        ' because they only rewrite id_order values.
        strsql = "select id,id_name,id_order from whz_work order by id_order asc"
        adapter = New OleDbDataAdapter(strsql, oleconn)
        ds = New DataSet
        adapter.Fill(ds)
        DataGridView1.DataSource = ds.Tables(0)
        oleconn.Close()
        ' Disabling the new-row placeholder keeps RowCount equal to the number of records, so the
        ' RowCount > 0 guards in the handlers mean at least one real record is shown.
        DataGridView1.AllowUserToAddRows = False
        DataGridView1.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
        DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        DataGridView1.ColumnHeadersDefaultCellStyle.WrapMode = DataGridViewTriState.False
        DataGridView1.ReadOnly = True
        DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect

        DataGridView1.Columns("id").HeaderText = "编号"
        ' Width is an Integer property, so the string "40" is converted implicitly to 40.
        DataGridView1.Columns("id").Width = "40"

        DataGridView1.Columns("id_name").HeaderText = "职业"
        DataGridView1.Columns("id_name").Width = "100"


        DataGridView1.Columns("id_order").HeaderText = "序号"
        DataGridView1.Columns("id_order").Width = "40"
        ' id_order is hidden but stays bound, because the move handlers read it from the current
        ' row.
        DataGridView1.Columns("id_order").Visible = False
    End Sub


    Private Sub DataGridView1_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles DataGridView1.RowPostPaint
        ' The brush takes the row header text color and is disposed once the number has been
        ' drawn.
        Dim brush As New SolidBrush(DataGridView1.RowHeadersDefaultCellStyle.ForeColor)

        ' e.graphics.drawstring will draw the string in datagridview its own default font
        e.Graphics.DrawString((e.RowIndex + 1).ToString(System.Globalization.CultureInfo.CurrentUICulture), _
DataGridView1.DefaultCellStyle.Font, brush, CType(e.RowBounds.Location.X + 20, Single), _
CType(e.RowBounds.Location.Y + 4, Single))
        ' The number drawn is the zero-based RowIndex plus one, so the first row shows "1". It
        ' sits 20 pixels right of and 4 pixels below the row's top-left corner, which is where the
        ' row header is.
        brush.Dispose()


    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        '关闭窗口
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        '添加
        Dim FrmData As New data_work_add
        ' The dialog is modal, so the grid is reloaded only after it closes and only if it
        ' returned OK.
        SetMid(FrmData)
        If FrmData.ShowDialog = Windows.Forms.DialogResult.OK Then
            '刷新数据
            Call load_data()
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        '删除
        If DataGridView1.RowCount > 0 Then
            Dim oleconn As OleDbConnection = New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
            Dim result As DialogResult
            Dim strsql As String
            Dim oleDbCmd As OleDbCommand
            Dim DataReader As OleDbDataReader
            Dim id_work As Integer
            Dim id_work_count As Integer = 0
            result = MessageBox.Show("您确实要删除么？", "红豆婚介管理软件", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If result = System.Windows.Forms.DialogResult.Yes Then
                ' The key comes from the grid's current row, not from any checked or
                ' multi-selected rows.
                id_work = DataGridView1.CurrentRow.Cells("id").Value
                oleconn.Open()
                ' Members reference occupations through id_work, so this count shows whether any
                ' member still uses the selected occupation.
                strsql = "select count(*) from members_user where id_work=" & id_work & ""
                oleDbCmd = New OleDbCommand(strsql, oleconn)
                DataReader = oleDbCmd.ExecuteReader()
                ' When no row is read, id_work_count keeps its initial 0 and the delete goes
                ' ahead.
                If DataReader.Read() Then
                    id_work_count = DataReader.Item(0)
                End If
                oleconn.Close()
                ' The delete runs only when no member uses the occupation. Otherwise the row is
                ' kept and the user is told to change those members first.
                If id_work_count = 0 Then
                    oleconn.Open()
                    strsql = "delete from whz_work where id=" & id_work & ""
                    oleDbCmd = New OleDbCommand(strsql, oleconn)
                    oleDbCmd.ExecuteNonQuery()
                    oleconn.Close()
                    '刷新数据
                    Call load_data()
                Else
                    MessageBox.Show("此职业已经在会员数据库中使用，请先调整会员职业再删除！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        '更改
        If DataGridView1.RowCount > 0 Then
            Dim id As Integer
            id = DataGridView1.CurrentRow.Cells("id").Value
            ' The edit dialog receives only the record id, so any loading of the rest of the
            ' record happens inside that form.
            Dim FrmData As New data_work_edit(id)
            SetMid(FrmData)
            If FrmData.ShowDialog = Windows.Forms.DialogResult.OK Then
                '刷新数据
                Call load_data()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Moves the current row up one place by swapping its id_order with the row that has the next
    ''' smaller id_order.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        '上移
        If DataGridView1.RowCount > 0 Then
            Dim oleconn As OleDbConnection = New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)

            Dim id_order_loc As Integer
            Dim id_order_loc_end As Integer
            Dim id_order2 As Integer
            Dim min_id_order As Integer
            Dim strsql As String
            Dim oleDbCmd As OleDbCommand
            Dim DataReader As OleDbDataReader

            id_order_loc = DataGridView1.CurrentRow.Cells("id").Value
            id_order2 = DataGridView1.CurrentRow.Cells("id_order").Value
            ' The second argument is the current row's id_order, and True selects the upward
            ' direction. The value returned is used below as the target order position.
            id_order_loc_end = NeighbourOrder("whz_work", id_order2, True)
            ' The default of 1 remains when the table yields no row or a NULL minimum.
            min_id_order = 1
            oleconn.Open()
            strsql = "select min(id_order) from whz_work"
            oleDbCmd = New OleDbCommand(strsql, oleconn)
            DataReader = oleDbCmd.ExecuteReader()
            If DataReader.Read() Then
                If DataReader.IsDBNull(0) Then

                Else
                    min_id_order = DataReader.Item(0)
                End If
            End If
            oleconn.Close()
            ' A row that already holds the smallest id_order is at the top, so the handler stops
            ' without writing anything.
            If id_order2 = min_id_order Then
                MessageBox.Show("已经到最顶端了，不能移动了！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            oleconn.Open()
            ' The current row is parked at 10000 first, so that it cannot be confused with the
            ' neighbour while the neighbour's value changes.
            strsql = "Update whz_work set id_order=10000 where id_order=" & id_order2 & ""
            oleDbCmd = New OleDbCommand(strsql, oleconn)
            oleDbCmd.ExecuteNonQuery()
            ' Example: the current row has order 5 and the neighbour value is 4. The current row
            ' moves to 10000, then the row at 4 becomes 5, then the next statement moves the
            ' parked row from 10000 to 4.
            strsql = "Update whz_work set id_order=id_order+1 where id_order=" & id_order_loc_end & ""
            oleDbCmd = New OleDbCommand(strsql, oleconn)
            oleDbCmd.ExecuteNonQuery()
            ' Any row holding 10000 at this point receives the neighbour's former position.
            strsql = "Update whz_work set id_order=" & id_order_loc_end & " where id_order=10000"
            oleDbCmd = New OleDbCommand(strsql, oleconn)
            oleDbCmd.ExecuteNonQuery()
            oleconn.Close()
            '刷新数据
            Call load_data()
        End If
    End Sub

    ''' <summary>
    ''' Mirror of the up move. It swaps id_order with the row that has the next larger id_order.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        '下移
        If DataGridView1.RowCount > 0 Then
            Dim oleconn As OleDbConnection = New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
            Dim id_order_loc As Integer
            Dim id_order_loc_end As Integer
            Dim id_order2 As Integer
            Dim max_id_order As Integer
            Dim strsql As String
            Dim oleDbCmd As OleDbCommand
            Dim DataReader As OleDbDataReader
            id_order_loc = DataGridView1.CurrentRow.Cells("id").Value
            id_order2 = DataGridView1.CurrentRow.Cells("id_order").Value
            ' False selects the downward direction, and the result is the position this row will
            ' take.
            id_order_loc_end = NeighbourOrder("whz_work", id_order2, False)
            ' A table with no rows or a NULL maximum leaves this at 1.
            max_id_order = 1
            oleconn.Open()
            strsql = "select max(id_order) from whz_work"
            oleDbCmd = New OleDbCommand(strsql, oleconn)
            DataReader = oleDbCmd.ExecuteReader()
            If DataReader.Read() Then
                If DataReader.IsDBNull(0) Then

                Else
                    max_id_order = DataReader.Item(0)
                End If
            End If
            oleconn.Close()
            ' The row holding the largest id_order is already at the bottom, so nothing is
            ' written.
            If id_order2 = max_id_order Then
                MessageBox.Show("已经到最底端了，不能移动了！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            oleconn.Open()
            ' The current row is parked at 10000 in the same way as in the up move, before the
            ' neighbour is renumbered.
            strsql = "Update whz_work set id_order=10000 where id_order=" & id_order2 & ""
            oleDbCmd = New OleDbCommand(strsql, oleconn)
            oleDbCmd.ExecuteNonQuery()
            ' Example: the current row has order 5 and the neighbour value is 6. The row at 6
            ' becomes 5, and the parked row then takes 6.
            strsql = "Update whz_work  set id_order=id_order-1 where id_order=" & id_order_loc_end & ""
            oleDbCmd = New OleDbCommand(strsql, oleconn)
            oleDbCmd.ExecuteNonQuery()
            strsql = "Update whz_work   set id_order=" & id_order_loc_end & " where id_order=10000"
            oleDbCmd = New OleDbCommand(strsql, oleconn)
            oleDbCmd.ExecuteNonQuery()
            ' The three updates run one after another on a single open connection without a
            ' transaction, and the grid is reloaded only once all of them have run.
            oleconn.Close()
            '刷新数据
            Call load_data()
        End If

    End Sub
End Class
