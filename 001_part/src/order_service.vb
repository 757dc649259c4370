' Maintains the order_service table of service items shown in DataGridView1, with handlers that
' load, delete, reorder and open dialogs to add or edit items. Every handler opens its own
' OleDbConnection from the DNS connection string and then calls load_data, so the grid always
' shows the rows as they stand in the database. Display order is kept in the id_order column, and
' moving a row swaps its id_order with a neighbour's through a parking value of 10000. When the
' form closes, the current rows are written to xml/orderservice.xml under the startup path.
Imports System.IO
Imports System
Imports System.Data
Imports System.Data.OleDb
Imports System.Configuration

Public Class order_service

    '退出时保存项目类型
    Private Sub order_service_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Builds a ClassList XML document by string concatenation, with one list element per row
        ' in id_order sequence; id_name goes through SecurityElement.Escape so that quotes,
        ' ampersands and angle brackets stay valid inside the info attribute.
        Dim constr As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim sqlstr As String = "<?xml version='1.0' encoding='GB2312'?><ClassList>" & vbCrLf

        constr.Open()
        Dim strSQL As String
        strSQL = "select  id,id_name from order_service order by id_order asc"

        Dim command As New OleDbCommand(strSQL, constr)
        Dim DataReader As OleDbDataReader = command.ExecuteReader()
        While DataReader.Read()
            sqlstr += "<list id='" & DataReader(0) & "' info='" & System.Security.SecurityElement.Escape(DataReader(1).ToString()) & "'>" & vbCrLf
            sqlstr += "</list>" & vbCrLf
        End While
        constr.Close()
        sqlstr += "</ClassList>" & vbCrLf
        ' False overwrites any existing file rather than appending, and GB2312 matches the
        ' encoding declared in the XML header; the xml folder must already exist or StreamWriter
        ' throws.
        Dim file As New StreamWriter(Application.StartupPath & "/xml/orderservice.xml", False, System.Text.Encoding.GetEncoding("GB2312"), 512)
        file.Write(sqlstr)
        file.Close()
    End Sub

    Private Sub order_service_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        load_data()
    End Sub


    '类型加载
    Public Sub load_data() '类型加载

        ' Rebuilds the grid from scratch in id_order sequence, so every other handler calls this
        ' after a change and the column settings below are applied again each time.
        Dim constr As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        '创建联结
        Dim da As OleDbDataAdapter
        '创建打开表
        Dim ds As DataSet
        Dim sql As String = ""
        constr.Open()
        sql = "select id,id_name,id_order from order_service order by id_order asc"

        da = New OleDbDataAdapter(sql, constr)

        ds = New DataSet
        da.Fill(ds)

        ' The grid generates its columns from the select list, which is why the lookups by "id",
        ' "id_name" and "id_order" here and in the button handlers depend on those field names.
        DataGridView1.DataSource = ds.Tables(0)
        constr.Close()

        DataGridView1.AllowUserToAddRows = False
        DataGridView1.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
        DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        DataGridView1.ColumnHeadersDefaultCellStyle.WrapMode = DataGridViewTriState.False
        DataGridView1.ReadOnly = True
        ' Read-only full-row selection makes CurrentRow the single record that the delete, move
        ' and edit handlers act on.
        DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect

        DataGridView1.Columns.Item("id").HeaderText = "编号"
        DataGridView1.Columns.Item("id").Width = "40"
        DataGridView1.Columns.Item("id_name").HeaderText = "服务项目"
        DataGridView1.Columns.Item("id_name").Width = "90"

        DataGridView1.Columns.Item("id_order").HeaderText = "序号"
        DataGridView1.Columns.Item("id_order").Width = "40"
        ' id_order stays in the grid as a hidden column so the move handlers can read the selected
        ' row's position from it.
        DataGridView1.Columns.Item("id_order").Visible = False

    End Sub

    '删除
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' The RowCount guard keeps CurrentRow from being read when the grid is empty.
        If DataGridView1.RowCount > 0 Then
            Dim mid As Integer
            Dim constr As New OleDb.OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
            Dim i As Integer = 0
            Dim MyResult As DialogResult
            MyResult = MessageBox.Show("您确实要删除么？", "红豆婚介管理软件", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If MyResult = DialogResult.Yes Then
                mid = DataGridView1.CurrentRow.Cells("id").Value
                Dim strSQL As String
                constr.Open()
                ' Counts members_order rows whose id_pay_class holds this item's id; the delete
                ' runs only when that count is zero, so an item that orders already use is kept
                ' and the user is told instead.
                strSQL = "select count(*) from members_order where id_pay_class=" & mid & ""

                Dim command As New OleDbCommand(strSQL, constr)
                Dim DataReader As OleDbDataReader = command.ExecuteReader()
                If DataReader.Read Then
                    i = DataReader(0)
                End If
                constr.Close()

                If i = 0 Then
                    Dim sql As String = ""
                    constr.Open()

                    sql = "delete from order_service where id=" & mid & ""
                    Dim command1 As OleDbCommand = New OleDbCommand(sql, constr)
                    command1.ExecuteNonQuery()

                    constr.Close()

                    load_data()
                Else
                    MessageBox.Show("此服务项目已经在订单数据库中使用，请先调整订单数据再删除！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        End If
    End Sub

    '上移
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If DataGridView1.RowCount > 0 Then
            Dim constr As New OleDb.OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
            Dim id, x, i, min As Integer
            id = DataGridView1.CurrentRow.Cells("id").Value
            i = DataGridView1.CurrentRow.Cells("id_order").Value
            ' The top check compares the row with the smallest id_order in the table; min stays 1
            ' when max/min returns NULL.
            x = NeighbourOrder("order_service", i, True)
            min = 1
            constr.Open()
            Dim strSQL As String

            strSQL = "select min(id_order) from order_service"
            Dim command As New OleDbCommand(strSQL, constr)
            Dim DataReader As OleDbDataReader = command.ExecuteReader()
            If DataReader.Read Then
                If DataReader.IsDBNull(0) Then
                Else
                    min = DataReader(0)
                End If
            End If

            constr.Close()


            If i = min Then
                MessageBox.Show("已经到最顶端了，不能移动了！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                constr.Open()
                ' The selected row is parked at 10000 so it can still be told apart after the
                ' neighbour takes its old value. With i = 3 and x = 2, row 3 becomes 10000, row 2
                ' becomes 3, and 10000 becomes 2, so the two rows exchange places. This relies on
                ' no real row already holding id_order 10000.
                strSQL = "Update  order_service set id_order=10000 where id_order=" & i & ""
                Dim command11 As New OleDbCommand(strSQL, constr)
                command11.ExecuteNonQuery()


                strSQL = "Update  order_service set id_order=id_order+1 where id_order=" & x & ""
                Dim command1 As New OleDbCommand(strSQL, constr)
                command1.ExecuteNonQuery()

                strSQL = "Update  order_service set id_order=" & x & " where id_order=10000"
                Dim command2 As New OleDbCommand(strSQL, constr)
                command2.ExecuteNonQuery()

                constr.Close()

                load_data()
            End If
        End If
    End Sub

    '下移
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        If DataGridView1.RowCount > 0 Then
            Dim constr As New OleDb.OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
            Dim id, x, i, max As Integer
            id = DataGridView1.CurrentRow.Cells("id").Value
            i = DataGridView1.CurrentRow.Cells("id_order").Value
            ' Mirrors the move-up handler, but against the largest id_order and with the neighbour
            ' shifted down by one.
            x = NeighbourOrder("order_service", i, False)
            max = 1
            constr.Open()
            Dim strSQL As String

            strSQL = "select max(id_order) from order_service"
            Dim command As New OleDbCommand(strSQL, constr)
            Dim DataReader As OleDbDataReader = command.ExecuteReader()
            If DataReader.Read Then
                If DataReader.IsDBNull(0) Then
                Else
                    max = DataReader(0)
                End If
            End If

            constr.Close()


            If i = max Then
                MessageBox.Show("已经到最底端了，不能移动了！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                constr.Open()
                ' With i = 2 and x = 3, row 2 is parked at 10000, row 3 becomes 2, and 10000
                ' becomes 3, so the selected row drops one place.
                strSQL = "Update order_service set id_order=10000 where id_order=" & i & ""
                Dim command11 As New OleDbCommand(strSQL, constr)
                command11.ExecuteNonQuery()


                strSQL = "Update order_service set id_order=id_order-1 where id_order=" & x & ""
                Dim command1 As New OleDbCommand(strSQL, constr)
                command1.ExecuteNonQuery()

                strSQL = "Update order_service set id_order=" & x & " where id_order=10000"
                Dim command2 As New OleDbCommand(strSQL, constr)
                command2.ExecuteNonQuery()

                constr.Close()

                load_data()
            End If
        End If
    End Sub

    '退出窗体
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' Closing raises FormClosing, which rewrites the XML file from the table.
        Me.Close()
    End Sub

    '更改
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If DataGridView1.RowCount > 0 Then

            ' The selected id is passed to the edit dialog's constructor, and the grid reloads
            ' only when that dialog returns OK.
            Dim id As Integer = DataGridView1.CurrentRow.Cells("id").Value

            Dim Frm As order_service_edit = New order_service_edit(id)
            Call SetMid(Frm)
            If Frm.ShowDialog = DialogResult.OK Then
                load_data()
            End If
        End If
    End Sub

    '添加
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The grid is refreshed only when the add dialog reports OK, so a cancelled dialog leaves
        ' it untouched.
        Dim Frm As order_service_add = New order_service_add
        Call SetMid(Frm)
        If Frm.ShowDialog = DialogResult.OK Then
            load_data()
        End If
    End Sub

End Class
