' Shows, adds, edits and deletes the orders of one member, whose number comes into the constructor
' and is kept in MemberId. On load it checks the logged-in admin's order permission, puts the
' member's name in the title, fills four combo boxes from lookup tables and then calls LoadData.
' LoadData refills the grid, the count and the total, and the add, edit and delete handlers call
' it again after they change data. Adding checks the matchmaker number and the amount, takes a new
' order number from Card_id and inserts a row. Editing opens members_order_edit, and deleting
' removes selected rows whose state is 1.
Imports System.Data.OleDb
Imports System.Configuration
Public Class member_order
    ''' <summary>
    ''' Member number that every query here filters on (members_user.id_num and
    ''' members_order.id_num); it is also written as id_num on each new order.
    ''' </summary>
    Public MemberId As Integer
    ''' <summary>
    ''' Helper used to turn stored codes into display text in CellFormatting and to pass typed text
    ''' through ToDBC when a text box loses focus.
    ''' </summary>
    Dim basic As New Basic
#Region "窗体加载"
    ''' <summary>
    ''' InitializeComponent must run before MemberId is set, so the controls exist by the time the
    ''' Load handler reads MemberId.
    ''' </summary>
    Sub New(ByVal txtValue As Integer)
        InitializeComponent()
        MemberId = txtValue
    End Sub
    Private Sub member_order_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim conn As OleDb.OleDbConnection
        Dim strSQL As String
        Dim cmd As OleDb.OleDbCommand
        Dim reader As OleDb.OleDbDataReader
        Dim id_admin_number As Integer
        Dim id_login_user As Integer
        Dim Adapter As OleDb.OleDbDataAdapter
        Dim ds As DataSet
        strSQL = ""
        id_login_user = 0
        id_admin_number = 0
        ' The "DNS" entry in the config connection strings; the same connection object is opened
        ' and closed around each query below.
        conn = New OleDb.OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        conn.Open()
        ' Reads the id_a11 column of the logged-in admin's row, keyed by Login_UserId; a missing
        ' row leaves id_admin_number at 0.
        strSQL = "select id_a11 from members_admin where id=" & Login_UserId & ""
        cmd = New OleDb.OleDbCommand(strSQL, conn)
        reader = cmd.ExecuteReader
        If reader.Read Then
            id_admin_number = reader(0)
        End If
        conn.Close()
        ' A zero flag, or no admin row at all, counts as no order permission.
        If id_admin_number = 0 Then
            MessageBox.Show("订单管理权限不够！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Me.Close()
        End If
        conn.Open()
        ' Besides the name for the title, id_login_user is read here so that ComboBox4 can
        ' preselect it once that list is bound.
        strSQL = "select id_truename,id_login_user from members_user where id_num=" & MemberId & ""
        cmd = New OleDb.OleDbCommand(strSQL, conn)
        reader = cmd.ExecuteReader
        If reader.Read Then
            Me.Text = reader("id_truename") & "__个人订单"
            id_login_user = reader(1)
        End If
        conn.Close()


        conn.Open()
        ' Each lookup table is read in id_order order, so the combo boxes list entries in that
        ' order rather than by id.
        strSQL = "select  * from order_zt order by id_order asc"
        Adapter = New OleDbDataAdapter(strSQL, conn)
        ds = New DataSet
        Adapter.Fill(ds)
        ' DisplayMember and ValueMember are set before DataSource, so SelectedValue returns the id
        ' column that Button3_Click writes into the order.
        Me.ComboBox1.DisplayMember = "id_name"   '显示的值
        Me.ComboBox1.ValueMember = "id"
        Me.ComboBox1.DataSource = ds.Tables(0)
        conn.Close()

        conn.Open()
        strSQL = "select  * from order_pay order by id_order asc"
        Adapter = New OleDbDataAdapter(strSQL, conn)
        ds = New DataSet
        Adapter.Fill(ds)
        Me.ComboBox2.DisplayMember = "id_name"   '显示的值
        Me.ComboBox2.ValueMember = "id"
        Me.ComboBox2.DataSource = ds.Tables(0)
        conn.Close()

        conn.Open()
        strSQL = "select  * from order_service order by id_order asc"
        Adapter = New OleDbDataAdapter(strSQL, conn)
        ds = New DataSet
        Adapter.Fill(ds)
        Me.ComboBox3.DisplayMember = "id_name"   '显示的值
        Me.ComboBox3.ValueMember = "id"
        Me.ComboBox3.DataSource = ds.Tables(0)
        conn.Close()

        conn.Open()
        strSQL = "select  * from members_admin  order by id asc"
        Adapter = New OleDbDataAdapter(strSQL, conn)
        ds = New DataSet
        Adapter.Fill(ds)
        Me.ComboBox4.DisplayMember = "admin_name"   '显示的值
        Me.ComboBox4.ValueMember = "id"
        Me.ComboBox4.DataSource = ds.Tables(0)
        conn.Close()
        ' This only works after ComboBox4 has been bound; if the value matches no admin id, the
        ' box keeps its default item.
        Me.ComboBox4.SelectedValue = id_login_user

        ' Only the order-time picker shows hours and minutes; the start and end pickers keep their
        ' designer format.
        Me.DateTimePicker3.CustomFormat = "yyyy'年'MM'月'dd'日' HH'时'mm'分'"
        Me.DateTimePicker3.Format = DateTimePickerFormat.Custom
        LoadData()
    End Sub
#End Region
#Region "显示订单列表"
    Sub LoadData()
        Dim conn As OleDb.OleDbConnection
        Dim strSQL As String
        Dim Adapter As OleDb.OleDbDataAdapter
        Dim ds As DataSet
        Dim reader As OleDb.OleDbDataReader
        Dim cmd As OleDb.OleDbCommand
        conn = New OleDb.OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        strSQL = ""
        ' With no blank new row, RowCount equals the number of orders, which the count in Label1
        ' relies on.
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
        Me.DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        Me.DataGridView1.ColumnHeadersDefaultCellStyle.WrapMode = DataGridViewTriState.False
        Me.DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.ReadOnly = True
        conn.Open()
        ' The column list must keep these names, because the header, width and formatting code
        ' below looks columns up by name. Newest orders come first.
        strSQL = "select id_no,id_date,id_from_date,id_end_date,id_pay,id_pay_class,id_money,id_zt from members_order  where id_num=" & MemberId & " order by id_date desc"
        Adapter = New OleDbDataAdapter(strSQL, conn)
        ds = New DataSet
        Adapter.Fill(ds)
        Me.DataGridView1.DataSource = ds.Tables(0)
        conn.Close()
        ' Label1 is rebuilt from scratch each time, and the total is appended after it.
        Label1.Text = "总共有" & DataGridView1.RowCount & "条记录"
        conn.Open()
        ' With no orders, SUM returns NULL rather than 0, so the IsDBNull branch shows a zero
        ' total.
        strSQL = "select sum(id_money) from members_order where id_num=" & MemberId & ""
        cmd = New OleDb.OleDbCommand(strSQL, conn)
        reader = cmd.ExecuteReader
        If reader.Read Then
            If reader.IsDBNull(0) Then
                Label1.Text &= "，总计" & FormatCurrency(0, 2) & "元。"
            Else
                Label1.Text &= "，总计" & FormatCurrency(reader(0), 2) & "元。"
            End If
        End If
        conn.Close()
        ' Column widths are given as strings and converted to Integer. The header texts matter,
        ' because DataGridView1_CellFormatting picks its conversions by header text, so renaming a
        ' header here would stop that column from being converted.
        Me.DataGridView1.Columns("id_no").HeaderText = "订单编号"
        Me.DataGridView1.Columns("id_no").Width = "80"
        Me.DataGridView1.Columns("id_date").HeaderText = "下单时间"
        Me.DataGridView1.Columns("id_date").Width = "105"
        Me.DataGridView1.Columns("id_from_date").HeaderText = "开始时间"
        Me.DataGridView1.Columns("id_from_date").Width = "90"
        Me.DataGridView1.Columns("id_end_date").HeaderText = "结束时间"
        Me.DataGridView1.Columns("id_end_date").Width = "90"
        Me.DataGridView1.Columns("id_pay").HeaderText = "支付方式"
        Me.DataGridView1.Columns("id_pay").Width = "70"
        Me.DataGridView1.Columns("id_pay_class").HeaderText = "服务项目"
        Me.DataGridView1.Columns("id_pay_class").Width = "70"
        Me.DataGridView1.Columns("id_money").HeaderText = "金额"
        Me.DataGridView1.Columns("id_money").Width = "80"
        Me.DataGridView1.Columns("id_zt").HeaderText = "状态"
        Me.DataGridView1.Columns("id_zt").Width = "50"
    End Sub
#End Region
#Region "订单添加"
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim strSQL As String
        Dim Tmpstr As String
        Dim Tmplen As Integer
        Dim conn As OleDb.OleDbConnection
        Dim cmd As OleDb.OleDbCommand
        Dim reader As OleDb.OleDbDataReader
        Dim id_user_name As String
        conn = New OleDb.OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        strSQL = ""
        '检测是数据是否合法   
        '牵线编号
        Tmpstr = Trim(TextBox1.Text)
        Tmplen = Len(Tmpstr)
        id_user_name = ""
        ' Checks run in a fixed order: matchmaker number, amount, then owning matchmaker. The
        ' first failure shows a message and leaves without touching the database.
        If Tmplen = 0 Then
            MessageBox.Show("牵线编号不能为空", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            TextBox1.Focus()
            Exit Sub
        Else
            If IsNumeric(TextBox1.Text) Then
                ' A number of 0 is accepted and skips the member lookup; any other number must
                ' match a members_user row.
                If CDbl(TextBox1.Text) = 0 Then
                Else
                    conn.Open()
                    ' CInt runs on the raw text, so a value with decimals is rounded before it is
                    ' looked up.
                    strSQL = "select id_truename from members_user where id_num=" & CInt(TextBox1.Text) & ""
                    cmd = New OleDb.OleDbCommand(strSQL, conn)
                    reader = cmd.ExecuteReader
                    If reader.Read Then
                        id_user_name = reader(0)
                        conn.Close()
                    Else
                        conn.Close()
                        MessageBox.Show("无此牵线编号!", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                        Exit Sub
                    End If
                    conn.Close()
                End If
            Else
                MessageBox.Show("牵线编号为数字!", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                Exit Sub
            End If
            '订单金额
            Tmpstr = Trim(TextBox2.Text)
            Tmplen = Len(Tmpstr)
            If Tmplen = 0 Then
                MessageBox.Show("订单金额不能为空", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                TextBox2.Focus()
                Exit Sub
            Else
                If IsNumeric(TextBox2.Text) Then
                Else
                    MessageBox.Show("订单金额为数字!", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                    Exit Sub
                End If
            End If
            '所属红娘
            If ComboBox4.Text = "" Then
                MessageBox.Show("所属红娘不能为空!", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                ComboBox4.Focus()
                Exit Sub
            End If
            ' Tests the number again together with a button's Enabled state before anything is
            ' written.
            If Not CDbl(TextBox1.Text) = 0 And Not Button3.Enabled Then
                MessageBox.Show("无此会员编号!", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                TextBox1.Focus()
                Exit Sub
            End If
            conn.Open()
            ' OleDb ignores parameter names and binds by position, so the Add calls below must
            ' keep the same order as the placeholders in this statement.
            strSQL = "insert into members_order(id_no,id_num,id_date,id_pay,id_pay_class,id_zt,id_money,id_fw_name,id_from_date,id_end_date,id_from,id_user) values(@id_no,@id_num,@id_date,@id_pay,@id_pay_class,@id_zt,@id_money,@id_fw_name,@id_from_date,@id_end_date,@id_from,@id_user)"
            cmd = New OleDb.OleDbCommand(strSQL, conn)
            cmd.Parameters.Add(New OleDb.OleDbParameter("@id_no", OleDbType.Double))
            ' The order number is worked out here, just before the insert, from the current
            ' highest id_no.
            cmd.Parameters("@id_no").Value = Card_id()
            cmd.Parameters.Add(New OleDb.OleDbParameter("@id_num", OleDbType.Integer))
            cmd.Parameters("@id_num").Value = MemberId
            cmd.Parameters.Add(New OleDb.OleDbParameter("@id_date", OleDb.OleDbType.Date))
            cmd.Parameters("@id_date").Value = DateTimePicker3.Value
            cmd.Parameters.Add(New OleDb.OleDbParameter("@id_pay", OleDbType.Integer))
            cmd.Parameters("@id_pay").Value = ComboBox2.SelectedValue
            cmd.Parameters.Add(New OleDb.OleDbParameter("@id_pay_class", OleDbType.Integer))
            cmd.Parameters("@id_pay_class").Value = ComboBox3.SelectedValue
            cmd.Parameters.Add(New OleDb.OleDbParameter("@id_zt", OleDbType.Integer))
            cmd.Parameters("@id_zt").Value = ComboBox1.SelectedValue
            cmd.Parameters.Add(New OleDb.OleDbParameter("@id_money", OleDbType.Double))
            ' The amount goes in as a Double, as id_money is, so the cents that the numeric check
            ' accepts are kept.
            cmd.Parameters("@id_money").Value = TextBox2.Text
            cmd.Parameters.Add(New OleDb.OleDbParameter("@id_fw_name", OleDbType.VarChar))
            ' id_pay_class stores the service's id, and id_fw_name stores its display text as
            ' shown in ComboBox3.
            cmd.Parameters("@id_fw_name").Value = ComboBox3.Text
            cmd.Parameters.Add(New OleDb.OleDbParameter("@id_from_date", OleDbType.Date))
            cmd.Parameters("@id_from_date").Value = DateTimePicker1.Value
            cmd.Parameters.Add(New OleDb.OleDbParameter("@id_end_date", OleDbType.Date))
            cmd.Parameters("@id_end_date").Value = DateTimePicker2.Value
            cmd.Parameters.Add(New OleDb.OleDbParameter("@id_from", OleDbType.Integer))
            ' The matchmaker number typed in TextBox1 is stored as id_from, converted to Integer
            ' by the parameter type.
            cmd.Parameters("@id_from").Value = TextBox1.Text
            cmd.Parameters.Add(New OleDb.OleDbParameter("@id_user", OleDbType.Integer))
            cmd.Parameters("@id_user").Value = ComboBox4.SelectedValue
            cmd.ExecuteNonQuery()
            conn.Close()
            ' After a successful insert the form switches to the first tab and reloads, so the new
            ' order shows at the top of the list.
            Me.TabControl1.SelectedIndex = 0
            LoadData()
        End If

    End Sub
#End Region

#Region "订单号生成"
    ''' <summary>
    ''' Order numbers are today's date as eight digits followed by a four-digit daily counter, held
    ''' as a Double. If the highest number already starts with today's digits and ends in 0007, the
    ''' next one ends in 0008. On any other day the counter restarts at 0001.
    ''' </summary>
    Function Card_id() As Double
        Dim strSQL As String
        Dim cmd As OleDb.OleDbCommand
        Dim conn As OleDb.OleDbConnection
        Dim reader As OleDb.OleDbDataReader
        Dim Tmpstr As String
        Dim strDate As String
        Tmpstr = ""
        conn = New OleDb.OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        ' The paired quotes are empty literals, so the result is year, month and day as eight
        ' digits with nothing between them.
        strDate = Format(Date.Today, "yyyy''MM''dd")
        Card_id = 0
        conn.Open()
        strSQL = "select max(id_no) from members_order"
        cmd = New OleDb.OleDbCommand(strSQL, conn)
        reader = cmd.ExecuteReader
        If reader.Read Then
            ' An empty table gives NULL from MAX, which starts the counter at 0001.
            If reader.IsDBNull(0) Then
                Card_id = CDbl(strDate & "0001")
            Else
                ' The highest id_no is turned into text and its first eight characters are
                ' compared with today's digits, so only an existing number from today is carried
                ' on.
                If Strings.Left(reader(0), 8) = strDate Then
                    Card_id = reader(0) + 1
                Else
                    Card_id = CDbl(strDate & "0001")
                End If

            End If
        End If
        conn.Close()
    End Function
#End Region
#Region "订单详细"
    ''' <summary>
    ''' Opens the edit dialog for the current row's order number and reloads the list only when the
    ''' dialog returns OK.
    ''' </summary>
    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        Dim id_no As Double
        Dim member_service As members_order_edit
        If DataGridView1.RowCount > 0 Then
            id_no = CDbl(DataGridView1.CurrentRow.Cells("id_no").Value)
            member_service = New members_order_edit(id_no)
            SetMid(member_service)
            If member_service.ShowDialog() = Windows.Forms.DialogResult.OK Then
                LoadData()
            End If
        End If
    End Sub
#End Region
#Region "值转化"
    ''' <summary>
    ''' Runs for every cell drawn and swaps the stored value for display text. The column is chosen
    ''' by header text, so these strings must match the headers set in LoadData.
    ''' </summary>
    Private Sub DataGridView1_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DataGridView1.CellFormatting
        If DataGridView1.Columns(e.ColumnIndex).HeaderText = "支付方式" Then
            ' Pay, service and state codes are replaced with whatever the Basic helpers return for
            ' the stored value.
            e.Value = basic.NumtopayName_CodeXML(e.Value)
        End If
        If DataGridView1.Columns(e.ColumnIndex).HeaderText = "服务项目" Then
            e.Value = basic.NumtoServiceName_CodeXML(e.Value)
        End If
        If DataGridView1.Columns(e.ColumnIndex).HeaderText = "状态" Then
            e.Value = basic.OrderState_Code(e.Value)
        End If
        If DataGridView1.Columns(e.ColumnIndex).HeaderText = "开始时间" Then
            e.Value = Format(e.Value, "yyyy'年'MM'月'dd'日'")
        End If
        If DataGridView1.Columns(e.ColumnIndex).HeaderText = "结束时间" Then
            e.Value = Format(e.Value, "yyyy'年'MM'月'dd'日'")
        End If
        If DataGridView1.Columns(e.ColumnIndex).HeaderText = "金额" Then
            e.Value = FormatCurrency(e.Value, 2)
        End If
    End Sub
#End Region
#Region "自动编号"
    ''' <summary>
    ''' Writes a 1-based row number into the row header, 20 pixels in from the row's left edge and 4
    ''' down. The brush is disposed after each row is painted.
    ''' </summary>
    Private Sub DataGridView1_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles DataGridView1.RowPostPaint
        Dim b As New SolidBrush(DataGridView1.RowHeadersDefaultCellStyle.ForeColor)
        e.Graphics.DrawString((e.RowIndex + 1).ToString(System.Globalization.CultureInfo.CurrentUICulture), DataGridView1.DefaultCellStyle.Font, b, e.RowBounds.Location.X + 20, e.RowBounds.Location.Y + 4)
        b.Dispose()
    End Sub
#End Region
#Region "订单修改"
    ''' <summary>
    ''' Same flow as the double-click handler, started from the button for the current row.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim id_no As Double
        Dim member_service As members_order_edit
        If DataGridView1.RowCount > 0 Then
            id_no = CDbl(DataGridView1.CurrentRow.Cells("id_no").Value)
            member_service = New members_order_edit(id_no)
            SetMid(member_service)
            If member_service.ShowDialog() = Windows.Forms.DialogResult.OK Then
                LoadData()
            End If
        End If
    End Sub
#End Region
#Region "订单删除"
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim id_no As Double
        Dim id_zt As Integer
        Dim Tmpstr As String
        Dim ask As System.Windows.Forms.DialogResult
        Dim cmd As OleDb.OleDbCommand
        Dim conn As OleDb.OleDbConnection
        Dim i As Integer
        Dim j As Integer

        ' Only the current row's state decides whether the prompt appears; a state other than 1
        ' gets the warning and deletes nothing.
        If DataGridView1.RowCount > 0 Then
            id_no = CDbl(DataGridView1.CurrentRow.Cells("id_no").Value)
            id_zt = CInt(DataGridView1.CurrentRow.Cells("id_zt").Value)
            Tmpstr = ""
            If id_zt = 1 Then
                ask = System.Windows.Forms.MessageBox.Show("您确定要删除约见信息吗？", "红豆婚介管理软件", System.Windows.Forms.MessageBoxButtons.OKCancel, System.Windows.Forms.MessageBoxIcon.Question)
                If ask = System.Windows.Forms.DialogResult.OK Then
                    conn = New OleDb.OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
                    ' With full-row selection, SelectedRows holds every highlighted row. If none
                    ' are selected, the loop does not run and only the reload happens.
                    j = DataGridView1.SelectedRows.Count - 1
                    For i = 0 To j
                        ' Cells(0) is id_no, since it is the first column in the LoadData query.
                        id_no = CDbl(DataGridView1.SelectedRows(i).Cells(0).Value)
                        ' Each selected row is checked on its own, so rows in other states are
                        ' skipped without a message.
                        If CInt(DataGridView1.SelectedRows(i).Cells("id_zt").Value) = 1 Then
                            conn.Open()
                            Tmpstr = "delete from members_order where id_no=" & id_no & ""
                            cmd = New OleDb.OleDbCommand(Tmpstr, conn)
                            cmd.ExecuteNonQuery()
                            conn.Close()
                        End If
                    Next
                    LoadData()
                End If
            Else
                MessageBox.Show("订单记录只能删除‘进行中’的！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            End If
        End If
    End Sub
#End Region
#Region "数据换算"

    '数据换算
    '大写转小写
    Private Sub TextBox1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.Leave
        ' The matchmaker number is passed through ToDBC when focus leaves the box, before the add
        ' handler reads it.
        TextBox1.Text = basic.ToDBC(TextBox1.Text)
    End Sub
    '自动检测会员编号是否存在
    Private Sub TextBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ' Keeps Button4 in step with the typed number: it is enabled only when the number matches
        ' a member whose id_num is greater than zero.
        Dim Tmpstr, Tmpstr1 As String
        Dim Tmpstr2 As Integer
        Dim cmd As OleDb.OleDbCommand
        Dim conn As OleDb.OleDbConnection
        Dim reader As OleDb.OleDbDataReader
        Dim count_id As Integer
        conn = New OleDb.OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Tmpstr = ""
        Tmpstr1 = Trim(Me.TextBox1.Text)
        Tmpstr2 = Len(Tmpstr1)
        count_id = 0
        ' Empty or non-numeric text skips the query, leaves count_id at 0 and disables Button4.
        If Tmpstr2 > 0 Then
            If IsNumeric(TextBox1.Text) Then
                conn.Open()
                Tmpstr = "select id_num from members_user where id_num=" & CInt(TextBox1.Text) & ""
                cmd = New OleDb.OleDbCommand(Tmpstr, conn)
                reader = cmd.ExecuteReader
                If reader.Read Then
                    count_id = reader(0)
                End If
                conn.Close()
            End If
        End If
        If count_id > 0 Then
            '存在
            Button4.Enabled = True
        Else
            '不存在
            Button4.Enabled = False
        End If
    End Sub
#End Region
#Region "会员资料查看"
    ''' <summary>
    ''' Opens MemberInfo for the typed member number. It depends on Button4 being enabled only after
    ''' TextBox1_TextChanged has found that member.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim member_id As Integer
        Dim member_info As MemberInfo
        member_id = CInt(TextBox1.Text)
        member_info = New MemberInfo(member_id)
        SetMid(member_info)
        member_info.ShowDialog()
    End Sub
#End Region
    ''' <summary>
    ''' The amount gets the same ToDBC pass as the matchmaker number before the add handler runs its
    ''' numeric check.
    ''' </summary>
    Private Sub TextBox2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox2.Leave
        TextBox2.Text = basic.ToDBC(TextBox2.Text)
    End Sub
End Class
