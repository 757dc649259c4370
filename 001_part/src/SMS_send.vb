''' <summary>
''' Lets an operator filter members, review the matching rows and text them one at a time through an
''' SMS web service, charging a prepaid balance for each accepted message. The Load handler fills
''' the filter combo boxes from lookup tables and builds the columns of DataGridView2. Button3 then
''' builds a parameterised query from the ticked filters, binds the result to DataGridView1 and
''' enables Button1 only when rows came back. Button1 reads the price, balance and account settings
''' from the members_system row with id 1 and walks DataGridView1. For each message the service
''' accepts, it writes the reduced balance, an order_uu charge record and an SMS_Send log row, and
''' moves the member's row into DataGridView2.
''' </summary>
Public Class SMS_send
    ''' <summary>
    ''' Shared helper whose getPageCount sizes the message for pricing and whose Card_id_uu supplies
    ''' the charge record number while sending.
    ''' </summary>
    Private Basic As New Basic()
    ''' <summary>
    ''' Builds the member query from the ticked check boxes and binds it to DataGridView1; any
    ''' validation failure exits before the database is queried.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        Dim cn As New OleDb.OleDbConnection(System.Configuration.ConfigurationManager.ConnectionStrings("DNS").ConnectionString)

        Dim txt_len As Integer = Trim(TextBox1.Text).Length
        ' OleDb binds ? placeholders by position, not by name, so each parameter must be added in
        ' the same order its ? is appended to ss; the names given here are only labels.
        Dim pars As New List(Of OleDb.OleDbParameter)

        Dim ss As String = ""
        ' The where 1=1 lets every filter below be appended uniformly with ' and ...' whether or
        ' not an earlier one was added.
        ss = "select id_num,id_truename,id_tel,id_sj from members_user where 1=1 "

        If CheckBox1.Checked Then
            If txt_len = 0 Then
                MessageBox.Show("请输入会员编号或会员姓名", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            ' A numeric entry is matched against the member number and anything else against the
            ' name, both as substrings: entering 12 gives id_num like '%12%', which also matches
            ' 120 or 312.
            If IsNumeric(TextBox1.Text) Then
                ss = ss & " and id_num like ?"
                pars.Add(New OleDb.OleDbParameter("@id_num", "%" & Trim(TextBox1.Text) & "%"))
            Else
                ss = ss & " and id_truename  like ?"
                pars.Add(New OleDb.OleDbParameter("@id_truename", "%" & Trim(TextBox1.Text) & "%"))
            End If
        End If

        If CheckBox2.Checked Then
            ss = ss & " and id_class=?"
            pars.Add(New OleDb.OleDbParameter("@id_class", ComboBox1.SelectedValue))
        End If

        If CheckBox3.Checked Then
            ss = ss & " and id_pass=?"
            pars.Add(New OleDb.OleDbParameter("@id_pass", ComboBox2.SelectedValue))
        End If

        If CheckBox4.Checked Then
            ' The sex filter is written inline as 'm' or 'f', so it adds nothing to pars; any text
            ' other than 男 selects 'f'.
            If ComboBox3.Text = "男" Then
                ss = ss & " and id_sex='m'"
            Else
                ss = ss & " and id_sex='f'"
            End If

        End If
        If CheckBox5.Checked Then
            ss = ss & " and id_mar=?"
            pars.Add(New OleDb.OleDbParameter("@id_mar", ComboBox4.SelectedValue))
        End If

        If CheckBox6.Checked Then
            ss = ss & " and id_work=?"
            pars.Add(New OleDb.OleDbParameter("@id_work", ComboBox5.SelectedValue))
        End If
        If CheckBox7.Checked Then
            ss = ss & " and id_money=?"
            pars.Add(New OleDb.OleDbParameter("@id_money", ComboBox6.SelectedValue))
        End If
        If CheckBox8.Checked Then
            ss = ss & " and id_edu=?"
            pars.Add(New OleDb.OleDbParameter("@id_edu", ComboBox7.SelectedValue))
        End If

        If CheckBox9.Checked Then
            Dim len1 As Integer
            Dim len2 As Integer
            Dim start_age As String = Trim(TextBox2.Text)
            len1 = Len(start_age)
            ' Exactly two digits are required, so the pattern passes only 10 to 99, and the range
            ' checks below narrow that to 18 to 99.
            Dim reg As New System.Text.RegularExpressions.Regex("^[0-9]{2}$")
            If len1 = 0 Then
                MsgBox("年龄一没有填写", MsgBoxStyle.OkOnly, "红豆婚介管理软件")
                TextBox2.Focus()
                Exit Sub
            End If
            ' An empty match means the pattern failed. Because OrElse stops at the first true
            ' test, the implicit numeric comparison with 18 and 99 runs only on text that already
            ' passed the pattern.
            If reg.Match(start_age).Value.Trim.Length = 0 OrElse start_age < 18 OrElse start_age > 99 Then
                MsgBox("年龄一填写的格式不正确", MsgBoxStyle.OkOnly, "红豆婚介管理软件")
                TextBox2.Focus()
                Exit Sub
            End If
            Dim end_age As String = Trim(TextBox3.Text)
            len2 = Len(end_age)
            If len2 = 0 Then
                MsgBox("年龄二没有填写", MsgBoxStyle.OkOnly, "红豆婚介管理软件")
                TextBox3.Focus()
                Exit Sub
            End If
            If reg.Match(end_age).Value.Trim.Length = 0 OrElse end_age < 18 OrElse end_age > 99 Then
                MsgBox("年龄二填写的格式不正确", MsgBoxStyle.OkOnly, "红豆婚介管理软件")
                TextBox3.Focus()
                Exit Sub
            End If
            ' Both ages are exactly two digits here, so comparing them as strings orders them like
            ' numbers: '25' > '30' is false and passes, while '40' > '30' is rejected. Equal ages
            ' are allowed.
            If start_age > end_age Then
                MsgBox("年龄二要大于年龄一", MsgBoxStyle.OkOnly, "红豆婚介管理软件")
                TextBox3.Focus()
                Exit Sub
            End If
            ' Both bounds are inclusive. The ages are converted to Integer so they compare
            ' numerically with id_age.
            ss = ss & " and id_age>=? and id_age<=?"
            pars.Add(New OleDb.OleDbParameter("@id_age1", CInt(start_age)))
            pars.Add(New OleDb.OleDbParameter("@id_age2", CInt(end_age)))
        End If

        cn.Open()

        Dim cmm As New OleDb.OleDbDataAdapter(ss, cn)
        ' AddRange keeps the list order, which matches the order of the ? marks in ss.
        cmm.SelectCommand.Parameters.AddRange(pars.ToArray())
        Dim ds As New DataSet()
        cmm.Fill(ds)

        ' Because the grid is bound to this DataTable, each row's DataBoundItem is a DataRowView,
        ' which Button1_Click deletes once a message is sent.
        DataGridView1.DataSource = ds.Tables(0)

        cn.Close()

        ' With no rows there is nothing to send, so Button1 stays disabled. Otherwise Button1 is
        ' enabled and the grid is made read-only with single full-row selection.
        If DataGridView1.RowCount = 0 Then
            Button1.Enabled = False
            MessageBox.Show("没有要发送的数据！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Exit Sub
        Else
            Button1.Enabled = True
            DataGridView1.AllowUserToAddRows = False
            DataGridView1.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
            DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
            DataGridView1.ColumnHeadersDefaultCellStyle.WrapMode = DataGridViewTriState.[False]
            DataGridView1.ReadOnly = True
            DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect

            DataGridView1.MultiSelect = False


            ' These column names come from the field names in the select above. Button1_Click and
            ' DataGridView1_CellDoubleClick also look cells up by these names.
            DataGridView1.Columns("id_num").HeaderText = "会员编号"
            DataGridView1.Columns("id_num").Width = "60"

            DataGridView1.Columns("id_truename").HeaderText = "姓名"
            DataGridView1.Columns("id_truename").Width = "45"

            DataGridView1.Columns("id_tel").HeaderText = "电话"
            DataGridView1.Columns("id_tel").Width = "75"

            DataGridView1.Columns("id_sj").HeaderText = "手机"
            DataGridView1.Columns("id_sj").Width = "75"


        End If


    End Sub


    ''' <summary>
    ''' Visual Basic converts the text of TextBox2 implicitly to Integer, so non-numeric text throws
    ''' before MemberInfo is created.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim id_num As Integer = TextBox2.Text

        Dim f As New MemberInfo(id_num)
        Module1.SetMid(f)
        f.ShowDialog()
    End Sub


    ''' <summary>
    ''' Sends the RichTextBox1 text to each member in DataGridView1 after confirmation and a balance
    ''' check. An exception stops the batch partway, and rows already sent stay charged, logged and
    ''' moved to DataGridView2.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Dim cn As New OleDb.OleDbConnection(System.Configuration.ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Try
            ' This only checks that some network interface is up; a failing web service call still
            ' ends in the Catch.
            If System.Net.NetworkInformation.NetworkInterface.GetIsNetworkAvailable() Then

                Dim cmd As OleDb.OleDbCommand
                Dim ss_cmd As String = ""
                Dim dr As OleDb.OleDbDataReader

                Dim result As DialogResult
                result = MessageBox.Show("确定要发送短信吗？", "红豆婚介管理软件", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                Dim i, i_col As Integer
                Dim DestNumber As String
                Dim id_num As Integer
                Dim id_truename As String
                If result = Windows.Forms.DialogResult.Yes Then

                    '-------发送短信-----------
                    If RichTextBox1.Text.Length = 0 Then
                        MessageBox.Show("短信内容不能为空!", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        RichTextBox1.Focus()
                        Exit Sub
                    End If
                    ' The limit counts characters of any kind, the same count Label5 shows as the
                    ' user types.
                    If RichTextBox1.Text.Length > 65 Then
                        MessageBox.Show("短信内容不能超过65个汉字!", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        RichTextBox1.Focus()
                        Exit Sub
                    End If
                    ' Turning on AllowUserToAddRows appends the new-row placeholder to
                    ' DataGridView1, so the loop bound Rows.Count - 2 below is the last real row.
                    ' The balance exit, the normal finish and the Catch all switch it back off.
                    Me.Button1.Enabled = False
                    Me.Button1.FlatStyle = FlatStyle.Flat
                    Me.DataGridView1.AllowUserToAddRows = True
                    Me.DataGridView2.AllowUserToAddRows = True

                    Dim sms_service As New com._jalvobex.sms.SmsService()

                    Dim SMS_UserID As String = ""
                    Dim SMS_Psd As String = ""

                    Dim MsgContent As String = Me.RichTextBox1.Text
                    Dim DestNumber1 As String = ""
                    ' Now is captured once as a string, so every message in the batch carries the
                    ' same send time, both to the service and in SMS_Send.
                    Dim SendTime As String = Now
                    Dim SubNumber As String = ""
                    Dim BatchSendID As String = ""
                    Dim BizType As Integer = 0
                    Dim ExtNumber As String = ""

                    ' id_uu holds the prepaid balance. id_uu1 first holds the per-message price
                    ' and then the cost of this message.
                    Dim id_uu As Double = 0
                    Dim id_uu1 As Double = 0

                    Dim Row_ID As Integer = 0

                    cn.Open()
                    ss_cmd = "select id_uu,SMS_uu from members_system where id=1"
                    cmd = New OleDb.OleDbCommand(ss_cmd, cn)
                    dr = cmd.ExecuteReader()
                    ' If no members_system row with id 1 exists, both values stay 0 and the
                    ' balance check below passes.
                    If dr.Read Then
                        id_uu = dr(0)
                        id_uu1 = dr(1)

                    End If
                    cn.Close()

                    ' The cost is the page count times the unit price: 2 pages at 0.1 make 0.2,
                    ' and a balance of 0.15 is refused. The check runs once here, against the cost
                    ' of one message.
                    id_uu1 = Me.Basic.getPageCount(Me.RichTextBox1.Text) * id_uu1
                    If id_uu1 > id_uu Then

                        MessageBox.Show("预付款不足，请充值!", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Me.Button1.Enabled = True
                        Me.Button1.FlatStyle = FlatStyle.Standard
                        Me.DataGridView1.AllowUserToAddRows = False
                        Me.DataGridView2.AllowUserToAddRows = False
                        Exit Sub
                    End If

                    cn.Open()
                    ' These account and routing settings are passed unchanged to every SendEx
                    ' call; BizType must hold a value convertible to Integer.
                    ss_cmd = "select SMS_UserID,SMS_Psd,SMS_SubNumber,SMS_BizType from members_system where id=1"
                    cmd = New OleDb.OleDbCommand(ss_cmd, cn)
                    dr = cmd.ExecuteReader()
                    If dr.Read Then
                        SMS_UserID = dr(0)
                        SMS_Psd = dr(1)
                        SubNumber = dr(2)
                        BizType = dr(3)

                    End If
                    cn.Close()

                    Dim RowCount As Integer = 0
                    Dim ColumnCount As Integer = 0

                    ' The end value is evaluated once, so the bound stays fixed while rows are
                    ' deleted. The IsNewRow checks stop the loop when the shifting rows bring the
                    ' placeholder to index i.
                    For i = 0 To Me.DataGridView1.Rows.Count - 2

                        If Me.DataGridView1.Rows(i).IsNewRow Then
                            Exit For
                        End If

                        '设置行模板与现有的行相同   
                        Dim row As DataGridViewRow = Me.DataGridView1.Rows(i).Clone
                        ' Clone copies the row's settings but not its cell values, so the values
                        ' are copied here by position. DataGridView2's four columns from
                        ' data_bind_grid2 must keep the same order as DataGridView1's.
                        For KK As Integer = 0 To Me.DataGridView1.Columns.Count - 1
                            row.Cells(KK).Value = Me.DataGridView1.Rows(i).Cells(KK).Value
                        Next

                        ' The mobile number comes from id_sj. A DBNull in any of these three cells
                        ' throws on conversion and ends the batch through the Catch.
                        DestNumber = Me.DataGridView1.Rows(i).Cells("id_sj").Value
                        id_num = Me.DataGridView1.Rows(i).Cells("id_num").Value
                        id_truename = Me.DataGridView1.Rows(i).Cells("id_truename").Value


                        '-------发送短信-----------


                        Dim Resp As com._jalvobex.sms.SendExResp = sms_service.SendEx(SMS_UserID, SMS_Psd, MsgContent, DestNumber, SendTime, SubNumber, BatchSendID, BizType, ExtNumber)


                        ' Only a Result of 0 counts as success. On any other value the row stays
                        ' in DataGridView1, nothing is charged or logged, and i moves on.
                        If Resp.Result = 0 Then

                            If Me.DataGridView1.Rows(i).IsNewRow Then ' 最后一行，直接跳出 
                                Exit For
                            End If
                            '----------修改扣款----------
                            cn.Open()
                            ' OleDb binds by position, so the @id_uu name has no effect. The
                            ' stored balance is the running balance minus this message's cost:
                            ' starting at 10 with a 0.2 cost, it becomes 9.8, then 9.6.
                            ss_cmd = "Update members_system set id_uu=@id_uu where id=1"

                            cmd = New OleDb.OleDbCommand(ss_cmd, cn)
                            cmd.Parameters.Add(New OleDb.OleDbParameter("@id_uu", OleDb.OleDbType.Double))
                            cmd.Parameters("@id_uu").Value = id_uu - id_uu1

                            cmd.ExecuteNonQuery()
                            cn.Close()

                            cn.Open()

                            '--------------开始录入发票记录---------

                            ss_cmd = "Insert Into order_uu(id_no,id_num,id_date,id_txt,id_uu1,id_uu2,id_class,id_tj,id_fb_num,id_to,id_uud)  Values (@id_no,@id_num,@id_date,@id_txt,@id_uu1,@id_uu2,@id_class,@id_tj,@id_fb_num,@id_to,@id_uud)"
                            ' Parameters follow the column list order, since OleDb ignores their
                            ' names. The record stores the charge, the balance after it, the
                            ' operator (Login_UserId, Login_UserName) and the recipient in id_to,
                            ' with fixed values 2, 1 and 0 for id_class, id_tj and id_uud.
                            cmd = New OleDb.OleDbCommand(ss_cmd, cn)
                            cmd.Parameters.Add(New OleDb.OleDbParameter("@id_no", OleDb.OleDbType.Double))
                            cmd.Parameters("@id_no").Value = Me.Basic.Card_id_uu()

                            cmd.Parameters.Add(New OleDb.OleDbParameter("@id_num", OleDb.OleDbType.Integer))
                            cmd.Parameters("@id_num").Value = Login_UserId

                            cmd.Parameters.Add(New OleDb.OleDbParameter("@id_date", OleDb.OleDbType.Date))
                            cmd.Parameters("@id_date").Value = Now

                            cmd.Parameters.Add(New OleDb.OleDbParameter("@id_txt", OleDb.OleDbType.VarChar))
                            cmd.Parameters("@id_txt").Value = Me.RichTextBox1.Text

                            cmd.Parameters.Add(New OleDb.OleDbParameter("@id_uu1", OleDb.OleDbType.Double))
                            cmd.Parameters("@id_uu1").Value = id_uu1

                            cmd.Parameters.Add(New OleDb.OleDbParameter("@id_uu2", OleDb.OleDbType.Double))
                            cmd.Parameters("@id_uu2").Value = id_uu - id_uu1

                            cmd.Parameters.Add(New OleDb.OleDbParameter("@id_class", OleDb.OleDbType.Integer))
                            cmd.Parameters("@id_class").Value = 2

                            cmd.Parameters.Add(New OleDb.OleDbParameter("@id_tj", OleDb.OleDbType.Integer))
                            cmd.Parameters("@id_tj").Value = 1

                            cmd.Parameters.Add(New OleDb.OleDbParameter("@id_fb_num", OleDb.OleDbType.VarChar))
                            cmd.Parameters("@id_fb_num").Value = Login_UserName

                            cmd.Parameters.Add(New OleDb.OleDbParameter("@id_to", OleDb.OleDbType.Integer))
                            cmd.Parameters("@id_to").Value = id_num

                            cmd.Parameters.Add(New OleDb.OleDbParameter("@id_uud", OleDb.OleDbType.Double))
                            cmd.Parameters("@id_uud").Value = 0


                            cmd.ExecuteNonQuery()
                            cn.Close()

                            ' This keeps the in-memory balance in step with the one just written.
                            ' Next, Interlocked.Decrement lowers i and returns the new value, and
                            ' i + 1 is then the original index again: with i = 3, Math.Max(2, 3)
                            ' deletes row 3 and leaves i at 2. Next then brings i back to 3, where
                            ' the following row has shifted, and deleting the DataRowView removes
                            ' the row from the bound table and the grid.
                            id_uu = id_uu - id_uu1

                            '-----------------------------------
                            Me.DataGridView1.Rows(Math.Max(System.Threading.Interlocked.Decrement(i), i + 1)).DataBoundItem.Delete()
                            ' The copy made before the delete goes to DataGridView2, which
                            ' collects the members messaged while the form is open.
                            Me.DataGridView2.Rows.Add(row)
                            cn.Open()
                            ss_cmd = "insert into SMS_Send(id_user,id_num,id_MsgContent,id_DestNumber,id_SendTime,id_SubNumber,id_BatchSendID,id_truename) Values(@id_user,@id_num,@id_MsgContent,@id_DestNumber,@id_SendTime,@id_SubNumber,@id_BatchSendID,@id_truename)"
                            ' Logs the message with the batch id the service returned, the shared
                            ' send time and the member's name. Parameter order again follows the
                            ' column list.
                            cmd = New OleDb.OleDbCommand(ss_cmd, cn)
                            cmd.Parameters.Add(New OleDb.OleDbParameter("@id_user", OleDb.OleDbType.Integer))
                            cmd.Parameters("@id_user").Value = Login_UserId

                            cmd.Parameters.Add(New OleDb.OleDbParameter("@id_num", OleDb.OleDbType.Integer))
                            cmd.Parameters("@id_num").Value = id_num

                            cmd.Parameters.Add(New OleDb.OleDbParameter("@id_MsgContent", OleDb.OleDbType.VarChar))
                            cmd.Parameters("@id_MsgContent").Value = Me.RichTextBox1.Text

                            cmd.Parameters.Add(New OleDb.OleDbParameter("@id_DestNumber", OleDb.OleDbType.VarChar))
                            cmd.Parameters("@id_DestNumber").Value = DestNumber

                            cmd.Parameters.Add(New OleDb.OleDbParameter("@id_SendTime", OleDb.OleDbType.Date))
                            cmd.Parameters("@id_SendTime").Value = SendTime

                            cmd.Parameters.Add(New OleDb.OleDbParameter("@id_SubNumber", OleDb.OleDbType.VarChar))
                            cmd.Parameters("@id_SubNumber").Value = SubNumber

                            cmd.Parameters.Add(New OleDb.OleDbParameter("@id_BatchSendID", OleDb.OleDbType.VarChar))
                            cmd.Parameters("@id_BatchSendID").Value = Resp.BatchSendID


                            cmd.Parameters.Add(New OleDb.OleDbParameter("@id_truename", OleDb.OleDbType.VarChar))
                            cmd.Parameters("@id_truename").Value = id_truename


                            cmd.ExecuteNonQuery()
                            cn.Close()

                            cn.Open()
                            ' Adds the PayCount the service reported for this message to the
                            ' stored total, with the value concatenated into the statement text.
                            ss_cmd = "update members_system set SMS_PayCount=SMS_PayCount+" & Resp.PayCount & " where id=1"

                            cmd = New OleDb.OleDbCommand(ss_cmd, cn)

                            cmd.ExecuteNonQuery()
                            cn.Close()

                        End If
                    Next

                    ' Reached when the loop finishes: this restores the send button and removes
                    ' the placeholder rows added before sending.
                    Me.Button1.Enabled = True
                    Me.Button1.FlatStyle = FlatStyle.Standard

                    Me.DataGridView1.AllowUserToAddRows = False
                    Me.DataGridView2.AllowUserToAddRows = False

                End If
            Else
                MessageBox.Show("你的电脑没有连接网络！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            ' Restores the same control state as a normal finish before showing the exception
            ' message.
            Me.Button1.Enabled = True
            Me.Button1.FlatStyle = FlatStyle.Standard
            Me.DataGridView1.AllowUserToAddRows = False
            Me.DataGridView2.AllowUserToAddRows = False
            MessageBox.Show("短信发送出错，请联系管理员！" & vbCrLf & ex.Message, "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            ' Closes the connection if an exception left it open; Close on an already closed
            ' OleDbConnection does nothing.
            cn.Close()
        End Try

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Each lookup combo shows id_name and yields id as the SelectedValue that the Button3_Click
    ''' filters pass as parameters. ValueMember is set before DataSource so the binding uses the id
    ''' field from the start.
    ''' </summary>
    Private Sub SMS_send_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim cn As New OleDb.OleDbConnection(System.Configuration.ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim cmm As OleDb.OleDbDataAdapter
        Dim ds As DataSet
        Dim ss As String = ""
        cn.Open()
        ss = "select * from members_dj order by id_order asc"
        cmm = New OleDb.OleDbDataAdapter(ss, cn)
        ds = New DataSet()
        cmm.Fill(ds)
        Me.ComboBox1.DisplayMember = "id_name"
        Me.ComboBox1.ValueMember = "id"
        Me.ComboBox1.DataSource = ds.Tables(0)
        cn.Close()
        cn.Open()
        ss = "select  * from whz_pass order by id asc"
        cmm = New OleDb.OleDbDataAdapter(ss, cn)
        ds = New DataSet()
        cmm.Fill(ds)
        Me.ComboBox2.DisplayMember = "id_name"
        Me.ComboBox2.ValueMember = "id"
        Me.ComboBox2.DataSource = ds.Tables(0)
        cn.Close()

        ' ComboBox3 has fixed items; starting on the first one keeps the sex filter in
        ' Button3_Click defined before the user picks.
        ComboBox3.SelectedIndex = 0
        cn.Open()
        ss = "select * from whz_mar order by id asc"
        cmm = New OleDb.OleDbDataAdapter(ss, cn)
        ds = New DataSet()
        cmm.Fill(ds)
        Me.ComboBox4.DisplayMember = "id_name"
        Me.ComboBox4.ValueMember = "id"
        Me.ComboBox4.DataSource = ds.Tables(0)
        cn.Close()
        cn.Open()
        ss = "select * from whz_work order by id_order asc"
        cmm = New OleDb.OleDbDataAdapter(ss, cn)
        ds = New DataSet()
        cmm.Fill(ds)
        Me.ComboBox5.DisplayMember = "id_name"
        Me.ComboBox5.ValueMember = "id"
        Me.ComboBox5.DataSource = ds.Tables(0)
        cn.Close()
        cn.Open()
        ss = "select * from whz_money order by id asc"
        cmm = New OleDb.OleDbDataAdapter(ss, cn)
        ds = New DataSet()
        cmm.Fill(ds)
        Me.ComboBox6.DisplayMember = "id_name"
        Me.ComboBox6.ValueMember = "id"
        Me.ComboBox6.DataSource = ds.Tables(0)
        cn.Close()
        cn.Open()
        ss = "select * from whz_edu order by id asc"
        cmm = New OleDb.OleDbDataAdapter(ss, cn)
        ds = New DataSet()
        cmm.Fill(ds)
        Me.ComboBox7.DisplayMember = "id_name"
        Me.ComboBox7.ValueMember = "id"
        Me.ComboBox7.DataSource = ds.Tables(0)
        cn.Close()

        ' This must run only once per form instance, because each call appends four more columns.
        data_bind_grid2()

    End Sub


    ''' <summary>
    ''' Gives DataGridView2 four unbound text columns in DataGridView1's order, so Button1_Click can
    ''' add rows cloned from that grid. Only the first column gets a Name, id_num, which
    ''' DataGridView2_CellDoubleClick looks up.
    ''' </summary>
    Public Sub data_bind_grid2()
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
        Me.DataGridView2.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        Me.DataGridView2.ColumnHeadersDefaultCellStyle.WrapMode = DataGridViewTriState.[False]
        Me.DataGridView2.ReadOnly = True
        Me.DataGridView2.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView2.MultiSelect = False

        Dim Column0 As New DataGridViewTextBoxColumn
        Column0.HeaderText = "会员编号"
        Column0.Width = "60"
        Column0.ReadOnly = True
        Column0.DataPropertyName = "id_num"
        Column0.Name = "id_num"
        Me.DataGridView2.Columns.Add(Column0)

        Dim Column1 As New DataGridViewTextBoxColumn
        Column1.HeaderText = "姓名"
        Column1.Width = "45"
        Column1.ReadOnly = True
        Column1.DataPropertyName = "id_truename"
        Me.DataGridView2.Columns.Add(Column1)

        Dim Column2 As New DataGridViewTextBoxColumn
        Column2.HeaderText = "电话"
        Column2.Width = "75"
        Column2.ReadOnly = True
        Column2.DataPropertyName = "id_tel"
        Me.DataGridView2.Columns.Add(Column2)

        Dim Column3 As New DataGridViewTextBoxColumn
        Column3.HeaderText = "手机"
        Column3.Width = "75"
        Column3.ReadOnly = True
        Column3.DataPropertyName = "id_sj"
        Me.DataGridView2.Columns.Add(Column3)


    End Sub


    ''' <summary>
    ''' RowIndex -1 is the header row, so double-clicks there are ignored; otherwise the current
    ''' row's member number opens MemberInfo modally.
    ''' </summary>
    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        If e.RowIndex > -1 Then

            Dim id_num As Integer = Me.DataGridView1.CurrentRow.Cells("id_num").Value

            Dim f As New MemberInfo(id_num)
            Module1.SetMid(f)
            f.ShowDialog()
        End If
    End Sub


    ''' <summary>
    ''' Draws a 1-based row number in the row header, 10 and 4 pixels from the row's top-left
    ''' corner, using the header text colour and the grid's default font. The brush is disposed
    ''' after each row.
    ''' </summary>
    Private Sub DataGridView1_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles DataGridView1.RowPostPaint

        Using sb As New SolidBrush(Me.DataGridView1.RowHeadersDefaultCellStyle.ForeColor)
            e.Graphics.DrawString((e.RowIndex + 1).ToString(System.Globalization.CultureInfo.CurrentUICulture), _
                  Me.DataGridView1.DefaultCellStyle.Font, sb, e.RowBounds.Location.X + 10, e.RowBounds.Location.Y + 4)
        End Using

    End Sub

    ''' <summary>
    ''' Depends on the id_num column name assigned in data_bind_grid2.
    ''' </summary>
    Private Sub DataGridView2_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView2.CellDoubleClick
        If e.RowIndex > -1 Then

            Dim id_num As Integer = Me.DataGridView2.CurrentRow.Cells("id_num").Value

            Dim f As New MemberInfo(id_num)
            Module1.SetMid(f)
            f.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Shows the running character count so the user can stay within the 65-character limit that
    ''' Button1_Click enforces.
    ''' </summary>
    Private Sub RichTextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RichTextBox1.TextChanged
        Label5.Text = Len(RichTextBox1.Text)

    End Sub
End Class
