' Dialog that inserts one payment method into order_pay. The trimmed name must be 1 to 15
' characters long. New id and id_order values are each the current maximum plus one, or 0 for an
' empty table, so the new row sorts last in the list form. On success the dialog returns OK, which
' makes the calling form reload.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Configuration

Public Class order_pay_add
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim conn As System.Data.OleDb.OleDbConnection
        Dim cmd As System.Data.OleDb.OleDbCommand
        Dim reader As System.Data.OleDb.OleDbDataReader
        Dim sql As String
        Dim intName As String
        Dim intLen As Integer
        Dim intOrder As Integer
        Dim intID As Integer
        Dim intTemp As Integer
        ' Trim removes leading and trailing spaces, so input of only spaces gives length 0 and is
        ' rejected.
        intName = Trim(Me.TextBox1.Text)
        intLen = Len(intName)
        If intLen = 0 Then
            MessageBox.Show("支付方式不能为空！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.TextBox1.Focus()
        ElseIf intLen > 15 Then
            MessageBox.Show("支付方式不能超过15个字！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.TextBox1.Focus()
        Else
            conn = New System.Data.OleDb.OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
            sql = ""
            intOrder = 0
            intID = 0
            intTemp = 0
            Try
            conn.Open()
            sql = "select max(id_order) from order_pay"
            cmd = New System.Data.OleDb.OleDbCommand(sql, conn)
            reader = cmd.ExecuteReader()
            If reader.Read Then
                ' Example: with the largest id_order at 7 the new row gets 8; an empty table gives
                ' NULL and 0.
                If reader.IsDBNull(0) Then
                    intOrder = 0
                Else

                    intOrder = reader(0) + 1
                End If

            End If
            conn.Close()
            conn.Open()
            sql = "select max(id) from order_pay"
            cmd = New System.Data.OleDb.OleDbCommand(sql, conn)
            reader = cmd.ExecuteReader()
            If reader.Read Then
                If reader.IsDBNull(0) Then
                    intID = 0
                Else

                    intID = reader(0) + 1
                End If

            End If
            conn.Close()

            conn.Open()
            ' The parameters are added in the same order as the placeholders because OleDb binds
            ' by position.
            sql = "insert into order_pay(id,id_name,id_order) Values(@id,@id_name,@id_order)"
            cmd = New System.Data.OleDb.OleDbCommand(sql, conn)
            cmd.Parameters.Add(New System.Data.OleDb.OleDbParameter("@id", OleDbType.Integer))
            cmd.Parameters("@id").Value = intID
            cmd.Parameters.Add(New System.Data.OleDb.OleDbParameter("@id_name", OleDbType.VarChar))
            cmd.Parameters("@id_name").Value = intName
            cmd.Parameters.Add(New System.Data.OleDb.OleDbParameter("@id_order", OleDbType.Integer))
            cmd.Parameters("@id_order").Value = intOrder
            cmd.ExecuteNonQuery()
            conn.Close()
            Finally
                conn.Close()
            End Try
            Me.Close()
            ' The list form checks this OK result to decide whether to reload.
            Me.DialogResult = DialogResult.OK
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Closing without setting DialogResult makes ShowDialog return Cancel, so the list is not
        ' reloaded.
        Me.Close()
    End Sub
End Class
