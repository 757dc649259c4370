' Event handlers of the member registration form. Each criterion check box enables its inputs and
' turns blue, cascading combo boxes load child rows of members_ads, and text boxes are converted
' when focus leaves them. Photos are uploaded through member_album, shown by pic_load and viewed
' with ViewPhoto. Saving runs the field checks through Faulty in a fixed order and stops at the
' first failure. It then inserts one members_user row built from MemberColumns, the Held() values
' and computed columns, and copies any default photo onto it. The number in TextBox1 links photo
' rows to the member, so it is locked once a photo is uploaded.
Imports System.Data.OleDb
Imports System.ComponentModel
Imports System.Configuration

Partial Public Class reg
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Supplies ToDBC, which every TextBox Leave handler below runs on its box's text.
    ''' </summary>
    Private basic As Basic
    ''' <summary>
    ''' Bytes of the default photo (id_class=1) as last read by pic_load. The save writes these same
    ''' bytes into members_user.id_photo, so pic_load must run before that update.
    ''' </summary>
    Dim image_1 As Byte()

    ''' <summary>
    ''' Declared WithEvents so TextBox2_Leave and TextBox3_Leave can use Handles. The save reads
    ''' height from TextBox2 and weight from TextBox3.
    ''' </summary>
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Mono validates every field when a form closes; Windows validates none when a dialog closes,
    ''' so closing reg (the trial limit, 关闭窗口, the window's X) shows no field messages.
    ''' </summary>
    Public Overrides Function ValidateChildren() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Asks first because closing discards everything typed. No keeps the form open, and nothing is
    ''' written to the database either way.
    ''' </summary>
    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        Dim msg As String = ""
        Dim rshbk As DialogResult
        msg = "您确认要关闭本窗口吗？" & vbLf
        msg = msg & "注意：关闭窗口，所有数据将不能保存!"
        rshbk = MessageBox.Show(msg, "红豆婚介管理软件", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If rshbk = DialogResult.Yes Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Fills ComboBox27 with the members_ads rows whose parentid is the NodeID chosen in
    ''' ComboBox26, sorted by Node_class and headed by a placeholder row. A selected value of 0, the
    ''' placeholder, returns before any query and leaves ComboBox27 as it was.
    ''' </summary>
    Private Sub ComboBox26_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox26.SelectedIndexChanged
        Dim strConn As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim strsql As String = "" '声明SQL语句并赋值
        Dim myda As OleDbDataAdapter
        Dim myds As DataSet
        Dim signdr As DataRow
        If ComboBox26.SelectedValue = 0 Then Exit Sub
        strConn.Open()
        strsql = "select * from members_ads where parentid=? order by Node_class asc"
        myda = New OleDbDataAdapter(strsql, strConn)
        myda.SelectCommand.Parameters.AddWithValue("?", ComboBox26.SelectedValue)
        myds = New DataSet()
        myda.Fill(myds, "f_diqu")
        Dim myTable As New DataTable
        myTable = myds.Tables("f_diqu")
        ' myTable and myds.Tables(0) are the same table, since the fill creates only f_diqu, so
        ' this row shows in the bound list. It gets NodeID 0 and goes to index 0 (the string "0"
        ' becomes the integer index), which makes it the value the early exit tests for.
        signdr = myds.Tables(0).NewRow()
        signdr("NodeID") = 0
        signdr("NodeName") = "--不限--"
        myds.Tables(0).Rows.InsertAt(signdr, "0")

        ' DisplayMember and ValueMember are set before DataSource, so the list shows NodeName and
        ' SelectedValue yields NodeID from the moment it is bound.
        Me.ComboBox27.DisplayMember = "NodeName"
        Me.ComboBox27.ValueMember = "NodeID"
        Me.ComboBox27.DataSource = myTable

        strConn.Close()
    End Sub

    ''' <summary>
    ''' Same loading one level up: it fills ComboBox26 from the children of the ComboBox25 choice.
    ''' Rebinding can raise ComboBox26's SelectedIndexChanged; with the placeholder at index 0, that
    ''' handler sees 0 and returns early.
    ''' </summary>
    Private Sub ComboBox25_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox25.SelectedIndexChanged
        Dim strConn As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim strsql As String = "" '声明SQL语句并赋值
        Dim myda As OleDbDataAdapter
        Dim myds As DataSet
        Dim signdr As DataRow
        ' Choosing the placeholder drops ComboBox26's binding and leaves it with a single "--不限--"
        ' item selected, without querying the database.
        If ComboBox25.SelectedValue = 0 Then
            ComboBox26.DataSource = Nothing
            ComboBox26.Items.Insert(0, "--不限--")
            ComboBox26.SelectedIndex = 0
            Exit Sub
        End If

        strConn.Open()
        strsql = "select * from members_ads where parentid=? order by Node_class asc"
        myda = New OleDbDataAdapter(strsql, strConn)
        myda.SelectCommand.Parameters.AddWithValue("?", ComboBox25.SelectedValue)
        myds = New DataSet()
        myda.Fill(myds, "f_diqu")
        Dim myTable As New DataTable
        myTable = myds.Tables("f_diqu")
        signdr = myds.Tables(0).NewRow()
        signdr("NodeID") = 0
        signdr("NodeName") = "--不限--"
        myds.Tables(0).Rows.InsertAt(signdr, "0")

        Me.ComboBox26.DisplayMember = "NodeName"
        Me.ComboBox26.ValueMember = "NodeID"
        Me.ComboBox26.DataSource = myTable

        strConn.Close()
    End Sub

    ''' <summary>
    ''' Every criterion check box below follows one pattern. Checked enables the inputs it governs
    ''' and colours its caption blue; unchecked disables them and restores black. Wished() later
    ''' passes these boxes and inputs to Wishes.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked Then

            Me.TextBox16.Enabled = True
            Me.TextBox17.Enabled = True
            Me.CheckBox1.ForeColor = Color.Blue
        Else
            Me.TextBox16.Enabled = False
            Me.TextBox17.Enabled = False
            Me.CheckBox1.ForeColor = Color.Black
        End If
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        If CheckBox2.Checked Then

            Me.TextBox18.Enabled = True
            Me.TextBox19.Enabled = True
            Me.CheckBox2.ForeColor = Color.Blue
        Else
            Me.TextBox18.Enabled = False
            Me.TextBox19.Enabled = False
            Me.CheckBox2.ForeColor = Color.Black
        End If
    End Sub

    Private Sub CheckBox14_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox14.CheckedChanged
        If CheckBox14.Checked Then

            Me.ComboBox24.Enabled = True
            Me.CheckBox14.ForeColor = Color.Blue
        Else
            Me.ComboBox24.Enabled = False
            Me.CheckBox14.ForeColor = Color.Black
        End If
    End Sub

    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        If CheckBox4.Checked Then

            Me.ComboBox23.Enabled = True
            Me.CheckBox4.ForeColor = Color.Blue
        Else
            Me.ComboBox23.Enabled = False
            Me.CheckBox4.ForeColor = Color.Black
        End If
    End Sub

    Private Sub CheckBox5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox5.CheckedChanged
        If CheckBox5.Checked Then

            Me.CheckedListBox1.Enabled = True
            Me.CheckBox5.ForeColor = Color.Blue
        Else
            Me.CheckedListBox1.Enabled = False
            Me.CheckBox5.ForeColor = Color.Black
        End If
    End Sub

    Private Sub CheckBox6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox6.CheckedChanged
        If CheckBox6.Checked Then

            Me.CheckedListBox2.Enabled = True
            Me.CheckBox6.ForeColor = Color.Blue
        Else
            Me.CheckedListBox2.Enabled = False
            Me.CheckBox6.ForeColor = Color.Black
        End If
    End Sub

    Private Sub CheckBox7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox7.CheckedChanged
        If CheckBox7.Checked Then

            Me.CheckedListBox3.Enabled = True
            Me.CheckBox7.ForeColor = Color.Blue
        Else
            Me.CheckedListBox3.Enabled = False
            Me.CheckBox7.ForeColor = Color.Black
        End If
    End Sub

    Private Sub CheckBox8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox8.CheckedChanged
        If CheckBox8.Checked Then

            Me.CheckedListBox4.Enabled = True
            Me.CheckBox8.ForeColor = Color.Blue
        Else
            Me.CheckedListBox4.Enabled = False
            Me.CheckBox8.ForeColor = Color.Black
        End If
    End Sub

    Private Sub CheckBox9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox9.CheckedChanged
        If CheckBox9.Checked Then

            Me.CheckedListBox5.Enabled = True
            Me.CheckBox9.ForeColor = Color.Blue
        Else
            Me.CheckedListBox5.Enabled = False
            Me.CheckBox9.ForeColor = Color.Black
        End If
    End Sub

    Private Sub CheckBox10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox10.CheckedChanged
        If CheckBox10.Checked Then

            Me.CheckedListBox6.Enabled = True
            Me.CheckBox10.ForeColor = Color.Blue
        Else
            Me.CheckedListBox6.Enabled = False
            Me.CheckBox10.ForeColor = Color.Black
        End If
    End Sub

    Private Sub CheckBox11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox11.CheckedChanged
        If CheckBox11.Checked Then

            Me.CheckedListBox7.Enabled = True
            Me.CheckBox11.ForeColor = Color.Blue
        Else
            Me.CheckedListBox7.Enabled = False
            Me.CheckBox11.ForeColor = Color.Black
        End If
    End Sub

    Private Sub CheckBox12_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox12.CheckedChanged
        If CheckBox12.Checked Then

            Me.CheckedListBox8.Enabled = True
            Me.CheckBox12.ForeColor = Color.Blue
        Else
            Me.CheckedListBox8.Enabled = False
            Me.CheckBox12.ForeColor = Color.Black
        End If
    End Sub

    ''' <summary>
    ''' Governs all three cascading combo boxes at once, so ComboBox25 to ComboBox27 are enabled or
    ''' disabled together.
    ''' </summary>
    Private Sub CheckBox15_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox15.CheckedChanged
        If CheckBox15.Checked Then

            Me.ComboBox25.Enabled = True
            Me.ComboBox26.Enabled = True
            Me.ComboBox27.Enabled = True
            Me.CheckBox15.ForeColor = Color.Blue
        Else
            Me.ComboBox25.Enabled = False
            Me.ComboBox26.Enabled = False
            Me.ComboBox27.Enabled = False
            Me.CheckBox15.ForeColor = Color.Black
        End If
    End Sub

    ''' <summary>
    ''' Has no input of its own to toggle, so only the caption colour follows its state. Its Checked
    ''' value still reaches the save through Wished().
    ''' </summary>
    Private Sub CheckBox13_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox13.CheckedChanged
        If CheckBox13.Checked Then
            Me.CheckBox13.ForeColor = Color.Blue
        Else
            Me.CheckBox13.ForeColor = Color.Black
        End If

    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        If CheckBox3.Checked Then

            Me.ComboBox22.Enabled = True
            Me.CheckBox3.ForeColor = Color.Blue
        Else
            Me.ComboBox22.Enabled = False
            Me.CheckBox3.ForeColor = Color.Black
        End If
    End Sub

    ''' <summary>
    ''' Scrolls by moving Panel1 up by the scroll value. NewValue 120 sets Panel1.Top to -120, so
    ''' the content 120 pixels down shows at the top.
    ''' </summary>
    Private Sub VScrollBar1_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles VScrollBar1.Scroll
        Panel1.Top = e.NewValue * -1
    End Sub
    ''' <summary>
    ''' Keeps the scroll bar at the right edge on resize, 17 pixels in from the client width and 25
    ''' from the top. A client width of 800 puts it at x 783.
    ''' </summary>
    Private Sub reg_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        Me.VScrollBar1.Location = New Point(Me.ClientSize.Width - 17, 25)
    End Sub

    Private Sub CheckBox16_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox16.CheckedChanged
        If CheckBox16.Checked Then

            Me.CheckedListBox9.Enabled = True
            Me.CheckBox16.ForeColor = Color.Blue
        Else
            Me.CheckedListBox9.Enabled = False
            Me.CheckBox16.ForeColor = Color.Black
        End If
    End Sub

    ''' <summary>
    ''' The worker thread only marshals onto the form's thread, so MemberInfo runs there with bw
    ''' passed along, after the progress bar is set to 300.
    ''' </summary>
    Private Sub bgwLogin_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwLogin.DoWork
        Dim bw As BackgroundWorker
        bw = TryCast(sender, BackgroundWorker)
        ' The lists are filled on the form's own thread: Mono's controls are not thread-safe.
        Me.Invoke(Sub()
                      ToolStripProgressBar1.Value = 300
                      MemberInfo(bw)
                  End Sub)
    End Sub

    ''' <summary>
    ''' Takes the shared count field rather than e.ProgressPercentage, so the bar shows count + 1.
    ''' That value must lie within the bar's Minimum and Maximum, or setting Value throws.
    ''' </summary>
    Private Sub bgwLogin_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwLogin.ProgressChanged
        ToolStripProgressBar1.Value = count + 1
    End Sub

    ''' <summary>
    ''' Uploads photos for the number in TextBox1. The number must be non-empty, digits only and not
    ''' yet in members_user, because photos are stored under it before the member row exists. After
    ''' the dialog returns OK, the photo is shown and the number is locked, so it stays equal to the
    ''' photos' id_num.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim rshbk As DialogResult
        rshbk = MessageBox.Show("一旦上传照片，会员编号就不可更改！", "红豆婚介管理软件", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If rshbk = DialogResult.Yes Then
            Dim strConn As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
            Dim strsql As String = "" '声明SQL语句并赋值
            Dim d As member_album
            Dim ntext As String
            Dim ndng As Integer
            Dim mycmd As OleDbCommand
            Dim mydr As OleDbDataReader
            ntext = Trim(Me.TextBox1.Text)
            ndng = Len(ntext)
            ' The anchored pattern requires the whole trimmed text to be one to nine ASCII digits,
            ' so that CInt below can take it. "123" passes, and "12a" or "1 2" do not.
            Dim regex As New Text.RegularExpressions.Regex("^[0-9]{1,9}$")
            strsql = ""
            If ndng = 0 Then
                MessageBox.Show("系统未检测到您的输入的编号！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.TextBox1.Focus()
                Exit Sub
            End If
            ' Match returns an empty Value when the pattern fails, so length zero means the text
            ' is not one to nine digits.
            If regex.Match(ntext).Value.Trim.Length = 0 Then
                MessageBox.Show("会员编号必须为数字！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.TextBox1.Focus()
                Exit Sub
            End If
            strConn.Open()
            strsql = "select * from members_user where id_num=?"
            mycmd = New OleDbCommand(strsql, strConn)
            mycmd.Parameters.AddWithValue("?", CInt(ntext))
            ' Any row with this id_num means the number is taken; the row's contents are never
            ' read.
            mydr = mycmd.ExecuteReader

            '以下对查询结果进行判断是否存在

            If mydr.Read Then
                MessageBox.Show("编号不能重复", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)

                Me.TextBox1.Focus()
                strConn.Close()
                Exit Sub
            Else
            End If
            strConn.Close()

            ' member_album receives the raw TextBox1 text, while the query above used the trimmed
            ' number.
            d = New member_album(TextBox1.Text)
            SetMid(d)
            If d.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Call pic_load()
                Me.TextBox1.Enabled = False '由于会员编号开始必须相同，因此加入此语句
            End If
        End If
    End Sub
    ''' <summary>
    ''' Shows the default photo (id_class=1) for the number in TextBox1 and enables Button1 only
    ''' when one exists. The save handler relies on that to decide whether to copy a photo. TextBox1
    ''' must hold digits, since CInt throws otherwise; both callers here run it only after the
    ''' number checks.
    ''' </summary>
    Public Sub pic_load()
        Dim strConn As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim strsql As String = "" '声明SQL语句并赋值
        Dim mycmd As OleDbCommand
        Dim mydr As OleDbDataReader
        Dim img As Image
        strConn.Open()
        '将数据库中的照片读取到图片框中
        strsql = "select id_sam_pic from members_photo where id_num=? and id_class=1"
        mycmd = New OleDbCommand(strsql, strConn)
        mycmd.Parameters.AddWithValue("?", CInt(Me.TextBox1.Text))
        mydr = mycmd.ExecuteReader
        If mydr.Read Then
            Me.Button1.Enabled = True
            ' The bytes are kept in image_1 as well as decoded, so the save can write the same
            ' image without reading it again.
            image_1 = DirectCast(mydr.Item(0), Byte())
            'read our image from the data stream
            Dim _MemoryStream As New System.IO.MemoryStream(image_1)
            'read the bytes into memory stream
            _MemoryStream.Write(image_1, 0, image_1.Length)
            'create new image
            img = System.Drawing.Image.FromStream(_MemoryStream)
            'put the image on picturebox
            Me.PictureBox1.Image = img
        Else
            Me.Button1.Enabled = False
        End If
        strConn.Close()
    End Sub


    ''' <summary>
    ''' Opens ViewPhoto with the id of the member's default photo row; when there is none, nothing
    ''' happens. pic_load enables Button1 only after it finds such a row.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim strConn As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim strsql As String = "" '声明SQL语句并赋值
        Dim mycmd As OleDbCommand
        Dim mydr As OleDbDataReader
        strConn.Open()
        strsql = "select id from members_photo where id_class=1 and id_num=?"
        mycmd = New OleDbCommand(strsql, strConn)
        mycmd.Parameters.AddWithValue("?", CInt(Me.TextBox1.Text))
        mydr = mycmd.ExecuteReader
        If mydr.Read Then
            Dim f As New ViewPhoto(mydr.Item(0), TextBox1.Text)
            SetMid(f)
            f.ShowDialog()
        End If
        strConn.Close()
    End Sub


    ''' <summary>
    ''' Each Leave handler below replaces its box's text with basic.ToDBC of it, so the checks at
    ''' save time see the converted text, not what was typed.
    ''' </summary>
    Private Sub TextBox1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.Leave
        Me.TextBox1.Text = basic.ToDBC(Me.TextBox1.Text)
    End Sub

    Private Sub TextBox2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox2.Leave
        Me.TextBox2.Text = basic.ToDBC(Me.TextBox2.Text)
    End Sub

    Private Sub TextBox3_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox3.Leave
        Me.TextBox3.Text = basic.ToDBC(Me.TextBox3.Text)
    End Sub

    Private Sub TextBox12_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox12.Leave
        Me.TextBox12.Text = basic.ToDBC(Me.TextBox12.Text)
    End Sub

    Private Sub TextBox13_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox13.Leave
        Me.TextBox13.Text = basic.ToDBC(Me.TextBox13.Text)
    End Sub

    Private Sub TextBox10_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox10.Leave
        Me.TextBox10.Text = basic.ToDBC(Me.TextBox10.Text)
    End Sub

    Private Sub TextBox11_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox11.Leave
        Me.TextBox11.Text = basic.ToDBC(Me.TextBox11.Text)
    End Sub

    Private Sub TextBox15_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox15.Leave
        Me.TextBox15.Text = basic.ToDBC(Me.TextBox15.Text)
    End Sub

    Private Sub TextBox16_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox16.Leave
        Me.TextBox16.Text = basic.ToDBC(Me.TextBox16.Text)
    End Sub

    Private Sub TextBox17_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox17.Leave
        Me.TextBox17.Text = basic.ToDBC(Me.TextBox17.Text)
    End Sub


    Private Sub TextBox18_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox18.Leave
        Me.TextBox18.Text = basic.ToDBC(Me.TextBox18.Text)
    End Sub

    Private Sub TextBox19_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox19.Leave
        Me.TextBox19.Text = basic.ToDBC(Me.TextBox19.Text)
    End Sub

    ''' <summary>
    ''' Controls whose values go into the insert, in this order. The save appends FieldValue of each
    ''' right after the columns from MemberColumns. The insert pairs columns and values by position,
    ''' so this list and MemberColumns must stay aligned one to one.
    ''' </summary>
    Private Function Held() As Control()
        Return New Control() {ComboBox21, DateTimePicker3, DateTimePicker4, ComboBox28, ComboBox29, ComboBox30, CheckBox18, _
            TextBox2, TextBox3, ComboBox1, ComboBox2, ComboBox3, ComboBox4, ComboBox5, ComboBox6, ComboBox7, ComboBox8, _
            ComboBox9, ComboBox10, ComboBox11, ComboBox12, ComboBox13, ComboBox14, ComboBox15, ComboBox16, ComboBox17, _
            TextBox4, ComboBox18, TextBox6, TextBox5, TextBox7, TextBox8, TextBox9, TextBox12, TextBox13, TextBox10, _
            TextBox11, TextBox15, ComboBox19, ComboBox20, RichTextBox1, RichTextBox2}
    End Function

    ''' <summary>
    ''' The criterion check boxes, each followed by the inputs it governs. The save hands this array
    ''' to Wishes and stores the result in id_DNA.
    ''' </summary>
    Private Function Wished() As Control()
        Return New Control() {CheckBox1, TextBox16, TextBox17, CheckBox2, TextBox18, TextBox19, CheckBox3, ComboBox22, _
            CheckBox4, ComboBox23, CheckBox13, CheckBox14, ComboBox24, CheckBox5, CheckedListBox1, CheckBox6, CheckedListBox2, _
            CheckBox7, CheckedListBox3, CheckBox8, CheckedListBox4, CheckBox9, CheckedListBox5, CheckBox10, CheckedListBox6, _
            CheckBox11, CheckedListBox7, CheckBox12, CheckedListBox8, CheckBox16, CheckedListBox9, CheckBox15, ComboBox25, _
            ComboBox26, ComboBox27}
    End Function

    ''' <summary>
    ''' Returns bad unchanged so checks can be chained with OrElse. The first true one shows its
    ''' message, moves focus to the offending control and skips the rest.
    ''' </summary>
    Private Function Faulty(ByVal c As Control, ByVal bad As Boolean, ByVal msg As String) As Boolean
        If bad Then
            MessageBox.Show(msg, "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            c.Focus()
        End If
        Return bad
    End Function

    ''' <summary>
    ''' 保存: the checks the fields make when left and the number checks of 个人相册, then the member
    ''' as a new members_user row with every field of the form.
    ''' </summary>
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        ' Values are trimmed once here and checked trimmed; the boxes themselves keep their text.
        Dim n As String = Trim(TextBox1.Text), h As String = Trim(TextBox2.Text), w As String = Trim(TextBox3.Text), name As String = Trim(TextBox4.Text)
        Dim q As String = Trim(TextBox10.Text), msn As String = Trim(TextBox11.Text), sj As String = Trim(TextBox12.Text), tel As String = Trim(TextBox13.Text), mail As String = Trim(TextBox15.Text)
        Dim re As String = "\w+([-+.']\w+)*@\w+([-.]\w+)*\.\w+([-.]\w+)*"
        ' Order matters: the duplicate query runs only after the empty and digit checks pass, so
        ' CInt(n) never sees bad text. max(id) over no matching rows gives DBNull, which means the
        ' number is free. A name must be 2 to 6 characters. Height must be three digits from 130
        ' to 260, so 175 passes and 99 and 280 fail. Weight may be empty or 0; otherwise it needs
        ' two or three digits from 35 to 250, so 65 passes and 300 fails.
        If Faulty(TextBox1, n = "", "系统未检测到您的输入的编号！") OrElse Faulty(TextBox1, Not System.Text.RegularExpressions.Regex.IsMatch(n, "^[0-9]{1,9}$"), "会员编号必须为数字！") _
            OrElse Faulty(TextBox1, Not IsDBNull(Scalar("select max(id) from members_user where id_num=?", CInt(n))), "编号不能重复") _
            OrElse Faulty(TextBox4, name = "", "系统未检测到你的真实姓名输入！") OrElse Faulty(TextBox4, Len(name) < 2 Or Len(name) > 6, "真实姓名输入格式不正确！") _
            OrElse Faulty(TextBox2, h = "", "系统未检测到您的输入身高！") OrElse Faulty(TextBox2, Not IsNumeric(h), "身高请输入数字！") _
            OrElse Faulty(TextBox2, Not System.Text.RegularExpressions.Regex.IsMatch(h, "^\d{3}$") OrElse Val(h) < 130 OrElse Val(h) > 260, "身高输入不符合规范！") _
            OrElse Faulty(TextBox3, w <> "" AndAlso w <> "0" AndAlso Not IsNumeric(w), "体重请输入数字！") _
            OrElse Faulty(TextBox3, w <> "" AndAlso w <> "0" AndAlso (Not System.Text.RegularExpressions.Regex.IsMatch(w, "^[0-9]{2,3}$") OrElse Val(w) < 35 OrElse Val(w) > 250), "体重输入不符合规范！") Then Exit Sub
        ' The eight required lists. A list with items whose selected value is 0 or missing stops
        ' the save, naming the field from ns; Nothing & "" gives "", and Val of "" is 0. An empty
        ' list is not checked.
        Dim cs() As ComboBox = {ComboBox1, ComboBox2, ComboBox3, ComboBox4, ComboBox5, ComboBox6, ComboBox7, ComboBox8}
        Dim ns() As String = {"民族", "婚姻状况", "学历", "职业", "月收入", "工作地", "居住地", "籍贯--省"}
        For i As Integer = 0 To 7
            If Faulty(cs(i), cs(i).Items.Count > 0 AndAlso Val(cs(i).SelectedValue & "") = 0, "请选择【" & ns(i) & "】！") Then Exit Sub
        Next
        ' ComboBox9 and ComboBox10 are required only when they hold more than one item, so a
        ' single-entry list passes. Contact fields are checked only when filled. QQ needs 4 to 15
        ' digits, and a mobile needs 11 digits starting 13, 15 or 18, as in 13812345678. A
        ' landline must be numeric and at least 7 characters, and MSN and mail share the pattern
        ' re.
        If Faulty(ComboBox9, ComboBox9.Items.Count > 1 AndAlso Val(ComboBox9.SelectedValue & "") = 0, "请选择【籍贯--市】！") _
            OrElse Faulty(ComboBox10, ComboBox10.Items.Count > 1 AndAlso Val(ComboBox10.SelectedValue & "") = 0, "请选择【籍贯--县】！") _
            OrElse Faulty(TextBox10, q <> "" AndAlso Not IsNumeric(q), "QQ号码输入不符合规范！") _
            OrElse Faulty(TextBox10, q <> "" AndAlso Not System.Text.RegularExpressions.Regex.IsMatch(q, "^[0-9]{4,15}$"), "QQ号码输入格式不正确！") _
            OrElse Faulty(TextBox11, msn <> "" AndAlso Not System.Text.RegularExpressions.Regex.IsMatch(msn, re), "MSN输入格式不正确！") _
            OrElse Faulty(TextBox15, mail <> "" AndAlso Not System.Text.RegularExpressions.Regex.IsMatch(mail, re), "邮箱输入格式不正确！") _
            OrElse Faulty(TextBox13, tel <> "" AndAlso Not IsNumeric(tel), "固定号码格式输入不符合规范！") _
            OrElse Faulty(TextBox13, tel <> "" AndAlso Len(tel) < 7, "固定号码格式不正确！") _
            OrElse Faulty(TextBox12, sj <> "" AndAlso Not System.Text.RegularExpressions.Regex.IsMatch(sj, "^1[358][0-9]{9}$"), "手机号输入不符合规范！") Then Exit Sub

        ' Builds a new list from MemberColumns, so the names added below go only into this copy.
        Dim cols As New List(Of String)(MemberColumns)
        Dim vals As New List(Of Object)
        For Each c As Control In Held()
            vals.Add(FieldValue(c))
        Next
        Dim b As Date = DateTimePicker2.Value
        ' These eleven columns and the eleven values on the next line match by position. The birth
        ' date b feeds id_birth as yyyy-MM-dd text and also MemberAge, Shuxiang and Xingzuo. Sex
        ' is stored as m or f, and id_eo as 1 or 0.
        cols.AddRange({"id_num", "id_date", "id_sex", "id_birth", "id_age", "id_anas", "id_star", "id_DNA", "id_eo", "id_dl_user", "id_da_date"})
        vals.AddRange({CInt(n), DateTimePicker1.Value, If(RadioButton1.Checked, "m", "f"), Format(b, "yyyy-MM-dd"), MemberAge(b), Shuxiang(b), Xingzuo(b), Wishes(Wished()), If(CheckBox17.Checked, 1, 0), Login_UserId, Now})
        ' One ? is made per entry in cols, so three columns give values (?,?,?) and the
        ' placeholder count always equals the column count.
        RunMemberSql("insert into members_user (" & String.Join(",", cols) & ") values (" & String.Join(",", cols.Select(Function(x) "?")) & ")", vals)
        ' A photo set as default in 个人相册 before the row existed goes on it now, as 设为缺省 stores it.
        pic_load()
        ' pic_load above set Button1.Enabled and image_1. With a default photo, its bytes and its
        ' id_dj go onto the new row with id_photo_zt 3; without one, this update is skipped.
        If Button1.Enabled Then RunMemberSql("update members_user set id_photo=?,id_photo_zt=3,id_photo_dj=? where id_num=?", New List(Of Object)({image_1, Scalar("select id_dj from members_photo where id_num=? and id_class=1", CInt(n)), CInt(n)}))
        MessageBox.Show("会员档案保存成功！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs a query with exactly one ? parameter on its own connection and returns the first column
    ''' of the first row. ExecuteScalar gives Nothing when there are no rows, but an aggregate such
    ''' as max over no matches returns one DBNull, which the duplicate check relies on.
    ''' </summary>
    Private Function Scalar(ByVal sql As String, ByVal v As Object) As Object
        Dim conn As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim cmd As New OleDbCommand(sql, conn)
        cmd.Parameters.AddWithValue("?", v)
        conn.Open()
        Scalar = cmd.ExecuteScalar()
        conn.Close()
    End Function

End Class
