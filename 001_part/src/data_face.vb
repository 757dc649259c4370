' Lists the whz_face rows in a read-only grid sorted by id_order and lets the user add, edit,
' delete and reorder them. Each change goes straight to the database through its own short-lived
' connection and then calls load_data, which rebinds the grid from a fresh query. Add and edit
' open modal dialogs and reload only when those dialogs return OK. Deletion is refused while any
' members_user row still references the id. The move buttons exchange id_order values between the
' selected row and a neighbour returned by NeighbourOrder.
Imports System.Data.OleDb
Imports System.Configuration

Public Class data_face

    Private Sub data_face_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        load_data()
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from scratch: a new DataSet replaces the DataSource, and the grid
    ''' generates its columns from that table. The header, width and visibility settings below must
    ''' therefore run after the binding.
    ''' </summary>
    Public Sub load_data()
        Dim conn As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim Da As OleDbDataAdapter
        Dim Ds As DataSet
        Dim Strsql As String = ""
        conn.Open()
        Strsql = "select id,id_name,id_order from whz_face order by id_order asc"
        Da = New OleDbDataAdapter(Strsql, conn)
        Ds = New DataSet
        Da.Fill(Ds)
        DataGridView1.DataSource = Ds.Tables(0)
        '把SQL更新到数据控件中
        conn.Close()
        DataGridView1.AllowUserToAddRows = False

        DataGridView1.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
        DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        DataGridView1.ColumnHeadersDefaultCellStyle.WrapMode = DataGridViewTriState.False
        DataGridView1.ReadOnly = True
        DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect

        DataGridView1.Columns("id").HeaderText = "编号"
        DataGridView1.Columns("id").Width = "40"

        DataGridView1.Columns("id_name").HeaderText = "相貌自评"
        DataGridView1.Columns("id_name").Width = "90"

        DataGridView1.Columns("id_order").HeaderText = "序号"
        DataGridView1.Columns("id_order").Width = "40"
        ' id_order is hidden but still bound, because the move buttons read it from the current
        ' row's cells.
        DataGridView1.Columns("id_order").Visible = False
    End Sub

    ''' <summary>
    ''' After each row is drawn, paints a 1-based row number in the row header, 20 pixels right of
    ''' and 4 pixels below the row's corner; RowIndex 0 shows 1.
    ''' </summary>
    Private Sub DataGridView1_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles DataGridView1.RowPostPaint
        Using centerFormat As New SolidBrush(DataGridView1.RowHeadersDefaultCellStyle.ForeColor)
            e.Graphics.DrawString((e.RowIndex + 1).ToString(System.Globalization.CultureInfo.CurrentUICulture), DataGridView1.DefaultCellStyle.Font, centerFormat, e.RowBounds.Location.X + 20, e.RowBounds.Location.Y + 4)
        End Using
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Does nothing on an empty grid, where there is no current row to read.
        If DataGridView1.RowCount > 0 Then
            Dim conn As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
            Dim Cmd As OleDbCommand
            Dim Rs As OleDbDataReader
            Dim Strsql As String
            Dim rs_count As Integer = 0
            Dim Mess As DialogResult
            Dim DGV_ID As Integer

            Mess = MessageBox.Show("您确实要删除么？", "红豆婚介管理软件", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If Mess = Windows.Forms.DialogResult.Yes Then
                DGV_ID = DataGridView1.CurrentRow.Cells("id").Value
                conn.Open()
                ' Counts the members whose id_face points at this row. The delete runs only when
                ' the count is zero, so no member record is left referring to a removed face
                ' value.
                Strsql = "select count(*) from members_user where id_face=" & DGV_ID & ""
                Cmd = New OleDbCommand(Strsql, conn)
                Rs = Cmd.ExecuteReader()
                If Rs.Read Then
                    rs_count = Rs(0)
                End If
                conn.Close()

                If rs_count = 0 Then
                    conn.Open()
                    Strsql = "delete from whz_face where id=" & DGV_ID & ""
                    Cmd = New OleDbCommand(Strsql, conn)
                    Cmd.ExecuteNonQuery()
                    conn.Close()
                    Call load_data()
                Else
                    MessageBox.Show("此相貌自评已经在会员数据库中使用，请先调整会员相貌自评再删除！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

            End If
        End If
    End Sub


    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' Closes the form; each change was already written when it was made.
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim Frm As New data_face_add
        SetMid(Frm)
        ' Reloads only when the dialog reports OK, so a cancelled add leaves the grid untouched.
        If Frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Call load_data()
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If DataGridView1.RowCount > 0 Then
            Dim DGV_ID As Integer
            DGV_ID = DataGridView1.CurrentRow.Cells("id").Value
            ' The selected row's id tells the edit dialog which record to load and update.
            Dim Frm As New data_face_edit(DGV_ID)
            SetMid(Frm)
            If Frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Call load_data()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Swaps the selected row with the one above it, which holds the largest id_order below
    ''' DGV_Order.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If DataGridView1.RowCount > 0 Then
            Dim conn As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
            Dim Cmd As OleDbCommand
            Dim Rs As OleDbDataReader
            Dim Strsql As String
            Dim DGV_ID, DGV_Order, NewId, MinOrder As Integer
            DGV_ID = DataGridView1.CurrentRow.Cells("id").Value
            DGV_Order = DataGridView1.CurrentRow.Cells("id_order").Value
            NewId = NeighbourOrder("whz_face", DGV_Order, True)
            ' Fallback for when the table has no rows and min returns null; otherwise the real
            ' minimum replaces it.
            MinOrder = 1
            conn.Open()
            Strsql = "select min(id_order) from whz_face"
            Cmd = New OleDbCommand(Strsql, conn)
            Rs = Cmd.ExecuteReader()
            If Rs.Read Then
                If Rs.IsDBNull(0) Then
                Else
                    MinOrder = Rs(0)
                End If
            End If
            conn.Close()
            ' The row that already holds the smallest id_order cannot move up, so only a message
            ' is shown and nothing is written.
            If DGV_Order = MinOrder Then
                MessageBox.Show("已经到最顶端了，不能移动了！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                conn.Open()
                ' Three-step exchange through the parking value 10000, so the two rows never hold
                ' the same id_order during the swap; it requires that no real row uses 10000. With
                ' DGV_Order 3 and NewId 2, row 3 becomes 10000, row 2 becomes 3, then the parked
                ' row becomes 2.
                Strsql = "Update  whz_face set id_order=10000 where id_order=" & DGV_Order & ""
                Cmd = New OleDbCommand(Strsql, conn)
                Cmd.ExecuteNonQuery()

                Strsql = "Update  whz_face set id_order=id_order+1 where id_order=" & NewId & ""
                Cmd = New OleDbCommand(Strsql, conn)
                Cmd.ExecuteNonQuery()

                Strsql = "Update  whz_face set id_order=" + CStr(NewId) + " where id_order=10000"
                Cmd = New OleDbCommand(Strsql, conn)
                Cmd.ExecuteNonQuery()
                conn.Close()
                Call load_data()
            End If
        End If
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        If DataGridView1.RowCount > 0 Then
            Dim conn As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
            Dim Cmd As OleDbCommand
            Dim Rs As OleDbDataReader
            Dim Strsql As String
            Dim DGV_ID, DGV_Order, NewId, MaxOrder As Integer
            DGV_ID = DataGridView1.CurrentRow.Cells("id").Value
            DGV_Order = DataGridView1.CurrentRow.Cells("id_order").Value
            NewId = NeighbourOrder("whz_face", DGV_Order, False)
            ' Fallback for when max returns null; otherwise the real largest id_order replaces it.
            MaxOrder = 1
            conn.Open()
            Strsql = "select max(id_order) from whz_face"
            Cmd = New OleDbCommand(Strsql, conn)
            Rs = Cmd.ExecuteReader()
            If Rs.Read Then
                If Rs.IsDBNull(0) Then
                Else
                    MaxOrder = Rs(0)
                End If
            End If
            conn.Close()

            ' The last row in the order cannot move down, so only a message is shown.
            If DGV_Order = MaxOrder Then
                MessageBox.Show("已经到最底端了，不能移动了！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                conn.Open()
                ' Mirror of the move-up exchange: with DGV_Order 2 and NewId 3, row 2 is parked at
                ' 10000, row 3 becomes 2, then the parked row becomes 3.
                Strsql = "Update whz_face set id_order=10000 where id_order=" & DGV_Order & ""
                Cmd = New OleDbCommand(Strsql, conn)
                Cmd.ExecuteNonQuery()

                Strsql = "Update whz_face set id_order=id_order-1 where id_order=" & NewId & ""
                Cmd = New OleDbCommand(Strsql, conn)
                Cmd.ExecuteNonQuery()

                Strsql = "Update whz_face set id_order=" + CStr(NewId) + " where id_order=10000"
                Cmd = New OleDbCommand(Strsql, conn)
                Cmd.ExecuteNonQuery()
                conn.Close()
                Call load_data()
            End If
        End If
    End Sub
End Class
