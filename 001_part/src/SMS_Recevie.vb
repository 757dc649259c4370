' Fetches incoming SMS messages from a web service, stores each one in the SMS_Recevie table and
' shows them on a form with two grids: DataGridView1 for messages received in this session and
' DataGridView2 for all stored messages. On load, load_1 builds the four columns of DataGridView1
' and load_2 binds the history. Button1 reads the service credentials from the database, queries
' the service and matches each sender's number to a member. It then inserts the message and adds a
' row to DataGridView1, and disables itself until OnTimedEvent re-enables it. Every method opens
' and closes its own connection from the "DNS" connection string.
Imports System.Data.OleDb
Imports System.Configuration
Imports System.Globalization
Imports System.Net.NetworkInformation

Public Class SMS_Recevie
    ''' <summary>
    ''' All work is inside one Try. Any failure, whether from the database, the service or a data
    ''' conversion, shows the same generic message, and the Finally block closes the connection.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim conn As OleDbConnection = Nothing
        Try
            ' Only checks that some network interface is up. If none is up, nothing is queried and
            ' a message box is shown instead.
            If NetworkInterface.GetIsNetworkAvailable Then
                Dim dtColumns As Integer
                Dim dtRow As Integer
                Dim DataRowNO As Integer
                Dim timer1 As System.Timers.Timer
                conn = New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
                Dim sql As String = ""
                Dim msgid As String = ""
                Dim srvAddress As New com._jalvobex.sms.SmsService()
                Dim Userid, Password, SMS_SubNumber As String
                Dim timer As String = Now
                Dim cmd As OleDbCommand
                Dim dr As OleDbDataReader
                Dim ToUserid As Integer
                Dim err As String = ""
                Dim dr1 As com._jalvobex.sms.QuerySmsExResp
                Dim SMS_Type As Integer
                Dim DataSet As DataGridViewRow
                ' These defaults mean that if members_system has no row with id=1, empty
                ' credentials and type 0 are passed on.
                Userid = ""
                Password = ""
                SMS_SubNumber = ""
                SMS_Type = 0
                conn.Open()
                sql = "select SMS_UserID,SMS_Psd,SMS_SubNumber,SMS_BizType from members_system where id=1"
                cmd = New OleDbCommand(sql, conn)
                dr = cmd.ExecuteReader
                If dr.Read Then
                    ' The values are converted implicitly, so a DBNull in any of these four fields
                    ' throws and ends up in the generic error message.
                    Userid = dr(0)
                    Password = dr(1)
                    SMS_SubNumber = dr(2)
                    SMS_Type = dr(3)
                End If
                conn.Close()
                dr1 = srvAddress.QuerySmsEx(Userid, Password, 0)
                ' Drives the loop below. With a count of 0 the loop runs from 0 to -1 and does
                ' nothing.
                DataRowNO = dr1.Count
                dtRow = 0
                dtColumns = 0
                DataGridView1.AllowUserToAddRows = True

                ' Button1 stays disabled until this timer elapses, 15000 ms or 15 s. AutoReset is
                ' off, so Elapsed fires once and OnTimedEvent disposes the timer.
                timer1 = New System.Timers.Timer()
                timer1.AutoReset = False
                timer1.SynchronizingObject = Me
                AddHandler timer1.Elapsed, AddressOf OnTimedEvent
                ' SynchronizingObject marshals Elapsed onto the UI thread. This line turns off the
                ' cross-thread check for the form.
                CheckForIllegalCrossThreadCalls = False   '允许调用跨线程调用控件
                timer1.Interval = 15000
                timer1.Enabled = True

                ' The button is disabled only after the timer has started. An exception thrown
                ' earlier in the method leaves it enabled.
                Me.Button1.Enabled = False
                Me.Button1.FlatStyle = FlatStyle.Flat
                ' For any other Result the loop is skipped, and only the count label is updated.
                If dr1.Result = 0 Then '表示存在未读的短信
                    For dtColumns = 0 To DataRowNO - 1
                        ' If no member matches the sender's number, the message is stored under
                        ' the logged-in user's id.
                        ToUserid = Login_UserId
                        conn.Open()
                        ' OleDb binds parameters by position, so the Add order below must match
                        ' the order of the placeholders. If several members match, the first row
                        ' read wins.
                        sql = "select id_num from members_user where id_sj=@id_sj or id_tel=@id_tel"
                        cmd = New OleDbCommand(sql, conn)
                        cmd.Parameters.Add(New OleDbParameter("@id_sj", OleDbType.VarChar))
                        cmd.Parameters("@id_sj").Value = dr1.Sms(dtColumns).MobileNum
                        cmd.Parameters.Add(New OleDbParameter("@id_tel", OleDbType.VarChar))
                        cmd.Parameters("@id_tel").Value = dr1.Sms(dtColumns).MobileNum
                        dr = cmd.ExecuteReader
                        If dr.Read Then
                            ToUserid = dr(0)
                        End If
                        conn.Close()
                        conn.Open()
                        ' Each message is inserted before its grid row is added. If a later
                        ' message fails, the earlier ones stay in the table and in the grid.
                        sql = "insert into SMS_Recevie(id_user,id_UpSmsID,id_MobileNum,id_DestTermID,id_SubNumber,id_MsgContent,id_UpSmsDate)" & _
                             " Values(@id_user,@id_UpSmsID,@id_MobileNum,@id_DestTermID,@id_SubNumber,@id_MsgContent,@id_UpSmsDate)"
                        cmd = New OleDbCommand(sql, conn)
                        cmd.Parameters.Add(New OleDbParameter("@id_user", OleDbType.Integer))
                        cmd.Parameters("@id_user").Value = ToUserid
                        cmd.Parameters.Add(New OleDbParameter("@id_UpSmsID", OleDbType.VarChar))
                        cmd.Parameters("@id_UpSmsID").Value = dr1.Sms(dtColumns).UpSmsID
                        cmd.Parameters.Add(New OleDbParameter("@id_MobileNum", OleDbType.VarChar))
                        cmd.Parameters("@id_MobileNum").Value = dr1.Sms(dtColumns).MobileNum
                        cmd.Parameters.Add(New OleDbParameter("@id_DestTermID", OleDbType.VarChar))
                        cmd.Parameters("@id_DestTermID").Value = dr1.Sms(dtColumns).DestTermID
                        cmd.Parameters.Add(New OleDbParameter("@id_SubNumber", OleDbType.VarChar))
                        cmd.Parameters("@id_SubNumber").Value = dr1.Sms(dtColumns).SubNumber
                        cmd.Parameters.Add(New OleDbParameter("@id_MsgContent", OleDbType.VarChar))
                        cmd.Parameters("@id_MsgContent").Value = dr1.Sms(dtColumns).MsgContent
                        cmd.Parameters.Add(New OleDbParameter("@id_UpSmsDate", OleDbType.Date))
                        cmd.Parameters("@id_UpSmsDate").Value = dr1.Sms(dtColumns).UpSmsDate
                        cmd.ExecuteNonQuery()
                        conn.Close()
                        ' On a first click with an empty grid, iteration 0 clones Rows(0), which
                        ' is the placeholder. After Rows.Add, the placeholder moves to Rows(1),
                        ' ready for iteration 1.
                        DataSet = DataGridView1.Rows(dtColumns).Clone 'Clone表的Row结构到Row对象中
                        ' Cell indexes 0 to 3 follow the column order created in load_1.
                        DataSet.Cells(0).Value = ToUserid
                        DataSet.Cells(1).Value = dr1.Sms(dtColumns).MobileNum
                        DataSet.Cells(2).Value = dr1.Sms(dtColumns).MsgContent
                        DataSet.Cells(3).Value = dr1.Sms(dtColumns).UpSmsDate
                        DataGridView1.Rows.Add(DataSet)
                    Next dtColumns
                End If
                DataGridView1.AllowUserToAddRows = False
                ' DataGridView1 is never cleared, so the count includes rows added by earlier
                ' clicks in the same session.
                Me.Label2.Text = "本次接收的短信总共" & Me.DataGridView1.RowCount & "条"
            Else
                MessageBox.Show("你的电脑没有连接网络！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            MessageBox.Show("短信接收出错，请联系管理员！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            ' Close on a connection that is already closed does nothing, so this runs no matter
            ' where the Try stopped.
            If conn IsNot Nothing Then conn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Runs once on the UI thread when the timer elapses. Source is the timer itself, so it
    ''' restores the button and disposes the timer.
    ''' </summary>
    Public Sub OnTimedEvent(ByVal source As Object, ByVal e As System.Timers.ElapsedEventArgs)
        Me.Button1.Enabled = True
        Me.Button1.FlatStyle = FlatStyle.Standard
        CType(source, System.Timers.Timer).Dispose()
    End Sub

    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        ' A RowIndex of -1 is the column header row, so double-clicking the header opens nothing.
        If e.RowIndex > -1 Then
            ' Reads the id_user cell by column name; the row is taken from CurrentRow, not from
            ' e.RowIndex.
            Dim id As Integer = CType(DataGridView1.CurrentRow.Cells("id_user").Value, Integer)
            Dim frm As MemberInfo = New MemberInfo(id)
            SetMid(frm)
            frm.ShowDialog()
        End If
    End Sub


    ''' <summary>
    ''' Draws a 1-based row number in each row header, 10 px right of and 4 px below the top-left
    ''' corner of the row.
    ''' </summary>
    Private Sub DataGridView1_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles DataGridView1.RowPostPaint
        Using brush As SolidBrush = New SolidBrush(Me.DataGridView1.RowHeadersDefaultCellStyle.ForeColor)
            e.Graphics.DrawString((e.RowIndex + 1).ToString(CultureInfo.CurrentUICulture()), Me.DataGridView1.DefaultCellStyle.Font, brush, e.RowBounds.Location.X + 10, e.RowBounds.Location.Y + 4)
        End Using
    End Sub

    ''' <summary>
    ''' load_1 must run before Button1 is used, because Button1 fills cells by index into the
    ''' columns it creates.
    ''' </summary>
    Private Sub SMS_Recevie_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        load_1()
        load_2()
    End Sub
    Sub load_1()
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
        Me.DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        Me.DataGridView1.ColumnHeadersDefaultCellStyle.WrapMode = DataGridViewTriState.[False]
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.MultiSelect = False
        Dim nColumn21 As New DataGridViewTextBoxColumn
        nColumn21.HeaderText = "会员编号"
        nColumn21.Width = "75"
        nColumn21.ReadOnly = True
        nColumn21.DataPropertyName = "id_user"
        ' This is the only column given a Name. The double-click handler looks it up as "id_user".
        nColumn21.Name = "id_user"
        Me.DataGridView1.Columns.Add(nColumn21)
        Dim nColumn1 As New DataGridViewTextBoxColumn
        nColumn1.HeaderText = "手机"
        nColumn1.Width = "75"
        nColumn1.ReadOnly = True
        nColumn1.DataPropertyName = "id_MobileNum"
        Me.DataGridView1.Columns.Add(nColumn1)
        Dim nColumn2 As New DataGridViewTextBoxColumn
        nColumn2.HeaderText = "接收内容"
        nColumn2.Width = "320"
        nColumn2.ReadOnly = True
        nColumn2.DataPropertyName = "id_MsgContent"
        Me.DataGridView1.Columns.Add(nColumn2)
        Dim nColumn3 As New DataGridViewTextBoxColumn
        nColumn3.HeaderText = "接收时间"
        nColumn3.Width = "100"
        nColumn3.ReadOnly = True
        nColumn3.DataPropertyName = "id_UpSmsDate"
        Me.DataGridView1.Columns.Add(nColumn3)
    End Sub
    ''' <summary>
    ''' Not wrapped in a Try, so a database failure here propagates to the caller. It runs on load
    ''' and again after each delete, and it replaces the DataSource each time.
    ''' </summary>
    Public Sub load_2()
        Dim conn As OleDbConnection
        Dim da As OleDbDataAdapter
        conn = New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim sql As String = ""
        Dim ds As DataSet
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
        Me.DataGridView2.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        Me.DataGridView2.ColumnHeadersDefaultCellStyle.WrapMode = DataGridViewTriState.[False]
        Me.DataGridView2.ReadOnly = True
        Me.DataGridView2.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView2.MultiSelect = False
        conn.Open()
        ' Newest first. The id column is fetched so that Button3 can delete by key.
        sql = "select id,id_user,id_MobileNum,id_MsgContent,id_UpSmsDate from sms_recevie order by id desc"
        da = New OleDbDataAdapter(sql, conn)
        ds = New DataSet()
        da.Fill(ds)
        Me.DataGridView2.DataSource = ds.Tables(0)
        conn.Close()
        ' These column names come from the field names in the select, so renaming a field there
        ' breaks these lookups.
        Me.DataGridView2.Columns("id").HeaderText = "编号"
        Me.DataGridView2.Columns("id").Width = "40"
        ' Hidden from view but still read by Button3_Click.
        Me.DataGridView2.Columns("id").Visible = False
        Me.DataGridView2.Columns("id_user").HeaderText = "会员编号"
        Me.DataGridView2.Columns("id_user").Width = "75"
        Me.DataGridView2.Columns("id_MobileNum").HeaderText = "手机"
        Me.DataGridView2.Columns("id_MobileNum").Width = "75"
        Me.DataGridView2.Columns("id_MsgContent").HeaderText = "内容"
        Me.DataGridView2.Columns("id_MsgContent").Width = "320"
        Me.DataGridView2.Columns("id_UpSmsDate").HeaderText = "时间"
        Me.DataGridView2.Columns("id_UpSmsDate").Width = "100"
        Me.Label1.Text = "历史接收的短信总共" & Me.DataGridView2.RowCount & "条"
    End Sub


    Private Sub DataGridView2_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView2.CellDoubleClick
        If e.RowIndex > -1 Then
            Dim id As Integer = CType(DataGridView2.CurrentRow.Cells("id_user").Value, Integer)
            Dim frm As MemberInfo = New MemberInfo(id)
            SetMid(frm)
            frm.ShowDialog()
        End If
    End Sub


    Private Sub DataGridView2_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles DataGridView2.RowPostPaint
        Using brush As SolidBrush = New SolidBrush(Me.DataGridView2.RowHeadersDefaultCellStyle.ForeColor)
            e.Graphics.DrawString((e.RowIndex + 1).ToString(CultureInfo.CurrentUICulture()), Me.DataGridView2.DefaultCellStyle.Font, brush, e.RowBounds.Location.X + 10, e.RowBounds.Location.Y + 4)
        End Using
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Does nothing when the history grid is empty, so CurrentRow is never read on an empty
        ' grid.
        If Me.DataGridView2.RowCount > 0 Then
            Dim conn As OleDbConnection
            conn = New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
            Dim sql As String = ""
            Dim cmd As OleDbCommand
            Dim id As Integer
            Dim resulet As DialogResult
            resulet = MessageBox.Show("确定要删除短信信息吗？", "红豆婚介管理软件", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If resulet = DialogResult.Yes Then
                ' Deletes the row that is current in DataGridView2, and only after the user
                ' confirms with Yes.
                id = CType(Me.DataGridView2.CurrentRow.Cells("id").Value, Integer)
                conn.Open()
                sql = "delete from SMS_Recevie where id=" & id & ""
                cmd = New OleDbCommand(sql, conn)
                cmd.ExecuteNonQuery()
                conn.Close()
                ' Reloading refreshes both the grid and the history count label.
                load_2()
            End If
        End If
    End Sub
End Class
