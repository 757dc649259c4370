' Lists the members whose birthday matches a month-day string and texts them a greeting through an
' SMS web-service proxy, moving each one that succeeds from the pending grid to the sent grid. The
' constructor stores that string before Load runs. Load checks the logged-in user's SMS
' permission, fills DataGridView1 from members_user and builds DataGridView2's empty columns to
' match. Button1 validates the message and the prepaid balance, then sends to each listed member.
' After each success it updates the balance, writes ledger and send-log rows and marks the member
' as done for this year. Every database step opens and then closes its own connection from the
' "DNS" connection string.
Imports System.Data.OleDb
Imports System.Net.NetworkInformation
Public Class member_birth_SMS
    ''' <summary>
    ''' Month-day text matched against Mid(id_birth,6,5), which takes five characters starting at
    ''' the sixth; for an id_birth of "1990-05-12" that gives "05-12".
    ''' </summary>
    Public birth As String
    ''' <summary>
    ''' Used for getPageCount, which scales the per-message price, and for Card_id_uu, which
    ''' supplies the ledger's id_no.
    ''' </summary>
    Dim basicTool As New Basic
    ''' <summary>
    ''' InitializeComponent must run first so the controls exist, and birth must be set here because
    ''' Load's query reads it.
    ''' </summary>
    Sub New(ByVal txtValue As String)
        InitializeComponent()
        birth = txtValue
    End Sub

    ''' <summary>
    ''' Only a members_admin row whose id_a10 is 0 stops the form; if no row matches Login_UserId,
    ''' the check is skipped and the grids are loaded.
    ''' </summary>
    Private Sub member_birth_SMS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim conn As New OleDbConnection(System.Configuration.ConfigurationManager.ConnectionStrings("DNS").ConnectionString) '连接数据库
        Dim cmd As OleDbCommand '执行SQl语句
        Dim reader As OleDbDataReader '读取SQL查询返回的结果
        Dim strSql As String = "" '待执行的sql命令

        conn.Open()
        strSql = "select id_a10 from members_admin where id=@id"
        cmd = New OleDbCommand(strSql, conn)
        cmd.Parameters.AddWithValue("@id", Login_UserId)
        reader = cmd.ExecuteReader
        If reader.Read Then
            If reader(0) = 0 Then
                MessageBox.Show("您没有短信功能权限!", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
                conn.Close()
                Me.Close()
            End If
        End If
        conn.Close() '关闭数据库引擎
        data_bind_grid1()
        data_bind_grid2()
    End Sub
    ''' <summary>
    ''' Configures DataGridView1 as a read-only, single-row picker, then binds it to members with
    ''' id_uu = 0 whose birthday fragment equals birth, highest id_num first.
    ''' </summary>
    Sub data_bind_grid1()
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
        Me.DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        Me.DataGridView1.ColumnHeadersDefaultCellStyle.WrapMode = DataGridViewTriState.False
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.MultiSelect = False
        Dim conn As New OleDbConnection(System.Configuration.ConfigurationManager.ConnectionStrings("DNS").ConnectionString) '连接数据库
        Dim strSql As String = "" '待执行的sql命令
        conn.Open()
        strSql = "select id_num,id_truename,id_tel,id_sj from  members_user where  Mid(id_birth,6,5)=@birth and id_uu=0 order by id_num desc"
        Dim cm As OleDbDataAdapter = New OleDbDataAdapter(strSql, conn)
        ' If() turns a Nothing birth into an empty string, so the parameter always has a value.
        cm.SelectCommand.Parameters.AddWithValue("@birth", If(birth, ""))
        Dim ds As DataSet = New DataSet()
        cm.Fill(ds)
        ' Columns are generated from the query's fields on binding, so the header and width lines
        ' below must come after this and must use these four field names.
        Me.DataGridView1.DataSource = ds.Tables(0)
        conn.Close() '关闭数据库引擎
        ' Widths are given as strings and converted to integers by VB.
        Me.DataGridView1.Columns("id_num").HeaderText = "会员编号"
        Me.DataGridView1.Columns("id_num").Width = "60"
        Me.DataGridView1.Columns("id_truename").HeaderText = "姓名"
        Me.DataGridView1.Columns("id_truename").Width = "45"
        Me.DataGridView1.Columns("id_tel").HeaderText = "电话"
        Me.DataGridView1.Columns("id_tel").Width = "75"
        Me.DataGridView1.Columns("id_sj").HeaderText = "手机"
        Me.DataGridView1.Columns("id_sj").Width = "75"
    End Sub
    ''' <summary>
    ''' DataGridView2 has no data source. Button1 adds rows to it by cloning DataGridView1 rows, so
    ''' it needs exactly four columns in the same order as DataGridView1's query fields.
    ''' </summary>
    Sub data_bind_grid2()
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
        Me.DataGridView2.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        Me.DataGridView2.ColumnHeadersDefaultCellStyle.WrapMode = DataGridViewTriState.False
        Me.DataGridView2.ReadOnly = True
        Me.DataGridView2.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView2.MultiSelect = False
        Dim dgc As New DataGridViewTextBoxColumn
        dgc.HeaderText = "会员编号"
        dgc.Width = "60"
        dgc.ReadOnly = True
        dgc.DataPropertyName = "id_num"
        Me.DataGridView2.Columns.Add(dgc)
        Dim dgc1 As New DataGridViewTextBoxColumn
        dgc1.HeaderText = "姓名"
        dgc1.Width = "45"
        dgc1.ReadOnly = True
        dgc1.DataPropertyName = "id_truename"
        Me.DataGridView2.Columns.Add(dgc1)
        Dim dgc2 As New DataGridViewTextBoxColumn
        dgc2.HeaderText = "电话"
        dgc2.Width = "75"
        dgc2.ReadOnly = True
        dgc2.DataPropertyName = "id_tel"
        Me.DataGridView2.Columns.Add(dgc2)
        Dim dgc3 As New DataGridViewTextBoxColumn
        dgc3.HeaderText = "手机"
        dgc3.Width = "75"
        dgc3.ReadOnly = True
        dgc3.DataPropertyName = "id_sj"
        Me.DataGridView2.Columns.Add(dgc3)
    End Sub

    ''' <summary>
    ''' Sends one SMS per listed member that has a mobile number. Each success is charged, logged
    ''' and moved to DataGridView2; failures stay in DataGridView1 so they can be retried.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim conn As OleDbConnection = Nothing
        Try
            ' Without a network connection only the warning is shown, and the database is never
            ' touched.
            If NetworkInterface.GetIsNetworkAvailable() Then
                conn = New OleDbConnection(System.Configuration.ConfigurationManager.ConnectionStrings("DNS").ConnectionString) '连接数据库
                Dim cmd As OleDbCommand '执行SQl语句
                Dim reader As OleDbDataReader '读取SQL查询返回的结果
                Dim strSql As String = "" '待执行的sql命令
                If MessageBox.Show("确定要发送短信吗？", "红豆婚介管理软件", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                    If RichTextBox1.Text.Length = 0 Then
                        MessageBox.Show("短信内容不能为空!", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        RichTextBox1.Focus()
                        Exit Sub
                    End If
                    ' Length counts characters, the same measure Label5 shows while typing.
                    If RichTextBox1.Text.Length > 65 Then
                        MessageBox.Show("短信内容不能超过65个汉字!", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        RichTextBox1.Focus()
                        Exit Sub
                    End If
                    ' While sending, the button is locked and both grids get their new-row
                    ' placeholder. Every later exit path (low balance, normal end, Catch) restores
                    ' these four settings.
                    Button1.Enabled = False
                    Button1.FlatStyle = FlatStyle.Flat
                    ' With the placeholder on, Rows.Count is one more than the data rows. For 3
                    ' members Count is 4, so t = 4 - 2 = 2, the last data index.
                    DataGridView1.AllowUserToAddRows = True
                    DataGridView2.AllowUserToAddRows = True
                    Dim sms As New com._jalvobex.sms.SmsService
                    Dim id_name As String = "YOUR_SMS_USER_ID"
                    Dim id_password As String = "YOUR_SMS_PASSWORD"
                    Dim id_content As String = RichTextBox1.Text
                    Dim id_TelNumer As String = ""
                    ' Now is turned into text here and passed back as a Date parameter when the
                    ' send is logged.
                    Dim id_SendTime As String = Now()
                    Dim id_SubNumer As String = ""
                    Dim id_BatchSendID As String = ""
                    Dim id_BizType As Integer = 16
                    Dim identifier As String = ""
                    Dim i As Integer = 0
                    Dim j As Integer = 0
                    Dim t As Integer = DataGridView1.Rows.Count - 2
                    Dim x As Double = 0
                    Dim y As Double = 0
                    ' x is the prepaid balance (id_uu) and y the unit price (SMS_uu) from
                    ' members_system row 1; both stay 0 if the row is absent.
                    conn.Open() '打开数据库引擎
                    strSql = "select id_uu,SMS_uu from members_system where id=1"
                    cmd = New OleDbCommand(strSql, conn)
                    reader = cmd.ExecuteReader
                    If reader.Read Then
                        x = reader(0)
                        y = reader(1)
                    End If
                    conn.Close()
                    ' y becomes the cost of one message. If getPageCount gives 2 and SMS_uu is
                    ' 0.1, y is 0.2, and a balance x of 0.15 is refused.
                    y = basicTool.getPageCount(RichTextBox1.Text) * y
                    If x < y Then
                        MessageBox.Show("预付款不足，请充值!", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Button1.Enabled = True
                        Button1.FlatStyle = FlatStyle.Standard
                        DataGridView1.AllowUserToAddRows = False
                        DataGridView2.AllowUserToAddRows = False
                        Exit Sub
                    End If
                    conn.Open() '打开数据库引擎
                    strSql = "select SMS_UserID,SMS_Psd,SMS_SubNumber,SMS_BizType from members_system where id=1"
                    cmd = New OleDbCommand(strSql, conn)
                    reader = cmd.ExecuteReader
                    If reader.Read Then
                        id_name = reader(0)
                        id_password = reader(1)
                        id_SubNumer = reader(2)
                        id_BizType = reader(3)
                    End If
                    conn.Close() '关闭数据库引擎
                    ' The bound t is fixed before any row is deleted. Once deletions shrink the
                    ' grid, the IsNewRow test is what stops the loop on reaching the placeholder.
                    For i = 0 To t
                        If DataGridView1.Rows(i).IsNewRow Then Exit For
                        ' The values are copied into a detached row before sending, because the
                        ' source row is deleted on success and this copy is what DataGridView2
                        ' receives.
                        Dim newrow As DataGridViewRow = DirectCast(DataGridView1.Rows(i).Clone(), DataGridViewRow)
                        For j = 0 To DataGridView1.Columns.Count - 1
                            newrow.Cells(j).Value = DataGridView1.Rows(i).Cells(j).Value
                        Next
                        ' A member with a null mobile number is skipped without a charge and stays
                        ' in DataGridView1.
                        If IsDBNull(DataGridView1.Rows(i).Cells("id_sj").Value) Then Continue For
                        id_TelNumer = DataGridView1.Rows(i).Cells("id_sj").Value
                        Dim id_id_num As Integer = DataGridView1.Rows(i).Cells("id_num").Value
                        Dim id_truename As String = DataGridView1.Rows(i).Cells("id_truename").Value
                        RichTextBox2.Text = "正在向" + id_TelNumer + "发送。。。。"
                        ' Result 0 counts as success. The response's BatchSendID and PayCount are
                        ' stored below.
                        Dim obj As com._jalvobex.sms.SendExResp = sms.SendEx(id_name, id_password, id_content, id_TelNumer, id_SendTime, id_SubNumer, id_BatchSendID, id_BizType, identifier)
                        If obj.Result = 0 Then
                            If DataGridView1.Rows(i).IsNewRow Then Exit For
                            conn.Open()
                            strSql = "Update members_system set id_uu=@id_uu where id=1"
                            cmd = New OleDbCommand(strSql, conn)
                            cmd.Parameters.Add(New OleDbParameter("@id_uu", OleDbType.Double))
                            cmd.Parameters("@id_uu").Value = x - y
                            cmd.ExecuteNonQuery()
                            conn.Close()
                            conn.Open()
                            ' OleDb binds parameters by position, so the Add calls must follow the
                            ' order of the Values list. id_uu1 holds this message's cost, id_uu2
                            ' the remaining balance and id_to the recipient.
                            strSql = "Insert Into order_uu(id_no,id_num,id_date,id_txt,id_uu1,id_uu2,id_class,id_tj,id_fb_num,id_to,id_uud) " & _
                                    " Values (@id_no,@id_num,@id_date,@id_txt,@id_uu1,@id_uu2,@id_class,@id_tj,@id_fb_num,@id_to,@id_uud)"
                            cmd = New OleDbCommand(strSql, conn)
                            cmd.Parameters.Add(New OleDbParameter("@id_no", OleDbType.Double))
                            cmd.Parameters("@id_no").Value = basicTool.Card_id_uu()
                            cmd.Parameters.Add(New OleDbParameter("@id_num", OleDbType.Integer))
                            cmd.Parameters("@id_num").Value = Login_UserId
                            cmd.Parameters.Add(New OleDbParameter("@id_date", OleDbType.Date))
                            cmd.Parameters("@id_date").Value = Now
                            cmd.Parameters.Add(New OleDbParameter("@id_txt", OleDbType.VarChar))
                            cmd.Parameters("@id_txt").Value = RichTextBox1.Text
                            cmd.Parameters.Add(New OleDbParameter("@id_uu1", OleDbType.Double))
                            cmd.Parameters("@id_uu1").Value = y
                            cmd.Parameters.Add(New OleDbParameter("@id_uu2", OleDbType.Double))
                            cmd.Parameters("@id_uu2").Value = x - y
                            cmd.Parameters.Add(New OleDbParameter("@id_class", OleDbType.Integer))
                            cmd.Parameters("@id_class").Value = 2
                            cmd.Parameters.Add(New OleDbParameter("@id_tj", OleDbType.Integer))
                            cmd.Parameters("@id_tj").Value = 1
                            cmd.Parameters.Add(New OleDbParameter("@id_fb_num", OleDbType.VarChar))
                            cmd.Parameters("@id_fb_num").Value = Login_UserName
                            cmd.Parameters.Add(New OleDbParameter("@id_to", OleDbType.Integer))
                            cmd.Parameters("@id_to").Value = id_id_num
                            cmd.Parameters.Add(New OleDbParameter("@id_uud", OleDbType.Double))
                            cmd.Parameters("@id_uud").Value = 0
                            cmd.ExecuteNonQuery()
                            conn.Close()
                            x = x - y
                            ' Deleting the bound DataRow removes the grid row and shifts later
                            ' rows up one index. Decrementing i makes the loop revisit the same
                            ' index. With 3 rows, deleting row 0 moves the old row 1 to index 0,
                            ' which is processed next.
                            DataGridView1.Rows(i).DataBoundItem.Delete()
                            i = i - 1
                            ' Rows.Add places the copy before DataGridView2's placeholder row.
                            DataGridView2.Rows.Add(newrow)
                            conn.Open() '打开数据库引擎
                            ' The send log keeps the sender, the recipient, the text, the time and
                            ' the provider's BatchSendID for this message.
                            strSql = "insert into SMS_Send(id_user,id_num,id_MsgContent,id_DestNumber,id_SendTime,id_SubNumber,id_BatchSendID,id_truename) " & _
                                      "Values(@id_user,@id_num,@id_MsgContent,@id_DestNumber,@id_SendTime,@id_SubNumber,@id_BatchSendID,@id_truename)"
                            cmd = New OleDbCommand(strSql, conn)
                            cmd.Parameters.Add(New OleDbParameter("@id_user", OleDbType.Integer))
                            cmd.Parameters("@id_user").Value = Login_UserId
                            cmd.Parameters.Add(New OleDbParameter("@id_num", OleDbType.Integer))
                            cmd.Parameters("@id_num").Value = id_id_num
                            cmd.Parameters.Add(New OleDbParameter("@id_MsgContent", OleDbType.VarChar))
                            cmd.Parameters("@id_MsgContent").Value = RichTextBox1.Text
                            cmd.Parameters.Add(New OleDbParameter("@id_DestNumber", OleDbType.VarChar))
                            cmd.Parameters("@id_DestNumber").Value = id_TelNumer
                            cmd.Parameters.Add(New OleDbParameter("@id_SendTime", OleDbType.Date))
                            cmd.Parameters("@id_SendTime").Value = id_SendTime
                            cmd.Parameters.Add(New OleDbParameter("@id_SubNumber", OleDbType.VarChar))
                            cmd.Parameters("@id_SubNumber").Value = id_SubNumer
                            cmd.Parameters.Add(New OleDbParameter("@id_BatchSendID", OleDbType.VarChar))
                            cmd.Parameters("@id_BatchSendID").Value = obj.BatchSendID
                            cmd.Parameters.Add(New OleDbParameter("@id_truename", OleDbType.VarChar))
                            cmd.Parameters("@id_truename").Value = id_truename
                            cmd.ExecuteNonQuery()
                            conn.Close() '关闭数据库引擎
                            ' A sent member's id_uu becomes this year, which drops the member out
                            ' of the id_uu=0 birthday query until Main resets it a year later.
                            Dim NewTime As DateTime = Now
                            ' The year is stored as text and converted back with CInt for the
                            ' integer id_uu column.
                            Dim id_Operational As String = NewTime.Year
                            conn.Open()
                            strSql = "update members_user set id_uu=@id_uu where id_num=@id_num"
                            cmd = New OleDbCommand(strSql, conn)
                            cmd.Parameters.AddWithValue("@id_uu", CInt(id_Operational))
                            cmd.Parameters.AddWithValue("@id_num", id_id_num)
                            cmd.ExecuteNonQuery()
                            conn.Close()
                            conn.Open()
                            ' SMS_PayCount adds up the provider-reported PayCount, separately from
                            ' the money balance kept in id_uu.
                            strSql = "update members_system set SMS_PayCount=SMS_PayCount+@PayCount where id=1"
                            cmd = New OleDbCommand(strSql, conn)
                            cmd.Parameters.AddWithValue("@PayCount", CDbl(obj.PayCount))
                            cmd.ExecuteNonQuery()
                            conn.Close()
                            RichTextBox2.Text = "发送" + id_TelNumer + "成功。。。。"
                        Else
                            ' A failed send leaves the balance, the logs and the grid row
                            ' unchanged, and the loop goes on to the next member.
                            RichTextBox2.Text = "发送" + id_TelNumer + "失败。。。。"
                        End If
                    Next
                    ' This replaces the last per-number status once every row has been tried.
                    RichTextBox2.Text = "发送结束。。。。"
                    Button1.Enabled = True
                    Button1.FlatStyle = FlatStyle.Standard
                    DataGridView1.AllowUserToAddRows = False
                    DataGridView2.AllowUserToAddRows = False
                End If
            Else
                MessageBox.Show("你的电脑没有连接网络！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            If conn IsNot Nothing Then
                conn.Close()
                conn.Dispose()
            End If
            Button1.Enabled = True
            Button1.FlatStyle = FlatStyle.Standard
            DataGridView1.AllowUserToAddRows = False
            DataGridView2.AllowUserToAddRows = False
            MessageBox.Show("短信操作出错，请联系管理员！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Closing the form does not undo anything, because each send was written as it happened.
        Me.Close()
    End Sub

    Private Sub RichTextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RichTextBox1.TextChanged
        ' Shows the live character count, the same Length value checked against the 65 limit.
        Label5.Text = Len(RichTextBox1.Text)
    End Sub
End Class
