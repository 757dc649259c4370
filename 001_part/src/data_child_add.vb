' Checks a new whz_child name and inserts it with the next id and the next order after the current
' maximum, so it appears at the bottom of the sorted list. Both numbers come from separate max()
' queries before the insert. An OK DialogResult tells the opening form to reload.
Imports System.Data
Imports System.Data.OleDb
Imports System.Configuration
Public Class data_child_add

  Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
    Dim temp_text As String
    Dim text_length As Integer
    ' The name is trimmed before the check, so an all-space entry counts as empty; Len counts
    ' characters, so 16 Chinese characters pass and 17 fail.
    temp_text = Trim(TextBox1.Text)
    text_length = Len(temp_text)
    If text_length = 0 Then
      MessageBox.Show("子女情况名称不能为空！", "星辰婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
      TextBox1.Focus()
    ElseIf text_length > 16 Then
      MessageBox.Show("子女情况名称不能超过16个字！", "星辰婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
      TextBox1.Focus()
    Else
      Dim objConn As OleDbConnection = New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
      Dim objCmd As OleDbCommand
      Dim strSQL As String
      strSQL = ""
      Dim temp_order As Integer
      temp_order = 1
      Dim id_int As Integer
      id_int = 1
      Dim objdr As OleDbDataReader
      objConn.Open()
      strSQL = "select max(id_order) from whz_child"
      objCmd = New OleDbCommand(strSQL, objConn)
      objdr = objCmd.ExecuteReader
      If objdr.Read Then
        If objdr.IsDBNull(0) Then
          temp_order = 1
        Else
          ' For example, orders 1 to 4 give 5, and an empty table yields NULL, giving 1.
          temp_order = objdr.Item(0) + 1
        End If
      End If
      objConn.Close()
      objConn.Open()
      strSQL = "select max(id) from whz_child"
      objCmd = New OleDbCommand(strSQL, objConn)
      objdr = objCmd.ExecuteReader
      If objdr.Read Then
        If objdr.IsDBNull(0) Then
          id_int = 1
        Else
          ' id is worked out the same way, max(id)+1, not by the database; e.g. ids 1, 2 and 7
          ' give 8.
          id_int = objdr.Item(0) + 1
        End If
      End If
      objConn.Close()
      objConn.Open()
      strSQL = "insert into whz_child(id,id_name,id_order) Values(@id,@id_name,@id_order)"
      objCmd = New OleDbCommand(strSQL, objConn)

      ' OleDb binds parameters by position, not by name, so they must be added in the same order
      ' as the VALUES list.
      objCmd.Parameters.Add(New System.Data.OleDb.OleDbParameter("@id", OleDbType.Integer))
      objCmd.Parameters("@id").Value = id_int

      objCmd.Parameters.Add(New System.Data.OleDb.OleDbParameter("@id_name", OleDbType.VarChar))
      objCmd.Parameters("@id_name").Value = temp_text

      objCmd.Parameters.Add(New System.Data.OleDb.OleDbParameter("@id_order", OleDbType.Integer))
      objCmd.Parameters("@id_order").Value = temp_order

      objCmd.ExecuteNonQuery()
      objConn.Close()
      Me.Close()
      ' data_child's add button reloads its grid only when this result is OK.
      Me.DialogResult = Windows.Forms.DialogResult.OK
    End If
  End Sub

  Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
    ' Cancel closes the dialog without touching the table.
    Me.Close()
  End Sub
End Class
