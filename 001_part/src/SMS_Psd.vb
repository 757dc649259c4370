''' <summary>
''' Changes the text-message account's password at the gateway and keeps the new one in the
''' members_system row with id 1, where SMS_SetUp saves the account.
''' </summary>
Public Class SMS_Psd

    ''' <summary>
    ''' Loads the account name from the members_system row with id 1. If the row is missing or the
    ''' column is null, TextBox1 is left unchanged, and the empty-account check in Button1_Click
    ''' then blocks the change.
    ''' </summary>
    Private Sub SMS_Psd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim MyConnection_select As System.Data.OleDb.OleDbConnection = New System.Data.OleDb.OleDbConnection(System.Configuration.ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim myCommand_select As System.Data.OleDb.OleDbCommand
        Dim myDataReader_select As System.Data.OleDb.OleDbDataReader
        MyConnection_select.Open()
        myCommand_select = New System.Data.OleDb.OleDbCommand("select SMS_UserID from members_system where id=1", MyConnection_select)
        myDataReader_select = myCommand_select.ExecuteReader()
        If myDataReader_select.Read() Then
            If Not myDataReader_select.IsDBNull(0) Then TextBox1.Text = myDataReader_select(0)
        End If
        MyConnection_select.Close()
    End Sub

    ''' <summary>
    ''' Checks run in a fixed order and each stops at the first failure, focusing the field to
    ''' correct: network, confirmation, account present, old password, new password, and a matching
    ''' repeat. The gateway is called only after all of them pass.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            If System.Net.NetworkInformation.NetworkInterface.GetIsNetworkAvailable() Then
                If MessageBox.Show("确定修改短信密码吗？", "红豆婚介管理软件", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                    If TextBox1.Text.Length = 0 Then
                        MessageBox.Show("请先设置短信帐号!", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                        Exit Sub
                    End If
                    If TextBox2.Text.Length = 0 Then
                        MessageBox.Show("原密码不能为空!", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                        TextBox2.Focus()
                        Exit Sub
                    End If
                    If TextBox3.Text.Length = 0 Then
                        MessageBox.Show("新密码不能为空!", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                        TextBox3.Focus()
                        Exit Sub
                    End If
                    If TextBox3.Text <> TextBox4.Text Then
                        MessageBox.Show("两次输入的新密码不一致!", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                        TextBox4.Focus()
                        Exit Sub
                    End If
                    Dim sms As New com._jalvobex.sms.SmsService
                    ' The gateway answers "0" when the old password was right and the new one is set.
                    If sms.SetPassword(TextBox1.Text, TextBox2.Text, TextBox3.Text) = "0" Then
                        ' The local copy is written only after the gateway accepts the change, so
                        ' the stored password follows the gateway's. Any other answer leaves the
                        ' database untouched.
                        Dim MyConnection_select As System.Data.OleDb.OleDbConnection = New System.Data.OleDb.OleDbConnection(System.Configuration.ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
                        Dim myCommand_select As System.Data.OleDb.OleDbCommand
                        MyConnection_select.Open()
                        ' OleDb binds parameters by position, not by name, so the single
                        ' "@SMS_Psd" placeholder takes the one parameter added below.
                        myCommand_select = New System.Data.OleDb.OleDbCommand("update members_system set SMS_Psd=@SMS_Psd where id=1", MyConnection_select)
                        myCommand_select.Parameters.Add(New System.Data.OleDb.OleDbParameter("@SMS_Psd", System.Data.OleDb.OleDbType.VarChar))
                        myCommand_select.Parameters("@SMS_Psd").Value = TextBox3.Text
                        myCommand_select.ExecuteNonQuery()
                        MyConnection_select.Close()
                        MessageBox.Show("密码修改成功!", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                    Else
                        ' Every answer other than "0" is reported as a wrong old password,
                        ' whatever the gateway's reason.
                        MessageBox.Show("密码修改失败，原密码不正确!", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                    End If
                End If
            Else
                MessageBox.Show("你的电脑没有连接网络！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            End If
        Catch ex As Exception
            ' Any exception, from the gateway call or the database, ends in this one message and
            ' is not rethrown.
            MessageBox.Show("短信操作出错，请联系管理员！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
