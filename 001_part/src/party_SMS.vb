' A form that sends one SMS text to the party members listed for a single member, then records
' each successful send in the database. The constructor stores that member's id, Load checks the
' logged-in user's permission, and two grids are set up: DataGridView1 holds members still to be
' messaged (id_zt=0), and DataGridView2 holds members messaged during this session. Button1_Click
' loops over DataGridView1 and calls the remote SmsService for each row. For each success it
' deducts the per-message price from the balance, writes ledger and send-log rows, bumps the paid
' count, marks the member as sent, and moves the grid row from DataGridView1 to DataGridView2.
Imports System.Data.OleDb
Imports System.Threading
Imports System.Globalization
Public Class party_SMS
    ''' <summary>
    ''' Value of id_id used to filter members_partyxx in data_bind_grid1, so it must be set before
    ''' Load runs.
    ''' </summary>
    Public MemberId As Integer
    ''' <summary>
    ''' Supplies getPageCount for the pre-send check and Card_id_uu for each ledger row's id_no.
    ''' </summary>
    Dim basicTool As Basic = New Basic()
    Sub New(ByVal txtValue As Integer)
        InitializeComponent() '初始化从设计得到的属性，方法等 
        MemberId = txtValue

        ' 在 InitializeComponent() 调用之后添加任何初始化。 
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim Mycon As OleDbConnection = Nothing
        Try
            ' GetIsNetworkAvailable only reports that some network interface is up, so the SMS
            ' service can still be unreachable and fail inside the loop.
            If System.Net.NetworkInformation.NetworkInterface.GetIsNetworkAvailable() = True Then
                Mycon = New OleDbConnection(System.Configuration.ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
                Dim Sbxx_sql As String = ""
                Dim rw As DialogResult
                rw = MessageBox.Show("确定要发送短信吗？", "星辰婚介管理软件", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If rw = DialogResult.Yes Then

                    If RichTextBox1.Text.Length = 0 Then
                        MessageBox.Show("短信内容不能为空!", "星辰婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        RichTextBox1.Focus()
                        Exit Sub
                    End If
                    ' String length counts characters, not bytes, so 65 Chinese characters and 65
                    ' Latin letters are treated alike; Label5 shows the same count as the user
                    ' types.
                    If RichTextBox1.Text.Length > 65 Then
                        MessageBox.Show("短信内容不能超过65个汉字!", "星辰婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        RichTextBox1.Focus()
                        Exit Sub
                    End If

                    Button1.Enabled = False
                    Button1.FlatStyle = FlatStyle.Flat
                    ' Turning on the placeholder new row gives both grids a final IsNewRow row,
                    ' which the send loop uses as its stop marker once rows are deleted under it.
                    DataGridView1.AllowUserToAddRows = True
                    DataGridView2.AllowUserToAddRows = True
                    Dim sms As New com._jalvobex.sms.SmsService
                    Dim SMS_UserID As String = "YOUR_SMS_USER_ID"
                    Dim SMS_Psd As String = "YOUR_SMS_PASSWORD"
                    Dim SMS_MsgContent As String = ""
                    SMS_MsgContent = RichTextBox1.Text
                    Dim SMS_DestNumber As String = ""
                    Dim SMS_SendTime As String = Now()
                    Dim SMS_SubNumber As String = ""
                    Dim SMS_Signature As String = ""
                    Dim SMS_BatchSendID As String = ""
                    Dim SMS_BizType As Integer = 16
                    Dim SMS_ExtCode As String = ""
                    Dim rj As Integer = 0
                    Dim rz As Integer = 0
                    ' With the placeholder row present, Count-2 is the index of the last data row:
                    ' 3 members give Count 4 and rt 2.
                    Dim rt As Integer = DataGridView1.Rows.Count - 2
                    Dim SMS_uu As Double = 0
                    Dim SMS_uu1 As Double = 0
                    SMS_uu1 = basicTool.getPageCount(RichTextBox1.Text) * SMS_uu1
                    If SMS_uu < SMS_uu1 Then
                        MessageBox.Show("预付款不足，请充值!", "星辰婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Button1.Enabled = True
                        Button1.FlatStyle = FlatStyle.Standard
                        DataGridView1.AllowUserToAddRows = False
                        DataGridView2.AllowUserToAddRows = False
                        Exit Sub
                    End If
                    ' Credentials, sub-number and business type come from the single
                    ' members_system row with id 1; if that row is missing, the local initial
                    ' values above are sent instead.
                    Mycon.Open()
                    Sbxx_sql = "select SMS_UserID,SMS_Psd,SMS_SubNumber,SMS_BizType from members_system where id=1"
                    Dim xtmd_myCommand As New OleDbCommand(Sbxx_sql, Mycon)
                    Dim xtmd_myOleDbDataReader As OleDbDataReader = xtmd_myCommand.ExecuteReader()
                    If xtmd_myOleDbDataReader.Read() Then
                        SMS_UserID = xtmd_myOleDbDataReader.Item(0)
                        SMS_Psd = xtmd_myOleDbDataReader.Item(1)
                        SMS_SubNumber = xtmd_myOleDbDataReader.Item(2)
                        SMS_BizType = xtmd_myOleDbDataReader.Item(3)
                    End If
                    Mycon.Close()
                    ' rt is fixed before the loop while successful rows are deleted during it, so
                    ' the IsNewRow test is what actually ends the loop once the remaining rows run
                    ' out.
                    For rj = 0 To rt
                        If DataGridView1.Rows(rj).IsNewRow Then
                            Exit For
                        End If
                        ' The clone is filled by column index, so DataGridView2's columns must
                        ' stay in the same order as the query columns of DataGridView1.
                        Dim r As DataGridViewRow = DirectCast(DataGridView1.Rows(rj).Clone, DataGridViewRow)
                        For rz = 0 To DataGridView1.Columns.Count - 1
                            r.Cells(rz).Value = DataGridView1.Rows(rj).Cells(rz).Value
                        Next
                        ' id_sj is the mobile-number column of the grid query; id and id_num are
                        ' hidden or shown columns of the same row.
                        SMS_DestNumber = DataGridView1.Rows(rj).Cells("id_sj").Value
                        Dim id_num As Integer = CType(DataGridView1.Rows(rj).Cells("id_num").Value, Integer)
                        Dim id As Integer = CType(DataGridView1.Rows(rj).Cells("id").Value, Integer)
                        Dim SMS_truename As String = DataGridView1.Rows(rj).Cells("id_truename").Value
                        RichTextBox2.Text = "正在向" & SMS_DestNumber & "发送。。。。"
                        ' The same message text, send time and account settings go to every
                        ' recipient; only the destination number changes, and Result 0 is treated
                        ' as success.
                        Dim resp As com._jalvobex.sms.SendExResp = sms.SendEx(SMS_UserID, SMS_Psd, SMS_MsgContent, SMS_DestNumber, SMS_SendTime, SMS_SubNumber, SMS_Signature, SMS_BizType, SMS_ExtCode)
                        If resp.Result = 0 Then
                            Mycon.Open()
                            ' id_uu is read as the current balance and SMS_uu as the per-message
                            ' price, reusing SMS_uu and SMS_uu1 for these values; they are re-read
                            ' on every success so each deduction starts from the stored balance.
                            Sbxx_sql = "select id_uu,SMS_uu from members_system where id=1"
                            Dim xtmd_myCommand3 As New OleDbCommand(Sbxx_sql, Mycon)
                            Dim xtmd_myOleDbDataReader3 As OleDbDataReader = xtmd_myCommand3.ExecuteReader()
                            If xtmd_myOleDbDataReader3.Read() Then
                                SMS_uu = CType(xtmd_myOleDbDataReader3.Item(0), Double)
                                SMS_uu1 = CType(xtmd_myOleDbDataReader3.Item(1), Double)
                            End If
                            Mycon.Close()
                            Mycon.Open()
                            Sbxx_sql = "Update members_system set id_uu=@id_uu where id=1"
                            Dim SMS_myCommand As New OleDbCommand(Sbxx_sql, Mycon)
                            SMS_myCommand.Parameters.Add(New OleDbParameter("@id_uu", OleDbType.Double))
                            ' The new balance is the old one minus one price, for example 100 -
                            ' 0.1 gives 99.9, written back to the same id=1 row.
                            SMS_myCommand.Parameters("@id_uu").Value = SMS_uu - SMS_uu1
                            SMS_myCommand.ExecuteNonQuery()
                            Mycon.Close()

                            Mycon.Open()
                            ' One ledger row per successful message records the charge (id_uu1),
                            ' the balance after it (id_uu2), the sender's login id and name, and
                            ' the recipient's member number in id_to.
                            Sbxx_sql = "Insert Into order_uu(id_no,id_num,id_date,id_txt,id_uu1,id_uu2,id_class,id_tj,id_fb_num,id_to,id_uud)  Values (@id_no,@id_num,@id_date,@id_txt,@id_uu1,@id_uu2,@id_class,@id_tj,@id_fb_num,@id_to,@id_uud)"
                            Dim order_uu_myCommand As New OleDbCommand(Sbxx_sql, Mycon)
                            ' OleDb binds parameters by position, not by name, so the Add calls
                            ' must follow the order of the placeholders in the SQL text.
                            order_uu_myCommand.Parameters.Add(New OleDbParameter("@id_no", OleDbType.Double))
                            order_uu_myCommand.Parameters("@id_no").Value = basicTool.Card_id_uu()
                            order_uu_myCommand.Parameters.Add(New OleDbParameter("@id_num", OleDbType.Integer))
                            order_uu_myCommand.Parameters("@id_num").Value = Login_UserId
                            order_uu_myCommand.Parameters.Add(New OleDbParameter("@id_date", OleDbType.Date))
                            order_uu_myCommand.Parameters("@id_date").Value = Now()
                            order_uu_myCommand.Parameters.Add(New OleDbParameter("@id_txt", OleDbType.VarChar))
                            order_uu_myCommand.Parameters("@id_txt").Value = RichTextBox1.Text
                            order_uu_myCommand.Parameters.Add(New OleDbParameter("@id_uu1", OleDbType.Double))
                            order_uu_myCommand.Parameters("@id_uu1").Value = SMS_uu1
                            order_uu_myCommand.Parameters.Add(New OleDbParameter("@id_uu2", OleDbType.Double))
                            order_uu_myCommand.Parameters("@id_uu2").Value = SMS_uu - SMS_uu1
                            order_uu_myCommand.Parameters.Add(New OleDbParameter("@id_class", OleDbType.Integer))
                            order_uu_myCommand.Parameters("@id_class").Value = 2
                            order_uu_myCommand.Parameters.Add(New OleDbParameter("@id_tj", OleDbType.Integer))
                            order_uu_myCommand.Parameters("@id_tj").Value = 1

                            order_uu_myCommand.Parameters.Add(New OleDbParameter("@id_fb_num", OleDbType.VarChar))
                            order_uu_myCommand.Parameters("@id_fb_num").Value = Login_UserName
                            order_uu_myCommand.Parameters.Add(New OleDbParameter("@id_to", OleDbType.Integer))
                            order_uu_myCommand.Parameters("@id_to").Value = id_num
                            order_uu_myCommand.Parameters.Add(New OleDbParameter("@id_uud", OleDbType.Double))
                            order_uu_myCommand.Parameters("@id_uud").Value = 0
                            order_uu_myCommand.ExecuteNonQuery()
                            Mycon.Close()


                            ' Decrement sets rj one lower and returns that value; rj+1 is then
                            ' evaluated and equals the original index, so Max picks it. For rj 0
                            ' the row at 0 is deleted and rj becomes -1, and the For step brings
                            ' it back to 0, where the next member now sits.
                            DataGridView1.Rows(System.Math.Max(System.Threading.Interlocked.Decrement(rj), rj + 1)).DataBoundItem.Delete() '移除行
                            ' The filled clone is appended to the unbound DataGridView2, so it
                            ' keeps its values after the bound row is deleted from DataGridView1.
                            DataGridView2.Rows.Add(r)
                            Mycon.Open()
                            ' The send log keeps the service's BatchSendID with the message,
                            ' number, time and recipient name, one row per delivered message.
                            Sbxx_sql = "insert into SMS_Send(id_user,id_num,id_MsgContent,id_DestNumber,id_SendTime,id_SubNumber,id_BatchSendID,id_truename) Values(@id_user,@id_num,@id_MsgContent,@id_DestNumber,@id_SendTime,@id_SubNumber,@id_BatchSendID,@id_truename)"
                            Dim SMSSend_myCommand As New OleDbCommand(Sbxx_sql, Mycon)

                            SMSSend_myCommand.Parameters.Add(New OleDbParameter("@id_user", OleDbType.Integer))
                            SMSSend_myCommand.Parameters("@id_user").Value = Login_UserId

                            SMSSend_myCommand.Parameters.Add(New OleDbParameter("@id_num", OleDbType.Integer))
                            SMSSend_myCommand.Parameters("@id_num").Value = id_num

                            SMSSend_myCommand.Parameters.Add(New OleDbParameter("@id_MsgContent", OleDbType.VarChar))
                            SMSSend_myCommand.Parameters("@id_MsgContent").Value = RichTextBox1.Text

                            SMSSend_myCommand.Parameters.Add(New OleDbParameter("@id_DestNumber", OleDbType.VarChar))
                            SMSSend_myCommand.Parameters("@id_DestNumber").Value = SMS_DestNumber

                            SMSSend_myCommand.Parameters.Add(New OleDbParameter("@id_SendTime", OleDbType.Date))
                            SMSSend_myCommand.Parameters("@id_SendTime").Value = SMS_SendTime

                            SMSSend_myCommand.Parameters.Add(New OleDbParameter("@id_SubNumber", OleDbType.VarChar))
                            SMSSend_myCommand.Parameters("@id_SubNumber").Value = SMS_SubNumber

                            SMSSend_myCommand.Parameters.Add(New OleDbParameter("@id_BatchSendID", OleDbType.VarChar))
                            SMSSend_myCommand.Parameters("@id_BatchSendID").Value = resp.BatchSendID

                            SMSSend_myCommand.Parameters.Add(New OleDbParameter("@id_truename", OleDbType.VarChar))
                            SMSSend_myCommand.Parameters("@id_truename").Value = SMS_truename

                            SMSSend_myCommand.ExecuteNonQuery()
                            Mycon.Close()
                            Mycon.Open()
                            ' PayCount from the service response is added to the running total
                            ' instead of overwriting it.
                            Sbxx_sql = "update members_system set SMS_PayCount=SMS_PayCount+@PayCount where id=1"
                            Dim SMSSend1_myCommand As New OleDbCommand(Sbxx_sql, Mycon)
                            SMSSend1_myCommand.Parameters.AddWithValue("@PayCount", resp.PayCount)
                            SMSSend1_myCommand.ExecuteNonQuery()
                            Mycon.Close()

                            Mycon.Open()
                            ' Setting id_zt to 1 excludes this member from data_bind_grid1's
                            ' id_zt=0 query, so reopening the form will not list them again.
                            Sbxx_sql = "update members_partyxx set  id_zt=1 where id=@id"
                            Dim order_uu_myCommand1 As New OleDbCommand(Sbxx_sql, Mycon)
                            order_uu_myCommand1.Parameters.AddWithValue("@id", id)
                            order_uu_myCommand1.ExecuteNonQuery()
                            Mycon.Close()

                            RichTextBox2.Text = "发送" & SMS_DestNumber & "成功。。。。"
                        Else
                            ' A failed send leaves the row in DataGridView1 and rj is not stepped
                            ' back, so the loop moves on to the next row.
                            RichTextBox2.Text = "发送" & SMS_DestNumber & "失败。。。。"

                        End If
                    Next
                    RichTextBox2.Text = "发送结束。。。。"
                    Button1.Enabled = True
                    Button1.FlatStyle = FlatStyle.Standard
                    DataGridView1.AllowUserToAddRows = False
                    DataGridView2.AllowUserToAddRows = False
                End If
            Else
                MessageBox.Show("你的电脑没有连接网络！", "星辰婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            ' Any exception ends the whole batch; rows already sent stay recorded and moved, and
            ' the controls are put back to their idle state.
            If Mycon IsNot Nothing Then Mycon.Close()
            Button1.Enabled = True
            Button1.FlatStyle = FlatStyle.Standard
            DataGridView1.AllowUserToAddRows = False
            DataGridView2.AllowUserToAddRows = False
            MessageBox.Show("短信操作出错，请联系管理员！", "星辰婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Restores the same idle state that the end of a send leaves: button usable again and the
    ''' placeholder rows hidden.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        RichTextBox2.Text = "发送结束。。。。"
        Button1.Enabled = True
        Button1.FlatStyle = FlatStyle.Standard
        DataGridView1.AllowUserToAddRows = False
        DataGridView2.AllowUserToAddRows = False
    End Sub

    ''' <summary>
    ''' Reads id_a10 for the logged-in user from members_admin; a value of 0 means no SMS
    ''' permission, so the user is told and the form is closed.
    ''' </summary>
    Private Sub party_SMS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Mycon As New OleDbConnection(System.Configuration.ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim Sbxx_sql As String = ""
        Mycon.Open()
        Sbxx_sql = "select id_a10 from members_admin where id=@id"
        Dim Mst_myCommand2 As New OleDbCommand(Sbxx_sql, Mycon)
        Mst_myCommand2.Parameters.AddWithValue("@id", Module1.Login_UserId)
        Dim Mst_myOleDbDataReader2 As OleDbDataReader = Mst_myCommand2.ExecuteReader()
        If Mst_myOleDbDataReader2.Read() Then
            If Mst_myOleDbDataReader2.Item(0) = 0 Then
                MessageBox.Show("您没有短信功能权限!", "星辰婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Mycon.Close()
                Me.Close()
            End If
        End If
        Mycon.Close()
        ' Grid1 must be bound before grid2 is laid out, and grid2's columns are created here once,
        ' so calling data_bind_grid2 again would add a second set of columns.
        Call data_bind_grid1()
        Call data_bind_grid2()

    End Sub

    Public Sub data_bind_grid1()
        DataGridView1.AllowUserToAddRows = False
        DataGridView1.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
        DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        DataGridView1.ColumnHeadersDefaultCellStyle.WrapMode = DataGridViewTriState.False
        DataGridView1.ReadOnly = True         '设置是否只读
        DataGridView1.ColumnHeadersVisible = True    '设置是否显示头部信息，true-显示，false-隐藏
        DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect '设置是否整行选择
        DataGridView1.MultiSelect = False    '设置是否可进行行的多选
        Dim Mycon As New OleDbConnection(System.Configuration.ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim Mst_sql As String = ""
        Mycon.Open()
        Mst_sql = "select id,id_num,id_truename,id_tel,id_sj from  members_partyxx where id_id=@id_id and id_zt=0"
        Dim da As New OleDbDataAdapter(Mst_sql, Mycon)
        da.SelectCommand.Parameters.AddWithValue("@id_id", MemberId)
        Dim ds As New DataSet()
        da.Fill(ds)
        ' Each bound row's DataBoundItem is a row view of this table, which lets the send loop
        ' call Delete on it to remove the row.
        DataGridView1.DataSource = ds.Tables(0)
        Mycon.Close()
        DataGridView1.Columns("id").HeaderText = "编号"
        DataGridView1.Columns("id").Width = "40"
        DataGridView1.Columns("id_num").HeaderText = "会员编号"
        DataGridView1.Columns("id_num").Width = "60"
        ' id_num stays hidden but is still read by the send loop and by the double-click handler.
        DataGridView1.Columns("id_num").Visible = False
        DataGridView1.Columns("id_truename").HeaderText = "姓名"
        DataGridView1.Columns("id_truename").Width = "45"
        DataGridView1.Columns("id_tel").HeaderText = "电话"
        DataGridView1.Columns("id_tel").Width = "75"
        DataGridView1.Columns("id_sj").HeaderText = "手机"
        DataGridView1.Columns("id_sj").Width = "75"
    End Sub
    ''' <summary>
    ''' Builds the unbound columns of DataGridView2 by hand in the same order as DataGridView1's
    ''' query; rows are only added by the send loop.
    ''' </summary>
    Public Sub data_bind_grid2()
        DataGridView2.AllowUserToAddRows = False
        DataGridView2.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
        DataGridView2.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        DataGridView2.ColumnHeadersDefaultCellStyle.WrapMode = DataGridViewTriState.False
        DataGridView2.ReadOnly = True         '设置是否只读
        DataGridView2.SelectionMode = DataGridViewSelectionMode.FullRowSelect '设置是否整行选择
        DataGridView2.MultiSelect = False    '设置是否可进行行的多选

        Dim column_id As New DataGridViewTextBoxColumn()
        column_id.HeaderText = "编号"
        column_id.Width = "40"
        column_id.ReadOnly = True
        column_id.DataPropertyName = "id"
        DataGridView2.Columns.Add(column_id)

        Dim Column_ID_Num As New DataGridViewTextBoxColumn()
        Column_ID_Num.HeaderText = "会员编号"
        Column_ID_Num.Width = "60"
        Column_ID_Num.ReadOnly = True
        Column_ID_Num.DataPropertyName = "id_num"
        ' Only this column gets a Name, because DataGridView2_CellDoubleClick looks the cell up as
        ' "id_num".
        Column_ID_Num.Name = "id_num"
        DataGridView2.Columns.Add(Column_ID_Num)
        DataGridView2.Columns.Item(1).Visible = False

        Dim column_id_truename As New DataGridViewTextBoxColumn()
        column_id_truename.HeaderText = "姓名"
        column_id_truename.Width = "45"
        column_id_truename.ReadOnly = True
        column_id_truename.DataPropertyName = "id_truename"
        DataGridView2.Columns.Add(column_id_truename)

        Dim column_id_tel As New DataGridViewTextBoxColumn()
        column_id_tel.HeaderText = "电话"
        column_id_tel.Width = "75"
        column_id_tel.ReadOnly = True
        column_id_tel.DataPropertyName = "id_tel"
        DataGridView2.Columns.Add(column_id_tel)

        Dim column_id_sj_sj As New DataGridViewTextBoxColumn()
        column_id_sj_sj.HeaderText = "手机"
        column_id_sj_sj.Width = "75"
        column_id_sj_sj.ReadOnly = True
        column_id_sj_sj.DataPropertyName = "id_sj"
        DataGridView2.Columns.Add(column_id_sj_sj)
    End Sub

    ''' <summary>
    ''' A RowIndex of -1 is the header row, so only double-clicks on data rows open MemberInfo for
    ''' the member number of the current row, passed through SetMid before it is shown modally.
    ''' </summary>
    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        If e.RowIndex > -1 Then
            Dim id_num As Integer = CInt(DataGridView1.CurrentRow.Cells("id_num").Value)
            Dim _MemberInfo As New MemberInfo(id_num)
            Call SetMid(_MemberInfo)
            _MemberInfo.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Paints a 1-based row number into the row header, offset 10 and 4 pixels from the row's
    ''' top-left corner; the brush is created and disposed on every paint.
    ''' </summary>
    Private Sub DataGridView1_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles DataGridView1.RowPostPaint
        Dim b As SolidBrush = New SolidBrush(DataGridView1.RowHeadersDefaultCellStyle.ForeColor)
        e.Graphics.DrawString((e.RowIndex + 1).ToString(CultureInfo.CurrentUICulture), DataGridView1.DefaultCellStyle.Font, b, e.RowBounds.Location.X + 10, e.RowBounds.Location.Y + 4)
        b.Dispose()
    End Sub

    Private Sub DataGridView2_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView2.CellDoubleClick
        If e.RowIndex > -1 Then
            Dim id_num As Integer = CInt(DataGridView2.CurrentRow.Cells("id_num").Value)
            Dim _MemberInfo As New MemberInfo(id_num)
            Call SetMid(_MemberInfo)
            _MemberInfo.ShowDialog()
        End If
    End Sub

    Private Sub DataGridView2_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles DataGridView2.RowPostPaint
        Dim b As SolidBrush = New SolidBrush(DataGridView2.RowHeadersDefaultCellStyle.ForeColor)
        e.Graphics.DrawString((e.RowIndex + 1).ToString(CultureInfo.CurrentUICulture), DataGridView2.DefaultCellStyle.Font, b, e.RowBounds.Location.X + 10, e.RowBounds.Location.Y + 4)
        b.Dispose()
    End Sub

    ''' <summary>
    ''' Shows the live character count, the same length that Button1_Click compares with 65.
    ''' </summary>
    Private Sub RichTextBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RichTextBox1.TextChanged
        Label5.Text = Len(RichTextBox1.Text)
    End Sub
End Class
