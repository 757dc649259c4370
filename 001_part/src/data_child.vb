' Lists the whz_child rows in a read-only grid sorted by id_order and lets the user add, edit,
' delete and reorder them. load_data is the one reload path. Each button that changes data calls
' it afterwards, or calls it when a child dialog returns OK. Delete and both move buttons act on
' the grid's current row, reading its id and id_order cells, so they first check that the grid has
' rows. Reordering swaps id_order values between the current row and its neighbour with three
' updates on one open connection, using 10000 as a temporary parking value.
Imports System.Data
Imports System.Data.OleDb
Imports System.Configuration
Imports System.Globalization
Public Class data_child

  Private Sub data_child_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    load_data()
  End Sub
  Public Sub load_data()
    ' Each call opens its own connection from the "DNS" connection string and binds the grid to a
    ' fresh DataSet, so the grid shows the table as it stands after a change.
    Dim objConn As OleDbConnection = New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
    Dim strSQL As String = ""
    objConn.Open()
    strSQL = "select id,id_name,id_order from whz_child order by id_order asc"
    Dim dataadapter1 As New OleDbDataAdapter(strSQL, objConn)
    Dim dataset1 As New DataSet
    dataadapter1.Fill(dataset1)
    DataGridView1.DataSource = dataset1.Tables(0)
    objConn.Close()

    ' These grid settings are reapplied on every reload; they block new-row entry and inline
    ' edits, so changes go only through the buttons and dialogs.
    DataGridView1.AllowUserToAddRows = False
    DataGridView1.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
    DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
    DataGridView1.ColumnHeadersDefaultCellStyle.WrapMode = DataGridViewTriState.False
    DataGridView1.ReadOnly = True
    DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect


    DataGridView1.Columns("id").HeaderText = "编号"
    DataGridView1.Columns("id").Width = "40"

    DataGridView1.Columns("id_name").HeaderText = "子女情况"
    DataGridView1.Columns("id_name").Width = "90"

    DataGridView1.Columns("id_order").HeaderText = "序号"
    DataGridView1.Columns("id_order").Width = "40"
    ' id_order is hidden but must stay in the data source, because both move buttons read it from
    ' the current row.
    DataGridView1.Columns("id_order").Visible = False

  End Sub

  ''' <summary>
  ''' Paints a 1-based row number into each row header, e.g. RowIndex 0 shows 1. It is drawn 20
  ''' pixels right of and 4 pixels below the row's top-left corner, in the header's fore colour.
  ''' </summary>
  Private Sub DataGridView1_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles DataGridView1.RowPostPaint
    Using brush_red As SolidBrush = New SolidBrush(Me.DataGridView1.RowHeadersDefaultCellStyle.ForeColor)
      e.Graphics.DrawString((e.RowIndex + 1).ToString(CultureInfo.CurrentUICulture), Me.DataGridView1.DefaultCellStyle.Font, brush_red, e.RowBounds.Location.X + 20, e.RowBounds.Location.Y + 4)
    End Using
  End Sub

  Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
    If DataGridView1.RowCount > 0 Then
      Dim objConn As OleDbConnection = New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
      Dim objCmd As OleDbCommand
      Dim strSQL As String
      Dim result As DialogResult
      Dim temp_count As Integer
      temp_count = 0
      Dim objdr As OleDbDataReader
      result = MessageBox.Show("您确实要删除么？", "星辰婚介管理软件", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
      If result = vbYes Then
        Dim id_int As Integer
        id_int = DataGridView1.CurrentRow.Cells("id").Value
        objConn.Open()
        ' Deletion is refused while any members_user row refers to this id through id_child; the
        ' count is read first and the delete runs only when it is zero.
        strSQL = "select count(*) from members_user where id_child=" & id_int & ""
        objCmd = New OleDbCommand(strSQL, objConn)
        objdr = objCmd.ExecuteReader
        If objdr.Read Then
          temp_count = objdr.Item(0)
        End If
        objConn.Close()
        If temp_count = 0 Then
          objConn.Open()
          strSQL = "delete from whz_child where id=" & id_int & ""
          objCmd = New OleDbCommand(strSQL, objConn)
          objCmd.ExecuteNonQuery()
          objConn.Close()
          ' Reload so the deleted row leaves the grid and the row numbers repaint.
          load_data()
        Else
          MessageBox.Show("此子女情况已经在会员数据库中使用，请先调整会员子女情况再删除！", "星辰婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

      End If
    End If
  End Sub

  Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
    Close()
  End Sub

  Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
    Dim temp As New data_child_add
    SetMid(temp)
    ' The add dialog sets DialogResult OK after inserting, and only then is the grid reloaded.
    If temp.ShowDialog() = Windows.Forms.DialogResult.OK Then
      load_data()
    End If
  End Sub

  Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
    If DataGridView1.RowCount > 0 Then
      Dim id_int As Integer
      id_int = DataGridView1.CurrentRow.Cells("id").Value
      ' The edit dialog gets the selected id through its constructor; a reload follows only an OK
      ' result.
      Dim temp As New data_child_edit(id_int)
      SetMid(temp)
      If temp.ShowDialog() = Windows.Forms.DialogResult.OK Then
        load_data()
      End If
    End If
  End Sub

  Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
    If DataGridView1.RowCount > 0 Then
      Dim objConn As OleDbConnection = New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
      Dim objCmd As OleDbCommand
      Dim strSQL As String
      Dim temp_order As Integer
      Dim temp_order_run As Integer
      Dim id_int As Integer
      Dim min_order As Integer
      min_order = 1
      Dim objdr As OleDbDataReader
      id_int = DataGridView1.CurrentRow.Cells("id").Value
      temp_order = DataGridView1.CurrentRow.Cells("id_order").Value
      ' The target is the row directly above, e.g. order 5 swaps with order 4, or with order 3
      ' when a delete left no 4.
      temp_order_run = NeighbourOrder("whz_child", temp_order, True)

      objConn.Open()
      ' An empty table returns NULL here, which leaves min_order at 1. The current row's order is
      ' compared with the smallest order to decide whether it is already at the top.
      strSQL = "select min(id_order) from whz_child"
      objCmd = New OleDbCommand(strSQL, objConn)
      objdr = objCmd.ExecuteReader
      If objdr.Read Then
        If objdr.IsDBNull(0) Then
        Else
          min_order = objdr.Item(0)
        End If
      End If
      objConn.Close()

      If temp_order = min_order Then
        MessageBox.Show("已经到最顶端了，不能移动了！", "星辰婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
      Else

        ' Swap in three steps. With current 5 and neighbour 4: row 5 is parked at 10000, row 4
        ' becomes 5, and the parked row takes 4. Parking keeps the second update from matching
        ' both rows, and it relies on no real row holding order 10000.
        objConn.Open()
        strSQL = "Update whz_child set id_order=10000 where id_order=" & temp_order & ""
        objCmd = New OleDbCommand(strSQL, objConn)
        objCmd.ExecuteNonQuery()

        strSQL = "Update whz_child set id_order=id_order+1 where id_order=" & temp_order_run & ""
        objCmd = New OleDbCommand(strSQL, objConn)
        objCmd.ExecuteNonQuery()

        strSQL = "Update whz_child set id_order=" & temp_order_run & " where id_order=10000"
        objCmd = New OleDbCommand(strSQL, objConn)
        objCmd.ExecuteNonQuery()


        objConn.Close()
        load_data()
      End If
    End If
  End Sub

  Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
    If DataGridView1.RowCount > 0 Then
      Dim objConn As OleDbConnection = New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
      Dim objCmd As OleDbCommand
      Dim strSQL As String
      Dim temp_order As Integer
      Dim temp_order_run As Integer
      Dim id_int As Integer
      Dim max_order As Integer
      max_order = 1
      Dim objdr As OleDbDataReader
      id_int = DataGridView1.CurrentRow.Cells("id").Value
      temp_order = DataGridView1.CurrentRow.Cells("id_order").Value
      ' This is the move-up call with False instead of True; its result is the order the current
      ' row moves to.
      temp_order_run = NeighbourOrder("whz_child", temp_order, False)

      objConn.Open()
      strSQL = "select max(id_order) from whz_child"
      objCmd = New OleDbCommand(strSQL, objConn)
      objdr = objCmd.ExecuteReader
      If objdr.Read Then
        If objdr.IsDBNull(0) Then
        Else
          max_order = objdr.Item(0)
        End If
      End If
      objConn.Close()

      ' This mirrors the move-up button. At the largest order nothing moves. Otherwise, with
      ' current 3 and next 4, row 3 is parked at 10000, row 4 becomes 3, and the parked row takes
      ' 4.
      If temp_order = max_order Then
        MessageBox.Show("已经到最底端了，不能移动了！", "星辰婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
      Else

        objConn.Open()
        strSQL = "Update whz_child set id_order=10000 where id_order=" & temp_order & ""
        objCmd = New OleDbCommand(strSQL, objConn)
        objCmd.ExecuteNonQuery()

        strSQL = "Update whz_child set id_order=id_order-1 where id_order=" & temp_order_run & ""
        objCmd = New OleDbCommand(strSQL, objConn)
        objCmd.ExecuteNonQuery()

        strSQL = "Update whz_child set id_order=" & temp_order_run & " where id_order=10000"
        objCmd = New OleDbCommand(strSQL, objConn)
        objCmd.ExecuteNonQuery()


        objConn.Close()
        load_data()
      End If
    End If
  End Sub
End Class
