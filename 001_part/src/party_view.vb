' Shows one record of members_party and the members_partyxx rows that belong to it, split over two
' grids: rows with id_zt 0 go in DataGridView1 and rows with id_zt 1 go in DataGridView2. Load
' reads the header fields, builds the reason combo and binds both grids. Clicks on the check
' columns and picks in the overlay combo each write one field straight to the database, and
' Button6 and Button7 move the current row between the grids by flipping id_zt. Each method builds
' its own connection from the "DNS" connection string and closes it after each statement. On
' closing, the form counts the rows again and writes the totals back to members_party.
Imports System.Configuration
Imports System.Data
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports ADODB
Public Class party_view
    ''' <summary>
    ''' Used both as the id of the members_party row and as the id_id value that picks its
    ''' members_partyxx rows.
    ''' </summary>
    Public MemberId As Integer

    Dim basic As New Basic
    ''' <summary>
    ''' One combo box is reused as an overlay over whichever reason cell of DataGridView1 is
    ''' current. Load adds it to the grid's own controls.
    ''' </summary>
    Dim cmb_Temp As New ComboBox
    Dim Chk_Temp As New CheckBox

    ''' <summary>
    ''' Both print setups assign this one field, so the setup that ran last decides which grid the
    ''' PrintPage handler draws.
    ''' </summary>
    Private DataGridView1Printer As DataGridViewPrinter

    ''' <summary>
    ''' Takes the key that every query in this form filters on.
    ''' </summary>
    Sub New(ByVal txtValue As Integer)

        ' 此调用是设计器所必需的。
        InitializeComponent()

        ' 在 InitializeComponent() 调用之后添加任何初始化。
        MemberId = txtValue
    End Sub

    ''' <summary>
    ''' Recomputes the counters each time the form closes, including when Button5 closes it, so
    ''' edits made in the grids reach members_party. The total and the id_zt=0 count give the "yes"
    ''' figure by subtraction; for example, 10 rows with 4 at id_zt 0 give no=4 and yes=6.
    ''' </summary>
    Private Sub party_view_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        '首先是更新联谊活动的统计数字
        Dim conn As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim cmd_str As String = ""
        Dim dtr As OleDbDataReader
        Dim id_all_man As Integer = 0
        Dim id_all_no As Integer = 0
        Dim id_all_yes As Integer = 0
        Dim id_all_need As Integer = 0
        Dim id_all_come As Integer = 0
        conn.Open()
        cmd_str = "select count(*) from members_partyxx where id_id=?"
        Dim cmd As New OleDbCommand(cmd_str, conn)
        cmd.Parameters.AddWithValue("?", MemberId)
        dtr = cmd.ExecuteReader()
        If dtr.Read Then
            id_all_man = dtr(0)
        End If
        ' Closing the connection also ends the open reader, so the next Open and ExecuteReader on
        ' the same connection can proceed.
        conn.Close()

        conn.Open()
        cmd_str = "select count(*) from members_partyxx where id_zt=0 and  id_id=?"
        Dim cmd0 As New OleDbCommand(cmd_str, conn)
        cmd0.Parameters.AddWithValue("?", MemberId)
        dtr = cmd0.ExecuteReader()
        If dtr.Read Then
            id_all_no = dtr(0)
        End If
        conn.Close()

        ' The total is used only to derive this value; it is not written back by the update below.
        id_all_yes = id_all_man - id_all_no

        conn.Open()
        cmd_str = "select count(*) from members_partyxx where id_need=1 and  id_id=?"
        Dim cmd1 As New OleDbCommand(cmd_str, conn)
        cmd1.Parameters.AddWithValue("?", MemberId)
        dtr = cmd1.ExecuteReader()
        If dtr.Read Then
            id_all_need = dtr(0)
        End If
        conn.Close()

        conn.Open()
        cmd_str = "select count(*) from members_partyxx where id_come=1 and  id_id=?"
        Dim cmd2 As New OleDbCommand(cmd_str, conn)
        cmd2.Parameters.AddWithValue("?", MemberId)
        dtr = cmd2.ExecuteReader()
        If dtr.Read Then
            id_all_come = dtr(0)
        End If
        conn.Close()

        '更新用户数据啊

        conn.Open()
        cmd_str = "update members_party set id_all_No=?,id_all_yes=?,id_all_need=?,id_all_come=? where id=?"
        Dim cmd3 As New OleDbCommand(cmd_str, conn)
        cmd3.Parameters.AddWithValue("?", id_all_no)
        cmd3.Parameters.AddWithValue("?", id_all_yes)
        cmd3.Parameters.AddWithValue("?", id_all_need)
        cmd3.Parameters.AddWithValue("?", id_all_come)
        cmd3.Parameters.AddWithValue("?", MemberId)
        cmd3.ExecuteNonQuery()
        conn.Close()

        ' Setting the result to OK lets the caller's ShowDialog see OK whichever way the form was
        ' closed.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub
    ''' <summary>
    ''' Order matters here. BindSex binds the combo's list before the handler is attached, so
    ''' filling the list cannot fire the database write in cmb_Temp_SelectedIndexChanged.
    ''' </summary>
    Private Sub party_view_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim conn As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim cmd_str As String = ""
        Dim dtr As OleDbDataReader

        conn.Open()
        cmd_str = "select * from members_party where id=?"
        Dim cmd As New OleDbCommand(cmd_str, conn)
        cmd.Parameters.AddWithValue("?", MemberId)
        dtr = cmd.ExecuteReader()
        If dtr.Read Then
            ' These assignments rely on implicit conversion of the field values to text.
            TextBox1.Text = dtr("id_open_date")
            TextBox2.Text = dtr("id_title")
            TextBox3.Text = dtr("id_all_man")
        End If
        conn.Close()

        BindSex()
        BindData()

        cmb_Temp.Visible = False
        AddHandler cmb_Temp.SelectedIndexChanged, AddressOf cmb_Temp_SelectedIndexChanged
        ' As a child of the grid, the combo is positioned in grid coordinates, which are the
        ' coordinates GetCellDisplayRectangle returns.
        Me.DataGridView1.Controls.Add(cmb_Temp)
    End Sub

    ''' <summary>
    ''' Column 6 is the chk_contact check column that data_bind_grid1 inserts at that index. The
    ''' grid is read-only, so the check box cannot change itself; this handler toggles the hidden
    ''' bound id_contact_zt cell instead, and the check column shows the change because it is bound
    ''' to the same field.
    ''' </summary>
    Private Sub DataGridView1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        Dim conn As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)

        Dim cmd_str As String = ""

        If e.RowIndex >= 0 AndAlso e.ColumnIndex = 6 Then
            ' With full-row selection, every cell of the current row counts as selected, so this
            ' test passes for the clicked row.
            If Me.DataGridView1.CurrentRow.Cells("id_contact_zt").Selected Then
                ' A 0 becomes 1 and any other value becomes 0. The new value goes to both the grid
                ' cell and the stored row with the same id.
                If Me.DataGridView1.CurrentRow.Cells("id_contact_zt").Value = 0 Then
                    Me.DataGridView1.CurrentRow.Cells("id_contact_zt").Value = 1
                    conn.Open()
                    cmd_str = "update members_partyxx set id_contact_zt=1 where id=?"
                    Dim cmd As New OleDbCommand(cmd_str, conn)
                    cmd.Parameters.AddWithValue("?", Me.DataGridView1.CurrentRow.Cells("id").Value)
                    cmd.ExecuteNonQuery()
                    conn.Close()

                Else

                    Me.DataGridView1.CurrentRow.Cells("id_contact_zt").Value = 0
                    conn.Open()
                    cmd_str = "update members_partyxx set id_contact_zt=0 where id=?"
                    Dim cmd As New OleDbCommand(cmd_str, conn)
                    cmd.Parameters.AddWithValue("?", Me.DataGridView1.CurrentRow.Cells("id").Value)
                    cmd.ExecuteNonQuery()
                    conn.Close()

                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Column 5 of DataGridView1 is id_reason. The combo is laid over that cell with the cell's
    ''' bounds, and it is hidden for any other column.
    ''' </summary>
    Private Sub dgv_User_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView1.CurrentCellChanged
        Dim rect As Rectangle
        Dim value As String

        ' Any exception is swallowed. For example, when no cell is current, CurrentCell is Nothing
        ' and the handler simply does nothing.
        Try
            If DataGridView1.CurrentCell.ColumnIndex = 5 Then
                rect = DataGridView1.GetCellDisplayRectangle(DataGridView1.CurrentCell.ColumnIndex, DataGridView1.CurrentCell.RowIndex, False)

                value = DataGridView1.CurrentCell.Value.ToString()

                ' The codes "1" to "3" or their display text preset the combo. Any other stored
                ' value leaves the previous selection showing.
                If (value = "1" OrElse value = "没人接听") Then
                    cmb_Temp.Text = "没人接听"
                ElseIf (value = "2" OrElse value = "系电话无效") Then
                    cmb_Temp.Text = "系电话无效"
                ElseIf (value = "3" OrElse value = "不方便接听") Then
                    cmb_Temp.Text = "不方便接听"
                End If

                cmb_Temp.Location = New Point(rect.X, rect.Y)
                cmb_Temp.Width = rect.Width
                cmb_Temp.Height = rect.Height

                cmb_Temp.Visible = True

            Else
                cmb_Temp.Visible = False
            End If

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Attached by hand in Load. It copies the picked text into the current cell, keeps the numeric
    ''' code in the cell's Tag, and stores the text in id_reason of the current row. The row id is
    ''' read before any update.
    ''' </summary>
    Public Sub cmb_Temp_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim conn As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)

        Dim mid As Integer
        Dim cmd_str As String = ""

        mid = Me.DataGridView1.CurrentRow.Cells("id").Value
        If TypeOf sender Is ComboBox Then
            If CType(sender, ComboBox).Text = "没人接听" Then
                Me.DataGridView1.CurrentCell.Value = "没人接听"
                Me.DataGridView1.CurrentCell.Tag = "1"

                cmd_str = "update members_partyxx set id_reason='没人接听' where id=?"
            ElseIf CType(sender, ComboBox).Text = "系电话无效" Then
                Me.DataGridView1.CurrentCell.Value = "系电话无效"
                Me.DataGridView1.CurrentCell.Tag = "2"
                cmd_str = "update members_partyxx set id_reason='系电话无效' where id=?"
            ElseIf CType(sender, ComboBox).Text = "不方便接听" Then
                Me.DataGridView1.CurrentCell.Value = "不方便接听"
                Me.DataGridView1.CurrentCell.Tag = "3"
                cmd_str = "update members_partyxx set id_reason='不方便接听' where id=?"
            End If
            conn.Open()
            Dim cmd As New OleDbCommand(cmd_str, conn)
            cmd.Parameters.AddWithValue("?", mid)
            cmd.ExecuteNonQuery()
            conn.Close()
        End If
    End Sub
    ''' <summary>
    ''' A scroll moves the cell but not the overlay, so the combo is hidden until the current cell
    ''' changes again.
    ''' </summary>
    Private Sub dgv_User_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles DataGridView1.Scroll
        cmb_Temp.Visible = False
    End Sub
    ''' <summary>
    ''' A column width change leaves the overlay's bounds stale, so the combo is hidden.
    ''' </summary>
    Private Sub dgv_User_ColumnWidthChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewColumnEventArgs) Handles DataGridView1.ColumnWidthChanged
        cmb_Temp.Visible = False
    End Sub
    ''' <summary>
    ''' Fills both grids, shows their row counts, and enables Button6 only when DataGridView1 has
    ''' rows to move.
    ''' </summary>
    Sub BindData()
        data_bind_grid1()
        data_bind_grid2()

        Me.TextBox5.Text = "已通知会员列表：" & Me.DataGridView2.Rows.Count
        Me.TextBox4.Text = "未通知会员列表：" & Me.DataGridView1.Rows.Count

        If Me.DataGridView1.Rows.Count = 0 Then
            Button6.Enabled = False
        Else
            Button6.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Binds the id_zt=0 rows with a fixed column order: id, id_num, id_truename, id_tel, id_sj and
    ''' id_reason at 0 to 5, then id_contact_zt. CellClick and CurrentCellChanged rely on indexes 5
    ''' and 6.
    ''' </summary>
    Sub data_bind_grid1()
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
        Me.DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        Me.DataGridView1.ColumnHeadersDefaultCellStyle.WrapMode = DataGridViewTriState.False
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.MultiSelect = False '禁止多选
        '绑定数据到gridview
        Dim conn As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim cmd_str As String = ""

        conn.Open()
        ' The columns are listed by name so that the indexes stay fixed; id_reason must stay
        ' sixth, at index 5.
        cmd_str = "select id,id_num,id_truename,id_tel,id_sj,id_reason,id_contact_zt from  members_partyxx where id_id=? and id_zt=0"
        Dim da As New OleDbDataAdapter(cmd_str, conn)
        da.SelectCommand.Parameters.AddWithValue("?", MemberId)
        Dim ds As New DataSet
        da.Fill(ds)
        ' A DataSet filled from one select holds a single table, so index 0 is that result.
        Me.DataGridView1.DataSource = ds.Tables(0)
        conn.Close()

        Me.DataGridView1.Columns("id").HeaderText = "编号"
        Me.DataGridView1.Columns("id").Width = ("40")
        Me.DataGridView1.Columns("id_num").HeaderText = "会员编号"
        Me.DataGridView1.Columns("id_num").Width = ("60")
        Me.DataGridView1.Columns("id_num").Visible = False
        Me.DataGridView1.Columns("id_truename").HeaderText = "姓名"
        Me.DataGridView1.Columns("id_truename").Width = ("45")
        Me.DataGridView1.Columns("id_tel").HeaderText = "电话"
        Me.DataGridView1.Columns("id_tel").Width = ("75")
        Me.DataGridView1.Columns("id_sj").HeaderText = "手机"
        Me.DataGridView1.Columns("id_sj").Width = ("75")

        Me.DataGridView1.Columns("id_reason").HeaderText = "没联系上原因"
        Me.DataGridView1.Columns("id_reason").Width = ("80")

        ' Removing any earlier copy keeps one column with this name when the grid is bound again.
        If Me.DataGridView1.Columns.Contains("chk_contact") Then
            Me.DataGridView1.Columns.Remove("chk_contact")
        End If
        Dim tf1 As New DataGridViewCheckBoxColumn()
        tf1.Name = "chk_contact"
        tf1.HeaderText = "再联"
        tf1.Width = ("40")
        tf1.ReadOnly = True


        ' Stored values 1 and 0 map to checked and unchecked. An undetermined value is treated as
        ' 0.
        tf1.TrueValue = 1
        tf1.FalseValue = 0
        tf1.IndeterminateValue = 0
        tf1.DataPropertyName = "id_contact_zt"
        ' Inserting at 6 pushes id_contact_zt to index 7, where it is hidden, and puts the visible
        ' check box at the index that DataGridView1_CellClick tests.
        Me.DataGridView1.Columns.Insert(6, tf1)
        Me.DataGridView1.Columns("id_contact_zt").Visible = False

    End Sub
    ''' <summary>
    ''' Binds the id_zt=1 rows as id, id_num, id_truename, id_tel, id_sj, id_need and id_come at
    ''' indexes 0 to 6, then appends the two check columns at 7 and 8, the indexes
    ''' DataGridView2_CellClick tests.
    ''' </summary>
    Sub data_bind_grid2()
        Dim conn As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim cmd_str As String = ""
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
        Me.DataGridView2.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        Me.DataGridView2.ColumnHeadersDefaultCellStyle.WrapMode = DataGridViewTriState.False
        Me.DataGridView2.ReadOnly = True
        Me.DataGridView2.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView2.MultiSelect = False '禁止多选

        conn.Open()
        cmd_str = "select id,id_num,id_truename,id_tel,id_sj,id_need,id_come from  members_partyxx where id_id=? and id_zt=1"
        Dim da As New OleDbDataAdapter(cmd_str, conn)
        da.SelectCommand.Parameters.AddWithValue("?", MemberId)
        Dim ds As New DataSet
        da.Fill(ds)
        Me.DataGridView2.DataSource = ds.Tables(0)
        conn.Close()

        Me.DataGridView2.Columns("id").HeaderText = "编号"
        Me.DataGridView2.Columns("id").Width = ("40")
        Me.DataGridView2.Columns("id_num").HeaderText = "会员编号"
        Me.DataGridView2.Columns("id_num").Width = ("60")
        Me.DataGridView2.Columns("id_num").Visible = False
        Me.DataGridView2.Columns("id_truename").HeaderText = "姓名"
        Me.DataGridView2.Columns("id_truename").Width = ("45")
        Me.DataGridView2.Columns("id_tel").HeaderText = "电话"
        Me.DataGridView2.Columns("id_tel").Width = ("75")
        Me.DataGridView2.Columns("id_sj").HeaderText = "手机"
        Me.DataGridView2.Columns("id_sj").Width = ("75")
        If Me.DataGridView2.Columns.Contains("chk_need") Then
            Me.DataGridView2.Columns.Remove("chk_need")
        End If
        If Me.DataGridView2.Columns.Contains("chk_come") Then
            Me.DataGridView2.Columns.Remove("chk_come")
        End If
        Dim tf1 As New DataGridViewCheckBoxColumn()
        tf1.Name = "chk_need"
        tf1.HeaderText = "愿意到"
        tf1.Width = ("50")
        tf1.ReadOnly = True

        tf1.TrueValue = 1
        tf1.FalseValue = 0
        tf1.IndeterminateValue = 0
        tf1.DataPropertyName = "id_need"
        Me.DataGridView2.Columns.Add(tf1)
        ' Index 5 is the raw id_need column. It is hidden because chk_need shows the same field.
        Me.DataGridView2.Columns(5).Visible = False

        Dim tf2 As New DataGridViewCheckBoxColumn()
        tf2.Name = "chk_come"
        tf2.HeaderText = "实际到"
        tf2.Width = ("50")
        tf2.ReadOnly = True

        tf2.TrueValue = 1
        tf2.FalseValue = 0
        tf2.IndeterminateValue = 0
        tf2.DataPropertyName = "id_come"
        Me.DataGridView2.Columns.Add(tf2)
        ' Index 6 is the raw id_come column, which chk_come shows instead.
        Me.DataGridView2.Columns(6).Visible = False
    End Sub

    ''' <summary>
    ''' Builds the three reason choices as code and text pairs: codes "1" to "3" paired with the
    ''' same texts that dgv_User_CurrentCellChanged and cmb_Temp_SelectedIndexChanged compare
    ''' against.
    ''' </summary>
    Sub BindSex()
        Dim dt As New DataTable()
        dt.Columns.Add("Value")
        dt.Columns.Add("Name")
        Dim dr As DataRow
        dr = dt.NewRow()
        dr(0) = "1"
        dr(1) = "没人接听"
        dt.Rows.Add(dr)

        dr = dt.NewRow()
        dr(0) = "2"
        dr(1) = "系电话无效"
        dt.Rows.Add(dr)

        dr = dt.NewRow()
        dr(0) = "3"
        dr(1) = "不方便接听"
        dt.Rows.Add(dr)

        ' The member names must match the column names added above, or binding shows the wrong
        ' field.
        cmb_Temp.ValueMember = "Value"
        cmb_Temp.DisplayMember = "Name"
        ' The combo joins the grid only later; under Mono a list bound before it has a context stays empty.
        cmb_Temp.BindingContext = Me.BindingContext
        cmb_Temp.DataSource = dt
        ' DropDownList allows only the three listed texts, so the handler always sees one of the
        ' texts it compares.
        cmb_Temp.DropDownStyle = ComboBoxStyle.DropDownList
    End Sub
    ''' <summary>
    ''' Draws a 1-based row number in the row header after each row paints; row index 0 shows "1",
    ''' placed 10 and 4 pixels in from the row's top-left corner.
    ''' </summary>
    Private Sub DataGridView1_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles DataGridView1.RowPostPaint
        Using b As New SolidBrush(Me.DataGridView1.RowHeadersDefaultCellStyle.ForeColor)
            e.Graphics.DrawString((e.RowIndex + 1).ToString(System.Globalization.CultureInfo.CurrentUICulture), Me.DataGridView1.DefaultCellStyle.Font, b, e.RowBounds.Location.X + 10, e.RowBounds.Location.Y + 4)
        End Using

    End Sub
    ''' <summary>
    ''' Moves the current row of DataGridView1 into the other grid by setting its id_zt to 1.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click

        If Me.DataGridView1.Rows.Count > 0 Then
            Dim conn As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
            Dim mid, rowidx As Integer
            Dim cmd_str As String = ""
            mid = Me.DataGridView1.CurrentRow.Cells("id").Value
            ' The row index is captured before the second grid is rebuilt, so the delete below
            ' removes the row that was updated.
            rowidx = Me.DataGridView1.CurrentCell.RowIndex
            conn.Open()
            cmd_str = "update members_partyxx set id_zt=1 where id=?"
            Dim cmd As New OleDbCommand(cmd_str, conn)
            cmd.Parameters.AddWithValue("?", mid)
            cmd.ExecuteNonQuery()
            conn.Close()

            ' Clearing the columns lets data_bind_grid2 regenerate the data columns first, so the
            ' check columns land again at 7 and 8.
            Me.DataGridView2.Columns.Clear()
            data_bind_grid2()
            ' The row is marked deleted in the bound table instead of querying again, so the grid
            ' drops it at once and the counts below are one lower.
            CType(Me.DataGridView1.Rows(rowidx).DataBoundItem, DataRowView).Delete()

            Me.TextBox5.Text = "已通知会员列表：" & Me.DataGridView2.Rows.Count
            Me.TextBox4.Text = "未通知会员列表：" & Me.DataGridView1.Rows.Count
        Else
            ' With no rows left, the buttons flip so that only moving rows back stays possible.
            Me.Button7.Enabled = True
            Me.Button6.Enabled = False
            MessageBox.Show("已经没有选择的数据了", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End If

    End Sub
    ''' <summary>
    ''' Columns 7 and 8 are chk_need and chk_come. Each click flips the hidden bound field between 0
    ''' and 1 and writes the new value to the row with the same id.
    ''' </summary>
    Private Sub DataGridView2_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView2.CellClick
        Dim conn As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)

        Dim cmd_str As String = ""

        If e.RowIndex >= 0 AndAlso e.ColumnIndex = 7 Then
            If Me.DataGridView2.CurrentRow.Cells("id_need").Selected Then
                If Me.DataGridView2.CurrentRow.Cells("id_need").Value = 0 Then
                    Me.DataGridView2.CurrentRow.Cells("id_need").Value = 1
                    conn.Open()
                    cmd_str = "update members_partyxx set id_need=1 where id=?"
                    Dim cmd As New OleDbCommand(cmd_str, conn)
                    cmd.Parameters.AddWithValue("?", Me.DataGridView2.CurrentRow.Cells("id").Value)
                    cmd.ExecuteNonQuery()
                    conn.Close()

                Else

                    Me.DataGridView2.CurrentRow.Cells("id_need").Value = 0
                    conn.Open()
                    cmd_str = "update members_partyxx set id_need=0 where id=?"
                    Dim cmd As New OleDbCommand(cmd_str, conn)
                    cmd.Parameters.AddWithValue("?", Me.DataGridView2.CurrentRow.Cells("id").Value)
                    cmd.ExecuteNonQuery()
                    conn.Close()

                End If
            End If
        ElseIf e.RowIndex >= 0 AndAlso e.ColumnIndex = 8 Then
            If Me.DataGridView2.CurrentRow.Cells("id_come").Selected Then
                If Me.DataGridView2.CurrentRow.Cells("id_come").Value = 0 Then
                    Me.DataGridView2.CurrentRow.Cells("id_come").Value = 1
                    conn.Open()
                    cmd_str = "update members_partyxx set id_come=1 where id=?"
                    Dim cmd As New OleDbCommand(cmd_str, conn)
                    cmd.Parameters.AddWithValue("?", Me.DataGridView2.CurrentRow.Cells("id").Value)
                    cmd.ExecuteNonQuery()
                    conn.Close()

                Else

                    Me.DataGridView2.CurrentRow.Cells("id_come").Value = 0
                    conn.Open()
                    cmd_str = "update members_partyxx set id_come=0 where id=?"
                    Dim cmd As New OleDbCommand(cmd_str, conn)
                    cmd.Parameters.AddWithValue("?", Me.DataGridView2.CurrentRow.Cells("id").Value)
                    cmd.ExecuteNonQuery()
                    conn.Close()

                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Draws the same 1-based row numbers as DataGridView1_RowPostPaint does for the first grid.
    ''' </summary>
    Private Sub DataGridView2_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles DataGridView2.RowPostPaint
        Using b As New SolidBrush(Me.DataGridView2.RowHeadersDefaultCellStyle.ForeColor)
            e.Graphics.DrawString((e.RowIndex + 1).ToString(System.Globalization.CultureInfo.CurrentUICulture), Me.DataGridView2.DefaultCellStyle.Font, b, e.RowBounds.Location.X + 10, e.RowBounds.Location.Y + 4)
        End Using

    End Sub
    ''' <summary>
    ''' Moves the current row back to DataGridView1. Besides setting id_zt to 0, it resets id_need
    ''' and id_come, so a row returned this way starts unchecked if it is moved forward again.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click

        If Me.DataGridView2.Rows.Count > 0 Then
            Dim conn As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
            Dim mid, rowidx As Integer
            Dim cmd_str As String = ""
            mid = Me.DataGridView2.CurrentRow.Cells("id").Value
            rowidx = Me.DataGridView2.CurrentCell.RowIndex
            conn.Open()
            cmd_str = "update members_partyxx set id_zt=0,id_need=0,id_come=0 where id=?"
            Dim cmd As New OleDbCommand(cmd_str, conn)
            cmd.Parameters.AddWithValue("?", mid)
            cmd.ExecuteNonQuery()
            conn.Close()
            ' The first grid is rebuilt from scratch so that data_bind_grid1 can insert
            ' chk_contact at index 6 again.
            Me.DataGridView1.Columns.Clear()
            data_bind_grid1()
            CType(Me.DataGridView2.Rows(rowidx).DataBoundItem, DataRowView).Delete()

            Me.TextBox5.Text = "已通知会员列表：" & Me.DataGridView2.Rows.Count
            Me.TextBox4.Text = "未通知会员列表：" & Me.DataGridView1.Rows.Count
        Else
            Me.Button7.Enabled = False
            Me.Button6.Enabled = True
            MessageBox.Show("已经没有选择的数据了", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End If

    End Sub

    ''' <summary>
    ''' Opens a dialog for the same key; an OK result triggers nothing further here.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim giveinfrm As party_fanwei = New party_fanwei(MemberId)
        SetMid(giveinfrm)
        If giveinfrm.ShowDialog = Windows.Forms.DialogResult.OK Then

        End If
    End Sub

    ''' <summary>
    ''' Opens another dialog keyed on MemberId; the dialog's result is not used.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim giveinfrm As party_tj = New party_tj(MemberId)
        SetMid(giveinfrm)
        If giveinfrm.ShowDialog = Windows.Forms.DialogResult.OK Then

        End If
    End Sub

    ''' <summary>
    ''' Closing raises FormClosing, which recounts and stores the totals.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Me.Close()

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim giveinfrm As party_SMS = New party_SMS(MemberId)
        SetMid(giveinfrm)
        If giveinfrm.ShowDialog = Windows.Forms.DialogResult.OK Then

        End If
    End Sub
    ''' <summary>
    ''' Asks for a printer and returns False if the dialog is cancelled. Otherwise it configures
    ''' PrintDocument1 and builds the printer object for DataGridView1, so it must run before Print.
    ''' </summary>
    Private Function SetupThePrinting() As Boolean

        Dim MyPrintDialog As PrintDialog = New PrintDialog()


        MyPrintDialog.AllowCurrentPage = False
        MyPrintDialog.AllowPrintToFile = False
        MyPrintDialog.AllowSelection = False
        MyPrintDialog.AllowSomePages = False
        MyPrintDialog.PrintToFile = False
        MyPrintDialog.ShowHelp = False
        MyPrintDialog.ShowNetwork = False

        If (MyPrintDialog.ShowDialog() <> DialogResult.OK) Then
            Return False
        End If


        PrintDocument1.DocumentName = "未通知的会员列表"
        PrintDocument1.PrinterSettings = MyPrintDialog.PrinterSettings
        PrintDocument1.DefaultPageSettings = MyPrintDialog.PrinterSettings.DefaultPageSettings
        ' Margins are in hundredths of an inch, so 40 is 0.4 inch on each side.
        PrintDocument1.DefaultPageSettings.Margins = New Margins(40, 40, 40, 40)

        '******************设置页眉需用到的参数：见预览效果
        DataGridView1Printer = New DataGridViewPrinter(DataGridView1, PrintDocument1, True, True, "未通知的会员列表", New Font("Tahoma", 18, FontStyle.Bold, GraphicsUnit.Point), Color.Black, True)

        Return True

    End Function

    ''' <summary>
    ''' Same steps as SetupThePrinting, but it points the shared printer field at DataGridView2 with
    ''' its own title.
    ''' </summary>
    Private Function SetupThePrinting_1() As Boolean

        Dim MyPrintDialog As PrintDialog = New PrintDialog()


        MyPrintDialog.AllowCurrentPage = False
        MyPrintDialog.AllowPrintToFile = False
        MyPrintDialog.AllowSelection = False
        MyPrintDialog.AllowSomePages = False
        MyPrintDialog.PrintToFile = False
        MyPrintDialog.ShowHelp = False
        MyPrintDialog.ShowNetwork = False

        If (MyPrintDialog.ShowDialog() <> DialogResult.OK) Then
            Return False
        End If


        PrintDocument1.DocumentName = "已通知的会员列表"
        PrintDocument1.PrinterSettings = MyPrintDialog.PrinterSettings
        PrintDocument1.DefaultPageSettings = MyPrintDialog.PrinterSettings.DefaultPageSettings
        PrintDocument1.DefaultPageSettings.Margins = New Margins(40, 40, 40, 40)

        '******************设置页眉需用到的参数：见预览效果
        DataGridView1Printer = New DataGridViewPrinter(DataGridView2, PrintDocument1, True, True, "已通知的会员列表", New Font("Tahoma", 18, FontStyle.Bold, GraphicsUnit.Point), Color.Black, True)

        Return True

    End Function

    ''' <summary>
    ''' Prints the unnotified list only when right_print returns 1 for the logged-in user, and only
    ''' after a successful setup.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        If basic.right_print(Module1.Login_UserId) = 1 Then
            If (SetupThePrinting()) Then
                PrintDocument1.Print()
            End If
        Else
            MessageBox.Show("您没有打印功能权限!", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub

    ''' <summary>
    ''' Draws one page per call. While DrawDataGridView reports rows left, HasMorePages makes the
    ''' document raise this event again for the next page.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage1(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim more As Boolean = DataGridView1Printer.DrawDataGridView(e.Graphics)
        If more = True Then
            e.HasMorePages = True
        End If


    End Sub

    ''' <summary>
    ''' Same as Button2_Click, but SetupThePrinting_1 points the shared printer at DataGridView2
    ''' first.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        If basic.right_print(Module1.Login_UserId) = 1 Then
            If (SetupThePrinting_1()) Then
                PrintDocument1.Print()
            End If
        Else
            MessageBox.Show("您没有打印功能权限!", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub

End Class
