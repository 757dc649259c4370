' Maintains the order_pay table of payment methods through a grid form. load_data fills
' DataGridView1 sorted by id_order, and every handler that changes data (add, edit, delete, move
' up, move down) writes to the database and then calls load_data again to refresh the grid. Each
' handler opens its own OleDb connection from the "DNS" connection string. The move buttons
' reorder rows by rewriting id_order values in three UPDATE steps, using 10000 as a parking value.
' On closing, the form exports the list to xml/orderpay.xml under the startup path.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Xml
Imports System.Configuration
Imports System.IO

Public Class order_pay
    ''' <summary>
    ''' The export file is rebuilt from the database on every close, so it always matches the latest
    ''' state. Each row becomes one list element, in id_order order, with id and id_name as
    ''' attributes.
    ''' </summary>
    Private Sub order_pay_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Dim conn As System.Data.OleDb.OleDbConnection
        Dim cmd As System.Data.OleDb.OleDbCommand
        Dim reader As System.Data.OleDb.OleDbDataReader
        Dim sql As String
        ' The GB2312 declaration in the header matches the encoding the StreamWriter below writes
        ' with, so a reader of the file decodes names correctly.
        Dim xml As String = "<?xml version='1.0' encoding='GB2312'?><ClassList>" + Chr(13) + Chr(10)

        conn = New System.Data.OleDb.OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        conn.Open()
        sql = "select  id,id_name from order_pay order by id_order asc"
        cmd = New System.Data.OleDb.OleDbCommand(sql, conn)
        reader = cmd.ExecuteReader()
        While reader.Read()
            ' Escape turns characters such as &, < and ' into entities, so a name like A&B's
            ' becomes A&amp;B&apos;s and the attribute stays well formed; id is numeric and is not
            ' escaped.
            xml = xml & "<list id='" & reader(0) & "' info='" & System.Security.SecurityElement.Escape(reader(1).ToString()) & "'>" & Chr(13) & Chr(10)

            ' Each element is closed at once, so list elements are empty and carry their data only
            ' in attributes.
            xml = xml + "</list>" + Chr(13) + Chr(10)


        End While
        conn.Close()
        ' The root is closed after the loop; with an empty table the file holds only an empty
        ' ClassList element.
        xml = xml + "</ClassList>" + Chr(13) + Chr(10)
        '创建文件, false: 原文件存在即被覆盖
        Dim iswriter As StreamWriter = New StreamWriter(Application.StartupPath & "/xml/orderpay.xml", _
               False, System.Text.Encoding.GetEncoding("GB2312"), 512)
        iswriter.Write(xml)
        iswriter.Close()
    End Sub

    Private Sub order_pay_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        load_data()
    End Sub
    ''' <summary>
    ''' Public so the form refreshes itself after every change; it re-queries the table, rebinds the
    ''' grid and reapplies the grid settings each time.
    ''' </summary>
    Public Sub load_data()
        Dim conn As New OleDb.OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim sql As String = ""
        conn.Open()
        sql = "select id,id_name,id_order from order_pay order by id_order asc"
        Dim adapter As OleDbDataAdapter = New OleDbDataAdapter(sql, conn)
        Dim ds As DataSet = New DataSet
        adapter.Fill(ds)
        ' Binding to ds.Tables(0) creates grid columns named after the SELECT fields, and the
        ' Columns("id") lookups below and the handlers' Cells("id") and Cells("id_order") reads
        ' depend on those names.
        Me.DataGridView1.DataSource = ds.Tables(0)

        ' Closing right after Fill is fine, because the grid reads from the DataSet rather than
        ' from the connection.
        conn.Close()
        '设置DataGridView
        DataGridView1.AllowUserToAddRows = False '去掉空白行
        '自动延伸行数
        DataGridView1.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
        '自动延伸列数
        DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None

        DataGridView1.ColumnHeadersDefaultCellStyle.WrapMode = DataGridViewTriState.False '设置标题单元格文字不换行   
        '关闭编辑
        DataGridView1.ReadOnly = True
        '设置全行选择
        DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        DataGridView1.Columns("id").HeaderText = "编号"
        ' The string widths are converted to Integer by VB implicit conversion.
        DataGridView1.Columns("id").Width = "40"
        DataGridView1.Columns("id_name").HeaderText = "支付方式"
        DataGridView1.Columns("id_name").Width = "90"
        DataGridView1.Columns("id_order").HeaderText = "序号"
        DataGridView1.Columns("id_order").Width = "40"
        ' id_order is hidden but remains in each row, so the move buttons can still read it from
        ' CurrentRow.
        DataGridView1.Columns("id_order").Visible = False
    End Sub

    ''' <summary>
    ''' Deletes the selected payment method after confirmation, but only when no members_order row
    ''' refers to it through id_pay.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim conn As System.Data.OleDb.OleDbConnection
        Dim cmd As System.Data.OleDb.OleDbCommand
        Dim reader As System.Data.OleDb.OleDbDataReader
        Dim sql As String
        Dim iResult As DialogResult
        Dim intValue As Integer
        Dim intTemp As Integer
        ' With an empty grid CurrentRow has nothing to read, so every action is skipped.
        If DataGridView1.RowCount > 0 Then
            conn = New System.Data.OleDb.OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)

            intTemp = 0
            iResult = MessageBox.Show("您确实要删除么？", "红豆婚介管理软件", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If iResult = DialogResult.Yes Then
                intValue = DataGridView1.CurrentRow.Cells("id").Value
                '检查是否被订单使用

                conn.Open()
                ' OleDb binds parameters by position, not by name; the name only serves to look
                ' the parameter up in the Parameters collection.
                sql = "select count(*) from members_order where id_pay=@id_pay"
                cmd = New System.Data.OleDb.OleDbCommand(sql, conn)
                cmd.Parameters.Add(New System.Data.OleDb.OleDbParameter("@id_pay", OleDbType.Integer))
                cmd.Parameters("@id_pay").Value = intValue
                reader = cmd.ExecuteReader()
                If reader.Read Then
                    ' intTemp stays 0 if the reader returns no row.
                    intTemp = reader(0)
                End If
                conn.Close()
                ' Example: if three orders use this id, intTemp is 3, the delete is skipped and
                ' the message is shown instead.
                If intTemp = 0 Then
                    conn.Open()
                    sql = "delete from order_pay where id=@id"
                    cmd = New System.Data.OleDb.OleDbCommand(sql, conn)
                    cmd.Parameters.Add(New System.Data.OleDb.OleDbParameter("@id", OleDbType.Integer))
                    cmd.Parameters("@id").Value = intValue
                    cmd.ExecuteNonQuery()
                    conn.Close()

                    load_data()
                Else
                    MessageBox.Show("此支付方式已经在订单数据库中使用，请先调整订单数据再删除！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Moves the selected row up by swapping its id_order with the row numbered next lower.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim conn As System.Data.OleDb.OleDbConnection
        Dim cmd As System.Data.OleDb.OleDbCommand
        Dim reader As System.Data.OleDb.OleDbDataReader
        Dim sql As String
        Dim intID As Integer
        Dim intOrder As Integer
        Dim intOrderPre As Integer
        Dim intOrderMin As Integer
        If DataGridView1.RowCount > 0 Then
            conn = New System.Data.OleDb.OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
            intID = DataGridView1.CurrentRow.Cells("id").Value
            intOrder = DataGridView1.CurrentRow.Cells("id_order").Value
            ' NeighbourOrder is called with True here; its result is the id_order value of the row
            ' the selected row trades places with.
            intOrderPre = NeighbourOrder("order_pay", intOrder, True)
            ' The default of 1 is kept when MIN returns NULL for an empty table.
            intOrderMin = 1
            conn.Open()
            sql = "select min(id_order) from order_pay"
            cmd = New System.Data.OleDb.OleDbCommand(sql, conn)
            reader = cmd.ExecuteReader()
            If reader.Read Then
                If reader.IsDBNull(0) Then

                Else
                    intOrderMin = reader(0)
                End If
            End If
            conn.Close()
            ' A row already holding the smallest id_order cannot move up, so the database is left
            ' unchanged.
            If intOrder = intOrderMin Then
                '顶端
                MessageBox.Show("已经到最顶端了，不能移动了！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                conn.Open()
                ' Example with selected 5 and neighbour 4: 5 becomes 10000, 4 becomes 5, then
                ' 10000 becomes 4. Without the parking step, the second update would make two rows
                ' hold 5 and the third could not tell them apart.
                sql = "Update  order_pay set id_order=10000 where id_order=@id_order"
                cmd = New System.Data.OleDb.OleDbCommand(sql, conn)
                cmd.Parameters.Add(New System.Data.OleDb.OleDbParameter("@id_order", OleDbType.Integer))
                cmd.Parameters("@id_order").Value = intOrder
                cmd.ExecuteNonQuery()
                sql = "Update  order_pay set id_order=id_order+1 where id_order=@id_order"
                cmd = New System.Data.OleDb.OleDbCommand(sql, conn)
                cmd.Parameters.Add(New System.Data.OleDb.OleDbParameter("@id_order", OleDbType.Integer))
                cmd.Parameters("@id_order").Value = intOrderPre
                cmd.ExecuteNonQuery()
                sql = "Update  order_pay set id_order=@id_order where id_order=10000"
                cmd = New System.Data.OleDb.OleDbCommand(sql, conn)
                cmd.Parameters.Add(New System.Data.OleDb.OleDbParameter("@id_order", OleDbType.Integer))
                cmd.Parameters("@id_order").Value = intOrderPre
                cmd.ExecuteNonQuery()
                ' All three updates share one open connection and run in sequence, then the grid
                ' is reloaded to show the new order.
                conn.Close()
                load_data()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Mirror of Button4: swaps with the row numbered next higher. Example, moving 3 down: 3 becomes
    ''' 10000, 4 becomes 3, then 10000 becomes 4.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Dim conn As System.Data.OleDb.OleDbConnection
        Dim cmd As System.Data.OleDb.OleDbCommand
        Dim reader As System.Data.OleDb.OleDbDataReader
        Dim sql As String
        Dim intID As Integer
        Dim intOrder As Integer
        Dim intOrderNext As Integer
        Dim intOrderMax As Integer
        If DataGridView1.RowCount > 0 Then
            conn = New System.Data.OleDb.OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
            intID = DataGridView1.CurrentRow.Cells("id").Value
            intOrder = DataGridView1.CurrentRow.Cells("id_order").Value
            ' Called with False, the mirror of the move-up call; the result is the id_order the
            ' selected row takes.
            intOrderNext = NeighbourOrder("order_pay", intOrder, False)
            ' Kept when MAX returns NULL for an empty table.
            intOrderMax = 1
            conn.Open()
            sql = "select max(id_order) from order_pay"
            cmd = New System.Data.OleDb.OleDbCommand(sql, conn)
            reader = cmd.ExecuteReader()
            If reader.Read Then
                If reader.IsDBNull(0) Then

                Else
                    intOrderMax = reader(0)
                End If
            End If
            conn.Close()
            If intOrder = intOrderMax Then
                '底端
                MessageBox.Show("已经到最底端了，不能移动了！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                conn.Open()
                sql = "Update order_pay set id_order=10000 where id_order=@id_order"
                cmd = New System.Data.OleDb.OleDbCommand(sql, conn)
                cmd.Parameters.Add(New System.Data.OleDb.OleDbParameter("@id_order", OleDbType.Integer))
                cmd.Parameters("@id_order").Value = intOrder
                cmd.ExecuteNonQuery()
                ' Shifts the neighbour back by one, into the slot the parked row left.
                sql = "Update order_pay set id_order=id_order-1 where id_order=@id_order"
                cmd = New System.Data.OleDb.OleDbCommand(sql, conn)
                cmd.Parameters.Add(New System.Data.OleDb.OleDbParameter("@id_order", OleDbType.Integer))
                cmd.Parameters("@id_order").Value = intOrderNext
                cmd.ExecuteNonQuery()
                sql = "Update order_pay set id_order=@id_order where id_order=10000"
                cmd = New System.Data.OleDb.OleDbCommand(sql, conn)
                cmd.Parameters.Add(New System.Data.OleDb.OleDbParameter("@id_order", OleDbType.Integer))
                cmd.Parameters("@id_order").Value = intOrderNext
                cmd.ExecuteNonQuery()
                conn.Close()
                load_data()
            End If
        End If
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' Closing fires FormClosing, which rewrites the XML export.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Opens the add dialog modally and reloads the grid only when the dialog returns OK, so a
    ''' cancelled add causes no requery.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Dim dig As order_pay_add
        dig = New order_pay_add()
        Call Module1.SetMid(dig)
        If dig.ShowDialog() = DialogResult.OK Then
            load_data()
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim dig As order_pay_edit
        Dim intID As Integer
        If DataGridView1.RowCount > 0 Then
            intID = DataGridView1.CurrentRow.Cells("id").Value
            ' The selected row's id is passed to the edit dialog, which gets no other data from
            ' this form.
            dig = New order_pay_edit(intID)
            Call Module1.SetMid(dig)
            If dig.ShowDialog() = DialogResult.OK Then
                load_data()
            End If
        End If
    End Sub
End Class
