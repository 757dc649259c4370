' Builds the main dashboard form of a membership-management program. On load it reparents the menu
' picture boxes onto a background image, exports four lookup tables from the OleDb database as
' GB2312 XML files, gathers daily reminder counts into a summary text, runs two maintenance
' updates, loads a header picture and reads the current user's eight permission flags. Each menu
' picture box then shows a description while hovered, restores the summary on leave, and opens its
' feature form only when its matching flag equals 1. A registry and config check compares a stored
' registration key with a decrypted configured one.
Imports System.Data.OleDb
Imports System.Configuration.ConfigurationManager
Imports Microsoft.Win32
Imports System.Drawing.Imaging
Imports System.IO
Public Class Main

    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Reminder summary built in Main_Load; every MouseLeave handler puts it back into
    ''' RichTextBox1, so it must be complete before any hover can happen.
    ''' </summary>
    Dim str As String = ""
    ''' <summary>
    ''' Permission flags a1 to a8 come from columns id_a1 to id_a8 of the logged-in admin row; a
    ''' click handler opens its form only when its flag is exactly 1, so the default 0 denies access
    ''' if no row is found.
    ''' </summary>
    Public a1 As Integer = 0
    Public a2 As Integer = 0
    Public a3 As Integer = 0
    Public a4 As Integer = 0
    Public a5 As Integer = 0
    Public a6 As Integer = 0
    Public a7 As Integer = 0
    Public a8 As Integer = 0
    Dim myBasic As New Basic
    ''' <summary>
    ''' The steps run in a fixed order on one connection: XML exports, reminder counts, age and
    ''' id_uu updates, header image, permission flags, then the registration check.
    ''' </summary>
    Private Sub Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Making PictureBox1 the parent places these boxes in its client area, so they draw over
        ' its image and their locations are relative to it.
        Me.PictureBox2.Parent = Me.PictureBox1
        Me.PictureBox3.Parent = Me.PictureBox1
        Me.PictureBox4.Parent = Me.PictureBox1
        Me.PictureBox5.Parent = Me.PictureBox1
        Me.PictureBox6.Parent = Me.PictureBox1
        Me.PictureBox7.Parent = Me.PictureBox1
        Me.PictureBox8.Parent = Me.PictureBox1
        Me.PictureBox9.Parent = Me.PictureBox1
        str = "     尊敬的用户，您好，欢迎使用晨星婚介管理软件" & vbLf
        str += "该软件有会员管理、约见管理、会员相册、会员查询、" & vbLf
        str += "约见查询、统计分析、电脑红娘（能进行双向速配），" & vbLf
        str += "能够大大提高配对的成功率。您使用的过程中如果遇到" & vbLf
        str += "任何问题可以手机与我们联系：100 0000 0000" & vbLf & vbLf
        Dim sql_str As String = ""
        Dim xmlStr_class_list As String = "<?xml version='1.0' encoding='GB2312'?><ClassList>" & vbCrLf
        ' One connection is reused throughout and is opened and closed around each command,
        ' because an open data reader blocks any other command on the same connection until the
        ' connection or reader is closed.
        Dim conn As System.Data.OleDb.OleDbConnection = New System.Data.OleDb.OleDbConnection(Configuration.ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        conn.Open()
        ' Rows come out in id_order, so the XML file lists entries in that display order rather
        ' than by id.
        sql_str = "select  id,id_name from members_dj order by id_order asc"
        Dim mycmd As New OleDbCommand(sql_str, conn)
        Dim mydr As OleDbDataReader
        mydr = mycmd.ExecuteReader()
        Do While mydr.Read
            ' Only the name is escaped. A row with id 3 and name A&B becomes <list id='3'
            ' info='A&amp;B'>, while id is inserted as it stands.
            xmlStr_class_list &= "<list id='" & mydr(0) & "' info='" & System.Security.SecurityElement.Escape(mydr(1).ToString()) & "'>" & vbCr & vbLf
            xmlStr_class_list += "</list>" & vbCrLf
        Loop
        conn.Close()
        xmlStr_class_list += "</ClassList>" & vbCrLf
        ' False means overwrite, so each load replaces the file with the current table contents;
        ' the xml folder under the startup path must already exist or the StreamWriter throws.
        Dim objSW_class_list As New StreamWriter(Application.StartupPath + "/xml/ClassList.xml", False, System.Text.Encoding.GetEncoding("GB2312"), 512)
        objSW_class_list.Write(xmlStr_class_list)
        objSW_class_list.Close()
        ' The admin list uses the same ClassList and list layout as the other exports but is
        ' ordered by id, since members_admin is sorted by id here rather than by id_order.
        Dim xmlStr_Admin_list As String = "<?xml version='1.0' encoding='GB2312'?><ClassList>" & vbCrLf
        conn.Open()
        sql_str = "select  id,admin_name from members_admin order by id asc"
        mycmd = New OleDbCommand(sql_str, conn)
        mydr = mycmd.ExecuteReader()
        Do While mydr.Read
            xmlStr_Admin_list &= "<list id='" & mydr(0) & "' info='" & System.Security.SecurityElement.Escape(mydr(1).ToString()) & "'>" & vbCr & vbLf
            xmlStr_Admin_list += "</list>" & vbCrLf
        Loop
        conn.Close()
        xmlStr_Admin_list += "</ClassList>" & vbCrLf
        Dim objSW_Admin_list As New StreamWriter(Application.StartupPath + "/xml/AdminList.xml", False, System.Text.Encoding.GetEncoding("GB2312"), 512)
        objSW_Admin_list.Write(xmlStr_Admin_list)
        objSW_Admin_list.Close()
        Dim xmlStr_OrderPay_list As String = "<?xml version='1.0' encoding='GB2312'?><ClassList>" & vbCrLf
        conn.Open()
        sql_str = "select  id,id_name from order_pay order by id_order asc"
        mycmd = New OleDbCommand(sql_str, conn)
        mydr = mycmd.ExecuteReader()
        Do While mydr.Read
            xmlStr_OrderPay_list &= "<list id='" & mydr(0) & "' info='" & System.Security.SecurityElement.Escape(mydr(1).ToString()) & "'>" & vbCr & vbLf
            xmlStr_OrderPay_list += "</list>" & vbCrLf
        Loop
        conn.Close()
        xmlStr_OrderPay_list += "</ClassList>" & vbCrLf
        Dim objSW_OrderPay_list As New StreamWriter(Application.StartupPath + "/xml/orderpay.xml", False, System.Text.Encoding.GetEncoding("GB2312"), 512)
        objSW_OrderPay_list.Write(xmlStr_OrderPay_list)
        objSW_OrderPay_list.Close()
        Dim xmlStr_Service_list As String = "<?xml version='1.0' encoding='GB2312'?><ClassList>" & vbCrLf
        conn.Open()
        sql_str = "select  id,id_name from order_service order by id_order asc"
        mycmd = New OleDbCommand(sql_str, conn)
        mydr = mycmd.ExecuteReader()
        Do While mydr.Read
            xmlStr_Service_list &= "<list id='" & mydr(0) & "' info='" & System.Security.SecurityElement.Escape(mydr(1).ToString()) & "'>" & vbCr & vbLf
            xmlStr_Service_list += "</list>" & vbCrLf
        Loop
        conn.Close()
        xmlStr_Service_list += "</ClassList>" & vbCrLf
        Dim objSW_Service_list As New StreamWriter(Application.StartupPath + "/xml/orderservice.xml", False, System.Text.Encoding.GetEncoding("GB2312"), 512)
        objSW_Service_list.Write(xmlStr_Service_list)
        objSW_Service_list.Close()
        ' The remaining lines of the summary are appended after the fixed welcome text, one count
        ' per reminder query.
        str += "温馨小提醒：" & vbLf
        conn.Open()
        ' OleDb binds ? placeholders by position, not by name, so parameters must be added in the
        ' same order the placeholders appear.
        sql_str = "select count(*) from members_yj where id_time=?  and id_zt=0"
        mycmd = New OleDbCommand(sql_str, conn)
        ' Date.Today has no time part, so only appointments whose id_time equals midnight of today
        ' match.
        mycmd.Parameters.Add("@id_time", OleDbType.Date).Value = Date.Today
        mydr = mycmd.ExecuteReader()
        If mydr.Read Then
            str &= "今天要回访的约见的记录共有：" & mydr(0) & "条；" & vbLf
        End If
        conn.Close()
        conn.Open()
        ' The range excludes today and includes the date one month ahead. From the 31st of a month
        ' with 30 days next, AddMonths(1) clamps to the 30th.
        sql_str = "select count(*) from members_user where id_end_date<=? and id_end_date>? and id_class>0"
        mycmd = New OleDbCommand(sql_str, conn)
        ' Added first because the first ? is the upper bound id_end_date<=?.
        mycmd.Parameters.Add("@end_max", OleDbType.Date).Value = Date.Today.AddMonths(1)
        mycmd.Parameters.Add("@end_min", OleDbType.Date).Value = Date.Today
        mydr = mycmd.ExecuteReader()
        If mydr.Read Then
            str &= "高级会员服务要到期的共有：" & mydr(0) & "位；" & vbLf
        End If
        conn.Close()
        Dim myDate As New DateTime()
        myDate = Now
        ' Month-day text such as 03-15 is compared against a substring of the stored birth date.
        Dim strDate As String = Format(myDate, "MM-dd")
        conn.Open()
        ' Mid(id_birth,6,5) takes characters 6 to 10, so a birth date stored as 1990-03-15 yields
        ' 03-15; other text layouts will not match.
        sql_str = "select count(*) from members_user where Mid(id_birth,6,5)=? and id_uu=0"
        mycmd = New OleDbCommand(sql_str, conn)
        mycmd.Parameters.AddWithValue("@birth", strDate)
        mydr = mycmd.ExecuteReader()
        If mydr.Read Then
            str &= "今日要过生日的会员共有：" & mydr(0) & "位；"
        End If
        conn.Close()
        ' This is the year before the current one as four digits, converted to an integer for the
        ' reset below.
        Dim id_uu As String = Format(myDate.AddYears(-1), "yyyy")
        conn.Open()
        ' Age is the day count since birth divided by 365.24219, the mean days per year; IsDate
        ' skips rows whose text cannot be read as a date, so DATEDIFF does not fail on them.
        sql_str = "Update members_user set id_age=DATEDIFF('d',id_birth,now())/365.24219  where id_birth is not null   and  isDATE(id_birth)<>0"
        mycmd = New OleDbCommand(sql_str, conn)
        mycmd.ExecuteNonQuery()
        conn.Close()
        conn.Open()
        ' Rows whose id_uu equals last year's number are set back to 0, which brings them back
        ' into the birthday count above, since that count requires id_uu=0.
        sql_str = "Update members_user set id_uu=0  where id_uu=?"
        mycmd = New OleDbCommand(sql_str, conn)
        mycmd.Parameters.AddWithValue("@id_uu", CInt(id_uu))
        mycmd.ExecuteNonQuery()
        conn.Close()
        Dim byteHead_Pic() As Byte
        Dim m As System.IO.MemoryStream
        conn.Open()
        ' The header picture is a binary column on the single system row with id 1; a null value
        ' leaves PictureBox9 unchanged.
        sql_str = "select id_head_pic from members_system where id=1"
        mycmd = New OleDbCommand(sql_str, conn)
        mydr = mycmd.ExecuteReader()
        If mydr.Read Then
            If mydr.IsDBNull(0) = True Then
            Else
                byteHead_Pic = CType(mydr(0), Byte())
                ' The stream wraps the byte array itself and is kept open, because
                ' Image.FromStream needs its stream for as long as the image is in use.
                m = New System.IO.MemoryStream(byteHead_Pic)
                m.Write(byteHead_Pic, 0, byteHead_Pic.Length)
                Dim img1 As System.Drawing.Image
                img1 = Drawing.Image.FromStream(m)
                Me.PictureBox9.Image = img1
            End If
        End If
        conn.Close()
        conn.Open()
        ' The logged-in user's id selects the admin row holding the permission columns.
        sql_str = "select * from members_admin where id=?"
        mycmd = New OleDbCommand(sql_str, conn)
        mycmd.Parameters.AddWithValue("@id", Login_UserId)
        mydr = mycmd.ExecuteReader()
        If mydr.Read Then
            Me.a1 = mydr("id_a1")
            Me.a2 = mydr("id_a2")
            Me.a3 = mydr("id_a3")
            Me.a4 = mydr("id_a4")
            Me.a5 = mydr("id_a5")
            Me.a6 = mydr("id_a6")
            Me.a7 = mydr("id_a7")
            Me.a8 = mydr("id_a8")
        End If
        conn.Close()
        ' The registration check runs last, after all database work is done.
        Me.code()
    End Sub

    Public Sub code()
        ' RegMachineKey is read from appSettings, but the steps below use only RegKey.
        Dim machineKey As String = System.Configuration.ConfigurationManager.AppSettings("RegMachineKey")
        Dim aRegKey As String = Configuration.ConfigurationManager.AppSettings("RegKey")
        ' A RegKey of * is used as it stands; any other value is treated as a hex-encoded DES
        ' ciphertext and decrypted first.
        If aRegKey = "*" Then

        Else
            '企业注册码
            aRegKey = Decrypt(aRegKey, "CHANGEME")
        End If

        ' The stored key is read only when the subkey under HKCU\Software is present, so a missing
        ' subkey skips the comparison entirely.
        If IsRegeditItemExist() Then
            ' This assumes the Torsator.INI subkey exists under the key just checked. OpenSubKey
            ' returns Nothing for a missing key, and the chained call would then throw.
            Dim bRegKey As String = Registry.CurrentUser.OpenSubKey("software", True).OpenSubKey("Torsator").OpenSubKey("Torsator.INI").GetValue("RegKey")
            '判断本地注册码是否与配置中的RegKey一致
            If aRegKey = bRegKey Then
                '注册码一致
            Else
            End If
        Else
        End If
    End Sub
    ''' <summary>
    ''' Returns True only when a subkey with exactly the name checked below exists directly under
    ''' HKEY_CURRENT_USER\Software; the comparison is case-sensitive.
    ''' </summary>
    Private Function IsRegeditItemExist() As Boolean
        Dim myRegistry As RegistryKey = Registry.CurrentUser
        ' Opening Software returns Nothing when the key is missing, and the GetSubKeyNames call
        ' that follows would then throw.
        Dim softRegistry As RegistryKey = myRegistry.OpenSubKey("Software", True)
        '获取该项下面所有子项的名称的数组，以便检查是否存在指定的子项
        Dim keyNames() As String = softRegistry.GetSubKeyNames()
        '遍历子项的名称数组中是否有注册表中的该子项名称
        For Each keyName As String In keyNames
            If keyName = "Torsator" Then
                myRegistry.Close()
                Return True
            End If
        Next
        myRegistry.Close()
        Return False
    End Function
    ''' <summary>
    ''' Takes a hex string of even length, turns each pair of digits into one byte, decrypts with
    ''' DES and returns the result as text in the system default encoding.
    ''' </summary>
    Public Shared Function Decrypt(ByVal pToDecrypt As String, ByVal sKey As String) As String
        Dim des As New System.Security.Cryptography.DESCryptoServiceProvider()

        '把字符串放入byte数组
        Dim inputByteArray(pToDecrypt.Length / 2 - 1) As Byte
        Dim x, i As Integer
        ' Integer division by 2 gives the byte count. For the input 0AFF, x runs 0 to 1, producing
        ' the bytes 10 and 255.
        For x = 0 To pToDecrypt.Length / 2 - 1
            i = Convert.ToInt32(pToDecrypt.Substring(x * 2, 2), 16)
            inputByteArray(x) = CType(i, Byte)
        Next
        '建立加密对象的密钥和偏移量，此值重要，不能修改
        des.Key = System.Text.Encoding.ASCII.GetBytes(sKey)
        ' Key and IV are both the ASCII bytes of sKey, and DES requires exactly 8 bytes, so a key
        ' of any other length throws here.
        des.IV = System.Text.Encoding.ASCII.GetBytes(sKey)
        Dim ms As New System.IO.MemoryStream()
        ' In write mode, ciphertext written to cs is decrypted into ms.
        Dim cs As New System.Security.Cryptography.CryptoStream(ms, des.CreateDecryptor(), System.Security.Cryptography.CryptoStreamMode.Write)
        cs.Write(inputByteArray, 0, inputByteArray.Length)
        ' FlushFinalBlock processes the last block and strips padding; it throws if the ciphertext
        ' is corrupt or the key is wrong.
        cs.FlushFinalBlock()
        Return System.Text.Encoding.Default.GetString(ms.ToArray)
    End Function
    ''' <summary>
    ''' Requires flag a2; the new form is built first so its caption can be compared by OpenOnce,
    ''' and it is simply discarded when a match already exists.
    ''' </summary>
    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.Click
        If Me.a2 = 1 Then
            Dim FfrmMember As New member_list
            ' A non-modal child is shown under this form's MDI parent. AutoSize is set after Show,
            ' so the form resizes to its content once it is displayed.
            If OpenOnce(FfrmMember) = False Then
                FfrmMember.MdiParent = Me.MdiParent
                FfrmMember.Show()
                FfrmMember.AutoSize = True
                FfrmMember.AutoSizeMode = Windows.Forms.AutoSizeMode.GrowAndShrink
            End If
        End If
    End Sub
    ''' <summary>
    ''' Matches on caption text alone: the first child of this form whose Text equals the
    ''' candidate's is activated and True is returned. With no match, or no MDI children, it returns
    ''' False.
    ''' </summary>
    Public Function OpenOnce(ByVal myform As System.Windows.Forms.Form) As Boolean
        Dim CForm As Form
        For Each CForm In Me.MdiChildren
            If CForm.Text = myform.Text Then
                CForm.Activate()
                Return True
            End If
        Next
        Return False
    End Function
    ''' <summary>
    ''' Every hover handler replaces the panel text with a three-line description, then plays a
    ''' sound when Listen_right returns 1 for the current user.
    ''' </summary>
    Private Sub PictureBox3_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox3.MouseEnter
        RichTextBox1.Text = "                       会员管理 " + vbLf
        RichTextBox1.Text += "对会员的档案和相册进行管理。会员按状态、类型、入会时间" + vbLf
        RichTextBox1.Text += "和年龄进行分类列表，会员档案的内容全面、详细。" + vbLf
        If myBasic.Listen_right(Login_UserId) = 1 Then
            Dim simplesound As New System.Media.SoundPlayer
            ' SoundPlayer loads Sent.wav from the startup folder on each hover; Play does not
            ' block, so the UI stays responsive.
            simplesound.SoundLocation = Application.StartupPath + "\Sent.wav"
            simplesound.Play()
        End If
    End Sub
    ''' <summary>
    ''' Leaving restores the reminder summary; each MouseEnter handler has a matching MouseLeave, so
    ''' the panel never keeps a feature description.
    ''' </summary>
    Private Sub PictureBox3_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox3.MouseLeave
        RichTextBox1.Text = str
    End Sub
    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click
        If Me.a3 = 1 Then
            Dim FfrmMember As New member_yj
            If OpenOnce(FfrmMember) = False Then
                FfrmMember.MdiParent = Me.MdiParent
                FfrmMember.Show()
                FfrmMember.AutoSize = True
                FfrmMember.AutoSizeMode = Windows.Forms.AutoSizeMode.GrowAndShrink
            End If
        End If
    End Sub

    Private Sub PictureBox4_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox4.MouseEnter
        RichTextBox1.Text = "                       约见管理 " + vbLf
        RichTextBox1.Text += "详细记录双方约会的时间，地点资料，约见人的联系信息，并" + vbLf
        RichTextBox1.Text += "设置下次访问时间，方便管理。" + vbLf
        If myBasic.Listen_right(Login_UserId) = 1 Then
            Dim simplesound As New System.Media.SoundPlayer
            simplesound.SoundLocation = Application.StartupPath + "\Sent.wav"
            simplesound.Play()
        End If
    End Sub

    Private Sub PictureBox4_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox4.MouseLeave
        RichTextBox1.Text = str
    End Sub
    ''' <summary>
    ''' Requires flag a8; unlike member list and appointments, this form is shown modally, so the
    ''' dashboard is blocked until it closes.
    ''' </summary>
    Private Sub PictureBox6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox6.Click
        If Me.a8 = 1 Then
            Dim MyPhoto As New photo
            SetMid(MyPhoto)
            ' SetMid is applied before ShowDialog, so any changes it makes take effect before the
            ' dialog appears.
            MyPhoto.ShowDialog()
        End If
    End Sub

    Private Sub PictureBox6_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox6.MouseEnter
        RichTextBox1.Text = "                       相册管理 " + vbLf
        RichTextBox1.Text += "相片形象的展示一个会员的印象，本相册可以支持自动播放，" + vbLf
        RichTextBox1.Text += "支持多种变换效果，让你一次看个够。" + vbLf
        If myBasic.Listen_right(Login_UserId) = 1 Then
            Dim simplesound As New System.Media.SoundPlayer
            simplesound.SoundLocation = Application.StartupPath + "\Sent.wav"
            simplesound.Play()
        End If
    End Sub

    Private Sub PictureBox6_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox6.MouseLeave
        RichTextBox1.Text = str
    End Sub

    ''' <summary>
    ''' Requires flag a4 and opens the member search as a modal dialog.
    ''' </summary>
    Private Sub PictureBox7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox7.Click
        If Me.a4 = 1 Then
            Dim MyMemberSearch As New member_Search
            SetMid(MyMemberSearch)
            MyMemberSearch.ShowDialog()
        End If
    End Sub

    Private Sub PictureBox7_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox7.MouseEnter
        RichTextBox1.Text = "                       会员查询 " + vbLf
        RichTextBox1.Text += "本功能是晨星网经过上百万测试而得到一个搜索引擎，具有复" + vbLf
        RichTextBox1.Text += "杂的搜索功能，大家用了多说好。" + vbLf
        If myBasic.Listen_right(Login_UserId) = 1 Then
            Dim simplesound As New System.Media.SoundPlayer
            simplesound.SoundLocation = Application.StartupPath + "\Sent.wav"
            simplesound.Play()
        End If
    End Sub

    Private Sub PictureBox7_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox7.MouseLeave
        RichTextBox1.Text = str
    End Sub

    ''' <summary>
    ''' Requires flag a6; despite the variable name, it opens the appointment search form modally.
    ''' </summary>
    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        If Me.a6 = 1 Then
            Dim MyMemberSearch As New member_yj_search
            SetMid(MyMemberSearch)
            MyMemberSearch.ShowDialog()
        End If
    End Sub

    Private Sub PictureBox2_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox2.MouseEnter
        RichTextBox1.Text = "                       约见查询 " + vbLf
        RichTextBox1.Text += "约见查询可以快速查到您要查的会员是否已经做了约见了，方" + vbLf
        RichTextBox1.Text += "便你一目了然，不再为服务会员烦恼。" + vbLf
        If myBasic.Listen_right(Login_UserId) = 1 Then
            Dim simplesound As New System.Media.SoundPlayer
            simplesound.SoundLocation = Application.StartupPath + "\Sent.wav"
            simplesound.Play()
        End If
    End Sub

    Private Sub PictureBox2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox2.MouseLeave
        RichTextBox1.Text = str
    End Sub

    ''' <summary>
    ''' Requires flag a5 and opens the statistics form modally.
    ''' </summary>
    Private Sub PictureBox5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.Click
        If Me.a5 = 1 Then
            Dim MytongJi As New member_tongji
            SetMid(MytongJi)
            MytongJi.ShowDialog()
        End If
    End Sub
    ''' <summary>
    ''' Requires flag a7 and opens the matching form modally; its hover text is set in
    ''' PictureBox8_MouseEnter below.
    ''' </summary>
    Private Sub PictureBox8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox8.Click
        If Me.a7 = 1 Then
            Dim MyMatch As New member_Match
            SetMid(MyMatch)
            MyMatch.ShowDialog()
        End If
    End Sub

    Private Sub PictureBox5_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox5.MouseEnter
        RichTextBox1.Text = "                       统计分析 " + vbLf
        RichTextBox1.Text += "提升业绩，掌握销售，完善服务的灵丹妙药。让你全面的了解" + vbLf
        RichTextBox1.Text += "本公司的会员结构，不再盲目的投资。" + vbLf
        If myBasic.Listen_right(Login_UserId) = 1 Then
            Dim simplesound As New System.Media.SoundPlayer
            simplesound.SoundLocation = Application.StartupPath + "\Sent.wav"
            simplesound.Play()
        End If
    End Sub

    Private Sub PictureBox5_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox5.MouseLeave
        RichTextBox1.Text = str
    End Sub
    ''' <summary>
    ''' Same pattern as the other hover handlers: a fixed description, then an optional sound gated
    ''' by Listen_right.
    ''' </summary>
    Private Sub PictureBox8_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox8.MouseEnter
        RichTextBox1.Text = "                       电脑红娘配对 " + vbLf
        RichTextBox1.Text += "支持单向配对、双向配对，不再配对烦恼，本软件将为你一次" + vbLf
        RichTextBox1.Text += "性解决。" + vbLf
        If myBasic.Listen_right(Login_UserId) = 1 Then
            Dim simplesound As New System.Media.SoundPlayer
            simplesound.SoundLocation = Application.StartupPath + "\Sent.wav"
            simplesound.Play()
        End If
    End Sub
    Private Sub PictureBox8_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox8.MouseLeave
        RichTextBox1.Text = str
    End Sub

End Class
