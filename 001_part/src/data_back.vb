Imports System.IO
Imports System.configuration

''' <summary>
''' Exposes the shared database path through DbPath, used both here for backup and by data_restore.
''' </summary>
Public Class data_back

    ''' <summary>The database file: RegPath\mydb.mdb in network mode (RegCopy=1), else database\mydb.mdb, as data_Compressed chooses.</summary>
    Friend Shared Function DbPath() As String
        ' The app setting is a string; VB compares it to 1 numerically. Any other value uses the
        ' startup folder.
        If ConfigurationManager.AppSettings("RegCopy") = 1 Then
            Return ConfigurationManager.AppSettings("RegPath") & "\mydb.mdb"
        End If
        Return Application.StartupPath & "\database\mydb.mdb"
    End Function

    Private Sub data_back_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.TextBox3.Text = Format(Date.Now, "yyyy'年'MM'月'dd'日'  HH'时'mm'分'ss'秒'")
        Me.TextBox2.Text = Login_UserName
        ' The size is shown only when the file exists, as bytes divided by 1024, unrounded.
        If File.Exists(DbPath()) Then
            TextBox1.Text = "当前数据库文件大小：" & (New FileInfo(DbPath()).Length / 1024) & "KB"
        End If
        ' The suggested backup name is mydb followed by today's yyyyMMdd and .bak.
        SaveFileDialog1.FileName = "mydb" & Format(Date.Now, "yyyyMMdd") & ".bak"
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim mdbPath As String = DbPath()
        If File.Exists(mdbPath) = False Then
            MsgBox("目标数据库不存在,无法备份")
            Exit Sub
        End If
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            Try
                ' The True argument replaces an existing file of the chosen name; a failed copy is
                ' only reported.
                File.Copy(mdbPath, SaveFileDialog1.FileName, True)
                MessageBox.Show("数据库备份成功！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If
    End Sub
End Class
