' Checks a trimmed name and inserts it into mingzu with id_num and id_order each set one past the
' current maximum, so the new row sorts last. The button handler reads both maxima and then
' inserts with bound parameters, reusing one connection. When that succeeds it reports OK, so the
' form that opened it reloads its grid.
Imports System.Data.OleDb
Imports System.Configuration

Public Class data_mingzu_add

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim shicun As String
        Dim nameLen As Integer
        ' Trim removes the spaces around the text, so input made only of spaces fails the empty
        ' check.
        shicun = Trim(TextBox1.Text)
        nameLen = Len(shicun)

        If nameLen = 0 Then
            MessageBox.Show("民族名称不能为空！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            TextBox1.Focus()
            Exit Sub
        End If

        ' Len counts characters, so the limit is 15 characters whatever their width.
        If nameLen > 15 Then
            MessageBox.Show("民族名称不能超过15个字！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            TextBox1.Focus()
            Exit Sub
        End If

        Dim myConnection As OleDbConnection = New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim mySql As String = ""
        Dim myCmd As OleDbCommand
        Dim myDataReader As OleDbDataReader

        Dim order_max, order_now As Integer
        order_max = 0
        order_now = 0

        Try
        myConnection.Open()
        mySql = "select max(id_order) from mingzu"
        myCmd = New OleDbCommand(mySql, myConnection)
        myDataReader = myCmd.ExecuteReader
        If myDataReader.Read Then
            If myDataReader.IsDBNull(0) Then
                order_max = 0
            Else
                ' Example: if the largest id_order is 7, the new row gets 8. An empty table
                ' returns null, and the first row gets 0.
                order_max = myDataReader(0) + 1
            End If
        End If
        myConnection.Close()

        myConnection.Open()
        mySql = "select max(id_num) from mingzu"
        myCmd = New OleDbCommand(mySql, myConnection)
        myDataReader = myCmd.ExecuteReader
        If myDataReader.Read Then
            If myDataReader.IsDBNull(0) Then
                order_now = 0
            Else
                ' id_num is worked out the same way from max(id_num).
                order_now = myDataReader(0) + 1
            End If
        End If
        myConnection.Close()

        myConnection.Open()
        mySql = "insert into mingzu(id_num,id_name,id_order) Values(@id_num,@id_name,@id_order)"
        myCmd = New OleDbCommand(mySql, myConnection)
        ' OleDb binds parameters by position, so they are added in the same order as the
        ' placeholders in the insert.
        myCmd.Parameters.Add(New OleDbParameter("@id_num", OleDbType.Integer))
        myCmd.Parameters("@id_num").Value = order_now
        myCmd.Parameters.Add(New OleDbParameter("@id_name", OleDbType.VarChar))
        myCmd.Parameters("@id_name").Value = shicun
        myCmd.Parameters.Add(New OleDbParameter("@id_order", OleDbType.Integer))
        myCmd.Parameters("@id_order").Value = order_max
        myCmd.ExecuteNonQuery()
        myConnection.Close()
        Finally
            ' Closes the connection even when a query throws. The exception still propagates, so
            ' the lines below are skipped and no OK is reported.
            myConnection.Close()
        End Try

        Me.Close()
        ' The opening form reloads its grid only when it sees OK.
        DialogResult = DialogResult.OK
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

End Class
