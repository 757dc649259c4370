Imports System.IO
Imports System.Reflection
Imports 婚介管理系统

''' <summary>Runs the SMS gateway stand-in (bin/stubs/WebServices.exe) on the port the config names, with its state in a temp folder.</summary>
Public Class SmsGatewayFixture
    Implements IDisposable
    ''' <summary>
    ''' A new GUID in "N" form (32 hex digits) gives each fixture its own data folder.
    ''' </summary>
    Public ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "smsdata-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly stub As Process

    Public Sub New()
        Dim dir As New DirectoryInfo(Application.StartupPath)
        ' Walks up from the startup path until an ancestor holds bin/stubs/WebServices.exe. If
        ' none does, dir becomes Nothing at the root and the constructor fails.
        Do Until File.Exists(Path.Combine(dir.FullName, "bin", "stubs", "WebServices.exe"))
            dir = dir.Parent
        Loop
        ' Runs the gateway under mono on port 8765, with its data kept in Folder.
        Dim info As New ProcessStartInfo("mono", """" & Path.Combine(dir.FullName, "bin", "stubs", "WebServices.exe") & """ 8765 DataFolder=" & Folder) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        stub = Process.Start(info)
        ' Standard output is drained asynchronously so the gateway does not block on a full pipe.
        stub.BeginOutputReadLine()
        Assert.True(Harness.WaitFor(Function()
                                        Try
                                            Using c As New Net.Sockets.TcpClient("127.0.0.1", 8765)
                                            End Using
                                            Return True
                                        Catch ex As Exception
                                            Return False
                                        End Try
                                    End Function, 20000), "the SMS gateway stand-in did not start")
    End Sub

    ''' <summary>Forgets accounts, messages sent and waiting: the account test/test with balance 100 comes back.</summary>
    Public Sub Reset()
        For Each f As String In Directory.GetFiles(Folder)
            File.Delete(f)
        Next
    End Sub

    Public Function Read(ByVal name As String) As String
        Dim f As String = Path.Combine(Folder, name)
        ' A file the gateway has not written reads as "", which lets tests assert that nothing was
        ' sent.
        Return If(File.Exists(f), File.ReadAllText(f), "")
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        stub.Kill()
        ' The test waits for the process to exit before deleting Folder, so its files are no
        ' longer in use.
        stub.WaitForExit()
        Directory.Delete(Folder, True)
    End Sub
End Class

''' <summary>
''' The class fixture makes xUnit build one gateway for all tests in this class. Each test must
''' therefore call Reset, through Start, before using it.
''' </summary>
Public Class SmsTests
    Implements IClassFixture(Of SmsGatewayFixture)
    Private ReadOnly gateway As SmsGatewayFixture

    Public Sub New(ByVal gateway As SmsGatewayFixture)
        Me.gateway = gateway
    End Sub

    ''' <summary>Fresh database and gateway, the account test/test saved, a prepaid balance, member 101 born today.</summary>
    Private Sub Start(ByVal balance As Double)
        Harness.FreshDatabase()
        gateway.Reset()
        Login_UserId = 1
        Login_UserName = "admin"
        ' Every confirmation prompt in these tests is answered Yes.
        Harness.Answer = DialogResult.Yes
        ' In members_system, id_uu holds the prepaid balance. The number is concatenated straight
        ' into the SQL text.
        Harness.Scalar("update members_system set SMS_UserID='test', SMS_Psd='test', id_uu=" & balance & " where id=1")
        ' The birth date is this year's month and day, so member 101 has a birthday today.
        Harness.Scalar("insert into members_user(id_num,id_truename,id_sj,id_birth) values(101,'张三','13800000001','1990-" & Format(Now, "MM-dd") & "')")
    End Sub

    Private Function SendThroughSmsSend(ByVal text As String) As SMS_send
        Dim f As New SMS_send
        f.Show()
        f.CheckBox1.Checked = True
        f.TextBox1.Text = "101"
        ' Button3 with CheckBox1 checked loads member 101, typed into TextBox1, before the text is
        ' set and Button1 sends it.
        f.Button3.PerformClick()
        f.RichTextBox1.Text = text
        f.Button1.PerformClick()
        Return f
    End Function

    <Fact>
    Public Sub SendReachesTheGatewayIsLoggedAndCharged()
        Start(10)
        Dim f As SMS_send = SendThroughSmsSend("周末联谊会")
        Assert.Equal({"确定要发送短信吗？"}, Harness.Messages)
        ' The gateway logs each message as number, tab, text, line feed.
        Assert.Equal("13800000001" & vbTab & "周末联谊会" & vbLf, gateway.Read("sent.txt"))
        Assert.Equal(1L, Harness.Scalar("select count(*) from SMS_Send where id_num=101 and id_DestNumber='13800000001' and id_MsgContent='周末联谊会' and id_BatchSendID<>''"))
        ' A balance of 10 falling to 9.9 means one message costs 0.1; the comparison uses 6
        ' decimal places.
        Assert.Equal(9.9, CDbl(Harness.Scalar("select id_uu from members_system where id=1")), 6)
        Assert.Equal(1L, Harness.Scalar("select SMS_PayCount from members_system where id=1"))
        ' The gateway's own balance for the test account falls from 100 to 99 for the one message.
        Assert.StartsWith("test" & vbTab & "test" & vbTab & "99", gateway.Read("accounts.txt"))
        Assert.Equal(101, CInt(f.DataGridView2.Rows(0).Cells("id_num").Value))
    End Sub

    <Fact>
    Public Sub SendWithTooLowABalanceIsRefused()
        ' 0.05 is below the 0.1 a message costs, so the send is refused after the confirmation.
        ' Nothing reaches the gateway and nothing is logged.
        Start(0.05)
        SendThroughSmsSend("周末联谊会")
        Assert.Equal({"确定要发送短信吗？", "预付款不足，请充值!"}, Harness.Messages)
        Assert.Equal("", gateway.Read("sent.txt"))
        Assert.Equal(0L, Harness.Scalar("select count(*) from SMS_Send"))
    End Sub

    <Fact>
    Public Sub BirthdayGreetingMarksTheMemberForThisYear()
        Start(10)
        Dim f As New member_birth_SMS(Format(Now, "MM-dd"))
        f.Show()
        f.RichTextBox1.Text = "生日快乐"
        f.Button1.PerformClick()
        Assert.Equal("发送结束。。。。", f.RichTextBox2.Text)
        Assert.Equal("13800000001" & vbTab & "生日快乐" & vbLf, gateway.Read("sent.txt"))
        ' For members_user, id_uu receives the current year once the greeting is sent.
        Assert.Equal(CLng(Now.Year), Harness.Scalar("select id_uu from members_user where id_num=101"))
        Assert.Equal(1L, Harness.Scalar("select count(*) from SMS_Send where id_num=101"))
    End Sub

    <Fact>
    Public Sub PartyNotificationMarksTheParticipant()
        Start(10)
        Harness.Scalar("insert into members_partyxx(id_id,id_num,id_truename,id_tel,id_sj,id_zt) values(5,101,'张三','','13800000001',0)")
        Harness.Scalar("insert into members_partyxx(id_id,id_num,id_truename,id_tel,id_sj,id_zt) values(5,102,'李四','','13800000002',0)")
        Dim f As New party_SMS(5)
        f.Show()
        f.RichTextBox1.Text = "活动通知"
        f.Button1.PerformClick()
        Assert.Equal({"确定要发送短信吗？"}, Harness.Messages)
        Assert.Equal("13800000001" & vbTab & "活动通知" & vbLf & "13800000002" & vbTab & "活动通知" & vbLf, gateway.Read("sent.txt"))
        Assert.Equal("发送结束。。。。", f.RichTextBox2.Text)
        ' Scalar returns one value, so this checks only one of the two invitee rows of activity 5.
        Assert.Equal(1L, Harness.Scalar("select id_zt from members_partyxx where id_id=5"))
        Assert.Equal(1L, Harness.Scalar("select count(*) from SMS_Send where id_num=101 and id_MsgContent='活动通知'"))
        Assert.Equal(101, CInt(f.DataGridView2.Rows(0).Cells("id_num").Value))
    End Sub

    <Fact>
    Public Sub MessageToOneMemberIsFoundInTheLogAndTheMembersRecord()
        Start(10)
        Dim f As New SMS_SendMessage(101)
        f.Show()
        f.RichTextBox1.Text = "您好"
        f.Button1.PerformClick()
        Assert.Equal({"确定要发送短信吗？", "短信发送成功!"}, Harness.Messages)
        Dim search As New SMS_Search
        search.Show()
        search.CheckBox1.Checked = True
        search.TextBox1.Text = "张"
        search.CheckBox2.Checked = True
        search.TextBox2.Text = "13800000001"
        search.CheckBox3.Checked = True
        search.Button1.PerformClick()
        Assert.Equal("共有1条短信记录", search.Label1.Text)
        Assert.Equal("您好", search.DataGridView1.Rows(0).Cells("id_MsgContent").Value)
        ' Changing the phone filter to a number nobody has leaves the search with no rows.
        search.TextBox2.Text = "13900000000"
        search.Button1.PerformClick()
        Assert.Equal(0, search.DataGridView1.RowCount)
        Dim info As New memberinfo_SMS(101)
        info.Show()
        Assert.Equal("发送的短信共1条", info.Label1.Text)
    End Sub

    <Fact>
    Public Sub WaitingMessageIsReceivedOnceAndCountedInTheReminder()
        Start(0)
        ' One waiting message is put in the gateway's inbox, from member 101's mobile number.
        File.WriteAllText(Path.Combine(gateway.Folder, "inbox.txt"), "13800000001" & vbTab & "收到" & vbLf)
        Dim f As New SMS_Recevie
        f.Show()
        f.Button1.PerformClick()
        Assert.Equal("本次接收的短信总共1条", f.Label2.Text)
        ' The sender is matched to member 101 through the phone number.
        Assert.Equal(101, CInt(f.DataGridView1.Rows(0).Cells("id_user").Value))
        Dim again As New SMS_Recevie
        again.Show()
        again.Button1.PerformClick()
        ' A second receive finds nothing, so the gateway hands out each waiting message once; the
        ' database still holds exactly one copy.
        Assert.Equal("本次接收的短信总共0条", again.Label2.Text)
        Assert.Equal(1L, Harness.Scalar("select count(*) from SMS_Recevie where id_user=101 and id_MsgContent='收到'"))
        Assert.Empty(Harness.Messages)

        File.WriteAllText(Path.Combine(gateway.Folder, "inbox.txt"), "13800000002" & vbTab & "再见" & vbLf)
        Harness.Scalar("update members_system set id_class=1 where id=1")
        Dim main As New MDIParent1
        main.Show()
        ' A new waiting message from an unknown number has been queued. The main window's private
        ' field a4 is read by reflection and must equal 1.
        Assert.Equal(1, main.GetType().GetField("a4", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(main))
    End Sub

    <Fact>
    Public Sub AccountIsSavedTestedAndItsBalanceShown()
        Start(0)
        Harness.Scalar("update members_system set SMS_UserID='', SMS_Psd='' where id=1")
        Dim f As New SMS_SetUp
        f.Show()
        f.TextBox1.Text = "test"
        f.TextBox2.Text = "test"
        f.TextBox4.Text = "0"
        f.Button1.PerformClick()
        ' Button1 saves the account, then Button3 tests it against the gateway.
        f.Button3.PerformClick()
        Dim wrong As New SMS_SetUp
        wrong.Show()
        wrong.TextBox2.Text = "nope"
        ' The second form changes only the password box before testing, and the test fails with
        ' the wrong password.
        wrong.Button3.PerformClick()
        Assert.Equal({"确定保存帐号信息吗？", "数据保存成功!", "测试成功，帐号和密码可用!", "测试失败，帐号和密码不可用!"}, Harness.Messages)
        ' The failed test does not overwrite the saved password.
        Assert.Equal("test", Harness.Scalar("select SMS_Psd from members_system where id=1"))
        Dim money As New SMS_Money
        money.Show()
        Assert.Equal("100", money.Label2.Text)
    End Sub

    <Fact>
    Public Sub NewPasswordIsStoredAndTheOldOneRefused()
        Start(0)
        Dim f As New SMS_Psd
        f.Show()
        f.TextBox2.Text = "test"
        f.TextBox3.Text = "new1"
        f.TextBox4.Text = "new1"
        f.Button1.PerformClick()
        ' The second click repeats the same inputs. The old password is now wrong, so the change
        ' is refused and "new1" stays stored.
        f.Button1.PerformClick()
        Assert.Equal({"确定修改短信密码吗？", "密码修改成功!", "确定修改短信密码吗？", "密码修改失败，原密码不正确!"}, Harness.Messages)
        Assert.Equal("new1", Harness.Scalar("select SMS_Psd from members_system where id=1"))
        Dim money As New SMS_Money
        money.Show()
        ' Changing the password does not touch the gateway balance of 100.
        Assert.Equal("100", money.Label2.Text)
    End Sub
End Class
