' Shows the body types stored in whz_body in a read-only grid sorted by id_order, and lets the
' user add, edit, delete and reorder them. load_data fills the grid, and every change path calls
' it again so the grid matches the table. The add and edit dialogs trigger that reload only when
' they return OK. A delete is refused while members_user still refers to the row through id_body.
' Moving a row swaps id_order values with a neighbour, parking the moving row at 10000 during the
' swap.
Imports System.Configuration
Imports System.Data.OleDb
Imports Microsoft.Office.Interop

Public Class data_body
    Private Sub data_body_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        load_data()
    End Sub
    ''' <summary>
    ''' Opens a new connection, fills a new DataSet and rebinds the grid, so each call replaces the
    ''' whole grid contents rather than merging into them.
    ''' </summary>
    Public Sub load_data()
        Dim sqlstr As String
        Dim conn As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString) '连接字符串，用于连接数据库
        conn.Open()
        Dim ds As DataSet
        sqlstr = ""

        sqlstr = "select id,id_name,id_order from whz_body order by id_order asc"
        Dim Da As New OleDbDataAdapter(sqlstr, conn)
        ds = New DataSet
        Da.Fill(ds)
        ' Assigning a new DataTable regenerates the columns from the select list, which is why the
        ' grid and column settings below are applied again on every reload.
        Me.DataGridView1.DataSource = ds.Tables(0)
        conn.Close()

        ' The grid is read-only with whole-row selection, so CurrentRow is the record that the
        ' edit, delete and move buttons act on.
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
        Me.DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        Me.DataGridView1.ColumnHeadersDefaultCellStyle.WrapMode = DataGridViewTriState.False
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect

        Me.DataGridView1.Columns("id").HeaderText = "编号"
        ' The width strings are converted to Integer implicitly.
        Me.DataGridView1.Columns("id").Width = "40"
        Me.DataGridView1.Columns("id_name").HeaderText = "体型"
        Me.DataGridView1.Columns("id_name").Width = "90"
        Me.DataGridView1.Columns("id_order").HeaderText = "序号"
        Me.DataGridView1.Columns("id_order").Width = "40"
        ' The column is hidden but stays bound, so the move handlers can still read id_order from
        ' the current row's cells.
        Me.DataGridView1.Columns("id_order").Visible = False
    End Sub
    ''' <summary>
    ''' Draws a 1-based running number in each row header, 20 pixels right of and 4 pixels below the
    ''' row's top-left corner; the third visible row shows 3 whatever its id or id_order is.
    ''' </summary>
    Private Sub DataGridView1_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles DataGridView1.RowPostPaint
        Using b As SolidBrush = New SolidBrush(Me.DataGridView1.RowHeadersDefaultCellStyle.ForeColor)
            e.Graphics.DrawString((e.RowIndex + 1).ToString(System.Globalization.CultureInfo.CurrentUICulture), Me.DataGridView1.DefaultCellStyle.Font, b, e.RowBounds.Location.X + 20, e.RowBounds.Location.Y + 4)
        End Using
    End Sub
    ''' <summary>
    ''' Acts on the current row, and only after the user confirms.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If Me.DataGridView1.RowCount > 0 Then
            Dim conn As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString) '连接字符串，用于连接数据库
            Dim sqlstr As String
            Dim rows As Integer = 0
            Dim da As DialogResult
            da = MessageBox.Show("您确实要删除么？", "红豆婚介管理软件", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If da = DialogResult.Yes Then
                Dim id As Integer
                Dim read As OleDbDataReader
                id = Me.DataGridView1.CurrentRow.Cells("id").Value '当前行被选中
                conn.Open()
                ' Counts members that use this body type; rows stays 0 if the reader returns no
                ' row.
                sqlstr = "select count(*) from members_user where id_body=" & id & ""
                Dim cmd As New OleDbCommand(sqlstr, conn)
                read = cmd.ExecuteReader
                If read.Read Then
                    rows = read.Item(0)
                End If
                conn.Close()
                ' With no referencing members the row is deleted and the grid reloaded; otherwise
                ' nothing is changed and the user is told to reassign those members first.
                If rows = 0 Then

                    conn.Open()
                    sqlstr = "delete from whz_body where id=" & id & ""
                    cmd = New OleDbCommand(sqlstr, conn)
                    cmd.ExecuteNonQuery()
                    conn.Close()
                    Call load_data()
                Else
                    MessageBox.Show("此体型已经在会员数据库中使用，请先调整会员体型再删除！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        End If
    End Sub
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Me.Close()
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The grid is reloaded only when the modal add dialog reports OK.
        Dim dform As New data_body_add
        SetMid(dform)
        If dform.ShowDialog = DialogResult.OK Then
            Call load_data()
        End If
    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If Me.DataGridView1.RowCount > 0 Then
            Dim id As Integer
            id = Me.DataGridView1.CurrentRow.Cells("id").Value '当前行被选中
            ' The edit dialog receives the selected id through its constructor and, like the add
            ' dialog, causes a reload only on OK.
            Dim dform As New data_body_edit(id)
            SetMid(dform)
            If dform.ShowDialog = DialogResult.OK Then
                Call load_data()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Moves the current row up one place by swapping its id_order with the row that holds the next
    ''' lower id_order.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If Me.DataGridView1.RowCount > 0 Then
            Dim conn As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString) '连接字符串，用于连接数据库
            Dim sqlstr As String
            Dim maxtop As Integer
            Dim nowtop As Integer
            Dim tempi As Integer
            Dim id As Integer
            id = Me.DataGridView1.CurrentRow.Cells("id").Value
            nowtop = Me.DataGridView1.CurrentRow.Cells("id_order").Value
            ' tempi is looked up before the top check, so it is fetched even when the row cannot
            ' move.
            tempi = NeighbourOrder("whz_body", nowtop, True)
            ' Starts at 1 and takes the smallest id_order once it is read; a NULL result from an
            ' empty table leaves it at 1.
            maxtop = 1
            conn.Open()
            sqlstr = "select min(id_order) from whz_body"
            Dim cmd As New OleDbCommand(sqlstr, conn)
            Dim read As OleDbDataReader
            read = cmd.ExecuteReader()
            If read.Read Then
                If read.IsDBNull(0) Then
                Else
                    maxtop = read.Item(0)
                End If
            End If
            conn.Close()
            If nowtop = maxtop Then
                MessageBox.Show("已经到最顶端了，不能移动了！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            conn.Open()
            ' Three-step swap; for example, with nowtop 5 and tempi 3, row 5 is parked at 10000,
            ' row 3 becomes 4, and the parked row becomes 3. Parking keeps step two from matching
            ' the moving row and assumes no real row holds 10000. The neighbour lands at tempi+1
            ' rather than at nowtop, so orders 3 and 5 become 3 and 4.
            sqlstr = "Update whz_body set id_order=" & 10000 & " where id_order=" & nowtop & ""
            cmd = New OleDbCommand(sqlstr, conn)
            cmd.ExecuteNonQuery()

            sqlstr = "Update whz_body set id_order=id_order+1 where id_order=" & tempi & ""
            cmd = New OleDbCommand(sqlstr, conn)
            cmd.ExecuteNonQuery()

            sqlstr = "Update whz_body set id_order=" & tempi & " where id_order=" & 10000 & ""
            cmd = New OleDbCommand(sqlstr, conn)
            cmd.ExecuteNonQuery()
            conn.Close()
            Call load_data()
        End If
    End Sub
    ''' <summary>
    ''' Mirror of Button4: it swaps with the row holding the next higher id_order, and maxtop is
    ''' the largest id_order.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        If Me.DataGridView1.RowCount > 0 Then
            Dim conn As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString) '连接字符串，用于连接数据库
            Dim sqlstr As String
            Dim maxtop As Integer
            Dim nowtop As Integer
            Dim tempi As Integer
            Dim id As Integer
            id = Me.DataGridView1.CurrentRow.Cells("id").Value
            nowtop = Me.DataGridView1.CurrentRow.Cells("id_order").Value
            ' False selects the neighbour on the higher side.
            tempi = NeighbourOrder("whz_body", nowtop, False)
            maxtop = 1
            conn.Open()
            sqlstr = "select max(id_order) from whz_body"
            Dim cmd As New OleDbCommand(sqlstr, conn)
            Dim read As OleDbDataReader
            read = cmd.ExecuteReader()
            If read.Read Then
                If read.IsDBNull(0) Then
                Else
                    maxtop = read.Item(0)
                End If
            End If
            conn.Close()
            ' Here maxtop is the largest id_order, so the last row cannot move down.
            If nowtop = maxtop Then
                MessageBox.Show("已经到最底端了，不能移动了！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            conn.Open()
            ' For example, with nowtop 3 and tempi 5, row 3 is parked at 10000, row 5 becomes 4,
            ' and the parked row becomes 5.
            sqlstr = "Update whz_body set id_order=" & 10000 & " where id_order=" & nowtop & ""
            cmd = New OleDbCommand(sqlstr, conn)
            cmd.ExecuteNonQuery()

            sqlstr = "Update whz_body set id_order=id_order-1 where id_order=" & tempi & ""
            cmd = New OleDbCommand(sqlstr, conn)
            cmd.ExecuteNonQuery()

            sqlstr = "Update whz_body set id_order=" & tempi & " where id_order=" & 10000 & ""
            cmd = New OleDbCommand(sqlstr, conn)
            cmd.ExecuteNonQuery()
            conn.Close()
            Call load_data()
        End If
    End Sub
End Class
