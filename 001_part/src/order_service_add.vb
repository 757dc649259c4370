' Validates a service item name and inserts it into order_service with the next id and id_order.
' Both numbers come from max queries, each run on a fresh open of the same connection, before a
' parameterised insert; the calling form reloads its grid when this dialog ends with OK.
Imports System.Data
Imports System.Data.OleDb
Imports System.Configuration

Public Class order_service_add

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Dim bh As String
        Dim bh_len As Integer
        Dim constr As OleDbConnection
        bh = Trim(TextBox1.Text)
        bh_len = Len(bh)
        ' Length is measured after trimming, so a name made only of spaces counts as empty; names
        ' over 15 characters are refused.
        If bh_len = 0 Then
            MessageBox.Show("服务项目不能为空！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            TextBox1.Focus()
        ElseIf bh_len > 15 Then
            MessageBox.Show("服务项目不能超过15个字！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            TextBox1.Focus()
        Else
            constr = New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
            Try

            Dim sql As String = ""
            Dim order As Integer = 0
            Dim i As Integer = 0
            constr.Open() '添加id_order
            sql = "select max(id_order) from order_service"
            Dim command As OleDbCommand = New OleDbCommand(sql, constr)
            Dim dataReader As OleDbDataReader = command.ExecuteReader()
            If dataReader.Read Then
                ' On an empty table max returns NULL and the first item starts at 0; otherwise the
                ' new value goes one past the largest, e.g. max 4 gives 5, which places new items
                ' at the bottom.
                If dataReader.IsDBNull(0) Then
                    order = 0
                Else
                    order = dataReader(0) + 1
                End If
            End If
            constr.Close()

            constr.Open() '添加id
            sql = "select max(id) from order_service"
            command = New OleDbCommand(sql, constr)
            dataReader = command.ExecuteReader()
            If dataReader.Read Then
                If dataReader.IsDBNull(0) Then
                    i = 0
                Else
                    i = dataReader(0) + 1
                End If
            End If
            constr.Close()


            constr.Open()
            sql = "insert into order_service(id,id_name,id_order) Values(@id,@id_name,@id_order)"
            command = New OleDbCommand(sql, constr)

            ' OleDb binds parameters by position rather than by name, so these Add calls must
            ' follow the placeholder order in the insert.
            command.Parameters.Add(New OleDbParameter("@id", OleDbType.Integer))
            command.Parameters("@id").Value = i

            command.Parameters.Add(New OleDbParameter("@id_name", OleDbType.VarChar))
            command.Parameters("@id_name").Value = bh

            command.Parameters.Add(New OleDbParameter("@id_order", OleDbType.Integer))
            command.Parameters("@id_order").Value = order

            command.ExecuteNonQuery()
            constr.Close()
            Me.Close()
            Me.DialogResult = DialogResult.OK
            Finally
                ' Finally closes the connection even if a query throws, and calling Close on an
                ' already closed connection has no effect.
                constr.Close()
            End Try
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
