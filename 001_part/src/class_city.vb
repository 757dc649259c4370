Imports System.Data.OleDb
Imports System.Configuration

''' <summary>
''' 居住地 list (whz_city) in id_order order, as the other data_* lists: add, delete unless a member
''' uses it, rename, move up/down. data_ads is the same list over whz_ads (工作地).
''' </summary>
Public Class class_city
    ''' <summary>
    ''' Set once by the constructor and concatenated straight into every SQL text, so they must be
    ''' fixed table and column names, never user input.
    ''' </summary>
    Private table_name, user_column, item_name As String

    Public Sub New()
        Me.New("whz_city", "id_city", "居住地")
    End Sub

    ''' <summary>
    ''' Protected so a subclass such as data_ads can reuse the whole form over another table.
    ''' user_column is the members_user column that refers to this list's ids.
    ''' </summary>
    Protected Sub New(ByVal tableName As String, ByVal userColumn As String, ByVal itemName As String)
        InitializeComponent()
        table_name = tableName
        user_column = userColumn
        item_name = itemName
        Me.Text = itemName & "维护"
    End Sub

    Private Sub class_city_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        load_data()
    End Sub

    Public Sub load_data()
        Dim DNS As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim ds As New DataSet()
        DNS.Open()
        Dim da As New OleDbDataAdapter("select id,id_name,id_order from " & table_name & " order by id_order asc", DNS)
        da.Fill(ds)
        DataGridView1.DataSource = ds.Tables(0)
        DNS.Close()

        DataGridView1.AllowUserToAddRows = False
        DataGridView1.ReadOnly = True
        DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        DataGridView1.Columns("id").HeaderText = "编号"
        DataGridView1.Columns("id").Width = "40"
        DataGridView1.Columns("id_name").HeaderText = item_name
        DataGridView1.Columns("id_name").Width = "90"
        ' id_order is hidden but stays in the grid, because move_row reads it from the current
        ' row.
        DataGridView1.Columns("id_order").Visible = False
    End Sub

    Private Sub DataGridView1_RowPostPaint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles DataGridView1.RowPostPaint
        Dim dr As New Drawing.SolidBrush(DataGridView1.RowHeadersDefaultCellStyle.ForeColor)
        e.Graphics.DrawString((e.RowIndex + 1).ToString(System.Globalization.CultureInfo.CurrentUICulture), DataGridView1.DefaultCellStyle.Font, dr, e.RowBounds.Location.X + 20, e.RowBounds.Location.Y + 4)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Passes a name limit of 15 characters. The list reloads only when the dialog returns OK.
        Dim add_business As New data_item_add(table_name, item_name, 15)
        SetMid(add_business)
        If add_business.ShowDialog() = Windows.Forms.DialogResult.OK Then
            load_data()
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If DataGridView1.RowCount = 0 Then Exit Sub
        If MessageBox.Show("您确实要删除么？", "红豆婚介管理软件", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            Dim rowID As Integer = DataGridView1.CurrentRow.Cells("id").Value
            Dim DNS As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
            DNS.Open()
            ' Counts members whose column holds this id; the row is deleted only when that count
            ' is zero.
            Dim dbcomm As New OleDbCommand("select count(*) from members_user where " & user_column & "=@id", DNS)
            dbcomm.Parameters.Add("@id", OleDbType.Integer).Value = rowID
            If CInt(dbcomm.ExecuteScalar()) = 0 Then
                dbcomm = New OleDbCommand("delete from " & table_name & " where id=@id", DNS)
                dbcomm.Parameters.Add("@id", OleDbType.Integer).Value = rowID
                dbcomm.ExecuteNonQuery()
                ' The connection is closed before load_data, which opens its own.
                DNS.Close()
                load_data()
            Else
                DNS.Close()
                MessageBox.Show("此" & item_name & "已经在会员数据库中使用，请先调整会员" & item_name & "再删除！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If DataGridView1.RowCount > 0 Then
            Dim edit_business As New data_item_edit(table_name, item_name, 15, DataGridView1.CurrentRow.Cells("id").Value)
            SetMid(edit_business)
            If edit_business.ShowDialog() = Windows.Forms.DialogResult.OK Then
                load_data()
            End If
        End If
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' A step of -1 moves up, with the smallest id_order as the top edge; Button6 moves down
        ' with the largest as the bottom edge.
        move_row(-1, "min", "已经到最顶端了，不能移动了！")
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        move_row(1, "max", "已经到最底端了，不能移动了！")
    End Sub

    ''' <summary>
    ''' Swaps the current row's id_order with its neighbour's through the parking value 10000, as
    ''' the other lists do.
    ''' </summary>
    Private Sub move_row(ByVal steps As Integer, ByVal edge As String, ByVal edge_text As String)
        If DataGridView1.RowCount = 0 Then Exit Sub
        Dim order_size As Integer = DataGridView1.CurrentRow.Cells("id_order").Value
        Dim DNS As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        DNS.Open()
        ' If the current row already holds the edge value, nothing moves.
        If CInt(New OleDbCommand("select " & edge & "(id_order) from " & table_name, DNS).ExecuteScalar()) = order_size Then
            DNS.Close()
            MessageBox.Show(edge_text, "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' Three updates swap two id_order values with 10000 as a parking value. Moving 3 up gives
        ' 3→10000, 2→3, 10000→2; without parking, the second update would leave both rows at 3.
        ' The neighbour is found by value, so the swap relies on consecutive id_order values below
        ' 10000.
        For Each pair As Integer() In New Integer()() {New Integer() {order_size, 10000}, New Integer() {order_size + steps, order_size}, New Integer() {10000, order_size + steps}}
            Dim dbcomm As New OleDbCommand("update " & table_name & " set id_order=@new where id_order=@old", DNS)
            dbcomm.Parameters.Add("@new", OleDbType.Integer).Value = pair(1)
            dbcomm.Parameters.Add("@old", OleDbType.Integer).Value = pair(0)
            dbcomm.ExecuteNonQuery()
        Next
        DNS.Close()
        load_data()
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Me.Close()
    End Sub
End Class
