Imports System.Data.OleDb
Imports System.Configuration
''' <summary>
''' 操作 › 更改密码: the logged-in operator changes his own password (MD5 as LoginForm1 checks it).
''' </summary>
Public Class member_psd

    Private Sub member_psd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Login_UserName is shown for reference only; the record to change is chosen by
        ' Login_UserId.
        Label4.Text = "用户名称：" & Login_UserName
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Checks run in this order: a non-empty new password, a matching confirmation, then the
        ' old password against the database. The first failure stops the click.
        If TextBox2.Text = "" Then
            MessageBox.Show("新密码不能为空!", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            TextBox2.Focus()
            Exit Sub
        End If
        If TextBox2.Text <> TextBox3.Text Then
            MessageBox.Show("两次输入的密码不相同", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            TextBox3.Focus()
            Exit Sub
        End If
        Dim conn As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        conn.Open()
        ' OleDb fills parameters by position, so they are added in the order @id, @admin_psd,
        ' matching this SQL.
        Dim cmd As New OleDbCommand("select count(*) from members_admin where id=@id and admin_psd=@admin_psd", conn)
        cmd.Parameters.Add("@id", OleDbType.Integer).Value = Login_UserId
        ' The old password is hashed with the same MD5(…, 32) call used for storing, so the count
        ' is 1 only when the hashes match.
        cmd.Parameters.Add("@admin_psd", OleDbType.VarChar, 50).Value = MD5(TextBox1.Text, 32)
        ' A count of zero means the old password is wrong. The connection is closed before the
        ' message is shown.
        If CInt(cmd.ExecuteScalar()) = 0 Then
            conn.Close()
            MessageBox.Show("原密码不正确!", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            TextBox1.Focus()
            Exit Sub
        End If
        ' Here the SQL order is admin_psd then id, and the parameters below are added in that
        ' order.
        cmd = New OleDbCommand("update members_admin set admin_psd=@admin_psd where id=@id", conn)
        cmd.Parameters.Add("@admin_psd", OleDbType.VarChar, 50).Value = MD5(TextBox2.Text, 32)
        cmd.Parameters.Add("@id", OleDbType.Integer).Value = Login_UserId
        cmd.ExecuteNonQuery()
        conn.Close()
        MessageBox.Show("密码修改成功！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
