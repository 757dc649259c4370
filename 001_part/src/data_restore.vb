Imports System.IO

Public Class data_restore

    Private Sub data_restore_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.TextBox3.Text = Format(Date.Now, "yyyy'年'MM'月'dd'日'  HH'时'mm'分'ss'秒'")
        Me.TextBox2.Text = Login_UserName
        ' Shows the target path chosen by data_back.DbPath, so restore and backup always use the
        ' same file.
        TextBox1.Text = "当前数据库：" & data_back.DbPath()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        If MessageBox.Show("您确定要用" & OpenFileDialog1.FileName & "还原数据库吗？当前数据将被覆盖。", "红豆婚介管理软件", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) <> DialogResult.OK Then Exit Sub
        Try
            ' Overwrites the live database file with the chosen file as is, after the confirmation
            ' above; copy errors are only shown.
            File.Copy(OpenFileDialog1.FileName, data_back.DbPath(), True)
            MessageBox.Show("数据库还原成功！请重新启动本软件。", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
