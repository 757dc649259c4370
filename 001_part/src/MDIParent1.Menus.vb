' Routes the main window's menu and toolbar clicks to the program's other forms, and handles a few
' window-level actions itself. Most handlers build a new form, pass it to SetMid and show it
' modally, so the click does not return until that form closes. A smaller set passes the new form
' to OpenOnce instead. Only when that returns False is the form made an MDI child of this window
' and shown modelessly. Two dialogs trigger a follow-up call in this class when they close with
' OK, and the members_yj edit path counts database rows before it opens its editor. Two timers
' drive the status-bar clock and a repeated call to Live_Message.
Imports System.Data.OleDb
Imports System.Management
Imports System.Security.Cryptography
Imports System.Xml
Imports System.Configuration
Imports System.Reflection
Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These are declared WithEvents so handlers can bind to them. StatusStrip and ToolStrip are
    ''' the bars that the two view toggles below show and hide. The clock writes to a separate
    ''' label, ToolStripStatusLabel1.
    ''' </summary>
    Friend WithEvents ToolStripStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStrip As System.Windows.Forms.ToolStrip

    ''' <summary>
    ''' Opens member_Search modally. 会员查询ToolStripMenuItem_Click does exactly the same, so any
    ''' change to how this form is opened must be made in both handlers. SetMid always runs before
    ''' ShowDialog, so whatever it sets on the form is in place before the form appears.
    ''' </summary>
    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        Dim Child_Form As member_Search
        Child_Form = New member_Search
        SetMid(Child_Form)
        Child_Form.ShowDialog()
    End Sub

    ''' <summary>
    ''' This is the same modal member_birth launch as ToolStripMenuItem_Click; keep the two in step.
    ''' </summary>
    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click
        Dim Child_Form As member_birth
        Child_Form = New member_birth
        SetMid(Child_Form)
        Child_Form.ShowDialog()
    End Sub

    ''' <summary>
    ''' This is the modeless MDI pattern. A new member_yj is built on every click, but it is
    ''' attached to this window and shown only when OpenOnce returns False; otherwise the instance
    ''' is dropped without being shown. AutoSize and GrowAndShrink are set only after Show returns,
    ''' so they apply to an already visible form.
    ''' </summary>
    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        Dim Child_Form As member_yj
        Child_Form = New member_yj
        If OpenOnce(Child_Form) = False Then
            Child_Form.MdiParent = Me
            Child_Form.Show()
            Child_Form.AutoSize = True
            Child_Form.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        End If
    End Sub

    ''' <summary>
    ''' Despite the handler name, this opens the Main form through the same OpenOnce-guarded MDI
    ''' child path.
    ''' </summary>
    Private Sub NewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripMenuItem.Click
        Dim Child_Form As Main
        Child_Form = New Main
        If OpenOnce(Child_Form) = False Then
            Child_Form.MdiParent = Me
            Child_Form.Show()
            Child_Form.AutoSize = True
            Child_Form.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        End If
    End Sub

    ''' <summary>
    ''' The handler names in this area come from a menu template and do not match what they open.
    ''' Save opens member_psd, Undo opens the member_list MDI child, and Redo opens the reg dialog.
    ''' Go by the form type, not the handler name.
    ''' </summary>
    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click
        Dim Child_Form As member_psd
        Child_Form = New member_psd
        SetMid(Child_Form)
        Child_Form.ShowDialog()
    End Sub

    ''' <summary>
    ''' A second click builds another member_list, which appears only if OpenOnce returns False for
    ''' it.
    ''' </summary>
    Private Sub UndoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UndoToolStripMenuItem.Click
        Dim Child_Form As member_list
        Child_Form = New member_list
        If OpenOnce(Child_Form) = False Then
            Child_Form.MdiParent = Me
            Child_Form.Show()
            Child_Form.AutoSize = True
            Child_Form.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        End If
    End Sub

    Private Sub RedoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RedoToolStripMenuItem.Click
        Dim Child_Form As reg
        Child_Form = New reg
        SetMid(Child_Form)
        Child_Form.ShowDialog()
    End Sub

    ''' <summary>
    ''' This duplicates ToolStripButton4_Click.
    ''' </summary>
    Private Sub ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem.Click
        Dim Child_Form As member_birth
        Child_Form = New member_birth
        SetMid(Child_Form)
        Child_Form.ShowDialog()
    End Sub

    ''' <summary>
    ''' Despite the name, this opens member_yj_add modally. The real status-bar toggle is
    ''' 状态栏ToolStripMenuItem_Click.
    ''' </summary>
    Private Sub StatusBarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StatusBarToolStripMenuItem.Click
        Dim Child_Form As member_yj_add
        Child_Form = New member_yj_add
        SetMid(Child_Form)
        Child_Form.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens the member_yj list as an MDI child first, then checks that members_yj holds any rows
    ''' before opening the editor for one record. The list form is shown whether or not the count
    ''' turns out to be zero. Unlike the other MDI launches, it gets AutoSize but keeps its default
    ''' AutoSizeMode.
    ''' </summary>
    Private Sub ToolStripMenuItemEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemEdit.Click
        Dim yjcount As Integer
        ' The connection string is read by the name DNS from the application configuration. If
        ' that entry is missing, ConnectionStrings returns Nothing and this line throws before any
        ' form is shown.
        Dim connection As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        ' yjcount starts at 0, so if the reader yields no row the table is treated as empty.
        yjcount = 0
        Dim count_query As String = ""
        Dim childform1 As New member_yj
        If OpenOnce(childform1) = False Then
            childform1.MdiParent = Me
            childform1.Show()
            childform1.AutoSize = True
        End If

        ' Finally closes the connection even when Open or the query throws. The exception itself
        ' is not caught here and leaves the handler, so in that case the editor never opens,
        ' although the list form already has.
        Try
            connection.Open()
            count_query = "select count(*) from members_yj"
            Using command1 As New OleDbCommand(count_query, connection)
                Using yjreader As OleDbDataReader = command1.ExecuteReader
                    ' count(*) returns one row with a single column, and CInt converts the
                    ' provider's numeric value. For example, a table with 12 rows gives yjcount =
                    ' 12, which takes the Else branch.
                    If yjreader.Read Then
                        yjcount = CInt(yjreader.Item(0))
                    End If
                End Using
            End Using
        Finally
            connection.Close()
        End Try

        ' With 0 rows an information box is shown and the method returns without opening the
        ' editor.
        If yjcount = 0 Then
            MessageBox.Show("数据库中无数据", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        Else
            ' The record id passed to the member_yj_edit constructor is whatever
            ' member_yjdata_cell holds at this moment; this handler never assigns it.
            Dim yjid As Integer = member_yjdata_cell
            Dim Child_Form As New member_yj_edit(yjid)
            SetMid(Child_Form)
            Child_Form.ShowDialog()
        End If
    End Sub

    Private Sub 会员查询ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 会员查询ToolStripMenuItem.Click
        Dim Child_Form As member_Search
        Child_Form = New member_Search
        SetMid(Child_Form)
        Child_Form.ShowDialog()
    End Sub

    Private Sub OptionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptionsToolStripMenuItem.Click
        Dim Child_Form As photo
        Child_Form = New photo
        SetMid(Child_Form)
        Child_Form.ShowDialog()
    End Sub

    ''' <summary>
    ''' Both this handler and ToolStripButton8_Click open member_yj_search modally.
    ''' </summary>
    Private Sub 约见查询ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 约见查询ToolStripMenuItem.Click
        Dim Child_Form As member_yj_search
        Child_Form = New member_yj_search
        SetMid(Child_Form)
        Child_Form.ShowDialog()
    End Sub

    Private Sub ToolStripButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton8.Click
        Dim Child_Form As member_yj_search
        Child_Form = New member_yj_search
        SetMid(Child_Form)
        Child_Form.ShowDialog()
    End Sub

    Private Sub 电脑红娘配对ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 电脑红娘配对ToolStripMenuItem.Click
        Dim Child_Form As member_Match
        Child_Form = New member_Match
        SetMid(Child_Form)
        Child_Form.ShowDialog()
    End Sub

    ''' <summary>
    ''' timedate.cpl is the Windows Date and Time control panel applet. Process.Start hands it to
    ''' the shell, so the system clock is adjusted there, outside this program.
    ''' </summary>
    Private Sub 矫正时间ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 矫正时间ToolStripMenuItem.Click
        System.Diagnostics.Process.Start("timedate.cpl")
    End Sub

    ''' <summary>
    ''' ToolStripButton9 and 统计分析ToolStripMenuItem both open member_tongji modally.
    ''' </summary>
    Private Sub ToolStripButton9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton9.Click
        Dim Child_Form As member_tongji
        Child_Form = New member_tongji
        SetMid(Child_Form)
        Child_Form.ShowDialog()
    End Sub

    ''' <summary>
    ''' Closing the MDI parent also closes every MDI child it holds.
    ''' </summary>
    Private Sub ToolStripButton10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton10.Click
        Me.Close()
    End Sub

    Private Sub ToolStripButton11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton11.Click
        ' This is the switch-user restart, and only Yes acts. ExitThread ends this thread's
        ' message loop and closes its windows. It then returns normally, which is why the
        ' Process.Start after it still runs and launches a new copy from this executable's file
        ' path. No simply returns and changes nothing.
        Dim dr As DialogResult = MessageBox.Show("您确定要切换用户吗？", "红豆婚介管理软件", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If dr = Windows.Forms.DialogResult.Yes Then
            System.Windows.Forms.Application.ExitThread()
            System.Diagnostics.Process.Start(System.Reflection.Assembly.GetExecutingAssembly().Location)
        Else
            Return
        End If
    End Sub


    Private Sub 联系我们ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 联系我们ToolStripMenuItem.Click
        Dim Child_Form As about_us
        Child_Form = New about_us
        SetMid(Child_Form)
        Child_Form.ShowDialog()
    End Sub

    Private Sub 访问红豆主页ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 访问红豆主页ToolStripMenuItem.Click
        ' Starts the browser executable by name, with the home-page address as its only argument.
        ' The executable must be found by the shell, otherwise Start throws.
        Dim p As New Process
        p.StartInfo.FileName = "iexplore.exe"
        p.StartInfo.Arguments = "http://www.vendor-home.example"
        p.Start()
    End Sub

    Private Sub 许可协议ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 许可协议ToolStripMenuItem.Click
        Dim Child_Form As about_allow
        Child_Form = New about_allow
        SetMid(Child_Form)
        Child_Form.ShowDialog()
    End Sub

    Private Sub 关于本系统ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 关于本系统ToolStripMenuItem.Click
        Dim Child_Form As about_soft
        Child_Form = New about_soft
        SetMid(Child_Form)
        Child_Form.ShowDialog()
    End Sub

    ''' <summary>
    ''' tool_SetUp is called only when member_system closes with DialogResult.OK, so cancelling that
    ''' dialog leaves this window as it was.
    ''' </summary>
    Private Sub ContentsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContentsToolStripMenuItem.Click
        Dim Child_Form As member_system
        Child_Form = New member_system
        SetMid(Child_Form)
        If Child_Form.ShowDialog = Windows.Forms.DialogResult.OK Then
            tool_SetUp()
        End If
    End Sub

    ''' <summary>
    ''' The same OK gate applies here: Right_Set runs only after user_manage returns OK.
    ''' </summary>
    Private Sub IndexToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndexToolStripMenuItem.Click
        Dim Child_Form As user_manage
        Child_Form = New user_manage
        SetMid(Child_Form)
        If Child_Form.ShowDialog = Windows.Forms.DialogResult.OK Then
            Right_Set()
        End If
    End Sub

    ''' <summary>
    ''' The text is rebuilt on every tick. The quoted characters in the format string are literal
    ''' unit markers placed after a four-digit year, two-digit month and day, and 24-hour hour,
    ''' minute and second, so 9 pm shows its hour as 21. The weekday name is then appended in the
    ''' zh-cn culture whatever the machine's culture, and a new CultureInfo is created on each tick.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ToolStripStatusLabel1.Text = Format(Date.Now, "yyyy'年'MM'月'dd'日'  HH'时'mm'分'ss'秒'")
        ToolStripStatusLabel1.Text &= "   " & Date.Now.ToString("dddd", New System.Globalization.CultureInfo("zh-cn"))
    End Sub

    Private Sub 状态栏ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 状态栏ToolStripMenuItem.Click
        ' The toggle reads Checked rather than Visible, and each branch sets both values
        ' explicitly. If they start out of step, the first click corrects them but may seem to do
        ' nothing. For example, with Checked True and the bar already hidden, one click hides it
        ' again and unchecks the item.
        If 状态栏ToolStripMenuItem.Checked = True Then
            StatusStrip.Visible = False
            状态栏ToolStripMenuItem.Checked = False
        Else
            StatusStrip.Visible = True
            状态栏ToolStripMenuItem.Checked = True
        End If
    End Sub

    Private Sub 工具栏ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 工具栏ToolStripMenuItem.Click
        ' This is the same pattern for ToolStrip. The two assignments are in the opposite order to
        ' the status-bar handler, but both branches still end with Checked equal to Visible.
        If 工具栏ToolStripMenuItem.Checked = True Then
            工具栏ToolStripMenuItem.Checked = False
            ToolStrip.Visible = False
        Else
            工具栏ToolStripMenuItem.Checked = True
            ToolStrip.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' NewWindow and Cascade are leftover template names; they open the print_rh and print_da
    ''' dialogs.
    ''' </summary>
    Private Sub NewWindowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewWindowToolStripMenuItem.Click
        Dim Child_Form As print_rh
        Child_Form = New print_rh
        SetMid(Child_Form)
        Child_Form.ShowDialog()
    End Sub

    Private Sub CascadeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CascadeToolStripMenuItem.Click
        Dim Child_Form As print_da
        Child_Form = New print_da
        SetMid(Child_Form)
        Child_Form.ShowDialog()
    End Sub

    Private Sub ToolStripButton12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton12.Click
        Dim Child_Form As photo
        Child_Form = New photo
        SetMid(Child_Form)
        Child_Form.ShowDialog()
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim Child_Form As system_Lock
        Child_Form = New system_Lock
        ' parent_form is assigned before SetMid and ShowDialog, so the lock form already holds a
        ' reference to this window when it appears.
        Child_Form.parent_form = Me
        SetMid(Child_Form)
        Child_Form.ShowDialog()
    End Sub

    ''' <summary>
    ''' This matches ToolStripButton9_Click.
    ''' </summary>
    Private Sub 统计分析ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 统计分析ToolStripMenuItem.Click
        Dim Child_Form As member_tongji
        Child_Form = New member_tongji
        SetMid(Child_Form)
        Child_Form.ShowDialog()
    End Sub

    ''' <summary>
    ''' The registration form and the text form below are both modal, and neither handler reads a
    ''' result from them.
    ''' </summary>
    Private Sub 软件注册ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 软件注册ToolStripMenuItem.Click
        Dim Child_Form As system_reg
        Child_Form = New system_reg
        SetMid(Child_Form)
        Child_Form.ShowDialog()
    End Sub

    Private Sub 怎么获得正式版ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 怎么获得正式版ToolStripMenuItem.Click
        Dim Child_Form As system_regtxt
        Child_Form = New system_regtxt
        SetMid(Child_Form)
        Child_Form.ShowDialog()
    End Sub


    Private Sub 软件使用手册ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 软件使用手册ToolStripMenuItem.Click
        ' Opens the help document through its file association, with the path built from
        ' Application.StartupPath. The separator is a forward slash, which Windows accepts.
        ' Process.Start throws if the file or an associated program is missing.
        Process.Start(Application.StartupPath & "/xml/红豆婚介管理系统帮助.doc")
    End Sub

    Private Sub downToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles downToolStripMenuItem.Click
        Dim Child_Form As data_Compressed
        Child_Form = New data_Compressed
        SetMid(Child_Form)
        Child_Form.ShowDialog()
    End Sub

    ''' <summary>
    ''' The database compression, backup, restore and export forms are each opened modally. Their
    ''' results are not checked, so nothing in this window is refreshed after they close.
    ''' </summary>
    Private Sub 备份数据库ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 备份数据库ToolStripMenuItem.Click
        Dim Child_Form As data_back
        Child_Form = New data_back
        SetMid(Child_Form)
        Child_Form.ShowDialog()
    End Sub

    Private Sub restoreToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles restoreToolStripMenuItem1.Click
        Dim Child_Form As data_restore
        Child_Form = New data_restore
        SetMid(Child_Form)
        Child_Form.ShowDialog()
    End Sub

    Private Sub 导出会员数据ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 导出会员数据ToolStripMenuItem.Click
        Dim Child_Form As data_out_member
        Child_Form = New data_out_member
        SetMid(Child_Form)
        Child_Form.ShowDialog()
    End Sub

    ''' <summary>
    ''' ToolStripButton3 and SelectAllToolStripMenuItem both open party_list modally.
    ''' </summary>
    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        Dim Child_Form As party_list
        Child_Form = New party_list
        SetMid(Child_Form)
        Child_Form.ShowDialog()
    End Sub

    Private Sub SelectAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllToolStripMenuItem.Click
        Dim Child_Form As party_list
        Child_Form = New party_list
        SetMid(Child_Form)
        Child_Form.ShowDialog()
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Dim Child_Form As web_set
        Child_Form = New web_set
        SetMid(Child_Form)
        Child_Form.ShowDialog()
    End Sub

    ''' <summary>
    ''' The six SMS_ handlers from here down each open their own form modally and ignore its
    ''' DialogResult.
    ''' </summary>
    Private Sub 短信帐号与设置ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 短信帐号与设置ToolStripMenuItem.Click
        Dim Child_Form As SMS_SetUp
        Child_Form = New SMS_SetUp
        SetMid(Child_Form)
        Child_Form.ShowDialog()
    End Sub

    Private Sub 查询短信余额ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 查询短信余额ToolStripMenuItem.Click
        Dim Child_Form As SMS_Money
        Child_Form = New SMS_Money
        SetMid(Child_Form)
        Child_Form.ShowDialog()
    End Sub

    Private Sub 修改短信密码ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 修改短信密码ToolStripMenuItem.Click
        Dim Child_Form As SMS_Psd
        Child_Form = New SMS_Psd
        SetMid(Child_Form)
        Child_Form.ShowDialog()
    End Sub

    Private Sub 短信ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 短信ToolStripMenuItem1.Click
        Dim Child_Form As SMS_Search
        Child_Form = New SMS_Search
        SetMid(Child_Form)
        Child_Form.ShowDialog()
    End Sub

    Private Sub 发送短信ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 发送短信ToolStripMenuItem.Click
        Dim Child_Form As SMS_send
        Child_Form = New SMS_send
        SetMid(Child_Form)
        Child_Form.ShowDialog()
    End Sub

    Private Sub 接收短信ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 接收短信ToolStripMenuItem.Click
        Dim Child_Form As SMS_Recevie
        Child_Form = New SMS_Recevie
        SetMid(Child_Form)
        Child_Form.ShowDialog()
    End Sub

    ''' <summary>
    ''' The handlers from here through 性格类型ToolStripMenuItem_Click each map to a distinct data_ or
    ''' class_ form. They follow the plain modal pattern and check no result.
    ''' </summary>
    Private Sub 等级设置ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 等级设置ToolStripMenuItem.Click
        Dim Child_Form As data_class
        Child_Form = New data_class
        SetMid(Child_Form)
        Child_Form.ShowDialog()
    End Sub

    Private Sub 职业ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 职业ToolStripMenuItem.Click
        Dim Child_Form As data_work
        Child_Form = New data_work
        SetMid(Child_Form)
        Child_Form.ShowDialog()
    End Sub

    Private Sub 居住地ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 居住地ToolStripMenuItem.Click
        Dim Child_Form As class_city
        Child_Form = New class_city
        SetMid(Child_Form)
        Child_Form.ShowDialog()
    End Sub

    Private Sub 工作地ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 工作地ToolStripMenuItem.Click
        Dim Child_Form As data_ads
        Child_Form = New data_ads
        SetMid(Child_Form)
        Child_Form.ShowDialog()
    End Sub

    Private Sub 学历ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 学历ToolStripMenuItem.Click
        Dim Child_Form As data_edu
        Child_Form = New data_edu
        SetMid(Child_Form)
        Child_Form.ShowDialog()
    End Sub

    Private Sub 收入ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 收入ToolStripMenuItem.Click
        Dim Child_Form As data_money
        Child_Form = New data_money
        SetMid(Child_Form)
        Child_Form.ShowDialog()
    End Sub

    Private Sub 住房情况ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 住房情况ToolStripMenuItem.Click
        Dim Child_Form As data_house
        Child_Form = New data_house
        SetMid(Child_Form)
        Child_Form.ShowDialog()
    End Sub

    Private Sub 备车情况ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 备车情况ToolStripMenuItem.Click
        Dim Child_Form As data_car
        Child_Form = New data_car
        SetMid(Child_Form)
        Child_Form.ShowDialog()
    End Sub

    Private Sub 民族ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 民族ToolStripMenuItem.Click
        Dim Child_Form As data_mingzu
        Child_Form = New data_mingzu
        SetMid(Child_Form)
        Child_Form.ShowDialog()
    End Sub

    Private Sub 子女情况ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 子女情况ToolStripMenuItem.Click
        Dim Child_Form As data_child
        Child_Form = New data_child
        SetMid(Child_Form)
        Child_Form.ShowDialog()
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Dim Child_Form As data_family
        Child_Form = New data_family
        SetMid(Child_Form)
        Child_Form.ShowDialog()
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        Dim Child_Form As data_body
        Child_Form = New data_body
        SetMid(Child_Form)
        Child_Form.ShowDialog()
    End Sub

    Private Sub 相貌自评ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 相貌自评ToolStripMenuItem.Click
        Dim Child_Form As data_face
        Child_Form = New data_face
        SetMid(Child_Form)
        Child_Form.ShowDialog()
    End Sub

    Private Sub 性格类型ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 性格类型ToolStripMenuItem.Click
        Dim Child_Form As data_xg
        Child_Form = New data_xg
        SetMid(Child_Form)
        Child_Form.ShowDialog()
    End Sub

    ''' <summary>
    ''' Every Timer2 tick calls Live_Message, so how often it runs depends on Timer2's Interval.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Live_Message()
    End Sub


    ''' <summary>
    ''' ToolStripButton13 and 订单管理ToolStripMenuItem open order_main through the same
    ''' OpenOnce-guarded MDI path; keep them identical.
    ''' </summary>
    Private Sub ToolStripButton13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton13.Click
        Dim Child_Form As order_main
        Child_Form = New order_main
        If OpenOnce(Child_Form) = False Then
            Child_Form.MdiParent = Me
            Child_Form.Show()
            Child_Form.AutoSize = True
            Child_Form.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        End If
    End Sub

    Private Sub 支付方式ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 支付方式ToolStripMenuItem.Click
        Dim Child_Form As order_pay
        Child_Form = New order_pay
        SetMid(Child_Form)
        Child_Form.ShowDialog()
    End Sub

    Private Sub 服务项目ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 服务项目ToolStripMenuItem.Click
        Dim Child_Form As order_service
        Child_Form = New order_service
        SetMid(Child_Form)
        Child_Form.ShowDialog()
    End Sub

    Private Sub 订单管理ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 订单管理ToolStripMenuItem.Click
        Dim Child_Form As order_main
        Child_Form = New order_main
        If OpenOnce(Child_Form) = False Then
            Child_Form.MdiParent = Me
            Child_Form.Show()
            Child_Form.AutoSize = True
            Child_Form.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        End If
    End Sub

    Private Sub 订单查询ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 订单查询ToolStripMenuItem.Click
        Dim Child_Form As order_search
        Child_Form = New order_search
        SetMid(Child_Form)
        Child_Form.ShowDialog()
    End Sub

    ''' <summary>
    ''' The finance, voucher and order-follow-up forms are modal, and their results are not checked.
    ''' </summary>
    Private Sub 财务充值ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 财务充值ToolStripMenuItem.Click
        Dim Child_Form As caiwu_add
        Child_Form = New caiwu_add
        SetMid(Child_Form)
        Child_Form.ShowDialog()
    End Sub

    Private Sub 财务管理ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 财务管理ToolStripMenuItem.Click
        Dim Child_Form As caiwu_manage
        Child_Form = New caiwu_manage
        SetMid(Child_Form)
        Child_Form.ShowDialog()
    End Sub

    Private Sub 代金券管理ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 代金券管理ToolStripMenuItem.Click
        Dim Child_Form As vouchers_manage
        Child_Form = New vouchers_manage
        SetMid(Child_Form)
        Child_Form.ShowDialog()
    End Sub

    Private Sub 跟单管理ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 跟单管理ToolStripMenuItem.Click
        Dim Child_Form As order_book
        Child_Form = New order_book
        SetMid(Child_Form)
        Child_Form.ShowDialog()
    End Sub

    Private Sub 检查更新ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 检查更新ToolStripMenuItem.Click
        ' FrmUpdate is shown modally like the rest; this handler does no update checking of its
        ' own.
        Dim Child_Form As FrmUpdate
        Child_Form = New FrmUpdate
        SetMid(Child_Form)
        Child_Form.ShowDialog()
    End Sub
End Class
