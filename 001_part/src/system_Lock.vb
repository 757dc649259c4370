' Locks the application until the operator re-enters the password. On load, it hides parent_form.
' Button1 checks the typed password against the operator's row in members_admin; on a match it
' shows parent_form again and closes. FormClosing blocks user closes until the unlocked flag is
' set.
Imports System.Data.OleDb
Imports System.Configuration
''' <summary>
''' 操作 › 锁定用户: hides parent_form and stays until the logged-in operator's password is given
''' (checked as LoginForm1 does); it cannot be closed otherwise.
''' </summary>
Public Class system_Lock

    Public parent_form As System.Windows.Forms.Form
    Private unlocked As Boolean = False

    Private Sub system_Lock_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label1.Text = "系统已锁定，请输入用户 " & Login_UserName & " 的密码解锁。"
        If Not parent_form Is Nothing Then parent_form.Hide()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If TextBox1.Text = "" Then
            MessageBox.Show("密码不能为空!", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            TextBox1.Focus()
            Exit Sub
        End If
        Dim conn As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        conn.Open()
        ' OleDb binds parameters by position, not by name, so the Add calls below must keep the
        ' order of the placeholders. The id_zt=1 condition means only an active operator can
        ' unlock.
        Dim cmd As New OleDbCommand("select count(*) from members_admin where admin_name=@admin_name and admin_psd=@admin_psd and id_zt=1", conn)
        cmd.Parameters.Add("@admin_name", OleDbType.VarChar, 50).Value = Login_UserName
        cmd.Parameters.Add("@admin_psd", OleDbType.VarChar, 50).Value = MD5(TextBox1.Text, 32)
        Dim found As Integer = cmd.ExecuteScalar()
        conn.Close()
        If found = 0 Then
            MessageBox.Show("无效的密码，请重试!", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            TextBox1.Text = ""
            TextBox1.Focus()
            Exit Sub
        End If
        ' Close() counts as UserClosing, so this flag must be set before Close; otherwise
        ' FormClosing would cancel the close.
        unlocked = True
        If Not parent_form Is Nothing Then parent_form.Show()
        Me.Close()
    End Sub

    Private Sub system_Lock_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Closes for other reasons, such as the application exiting or Windows shutting down,
        ' still go through.
        If Not unlocked AndAlso e.CloseReason = CloseReason.UserClosing Then e.Cancel = True
    End Sub
End Class
