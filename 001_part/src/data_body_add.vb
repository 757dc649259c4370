' Validates a new body type name, then inserts it into whz_body with id and id_order each one past
' the current maximum, so it sorts last. It then closes with an OK result so that data_body
' reloads its grid.
Imports System.Configuration
Imports System.Data.OleDb
Imports Microsoft.Office.Interop

Public Class data_body_add
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim sr, sqlstr As String
        Dim ri As Integer
        ' Trimming makes an all-space entry count as empty; Len counts characters, so any name of
        ' 1 to 16 characters passes.
        sr = Trim(Me.TextBox1.Text)
        ri = Len(sr)
        If ri = 0 Then
            MessageBox.Show("体型名称不能为空！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.TextBox1.Focus()
            Exit Sub
        End If
        If ri > 16 Then
            MessageBox.Show("体型名称不能超过16个字！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.TextBox1.Focus()
            Exit Sub
        End If
        Dim conn As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString) '连接字符串，用于连接数据库
        ' Both stay 1 when the table is empty, because max returns NULL there; otherwise a maximum
        ' id_order of 7 gives 8.
        Dim toptable As Integer = 1
        Dim toptable2 As Integer = 1
        conn.Open()
        sqlstr = "select max(id_order) from whz_body"
        Dim cmd As New OleDbCommand(sqlstr, conn)
        Dim read As OleDbDataReader
        read = cmd.ExecuteReader()
        If read.Read Then
            If read.IsDBNull(0) Then
                toptable = 1
            Else
                toptable = read.Item(0) + 1
            End If
        End If
        conn.Close()
        conn.Open()
        sqlstr = "select max(id) from whz_body"
        cmd = New OleDbCommand(sqlstr, conn)
        read = cmd.ExecuteReader()
        If read.Read Then
            If read.IsDBNull(0) Then
                toptable2 = 1
            Else
                toptable2 = read.Item(0) + 1
            End If
        End If
        conn.Close()

        conn.Open()
        ' OleDb binds parameters by position rather than by name, so the Add calls must stay in
        ' the same order as the placeholders.
        sqlstr = "insert into whz_body(id,id_name,id_order) Values(@id,@id_name,@id_order)"
        cmd = New OleDbCommand(sqlstr, conn)
        cmd.Parameters.Add(New OleDbParameter("@id", OleDbType.Integer))
        cmd.Parameters("@id").Value = toptable2
        cmd.Parameters.Add(New OleDbParameter("@id_name", OleDbType.VarChar))
        cmd.Parameters("@id_name").Value = sr
        cmd.Parameters.Add(New OleDbParameter("@id_order", OleDbType.Integer))
        cmd.Parameters("@id_order").Value = toptable
        cmd.ExecuteNonQuery()
        conn.Close()
        Me.Close()
        ' data_body checks for this OK result before reloading its grid.
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub
    ''' <summary>
    ''' Closes without setting OK, so the caller skips its reload.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
