' Stores and checks the account settings of an SMS web service, kept in the single
' `members_system` row with id 1. On load, the form fills its text boxes from that row. Saving
' validates the boxes and writes them back, together with the current `Login_UserId` as the last
' editor. The test button sends the typed user name and password to the web service. It then locks
' itself for 15 seconds through a one-shot timer, whose `Elapsed` handler `OnTimedEvent` unlocks
' it.
Imports System.Timers
Public Class SMS_SetUp
    ''' <summary>
    ''' Helper instance used only on load, to turn the stored editor id into the text shown in
    ''' `Label8`.
    ''' </summary>
    Dim basic As New Basic
    '保存帐号

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            ' The network check runs first, so an offline machine gets its own message and the
            ' database is never touched.
            If System.Net.NetworkInformation.NetworkInterface.GetIsNetworkAvailable() Then
                Dim MyConnection_select As System.Data.OleDb.OleDbConnection = New System.Data.OleDb.OleDbConnection(System.Configuration.ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
                Dim myCommand_select As System.Data.OleDb.OleDbCommand
                Dim sqlStr As String = ""
                Dim result As System.Windows.Forms.DialogResult = MessageBox.Show("确定保存帐号信息吗？", "红豆婚介管理软件", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If (result = System.Windows.Forms.DialogResult.Yes) Then
                    ' Checks run in this order and stop at the first failure, focusing that box.
                    ' `TextBox3` (sub number) is not checked, so an empty sub number is saved as
                    ' an empty string.
                    If TextBox1.Text.Length = 0 Then
                        MessageBox.Show("用户编号不能为空!", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                        TextBox1.Focus()
                        Exit Sub
                    End If
                    If TextBox2.Text.Length = 0 Then
                        MessageBox.Show("用户密码不能为空!", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                        TextBox2.Focus()
                        Exit Sub
                    End If
                    If TextBox4.Text.Length = 0 Then
                        MessageBox.Show("业务代码不能为空!", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                        TextBox4.Focus()
                        Exit Sub
                    End If
                    If TextBox5.Text.Length = 0 Then
                        MessageBox.Show("单条费用不能为空!", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                        TextBox5.Focus()
                        Exit Sub
                    End If
                    ' `IsNumeric` guards the Double parameter below: text such as "0.1" passes,
                    ' while "abc" stops here instead of failing inside `ExecuteNonQuery`.
                    If IsNumeric(TextBox5.Text) Then
                    Else
                        MessageBox.Show("单条费用为数字!", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                        TextBox5.Focus()
                        Exit Sub
                    End If
                    MyConnection_select.Open()
                    Try
                    ' OleDb binds parameters by position, not by name, so the `Parameters.Add`
                    ' calls below must stay in the same order as the placeholders in this
                    ' statement.
                    sqlStr = "update members_system set SMS_Update_userID=@SMS_Update_userID,SMS_UserID=@SMS_UserID,SMS_Psd=@SMS_Psd,SMS_SubNumber=@SMS_SubNumber,SMS_BizType=@SMS_BizType,SMS_uu=@SMS_uu where id=1"
                    myCommand_select = New System.Data.OleDb.OleDbCommand(sqlStr, MyConnection_select)
                    '修改用户id
                    myCommand_select.Parameters.Add(New System.Data.OleDb.OleDbParameter("@SMS_Update_userID", System.Data.OleDb.OleDbType.Integer))
                    ' Records which logged-in user made the change. On load this value is read
                    ' back and shown in `Label8`.
                    myCommand_select.Parameters("@SMS_Update_userID").Value = Login_UserId
                    myCommand_select.Parameters.Add(New System.Data.OleDb.OleDbParameter("@SMS_UserID", System.Data.OleDb.OleDbType.VarChar))
                    myCommand_select.Parameters("@SMS_UserID").Value = TextBox1.Text
                    myCommand_select.Parameters.Add(New System.Data.OleDb.OleDbParameter("@SMS_Psd", System.Data.OleDb.OleDbType.VarChar))
                    myCommand_select.Parameters("@SMS_Psd").Value = TextBox2.Text
                    myCommand_select.Parameters.Add(New System.Data.OleDb.OleDbParameter("@SMS_SubNumber", System.Data.OleDb.OleDbType.VarChar))
                    myCommand_select.Parameters("@SMS_SubNumber").Value = TextBox3.Text
                    myCommand_select.Parameters.Add(New System.Data.OleDb.OleDbParameter("@SMS_BizType", System.Data.OleDb.OleDbType.VarChar))
                    myCommand_select.Parameters("@SMS_BizType").Value = TextBox4.Text
                    myCommand_select.Parameters.Add(New System.Data.OleDb.OleDbParameter("@SMS_uu", System.Data.OleDb.OleDbType.Double))
                    myCommand_select.Parameters("@SMS_uu").Value = TextBox5.Text
                    ' Any database error here skips the success message. The `Finally` still
                    ' closes the connection, and the outer `Catch` shows the generic error
                    ' message.
                    myCommand_select.ExecuteNonQuery()
                    Finally
                    MyConnection_select.Close()
                    End Try
                    MessageBox.Show("数据保存成功!", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                End If
            Else
                MessageBox.Show("你的电脑没有连接网络！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            End If
        Catch ex As Exception
            MessageBox.Show("短信操作出错，请联系管理员！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
        
    End Sub

    Private Sub SMS_SetUp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Reads the six columns by ordinal, so the select list order (0 user, 1 password, 2 sub
        ' number, 3 biz type, 4 editor id, 5 unit fee) must match the indexes used below.
        Dim MyConnection_select As System.Data.OleDb.OleDbConnection = New System.Data.OleDb.OleDbConnection(System.Configuration.ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim myCommand_select As System.Data.OleDb.OleDbCommand
        Dim myDataReader_select As System.Data.OleDb.OleDbDataReader = Nothing
        Dim sqlStr As String = ""
        Try
        MyConnection_select.Open()
        sqlStr = "select SMS_UserID,SMS_Psd,SMS_SubNumber,SMS_BizType,SMS_Update_userID,SMS_uu from members_system where id=1"
        myCommand_select = New System.Data.OleDb.OleDbCommand(sqlStr, MyConnection_select)
        myDataReader_select = myCommand_select.ExecuteReader()
        ' If no row has id 1, nothing is filled and the boxes keep their designer values.
        If myDataReader_select.Read() Then
            If myDataReader_select.IsDBNull(0) Then
            Else
                TextBox1.Text = myDataReader_select(0)
            End If
            If myDataReader_select.IsDBNull(1) Then
            Else
                TextBox2.Text = myDataReader_select(1)
            End If
            If myDataReader_select.IsDBNull(2) Then
            Else
                TextBox3.Text = myDataReader_select(2)
            End If
            If myDataReader_select.IsDBNull(3) Then
            Else
                TextBox4.Text = myDataReader_select(3)
            End If
            ' A null column leaves its text box unchanged, but a null editor id clears `Label8`
            ' explicitly.
            If myDataReader_select.IsDBNull(4) Then
                Label8.Text = ""
            Else
                Label8.Text = basic.ManageNumToName_Code(myDataReader_select(4))
            End If
            If myDataReader_select.IsDBNull(5) Then
            Else
                TextBox5.Text = myDataReader_select(5)
            End If
        End If
        Catch ex As Exception
            MessageBox.Show("短信操作出错，请联系管理员！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        Finally
            ' The reader is closed before its connection. The null check covers a failure in
            ' `Open` or `ExecuteReader`, before any reader exists.
            If myDataReader_select IsNot Nothing Then myDataReader_select.Close()
            MyConnection_select.Close()
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Closes the form without saving.
        Me.Close()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Try
            If System.Net.NetworkInformation.NetworkInterface.GetIsNetworkAvailable() Then
                ' The timer is started before the web call. The call runs synchronously on the UI
                ' thread, so `Elapsed`, which is marshalled to this form, cannot run until the
                ' call returns. The button therefore stays disabled for the call time plus up to
                ' 15 seconds.
                Dim timer1 As Timers.Timer
                timer1 = New Timers.Timer()
                AddHandler timer1.Elapsed, AddressOf Me.OnTimedEvent
                ' Elapsed runs on the form's thread because SynchronizingObject is set, and the
                ' timer fires only once.
                timer1.SynchronizingObject = Me
                timer1.AutoReset = False
                Control.CheckForIllegalCrossThreadCalls = False
                ' 15000 ms is 15 seconds, the minimum gap between two test requests.
                timer1.Interval = 15000
                timer1.Enabled = True
                Me.Button3.Enabled = False
                Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
                Dim Username As String = TextBox1.Text
                Dim pwd As String = TextBox2.Text
                Dim QRet As New com._jalvobex.sms.SmsService
                ' The credentials are checked with a query call whose third argument is 0. A
                ' `Result` of 0 counts as valid and any other value as invalid. An exception from
                ' the call is caught below, but the timer is already running, so the button still
                ' unlocks later.
                Dim result As com._jalvobex.sms.QuerySmsExResp = QRet.QuerySmsEx(Username, pwd, 0)
                If result.Result = 0 Then
                    MessageBox.Show("测试成功，帐号和密码可用!", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                Else
                    MessageBox.Show("测试失败，帐号和密码不可用!", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                End If
            Else
                ' No timer is created on this path, so the button stays enabled.
                MessageBox.Show("你的电脑没有连接网络！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            End If
        Catch ex As Exception
            MessageBox.Show("短信操作出错，请联系管理员！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try


    End Sub
    ''' <summary>
    ''' Handler attached only to the one-shot timer in `Button3_Click`. `source` is therefore that
    ''' timer, which is disposed here after the button is restored, since nothing else holds it.
    ''' </summary>
    Public Sub OnTimedEvent(ByVal source As Object, ByVal e As ElapsedEventArgs)
        Me.Button3.Enabled = True ''恢复控件的Enabeld
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        CType(source, Timers.Timer).Dispose()
    End Sub

End Class
