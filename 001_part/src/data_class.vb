' Maintains the members_dj table of member levels through a grid form. load_data binds the rows
' sorted by id_order, and each button adds, edits, deletes or moves a level and then calls
' load_data again so the grid matches the table. Add and edit run in modal dialogs and reload only
' when those return OK. Moving a level swaps id_order values between the selected row and a
' neighbour value from NeighbourOrder, and deletion is refused while members_user.id_class still
' uses the level. Each operation opens its own connection from the "DNS" connection string, and
' closing the form writes the current levels to ClassList.xml in GB2312.
Imports System.Data.OleDb
Imports System.IO
Imports System.Configuration
Imports System.Xml

Public Class data_class
    ''' <summary>
    ''' Runs on every close, so the XML reflects any adds, edits, deletes or moves made in this
    ''' session. Only id and id_name are read, in id_order order, so element order in the file
    ''' follows the grid order.
    ''' </summary>
    Private Sub data_class_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim oleCn As OleDbConnection
        oleCn = New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)

        '重建会员等级XML文件
        Dim ClassListStr As String = "<?xml version='1.0' encoding='GB2312'?><ClassList>" & Chr(13) & Chr(10)

        oleCn.Open()
        Dim CmdStr As String = "select  id,id_name from members_dj order by id_order asc"

        Dim cmd As OleDbCommand
        Dim reader As OleDbDataReader
        cmd = New OleDbCommand(CmdStr, oleCn)
        reader = cmd.ExecuteReader()
        Do While reader.Read()
            ' Each level becomes an empty list element: for example, id 3 with name A&B yields
            ' <list id='3' info='A&amp;B'> followed by </list>. Only the name is escaped, and the
            ' id is written as read.
            ClassListStr = ClassListStr & "<list id='" & reader(0) & "' info='" & System.Security.SecurityElement.Escape(reader(1).ToString()) & "'>" & Chr(13) & Chr(10)
            ClassListStr = ClassListStr & "</list>" & Chr(13) & Chr(10)
        Loop
        oleCn.Close()

        ClassListStr = ClassListStr & "</ClassList>" & Chr(13) & Chr(10)
        Dim objStreamWriter As StreamWriter
        ' False makes the writer overwrite any existing file rather than append to it. The xml
        ' folder under the startup path must already exist, because StreamWriter does not create
        ' directories.
        objStreamWriter = New StreamWriter(Application.StartupPath & "/xml/ClassList.xml", False, System.Text.Encoding.GetEncoding("GB2312"), 512)
        objStreamWriter.Write(ClassListStr)
        objStreamWriter.Close()
    End Sub

    Private Sub data_class_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        load_data()
    End Sub

    ''' <summary>
    ''' Called on load and after every change. It refills a new DataSet each time and rebinds the
    ''' grid to it, so the grid always shows the table's current state.
    ''' </summary>
    Sub load_data()
        Dim oleCn As OleDbConnection
        oleCn = New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)

        Dim CmdStr As String = ""

        oleCn.Open()
        CmdStr = "select id,id_name,id_order from members_dj order by id_order asc"

        Dim daEvents As New OleDbDataAdapter(CmdStr, oleCn)
        Dim dst As New DataSet
        daEvents.Fill(dst)

        ' Columns are generated from the query's field names, and the Columns("id"),
        ' Columns("id_name") and Columns("id_order") lookups below depend on those names.
        DataGridView1.DataSource = dst.Tables(0)
        oleCn.Close()

        DataGridView1.AllowUserToAddRows = False
        DataGridView1.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
        DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        DataGridView1.ColumnHeadersDefaultCellStyle.WrapMode = DataGridViewTriState.False
        DataGridView1.ReadOnly = True
        DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect

        DataGridView1.Columns("id").HeaderText = "编号"
        DataGridView1.Columns("id").Width = "40"
        DataGridView1.Columns("id_name").HeaderText = "会员类型"
        DataGridView1.Columns("id_name").Width = "100"

        DataGridView1.Columns("id_order").HeaderText = "序号"
        DataGridView1.Columns("id_order").Width = "40"
        ' id_order is hidden but stays in the bound table, because the move buttons read
        ' Cells("id_order") from the current row.
        DataGridView1.Columns("id_order").Visible = False
    End Sub

    Private Sub DataGridView1_RowPostPaint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles DataGridView1.RowPostPaint
        Using infoBrush As SolidBrush = New SolidBrush(DataGridView1.RowHeadersDefaultCellStyle.ForeColor)
        ' RowIndex is zero-based, so the first row is labelled "1". The number is drawn 20 pixels
        ' right of and 4 pixels below the row's top-left corner, inside the row header area.
        Dim info As String = (e.RowIndex + 1).ToString(System.Globalization.CultureInfo.CurrentUICulture)
        e.Graphics.DrawString(info, DataGridView1.DefaultCellStyle.Font, infoBrush, e.RowBounds.Location.X + 20, e.RowBounds.Location.Y + 4)
        End Using
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim ddc As data_class_add
        ddc = New data_class_add()
        Call SetMid(ddc)
        ' The grid reloads only on OK, so cancelling the dialog leaves it untouched.
        If ddc.ShowDialog() = Windows.Forms.DialogResult.OK Then
            load_data()
        End If
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' The RowCount guard keeps CurrentRow from being read on an empty grid.
        If DataGridView1.RowCount > 0 Then
            Dim oleCn As OleDbConnection
            oleCn = New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
            Dim num As Integer = 0
            Dim dr As DialogResult = MessageBox.Show("您确实要删除么？", "红豆婚介管理软件", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If dr = Windows.Forms.DialogResult.Yes Then
                Dim p1 As Integer
                p1 = DataGridView1.CurrentRow.Cells("id").Value

                oleCn.Open()
                ' p1 is an Integer taken from the grid, so the concatenated SQL carries only a
                ' number.
                Dim CmdStr As String = "select count(*) from members_user where id_class=" & p1 & ""
                Dim cmd As OleDbCommand
                Dim reader As OleDbDataReader
                cmd = New OleDbCommand(CmdStr, oleCn)

                reader = cmd.ExecuteReader()
                If reader.Read() Then
                    ' A count above zero means members still carry this level, so the delete below
                    ' is skipped and a message is shown instead.
                    num = reader(0)
                End If
                oleCn.Close()

                If num = 0 Then
                    oleCn.Open()
                    CmdStr = "delete from members_dj where id=" & p1 & ""
                    cmd = New OleDbCommand(CmdStr, oleCn)
                    cmd.ExecuteNonQuery()
                    oleCn.Close()
                    load_data()
                Else
                    MessageBox.Show("此类型已经在会员数据库中使用，请先调整会员等级再删除！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        End If
    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If DataGridView1.RowCount > 0 Then
            Dim p1 As Integer
            p1 = DataGridView1.CurrentRow.Cells("id").Value

            Dim ddc As data_class_edit
            ' The edit dialog is given the selected level's id to work on.
            ddc = New data_class_edit(p1)
            Call SetMid(ddc)
            If ddc.ShowDialog() = Windows.Forms.DialogResult.OK Then
                load_data()
            End If
        End If
    End Sub
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If DataGridView1.RowCount > 0 Then
            Dim oleCn As OleDbConnection
            oleCn = New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
            Dim id2, id3, min_order_num, now_order_num As Integer
            id2 = DataGridView1.CurrentRow.Cells("id").Value
            now_order_num = DataGridView1.CurrentRow.Cells("id_order").Value
            ' id3 is used below as the id_order value of the row the selected level trades places
            ' with.
            id3 = NeighbourOrder("members_dj", now_order_num, True)
            ' The value 1 stays as the minimum when min(id_order) comes back NULL, which happens
            ' when the table has no rows.
            min_order_num = 1


            oleCn.Open()
            Dim CmdStr As String = "select min(id_order) from members_dj"
            Dim cmd As OleDbCommand
            Dim reader As OleDbDataReader
            cmd = New OleDbCommand(CmdStr, oleCn)
            reader = cmd.ExecuteReader()
            If reader.Read() Then
                If reader.IsDBNull(0) Then
                Else
                    min_order_num = reader(0)
                End If
            End If
            oleCn.Close()


            ' The top is detected by comparing the row's order with the table minimum, not by its
            ' position in the grid.
            If now_order_num = min_order_num Then
                MessageBox.Show("已经到最顶端了，不能移动了！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                oleCn.Open()
                ' Three-step swap: park the selected row at 10000, shift the neighbour, then give
                ' the parked row id3. Parking stops the second update from also matching the
                ' selected row. Example: now 5 and id3 4 gives selected→10000, row 4→5,
                ' selected→4. This only works while no real level has id_order 10000.
                CmdStr = "Update members_dj set id_order=10000 where id_order=" & now_order_num & ""
                cmd = New OleDbCommand(CmdStr, oleCn)
                cmd.ExecuteNonQuery()
                CmdStr = "Update members_dj set id_order=id_order+1 where id_order=" & id3 & ""
                cmd = New OleDbCommand(CmdStr, oleCn)
                cmd.ExecuteNonQuery()
                CmdStr = "Update members_dj set id_order=" & id3 & " where id_order=10000"
                cmd = New OleDbCommand(CmdStr, oleCn)
                cmd.ExecuteNonQuery()
                oleCn.Close()

                load_data()
            End If
        End If
    End Sub
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        If DataGridView1.RowCount > 0 Then
            Dim oleCn As OleDbConnection
            oleCn = New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
            Dim id2, id3, max_order_num, now_order_num As Integer
            id2 = DataGridView1.CurrentRow.Cells("id").Value
            now_order_num = DataGridView1.CurrentRow.Cells("id_order").Value
            ' False asks for the neighbour on the other side, used the same way as in the move-up
            ' handler.
            id3 = NeighbourOrder("members_dj", now_order_num, False)
            max_order_num = 1

            oleCn.Open()
            Dim CmdStr As String = "select max(id_order) from members_dj"
            Dim cmd As OleDbCommand
            Dim reader As OleDbDataReader
            cmd = New OleDbCommand(CmdStr, oleCn)
            reader = cmd.ExecuteReader()
            If reader.Read() Then
                If reader.IsDBNull(0) Then
                Else
                    max_order_num = reader(0)
                End If
            End If
            oleCn.Close()


            ' The bottom is detected against the table maximum, which defaults to 1 when the table
            ' is empty.
            If now_order_num = max_order_num Then
                MessageBox.Show("已经到最底端了，不能移动了！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                oleCn.Open()
                CmdStr = "Update members_dj set id_order=10000 where id_order=" & now_order_num & ""
                cmd = New OleDbCommand(CmdStr, oleCn)
                cmd.ExecuteNonQuery()
                ' This mirrors the move-up swap with the neighbour decremented instead. Example:
                ' now 4 and id3 5 gives selected→10000, row 5→4, selected→5.
                CmdStr = "Update members_dj set id_order=id_order-1 where id_order=" & id3 & ""
                cmd = New OleDbCommand(CmdStr, oleCn)
                cmd.ExecuteNonQuery()
                CmdStr = "Update members_dj set id_order=" & id3 & " where id_order=10000"
                cmd = New OleDbCommand(CmdStr, oleCn)
                cmd.ExecuteNonQuery()
                oleCn.Close()

                load_data()
            End If
        End If
    End Sub
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' Closing raises FormClosing, which rewrites ClassList.xml before the form goes away.
        Me.Close()
    End Sub
End Class
