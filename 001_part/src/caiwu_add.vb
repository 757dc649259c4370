Imports System.Data.OleDb
Imports System.Configuration
''' <summary>
''' Tops up the prepaid balance members_system.id_uu (id 1) that every SMS send draws on, and records
''' the top-up in the order_uu ledger as the SMS forms record their charges (id_class 1 = top-up).
''' </summary>
Public Class caiwu_add
    ''' <summary>
    ''' A single instance serves both Leave handlers (ToDBC) and the top-up (Card_id_uu).
    ''' </summary>
    Dim basic As New Basic

    Private Sub caiwu_add_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The balance is shown with two decimals, so 12.5 appears as "12.50元".
        Label2.Text = Format(GetBalance(), "0.00") & "元"
    End Sub

    ''' <summary>
    ''' Reads the balance fresh from the database on each call. A missing row or a null id_uu gives
    ''' 0, so a first top-up starts from zero.
    ''' </summary>
    Private Function GetBalance() As Double
        Dim conn As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim cmd As OleDbCommand
        Dim reader As OleDbDataReader
        GetBalance = 0
        conn.Open()
        cmd = New OleDbCommand("select id_uu from members_system where id=1", conn)
        reader = cmd.ExecuteReader
        If reader.Read Then
            If Not reader.IsDBNull(0) Then GetBalance = reader(0)
        End If
        conn.Close()
    End Function

    Private Sub TextBox1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.Leave
        ' The converted text is what Button1_Click later validates as the amount.
        TextBox1.Text = basic.ToDBC(TextBox1.Text)
    End Sub

    Private Sub TextBox2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox2.Leave
        TextBox2.Text = basic.ToDBC(TextBox2.Text)
    End Sub

    '充值
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim conn As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim cmd As OleDbCommand
        Dim sql As String = ""
        If Trim(TextBox1.Text).Length = 0 Then
            MessageBox.Show("充值金额不能为空!", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            TextBox1.Focus()
            Exit Sub
        End If
        ' OrElse keeps CDbl from running on non-numeric text; zero and negative amounts are
        ' refused.
        If Not IsNumeric(TextBox1.Text) OrElse CDbl(TextBox1.Text) <= 0 Then
            MessageBox.Show("充值金额为大于0的数字!", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            TextBox1.Focus()
            Exit Sub
        End If
        ' 0 (or empty) books the top-up without a member; any other number must be a member.
        If Trim(TextBox2.Text).Length = 0 Then TextBox2.Text = "0"
        If Not IsNumeric(TextBox2.Text) Then
            MessageBox.Show("会员编号为数字!", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            TextBox2.Focus()
            Exit Sub
        End If
        ' Only a non-zero number is looked up; 0 skips the lookup and is stored as is in id_to.
        If CInt(TextBox2.Text) <> 0 Then
            conn.Open()
            cmd = New OleDbCommand("select count(*) from members_user where id_num=?", conn)
            cmd.Parameters.AddWithValue("@id_num", CInt(TextBox2.Text))
            Dim found As Integer = cmd.ExecuteScalar()
            conn.Close()
            If found = 0 Then
                MessageBox.Show("无此会员编号!", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                TextBox2.Focus()
                Exit Sub
            End If
        End If
        ' The confirmation comes after every check and before any write, so answering No changes
        ' nothing.
        If MessageBox.Show("确定充值" & TextBox1.Text & "元吗？", "红豆婚介管理软件", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> System.Windows.Forms.DialogResult.Yes Then
            Exit Sub
        End If

        Dim amount As Double = CDbl(TextBox1.Text)
        ' The new balance is the stored balance plus the amount, for example 30.00 + 20 = 50.00.
        ' That figure is written to id_uu and also recorded as id_uu2 in the ledger row.
        Dim balance As Double = GetBalance() + amount
        conn.Open()
        cmd = New OleDbCommand("Update members_system set id_uu=@id_uu where id=1", conn)
        cmd.Parameters.Add(New OleDbParameter("@id_uu", OleDbType.Double))
        cmd.Parameters("@id_uu").Value = balance
        cmd.ExecuteNonQuery()
        conn.Close()

        Dim id_no As Double = basic.Card_id_uu()
        conn.Open()
        ' OleDb binds by position, so the Add calls below must follow the order of the
        ' placeholders in this column list.
        sql = "Insert Into order_uu(id_no,id_num,id_date,id_txt,id_uu1,id_uu2,id_class,id_tj,id_fb_num,id_to,id_uud)  Values (@id_no,@id_num,@id_date,@id_txt,@id_uu1,@id_uu2,@id_class,@id_tj,@id_fb_num,@id_to,@id_uud)"
        cmd = New OleDbCommand(sql, conn)
        cmd.Parameters.Add(New OleDbParameter("@id_no", OleDbType.Double))
        cmd.Parameters("@id_no").Value = id_no
        cmd.Parameters.Add(New OleDbParameter("@id_num", OleDbType.Integer))
        ' id_num takes Login_UserId and id_fb_num takes Login_UserName, while the member number
        ' entered goes into id_to.
        cmd.Parameters("@id_num").Value = Login_UserId
        cmd.Parameters.Add(New OleDbParameter("@id_date", OleDbType.Date))
        cmd.Parameters("@id_date").Value = Now
        cmd.Parameters.Add(New OleDbParameter("@id_txt", OleDbType.VarChar))
        cmd.Parameters("@id_txt").Value = TextBox3.Text
        cmd.Parameters.Add(New OleDbParameter("@id_uu1", OleDbType.Double))
        cmd.Parameters("@id_uu1").Value = amount
        cmd.Parameters.Add(New OleDbParameter("@id_uu2", OleDbType.Double))
        cmd.Parameters("@id_uu2").Value = balance '余额
        cmd.Parameters.Add(New OleDbParameter("@id_class", OleDbType.Integer))
        cmd.Parameters("@id_class").Value = 1
        cmd.Parameters.Add(New OleDbParameter("@id_tj", OleDbType.Integer))
        cmd.Parameters("@id_tj").Value = 1
        cmd.Parameters.Add(New OleDbParameter("@id_fb_num", OleDbType.VarChar))
        cmd.Parameters("@id_fb_num").Value = Login_UserName
        cmd.Parameters.Add(New OleDbParameter("@id_to", OleDbType.Integer))
        cmd.Parameters("@id_to").Value = CInt(TextBox2.Text)
        cmd.Parameters.Add(New OleDbParameter("@id_uud", OleDbType.Double))
        cmd.Parameters("@id_uud").Value = 0
        cmd.ExecuteNonQuery()
        conn.Close()

        ' The amount box is cleared, but the member number and note fields keep their text for the
        ' next top-up.
        Label2.Text = Format(balance, "0.00") & "元"
        TextBox1.Text = ""
        MessageBox.Show("充值成功，当前余额" & Format(balance, "0.00") & "元!", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
    End Sub

    ''' <summary>
    ''' Closing the form writes nothing; every write happens in Button1_Click.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
