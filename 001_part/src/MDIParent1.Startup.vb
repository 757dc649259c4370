' Builds the main MDI window's startup and shutdown behaviour from an OLE DB database named by the
' "DNS" connection string. On load it opens the Main child form, fills the status bar, applies
' toolbar and status-bar visibility and the logged-in user's menu rights, and may start a reminder
' timer. It sets the title from a comparison between a decrypted config key and a value in the
' current user's registry. Live_Message counts due follow-ups, expiring memberships, today's
' birthdays and waiting SMS messages into fields a1–a4, and the notifier click handlers read those
' fields to open matching forms. OpenOnce keeps one instance per window caption.
Imports System.Data.OleDb
Imports System.Configuration
Imports System.Text
Imports JRO
Imports ADOX
Imports ADODB
Imports System.Management
Imports ICSharpCode.SharpZipLib.Core
Imports ICSharpCode.SharpZipLib.Zip
Imports Microsoft.Win32
Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs four independent counts, each on a freshly opened and closed connection. It appends one
    ''' line per non-zero count to mystr_2 and shows a taskbar popup only if the total is above
    ''' zero. Each count is also stored in a1–a4 so Notifier_TextClick can later open only the forms
    ''' that have something to show. Load calls it once, when members_system.id_class is 1.
    ''' </summary>
    Public Sub Live_Message()


        Dim conn As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim Sql As String = ""
        Dim ds As OleDbDataReader
        Dim allCount As Integer

        Dim mystr_2 As String = ""
        allCount = 0

        conn.Open()
        ' Counts members_yj rows whose id_time equals today's date and whose id_zt is 0. The date
        ' is bound as an OleDbType.Date parameter, so the value is not formatted into the SQL
        ' text.
        Sql = "select count(*) from members_yj where id_time=?  and id_zt=0"
        Dim cmd_a As OleDb.OleDbCommand = New OleDb.OleDbCommand(Sql, conn)
        cmd_a.Parameters.Add("?", OleDbType.Date).Value = Date.Today
        ds = cmd_a.ExecuteReader()
        If ds.Read Then
            If ds(0) > 0 Then
                mystr_2 = "今天要回访的约见的记录共有：" & ds(0) & "条；" & vbLf
            End If
            allCount = allCount + ds(0)
            ' Notifier_TextClick reads a1 and opens member_yj when it is above zero.
            a1 = ds(0)
        End If
        conn.Close()

        conn.Open()
        ' The two parameters fill the placeholders in order, giving the window (today, today + 1
        ' month]. An end date equal to today is therefore excluded and one exactly a month ahead
        ' is included. Only rows with id_class above 0 count.
        Sql = "select count(*) from members_user where id_end_date<=? and id_end_date>? and id_class>0"
        Dim cmd_p As OleDb.OleDbCommand = New OleDb.OleDbCommand(Sql, conn)
        cmd_p.Parameters.Add("?", OleDbType.Date).Value = Date.Today.AddMonths(1)
        cmd_p.Parameters.Add("?", OleDbType.Date).Value = Date.Today
        ds = cmd_p.ExecuteReader()
        If ds.Read Then
            If ds(0) > 0 Then
                mystr_2 = mystr_2 & "高级会员服务要到期的共有：" & ds(0) & "位；" & vbLf
            End If
            allCount = allCount + ds(0)
            a2 = ds(0)
        End If
        conn.Close()

        Dim d1 As New DateTime

        d1 = Now()

        ' Builds today's month and day as MM-dd text, matched against the birth date stored as
        ' text below.
        Dim aa As String = Format(d1, "MM-dd")

        conn.Open()
        ' For a birth date stored as yyyy-MM-dd text, characters 6 to 10 are its MM-dd part, so
        ' the birth year is ignored. Rows with id_uu other than 0 are skipped.
        Sql = "select count(*) from members_user where Mid(id_birth,6,5)=? and id_uu=0"
        Dim cmd_g As OleDb.OleDbCommand = New OleDb.OleDbCommand(Sql, conn)
        cmd_g.Parameters.AddWithValue("?", aa)
        ds = cmd_g.ExecuteReader()
        If ds.Read Then
            If ds(0) > 0 Then
                mystr_2 = mystr_2 & "今日要过生日的会员共有：" & ds(0) & "位；"
            End If
            allCount = allCount + ds(0)
            a3 = ds(0)
        End If
        conn.Close()


        Try


            ' a4 is cleared before the network check. If there is no network, or the service call
            ' throws, a4 stays 0 and the SMS line is left out of the popup.
            a4 = 0
            If System.Net.NetworkInformation.NetworkInterface.GetIsNetworkAvailable = True Then
                Dim smss As New 婚介管理系统.com._jalvobex.sms.SmsService()
                conn.Open()
                ' SMS account settings come from the single members_system row with id 1. Only the
                ' first two columns are passed to the service.
                Sql = "select SMS_UserID,SMS_Psd,SMS_SubNumber,SMS_BizType from members_system where id=1"
                Dim cmd_t As OleDb.OleDbCommand = New OleDb.OleDbCommand(Sql, conn)
                ds = cmd_t.ExecuteReader()

                If ds.Read Then


                    ' The web service returns a response whose Count becomes a4. Any exception
                    ' here is caught and ignored, so a failing service never stops the popup for
                    ' the database counts.
                    Dim ma As 婚介管理系统.com._jalvobex.sms.QuerySmsExResp = smss.QuerySmsEx(ds(0), ds(1), 0)

                    a4 = ma.Count
                    If a4 > 0 Then
                        mystr_2 = mystr_2 & "需要接收的短信共有：" & a4 & "条；"
                        ' Unlike the other three counts, this adds 1 rather than the number of
                        ' messages. allCount only decides whether the popup appears, so any
                        ' positive value has the same effect.
                        allCount = allCount + 1
                    End If

                End If
                conn.Close()
            End If
        Catch ex As Exception

        Finally
            conn.Close()
        End Try


        If allCount > 0 Then
            ' The sound plays only when basic.Listen_right returns 1 for the logged-in user. The
            ' wave file is looked up beside the executable.
            If basic.Listen_right(Login_UserId) = 1 Then
                Dim s4 As New System.Media.SoundPlayer

                s4.SoundLocation = System.Windows.Forms.Application.StartupPath & "\new.wav"
                s4.Play()

            End If

            '初始化各项参数
            With Me.taskbarNotifier3
                .NormalTitleColor = Color.Black     '设定标题栏正常颜色
                .HoverTitleColor = Color.Black      '设定标题栏鼠标经过颜色
                .NormalContentColor = Color.Yellow  '设定内容栏正常颜色
                .HoverContentColor = Color.White    '设定内容栏鼠标经过颜色
                .CloseButtonClickEnabled = True    '单击关闭按钮是否可以关闭窗体
                .DrawTextFocusRect = True          '外围轮廓矩形绘制开关
                .TitleClickEnabled = True          '标题栏单击事件
                .KeepVisibleOnMouseOver = True     '鼠标经过时是否继续保持可见
                .ReShowOnMouseOver = True          '鼠标经过时是否再次显示内容
                .Show("温馨提示", mystr_2, Integer.Parse(500), Integer.Parse(10000), Integer.Parse(500)) '显示弹出窗体，参数分别为 标题，内容，滑动出来动画时长，停留时间，消失动画时长
            End With
        End If


    End Sub

    ''' <summary>
    ''' Clicking the popup title opens the member_system dialog. If that dialog returns OK,
    ''' tool_SetUp re-reads the toolbar and status-bar settings so the changes take effect without a
    ''' restart.
    ''' </summary>
    Private Sub Notifier_TitleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles taskbarNotifier3.TitleClick
        Dim tkb As TaskBarNotifier = CType(sender, TaskBarNotifier)
        If tkb.Equals(Me.taskbarNotifier3) Then
            Dim m_s As New member_system()
            SetMid(m_s)
            Dim s As System.Windows.Forms.DialogResult
            s = m_s.ShowDialog
            If s = DialogResult.OK Then
                tool_SetUp()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Clicking the popup text opens one form per non-zero count, in the order a2, a1, a3, a4. The
    ''' two list forms become non-modal MDI children. OpenOnce only activates them if a child with
    ''' the same caption is already open.
    ''' </summary>
    Private Sub Notifier_TextClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles taskbarNotifier3.TextClick
        Dim tkb As TaskBarNotifier = CType(sender, TaskBarNotifier)
        If tkb.Equals(Me.taskbarNotifier3) Then
            If a2 > 0 Then


                Dim myform As New member_list
                If OpenOnce(myform) = False Then
                    myform.MdiParent = Me
                    myform.Show()
                    myform.AutoSize = True
                    myform.AutoSizeMode = AutoSizeMode.GrowAndShrink
                End If
            End If

            If a1 > 0 Then

                Dim myform As New member_yj
                If OpenOnce(myform) = False Then
                    myform.MdiParent = Me
                    myform.Show()
                    myform.AutoSize = True
                    myform.AutoSizeMode = AutoSizeMode.GrowAndShrink
                End If
            End If

            ' The birthday and SMS forms are modal. If both counts are non-zero, the SMS form
            ' appears only after the birthday dialog has been closed.
            If a3 > 0 Then

                Dim m As New member_birth
                SetMid(m)
                m.ShowDialog()
            End If



            If a4 > 0 Then
                Dim m As New SMS_Recevie
                SetMid(m)
                m.ShowDialog()
            End If

        End If
    End Sub

    ''' <summary>
    ''' Switching user asks for confirmation, then starts a new process of this same executable.
    ''' </summary>
    Private Sub SaveAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsToolStripMenuItem.Click
        Dim r As DialogResult = MessageBox.Show("您确定要切换用户吗？", "星缘婚介管理软件", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If r = MsgBoxResult.Yes Then
            ' ExitThread ends this UI thread's message loop, and Process.Start then launches a new
            ' copy from the running assembly's path. The new instance goes through its own
            ' startup.
            System.Windows.Forms.Application.ExitThread()
            System.Diagnostics.Process.Start(System.Reflection.Assembly.GetExecutingAssembly.Location)
        Else
        End If
    End Sub

    Private Sub ExitToolsStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Opens or activates the member list first. It then opens MemberInfo for the value in
    ''' member_listdata_cell, but only if members_user has at least one row. With zero rows it shows
    ''' a message and returns, leaving the list open.
    ''' </summary>
    Private Sub CutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutToolStripMenuItem.Click

        Dim conn As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)

        Dim Sql As String = ""
        Dim ds As OleDbDataReader
        Dim allCount As Integer
        allCount = 0
        Dim myform As New member_list
        If OpenOnce(myform) = False Then
            myform.MdiParent = Me
            myform.Show()
            myform.AutoSize = True
        End If

        ' The count is taken on a separate connection only to guard the empty-table case.
        conn.Open()
        Sql = "select count(*) from members_user"
        Dim cmd_g As OleDb.OleDbCommand = New OleDb.OleDbCommand(Sql, conn)
        ds = cmd_g.ExecuteReader()
        If ds.Read Then
            allCount = ds(0)
        End If
        conn.Close()

        If allCount = 0 Then
            MessageBox.Show("数据库中无数据", "星缘婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' member_listdata_cell is passed unchanged as MemberInfo's constructor argument.
        Dim y As Integer = member_listdata_cell
        Dim m As New MemberInfo(y)
        SetMid(m)
        m.ShowDialog()

    End Sub

    Private Sub PasteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem.Click
        Dim m As New member_Search
        SetMid(m)
        m.ShowDialog()

    End Sub

    Private Sub ToolBarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolBarToolStripMenuItem.Click

        Dim myform As New member_yj
        If OpenOnce(myform) = False Then
            myform.MdiParent = Me
            myform.Show()
            myform.AutoSize = True
            myform.AutoSizeMode = AutoSizeMode.GrowAndShrink
        End If
    End Sub

    ''' <summary>
    ''' Closes every MDI child in turn through each child's own Close.
    ''' </summary>
    Private Sub CloseAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'Closes all child forms
        Dim ChildForm As Form
        For Each ChildForm In Me.MdiChildren
            ChildForm.Close()
        Next
    End Sub

    ''' <summary>
    ''' Matches by window caption, not by type or instance. Callers build a new form just to read
    ''' its Text. If a child with the same caption exists, it is activated and True is returned, and
    ''' the caller drops the new instance. Otherwise False tells the caller to parent and show the
    ''' new form.
    ''' </summary>
    Public Function OpenOnce(ByVal myform As Form) As Boolean
        Dim ChildForm As Form

        For Each ChildForm In Me.MdiChildren
            If ChildForm.Text = myform.Text Then
                ChildForm.Activate()
                Return True
            End If
        Next

        Return False
    End Function


    ''' <summary>
    ''' On a Yes answer it resets id_ask_zt to 0 for the logged-in admin row and ends the message
    ''' loop. It then sends the machine name to ClientSocket as UTF-16 bytes before shutting the
    ''' socket down. On No it cancels the close. Any exception in this block is ignored, so the
    ''' window still closes if the update or the socket fails after Yes.
    ''' </summary>
    Private Sub MDIParent1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try

            Dim r As DialogResult = MessageBox.Show("您确定要关闭系统吗？", "星缘婚介管理软件", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If r = MsgBoxResult.Yes Then
                Dim conns As New OleDb.OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
                Dim strs As String = ""

                conns.Open()
                strs = "update members_admin set id_ask_zt=0 where id=?"
                Dim cmd_p As OleDb.OleDbCommand = New OleDb.OleDbCommand(strs, conns)
                cmd_p.Parameters.AddWithValue("?", Login_UserId)
                cmd_p.ExecuteNonQuery()
                conns.Close()

                System.Windows.Forms.Application.ExitThread()
                ' The machine name is sent only while the socket reports Connected. Close runs in
                ' both cases.
                If ClientSocket.Connected = True Then
                    ClientSocket.Send((System.Text.Encoding.Unicode.GetBytes(System.Environment.MachineName)))
                    ClientSocket.Shutdown(System.Net.Sockets.SocketShutdown.Both)
                    ClientSocket.Disconnect(False)
                End If
                ClientSocket.Close()



            Else
                ' Cancelling here keeps both the main window and the application running.
                e.Cancel = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Load order matters. tool_SetUp sets toolbar and status-bar visibility before Right_Set
    ''' enables or disables items by the user's rights. The reminder setup then reads members_system
    ''' row 1, and finally the title is built from the license comparison and the RegCopy setting.
    ''' </summary>
    Private Sub MDIParent1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim conn As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim connJ As String
        Dim Sql As String = ""


        Dim myform As New Main
        If OpenOnce(myform) = False Then
            myform.MdiParent = Me
            myform.Show()
            myform.AutoSize = True
            myform.AutoSizeMode = AutoSizeMode.GrowAndShrink
        End If

        ToolStripStatusLabel.Text = "用户名称：" & Login_UserName
        ToolStripStatusLabel.Text = ToolStripStatusLabel.Text & "        "
        ' The date is formatted with literal Chinese unit characters. The weekday name is taken
        ' from the zh-cn culture, whatever the machine's culture is.
        ToolStripStatusLabel1.Text = Format(Date.Now, "yyyy'年'MM'月'dd'日'  HH'时'mm'分'ss'秒'")
        ToolStripStatusLabel1.Text = ToolStripStatusLabel1.Text & "   " & Date.Now.ToString("dddd", New System.Globalization.CultureInfo("zh-cn"))
        ToolStripStatusLabel2.Text = "        "
        ToolStripStatusLabel2.Text = ToolStripStatusLabel2.Text & "手机：555 0100 0000"
        ToolStripStatusLabel2.Text = ToolStripStatusLabel2.Text & "        "
        ToolStripStatusLabel2.Text = ToolStripStatusLabel2.Text & "QQ：10000000（注明是星缘婚介软件）"
        ToolStripStatusLabel2.Text = ToolStripStatusLabel2.Text & "        "
        ToolStripStatusLabel2.Text = ToolStripStatusLabel2.Text & "主页：http://www.xingyuan.example"


        ' Timer1 ticks once a second.
        Timer1.Start()
        Timer1.Interval = 1000
        Timer1.Enabled = True


        tool_SetUp()
        Right_Set()


        conn.Open()
        Sql = "select id_class,id_m_day from members_system where id=1"

        Dim cmd_b As OleDb.OleDbCommand = New OleDb.OleDbCommand(Sql, conn)
        Dim ds_y As OleDbDataReader
        ds_y = cmd_b.ExecuteReader()
        If ds_y.Read Then
            ' When id_class is 1, Timer2 is started with an interval of id_m_day seconds and
            ' Live_Message runs once right away. Any other value stops Timer2, so no reminder
            ' popup appears at startup. For example, an id_m_day of 300 gives a 300000 ms
            ' interval.
            If ds_y(0) = 1 Then
                Timer2.Start()
                Timer2.Interval = 1000 * ds_y(1)
                Timer2.Enabled = True
                Live_Message()
            Else
                Timer2.Stop()
            End If
        End If
        conn.Close()


        ' The literal value "*" is kept as-is. Any other value is hex text that Decrypt turns back
        ' into the key string compared with the registry.
        connJ = ConfigurationManager.AppSettings("RegKey")

        If connJ = "*" Then

        Else
            connJ = Decrypt(connJ, "YOUR_KEY")
        End If

        Dim myT As String
        myT = ""
        If IsRegeditItemExist() Then
            Dim regKey As String
            regKey = Registry.CurrentUser.OpenSubKey("software", True).OpenSubKey("Torsator").OpenSubKey("Torsator.INI").GetValue("RegKey")

            ' The full-version title needs the decrypted config key to equal the RegKey value
            ' under HKCU\software\Torsator\Torsator.INI. Otherwise, or if the key is absent, the
            ' trial title is shown.
            If connJ = regKey Then
                myT = "星缘婚介管理系统V" & Config.VER & "正式版"

            Else
                myT = "星缘婚介管理系统V" & Config.VER & "试用版"
            End If

        Else
            myT = "星缘婚介管理系统V" & Config.VER & "试用版"
        End If

        Dim conn_i As Integer

        conn_i = ConfigurationManager.AppSettings("RegCopy")

        ' RegCopy set to 1 adds the LAN-database suffix to the title. Any other value adds the
        ' local-database suffix.
        If conn_i = 1 Then

            Me.Text = myT & "[局域网数据库]"
        Else
            Me.Text = myT & "[本地数据库]"
        End If

    End Sub
    ''' <summary>
    ''' Applies the same decrypted-key versus registry comparison as Load. On a mismatch, or when
    ''' the registry subkey is absent, it disables a fixed set of menus and toolbar buttons and
    ''' hides ViewMenu. Beforehand it sets the title from RegCopy.
    ''' </summary>
    Public Sub code()
        Dim RegDate As String
        Dim RegCopy As Integer
        Dim RegMachineKey As String
        Dim connJ As String
        Dim TrialDate As Date = Now
        RegDate = ConfigurationManager.AppSettings("RegDate")
        RegCopy = ConfigurationManager.AppSettings("RegCopy")
        RegMachineKey = ConfigurationManager.AppSettings("RegMachineKey")
        connJ = ConfigurationManager.AppSettings("RegKey")

        If connJ = "*" Then

        Else
            connJ = Decrypt(connJ, "YOUR_KEY")
        End If

        ' The literal "1900-1-1" yields tomorrow's date. Any other value is decrypted and
        ' converted to a Date, which throws if the decrypted text is not a valid date.
        If RegDate = "1900-1-1" Then
            TrialDate = Today.AddDays(1)
        Else
            TrialDate = Decrypt(RegDate, "YOUR_KEY")
        End If

        Dim myT As String
        If RegCopy = 1 Then
            myT = "星缘婚介管理软件网络正式版"
            Me.Text = myT
        Else
            myT = "星缘婚介管理软件单机正式版"
            Me.Text = myT
        End If

        If IsRegeditItemExist() Then
            Dim regKey As String
            regKey = Registry.CurrentUser.OpenSubKey("software", True).OpenSubKey("Torsator").OpenSubKey("Torsator.INI").GetValue("RegKey")
            ' A match leaves every control as it is. The disabling below runs only on a mismatch.
            If connJ = regKey Then

            Else
                WindowsMenu.Enabled = False
                EditMenu.Enabled = False
                ToolStripButton1.Enabled = False
                ToolStripButton3.Enabled = False
                ToolStripButton4.Enabled = False
                ToolStripButton12.Enabled = False
                SelectAllToolStripMenuItem.Enabled = False
                ViewMenu.Visible = False
                ToolStripButton5.Enabled = False
                ToolStripButton2.Enabled = False
                会员查询ToolStripMenuItem.Enabled = False
                统计分析ToolStripMenuItem.Enabled = False
                ToolStripButton9.Enabled = False
                ToolStripButton8.Enabled = False
                约见查询ToolStripMenuItem.Enabled = False
                ToolStripButton7.Enabled = False
                电脑红娘配对ToolStripMenuItem.Enabled = False
                短信ToolStripMenuItem.Enabled = False
                HelpMenu.Enabled = False
                ToolsMenu.Enabled = False
                订单OToolStripMenuItem.Enabled = False
                ToolStripButton13.Enabled = False
                财务SToolStripMenuItem.Enabled = False
            End If

        Else
            ' A missing registry subkey is treated exactly like a mismatched key.
            WindowsMenu.Enabled = False
            EditMenu.Enabled = False
            ToolStripButton1.Enabled = False
            ToolStripButton3.Enabled = False
            ToolStripButton4.Enabled = False
            ToolStripButton12.Enabled = False
            SelectAllToolStripMenuItem.Enabled = False
            ViewMenu.Visible = False
            ToolStripButton5.Enabled = False
            ToolStripButton2.Enabled = False
            会员查询ToolStripMenuItem.Enabled = False
            统计分析ToolStripMenuItem.Enabled = False
            ToolStripButton9.Enabled = False
            ToolStripButton8.Enabled = False
            约见查询ToolStripMenuItem.Enabled = False
            ToolStripButton7.Enabled = False
            电脑红娘配对ToolStripMenuItem.Enabled = False
            短信ToolStripMenuItem.Enabled = False
            HelpMenu.Enabled = False
            ToolsMenu.Enabled = False
            订单OToolStripMenuItem.Enabled = False
            ToolStripButton13.Enabled = False
            财务SToolStripMenuItem.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Looks for a subkey named exactly "Torsator" directly under HKCU\Software.
    ''' </summary>
    Private Function IsRegeditItemExist() As Boolean

        ' Software is opened writable, and only the root HKCU handle is closed on either return
        ' path.
        Dim Key As RegistryKey = Registry.CurrentUser
        Dim software As RegistryKey = Key.OpenSubKey("Software", True)
        Dim keyName() As String = software.GetSubKeyNames
        For Each key_Str As String In keyName
            If key_Str = "Torsator" Then
                Key.Close()
                Return True
            End If
        Next
        Key.Close()
        Return False
    End Function
    ''' <summary>
    ''' Takes hex text, two characters per byte, and decrypts it with DES using sKey's ASCII bytes
    ''' as both key and IV. It returns the plaintext decoded with the system's default ANSI code
    ''' page. DES needs an 8-byte key, so sKey must be 8 ASCII characters, or setting Key throws.
    ''' </summary>
    Public Shared Function Decrypt(ByVal pToDecrypt As String, ByVal sKey As String) As String
        Dim des As New System.Security.Cryptography.DESCryptoServiceProvider()
        Dim inputByteArray() As Byte
        ' For even-length input of 2n characters, len is n − 1, so the array holds n bytes. For
        ' example, 32 hex characters give len 15 and a 16-byte buffer.
        Dim len As Integer = pToDecrypt.Length / 2 - 1
        Dim j As Integer

        ReDim inputByteArray(len)
        For x As Integer = 0 To len
            ' Each pair of hex digits is parsed in base 16. A non-hex pair makes Convert.ToInt32
            ' throw.
            j = Convert.ToInt32(pToDecrypt.Substring(x * 2, 2), 16)
            inputByteArray(x) = CType(j, Byte)
        Next

        des.Key = System.Text.ASCIIEncoding.ASCII.GetBytes(sKey)
        des.IV = System.Text.ASCIIEncoding.ASCII.GetBytes(sKey)
        Dim ms As New System.IO.MemoryStream
        Dim cs As New System.Security.Cryptography.CryptoStream(ms, des.CreateDecryptor(), System.Security.Cryptography.CryptoStreamMode.Write)

        cs.Write(inputByteArray, 0, inputByteArray.Length)
        ' FlushFinalBlock processes the last block and strips padding. Wrong key or corrupt input
        ' surfaces here as a CryptographicException.
        cs.FlushFinalBlock()

        Return System.Text.Encoding.Default.GetString(ms.ToArray)

    End Function

    ''' <summary>
    ''' Reads the members_admin row for Login_UserId and maps each id_aN column to a group of menus
    ''' and buttons. If no row matches, nothing is changed, and controls keep whatever state
    ''' tool_SetUp and the designer left.
    ''' </summary>
    Public Sub Right_Set()
        Dim conn As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim Sql As String = ""
        conn.Open()
        Sql = "select * from members_admin where id=?"
        Dim cmd As OleDb.OleDbCommand = New OleDb.OleDbCommand(Sql, conn)
        cmd.Parameters.AddWithValue("?", Login_UserId)
        Dim ds As OleDbDataReader
        ds = cmd.ExecuteReader()
        If ds.Read Then

            ' id_a0 is tested the other way round from the rest. A value of 0 disables HelpMenu
            ' and anything else enables it, while the other columns enable only on exactly 1.
            If ds("id_a0") = 0 Then
                Me.HelpMenu.Enabled = False
            Else
                Me.HelpMenu.Enabled = True
            End If

            If ds("id_a1") = 1 Then
                Me.WindowsMenu.Enabled = True
            Else
                Me.WindowsMenu.Enabled = False
            End If

            If ds("id_a2") = 1 Then
                Me.EditMenu.Enabled = True
                Me.ToolStripButton1.Enabled = True
                Me.ToolStripButton4.Enabled = True
                Me.SelectAllToolStripMenuItem.Enabled = True
            Else
                Me.EditMenu.Enabled = False
                Me.ToolStripButton1.Enabled = False
                Me.ToolStripButton4.Enabled = False
                Me.SelectAllToolStripMenuItem.Enabled = False
            End If

            If ds("id_a8") = 1 Then
                Me.ToolStripButton12.Enabled = True
                Me.OptionsToolStripMenuItem.Enabled = True
            Else
                Me.ToolStripButton12.Enabled = False
                Me.OptionsToolStripMenuItem.Enabled = False
            End If
            If ds("id_a3") = 1 Then
                Me.ViewMenu.Enabled = True
                Me.ToolStripButton5.Enabled = True
            Else
                ' The off branch hides ViewMenu, while the on branch only enables it.
                Me.ViewMenu.Visible = False
                Me.ToolStripButton5.Enabled = False
            End If

            If ds("id_a4") = 1 Then
                Me.ToolStripButton2.Enabled = True
                Me.会员查询ToolStripMenuItem.Enabled = True
            Else
                Me.ToolStripButton2.Enabled = False
                Me.会员查询ToolStripMenuItem.Enabled = False
            End If

            If ds("id_a5") = 1 Then
                Me.统计分析ToolStripMenuItem.Enabled = True
                Me.ToolStripButton9.Enabled = True
            Else
                Me.统计分析ToolStripMenuItem.Enabled = False
                Me.ToolStripButton9.Enabled = False
            End If

            If ds("id_a6") = 1 Then
                Me.ToolStripButton8.Enabled = True
                Me.约见查询ToolStripMenuItem.Enabled = True
            Else
                Me.ToolStripButton8.Enabled = False
                Me.约见查询ToolStripMenuItem.Enabled = False
            End If

            If ds("id_a7") = 1 Then
                Me.ToolStripButton7.Enabled = True
                Me.电脑红娘配对ToolStripMenuItem.Enabled = True
            Else
                Me.ToolStripButton7.Enabled = False
                Me.电脑红娘配对ToolStripMenuItem.Enabled = False
            End If

            If ds("id_a10") = 1 Then
                Me.短信ToolStripMenuItem.Enabled = True
            Else
                Me.短信ToolStripMenuItem.Enabled = False
            End If
            If ds("id_a11") = 1 Then
                Me.订单OToolStripMenuItem.Enabled = True
                Me.ToolStripButton13.Enabled = True
            Else
                Me.订单OToolStripMenuItem.Enabled = False
                Me.ToolStripButton13.Enabled = False
            End If

            If ds("id_a12") = 1 Then
                Me.财务SToolStripMenuItem.Enabled = True
            Else
                Me.财务SToolStripMenuItem.Enabled = False
            End If

            If ds("id_a13") = 1 Then
                Me.ToolStripButton3.Enabled = True
            Else
                Me.ToolStripButton3.Enabled = False
            End If

        End If
        conn.Close()
    End Sub


    ''' <summary>
    ''' Reads members_system row 1. Column 1 (id_ztl) drives the status strip and column 0 (id_gjl)
    ''' drives the toolbar, and the matching View menu check marks follow. A value of 1 shows the
    ''' bar and anything else hides it.
    ''' </summary>
    Public Sub tool_SetUp()
        Dim conn As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim Sql As String = ""
        conn.Open()
        Sql = "select id_gjl,id_ztl from members_system where id=1"
        Dim cmd As OleDb.OleDbCommand = New OleDb.OleDbCommand(Sql, conn)
        Dim ds As OleDbDataReader
        ds = cmd.ExecuteReader()
        If ds.Read Then
            If ds(1) = 1 Then
                Me.状态栏ToolStripMenuItem.Checked = True
                Me.StatusStrip.Visible = True
            Else
                Me.状态栏ToolStripMenuItem.Checked = False
                Me.StatusStrip.Visible = False
            End If

            If ds(0) = 1 Then
                Me.工具栏ToolStripMenuItem.Checked = True
                Me.ToolStrip.Visible = True
            Else
                Me.工具栏ToolStripMenuItem.Checked = False
                Me.ToolStrip.Visible = False
            End If


        End If
        conn.Close()
    End Sub

    ''' <summary>
    ''' Opens the member list as a resizing MDI child, or activates the existing one with the same
    ''' caption.
    ''' </summary>
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Dim myform As New member_list
        If OpenOnce(myform) = False Then
            myform.MdiParent = Me
            myform.Show()
            myform.AutoSize = True
            myform.AutoSizeMode = AutoSizeMode.GrowAndShrink
        End If
    End Sub

    ''' <summary>
    ''' Reopens or activates the Main child form that Load opened at startup.
    ''' </summary>
    Private Sub ToolStripButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton6.Click
        Dim myform As New Main
        If OpenOnce(myform) = False Then
            myform.MdiParent = Me
            myform.Show()
            myform.AutoSize = True
            myform.AutoSizeMode = AutoSizeMode.GrowAndShrink
        End If
    End Sub

    ''' <summary>
    ''' The matching form is always created fresh and shown modally, without the one-instance check
    ''' used for MDI children.
    ''' </summary>
    Private Sub ToolStripButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton7.Click
        Dim m As New member_Match
        SetMid(m)
        m.ShowDialog()
    End Sub
End Class
