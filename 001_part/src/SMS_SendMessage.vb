' Lets a user send one text message to a single member and records what it cost. The constructor
' stores the member id, and Load reads that id to fill the member's number, name and phone, after
' first checking that the logged-in account has the message permission flag. Clicking send checks
' the network and the length, then compares the stored prepaid balance with the cost. It calls the
' SMS web service. Only when the service reports success does it deduct the balance, write an
' order row and a send-log row, and add to the sent-message total.
Imports System.Data.OleDb
Imports System.Configuration


Public Class SMS_SendMessage

    ''' <summary>
    ''' Must be set before Load runs, since Load selects the members_user row by this value; the
    ''' constructor is the only place here that sets it.
    ''' </summary>
    Public MemberId As Integer
    Private basic As New Basic

    Public Sub New(ByVal txtValue As Integer)

        ' 此调用是设计器所必需的。
        InitializeComponent()

        ' 在 InitializeComponent() 调用之后添加任何初始化。
        MemberId = txtValue
    End Sub

    '短信
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Declared outside the Try so that Finally can close it whichever branch ran or threw.
        Dim conn As OleDbConnection = Nothing
        Try
            ' Without a network, only a message is shown; no confirmation, query or service call
            ' happens.
            If System.Net.NetworkInformation.NetworkInterface.GetIsNetworkAvailable Then
                conn = New OleDbConnection(System.Configuration.ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
                Dim Sql As String = ""
                Dim result As DialogResult = MessageBox.Show("确定要发送短信吗？", "红豆婚介管理软件", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If result = DialogResult.Yes Then
                    ' Length counts characters, so a Chinese character and a Latin letter each
                    ' count as one; a 66-character text is refused and 65 is accepted.
                    If RichTextBox1.Text.Length = 0 Then '验证文字消息内容
                        MessageBox.Show("短信内容不能为空!", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                        RichTextBox1.Focus()
                        Return
                    ElseIf RichTextBox1.Text.Length > 65 Then
                        MessageBox.Show("短信内容不能超过65个汉字!", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                        RichTextBox1.Focus()
                        Return
                    End If

                    ' Disabled while the send runs so a second click cannot start another send.
                    ' The balance check, the end of the send and the error handler turn it back on.
                    Button1.Enabled = False
                    Button1.FlatStyle = FlatStyle.Flat


                    ''创建webservive对象，在线
                    Dim sms As New com._jalvobex.sms.SmsService

                    ''发送短信
                    ''传入参数
                    Dim UserID As String = "" '账号
                    Dim Pwd As String = ""  '密码
                    Dim MsgContent As String = RichTextBox1.Text  '短信内容
                    Dim DestNumber As String = TextBox4.Text  '号码
                    ' Now is turned into text here; the same text is passed to SendEx and later
                    ' given to the Date parameter of the SMS_Send row.
                    Dim SendTime As String = Now  '发送时间
                    Dim SubNumber As String = ""  '子号
                    Dim BatchSendID As String = "" '批次编号
                    Dim BizType As Integer = 0 '服务编号
                    Dim OpKey As String = "" '数据密文
                    Dim SmsBalance As Double = 0 '余额
                    Dim SendCount As Double = 0 '所需发送条数

                    conn.Open()
                    Sql = "select id_uu,SMS_uu from members_system where id=1"
                    Dim Cmd As New OleDbCommand(Sql, conn)
                    Dim Dr As OleDbDataReader = Cmd.ExecuteReader
                    ' If members_system has no row with id 1, both values stay 0, so the cost is 0
                    ' and the balance check below passes.
                    If Dr.Read Then
                        SmsBalance = Dr(0)
                        SendCount = Dr(1)
                    End If
                    conn.Close()


                    ' The per-message price from SMS_uu is multiplied by whatever
                    ' basic.getPageCount returns for the text; for example, a result of 2 with a
                    ' price of 0.1 gives a cost of 0.2.
                    SendCount = basic.getPageCount(RichTextBox1.Text) * SendCount

                    ' A balance equal to the cost is enough: a balance of 0.2 against a cost of
                    ' 0.2 goes on to send.
                    If (SmsBalance < SendCount) Then
                        MessageBox.Show("预付款不足，请充值!", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                        Button1.Enabled = True
                        Button1.FlatStyle = FlatStyle.Standard
                        Return
                    End If

                    conn.Open()
                    Sql = "select SMS_UserID,SMS_Psd,SMS_SubNumber,SMS_BizType from members_system where id=1"
                    Cmd = New OleDbCommand(Sql, conn)
                    Dr = Cmd.ExecuteReader
                    ' If the row is missing, the credentials stay empty and are still passed to
                    ' the service.
                    If Dr.Read Then
                        UserID = Dr(0)
                        Pwd = Dr(1)
                        SubNumber = Dr(2)
                        BizType = Dr(3)
                    End If
                    conn.Close()

                    ' BatchSendID and OpKey go out empty; the batch id that is stored later is the
                    ' one the response returns.
                    Dim retValue As com._jalvobex.sms.SendExResp = _
               sms.SendEx(UserID, Pwd, MsgContent, DestNumber, SendTime, SubNumber, BatchSendID, BizType, OpKey)
                    ' Any non-zero Result only shows the failure message, so the balance and all
                    ' tables stay unchanged.
                    If retValue.Result = 0 Then '返回0 表示成功

                        ' Each statement runs on its own without a transaction. If a later insert
                        ' throws, the deduction written here stays, and the Catch shows only the
                        ' general error.
                        conn.Open()
                        Sql = "Update members_system set id_uu=@id_uu where id=1"
                        Cmd = New OleDbCommand(Sql, conn)
                        Cmd.Parameters.Add(New OleDbParameter("@id_uu", OleDbType.Double))
                        Cmd.Parameters("@id_uu").Value = SmsBalance - SendCount
                        Cmd.ExecuteNonQuery()
                        conn.Close()


                        conn.Open()
                        ' id_uu1 holds the cost and id_uu2 the balance after deduction, matching
                        ' the value just written to id_uu. id_class and id_tj are always 2 and 1
                        ' for rows written here.
                        Sql = "Insert Into order_uu(id_no,id_num,id_date,id_txt,id_uu1,id_uu2,id_class,id_tj,id_fb_num,id_to,id_uud)  Values (@id_no,@id_num,@id_date,@id_txt,@id_uu1,@id_uu2,@id_class,@id_tj,@id_fb_num,@id_to,@id_uud)"
                        Cmd = New OleDbCommand(Sql, conn)
                        Cmd.Parameters.Add(New OleDbParameter("@id_no", OleDbType.Double))
                        ' The row's number comes from basic.Card_id_uu().
                        Cmd.Parameters("@id_no").Value = basic.Card_id_uu()
                        Cmd.Parameters.Add(New OleDbParameter("@id_num", OleDbType.Integer))
                        Cmd.Parameters("@id_num").Value = Login_UserId
                        Cmd.Parameters.Add(New OleDbParameter("@id_date", OleDbType.Date))
                        Cmd.Parameters("@id_date").Value = Now
                        Cmd.Parameters.Add(New OleDbParameter("@id_txt", OleDbType.VarChar))
                        Cmd.Parameters("@id_txt").Value = RichTextBox1.Text
                        Cmd.Parameters.Add(New OleDbParameter("@id_uu1", OleDbType.Double))
                        Cmd.Parameters("@id_uu1").Value = SendCount
                        Cmd.Parameters.Add(New OleDbParameter("@id_uu2", OleDbType.Double))
                        Cmd.Parameters("@id_uu2").Value = SmsBalance - SendCount '余额
                        Cmd.Parameters.Add(New OleDbParameter("@id_class", OleDbType.Integer))
                        Cmd.Parameters("@id_class").Value = 2
                        Cmd.Parameters.Add(New OleDbParameter("@id_tj", OleDbType.Integer))
                        Cmd.Parameters("@id_tj").Value = 1
                        Cmd.Parameters.Add(New OleDbParameter("@id_fb_num", OleDbType.VarChar))
                        Cmd.Parameters("@id_fb_num").Value = Login_UserName
                        Cmd.Parameters.Add(New OleDbParameter("@id_to", OleDbType.Integer))
                        ' TextBox1 holds the member number filled at Load; text that cannot
                        ' convert to an Integer makes ExecuteNonQuery throw, which is handled by
                        ' the Catch.
                        Cmd.Parameters("@id_to").Value = TextBox1.Text
                        Cmd.Parameters.Add(New OleDbParameter("@id_uud", OleDbType.Double))
                        Cmd.Parameters("@id_uud").Value = 0
                        Cmd.ExecuteNonQuery()
                        conn.Close()



                        conn.Open()
                        Sql = "insert into SMS_Send(id_user,id_num,id_MsgContent,id_DestNumber,id_SendTime,id_SubNumber,id_BatchSendID,id_truename) " _
                       & "Values(@id_user,@id_num,@id_MsgContent,@id_DestNumber,@id_SendTime,@id_SubNumber,@id_BatchSendID,@id_truename)"
                        Cmd = New OleDbCommand(Sql, conn)
                        Cmd.Parameters.Add(New OleDbParameter("@id_user", OleDbType.Integer))
                        Cmd.Parameters("@id_user").Value = Login_UserId
                        Cmd.Parameters.Add(New OleDbParameter("@id_num", OleDbType.Integer))
                        Cmd.Parameters("@id_num").Value = TextBox1.Text
                        Cmd.Parameters.Add(New OleDbParameter("@id_MsgContent", OleDbType.VarChar))
                        Cmd.Parameters("@id_MsgContent").Value = RichTextBox1.Text
                        Cmd.Parameters.Add(New OleDbParameter("@id_DestNumber", OleDbType.VarChar))
                        Cmd.Parameters("@id_DestNumber").Value = DestNumber
                        Cmd.Parameters.Add(New OleDbParameter("@id_SendTime", OleDbType.Date))
                        Cmd.Parameters("@id_SendTime").Value = SendTime
                        Cmd.Parameters.Add(New OleDbParameter("@id_SubNumber", OleDbType.VarChar))
                        Cmd.Parameters("@id_SubNumber").Value = SubNumber
                        Cmd.Parameters.Add(New OleDbParameter("@id_BatchSendID", OleDbType.VarChar))
                        ' Ties the log row to the batch id the service assigned.
                        Cmd.Parameters("@id_BatchSendID").Value = retValue.BatchSendID
                        Cmd.Parameters.Add(New OleDbParameter("@id_truename", OleDbType.VarChar))
                        Cmd.Parameters("@id_truename").Value = TextBox2.Text
                        Cmd.ExecuteNonQuery()
                        conn.Close()

                        '更新已发短信总数
                        conn.Open()
                        ' The count the service reports in PayCount is added to the running total,
                        ' and its value is placed directly into the SQL text.
                        Sql = "update members_system set SMS_PayCount=SMS_PayCount+" & retValue.PayCount & " where id=1"
                        Cmd = New OleDbCommand(Sql, conn)
                        Cmd.ExecuteNonQuery()
                        conn.Close()

                        MessageBox.Show("短信发送成功!", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)

                    Else
                        MessageBox.Show("短信发送失败!", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)

                    End If
                    ' Reached after both success and failure, so the button is usable again either
                    ' way.
                    Button1.Enabled = True
                    Button1.FlatStyle = FlatStyle.Standard
                End If
            Else
                MessageBox.Show("你的电脑没有连接网络！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            End If
        Catch ex As Exception
            ' Any exception, including from the service call or a conversion, ends here with one
            ' general message and re-enables the button.
            MessageBox.Show("短信发送出错，请联系管理员！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Button1.Enabled = True
            Button1.FlatStyle = FlatStyle.Standard
        Finally
            ' Closing an already closed OleDbConnection does nothing, so this is harmless after
            ' the explicit Close calls above.
            If conn IsNot Nothing Then conn.Close()
        End Try
    End Sub


    ''' <summary>
    ''' Runs once when the form opens; it needs Login_UserId for the permission check and MemberId
    ''' for the member lookup.
    ''' </summary>
    Private Sub SMS_SendMessage_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim con As OleDbConnection = New OleDbConnection(System.Configuration.ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim Sql As String = ""
        Dim Cmd As OleDbCommand
        Dim Dr As OleDbDataReader

        con.Open()
        Sql = "select * from members_admin where id=" & Login_UserId & ""
        Cmd = New OleDbCommand(Sql, con)
        Dr = Cmd.ExecuteReader
        If Dr.Read Then
            ' Only id_a10 equal to 1 lets the form stay open. If no members_admin row matches, the
            ' check is skipped and the form stays open too.
            If Dr("id_a10") = 1 Then

            Else
                MessageBox.Show("您没有短信功能权限!", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                con.Close()
                ' Closing from inside Load ends the form before the member fields are filled.
                Me.Close()
                Return
            End If
        End If
        con.Close()

        ' TextBox4 receives id_sj, which the send handler uses as the destination number. If no
        ' member matches, the boxes keep their designer text.
        Sql = "select id_num,id_truename,id_sj from members_user where id_num=" & MemberId & ""
        con.Open()
        Cmd = New OleDbCommand(Sql, con)
        Dr = Cmd.ExecuteReader
        If Dr.Read Then
            TextBox1.Text = Dr(0).ToString()
            TextBox2.Text = Dr(1).ToString()
            TextBox4.Text = Dr(2).ToString()
        End If
        con.Close()
    End Sub

    ''' <summary>
    ''' Closes without sending or writing anything.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub



    Private Sub RichTextBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RichTextBox1.TextChanged
        ' Len counts characters the same way as the 65-character check, so the label shows at once
        ' when the text has become too long to send.
        Label5.Text = Len(RichTextBox1.Text)
    End Sub
End Class
