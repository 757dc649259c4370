' Adds a row to whz_face from the trimmed text in TextBox1, after checking that it is 1 to 15
' characters long. The new row's id and id_order are each the table's current maximum plus one.
' Each value is read by its own query, and the connection is opened and closed around each step
' before a parameterized insert runs. On success the form closes with an OK dialog result, while
' Button2 closes it without saving.
Imports System.Data.OleDb
Imports System.Configuration

Public Class data_face_add
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim MyString1 As String
        ' Len counts characters after Trim, so "  ab " gives 2, and input made only of spaces
        ' counts as empty.
        MyString1 = Trim(TextBox1.Text)
        Dim i1 As Integer
        i1 = Len(MyString1)

        If i1 = 0 Then
            MessageBox.Show("相貌自评名称不能为空！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            TextBox1.Focus()
            Exit Sub
        End If

        If i1 > 15 Then
            MessageBox.Show("相貌自评名称不能超过15个字！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            TextBox1.Focus()
            Exit Sub
        End If

        Dim cn As New OleDbConnection(ConfigurationManager.ConnectionStrings.Item("DNS").ConnectionString)
        Dim MySQL As String
        Dim MyCom As OleDbCommand
        Dim MyRead As OleDbDataReader

        MySQL = ""
        Dim i0, i As Integer
        i0 = 0
        i = 0
        Try
        cn.Open()
        MySQL = "select max(id_order) from whz_face"

        MyCom = New OleDbCommand(MySQL, cn)
        MyRead = MyCom.ExecuteReader
        ' On an empty table MAX returns one NULL row, so the IsDBNull branch keeps 0; a stored
        ' maximum of 7 gives 8 instead.
        If MyRead.Read Then
            If MyRead.IsDBNull(0) Then
                i0 = 0
            Else
                i0 = MyRead.Item(0) + 1
            End If
        End If
        cn.Close()

        cn.Open()
        MySQL = "select max(id) from whz_face"

        MyCom = New OleDbCommand(MySQL, cn)
        MyRead = MyCom.ExecuteReader
        If MyRead.Read Then
            If MyRead.IsDBNull(0) Then
                i = 0
            Else
                i = MyRead.Item(0) + 1
            End If
        End If
        cn.Close()

        cn.Open()
        ' OleDb binds parameters by position, not by name, so the Add calls must follow the
        ' placeholder order id, id_name, id_order.
        MySQL = "insert into whz_face(id,id_name,id_order) Values(@id,@id_name,@id_order)"
        MyCom = New OleDbCommand(MySQL, cn)
        MyCom.Parameters.Add(New OleDbParameter("@id", OleDbType.Integer))
        MyCom.Parameters.Item("@id").Value = i
        MyCom.Parameters.Add(New OleDbParameter("@id_name", OleDbType.VarChar))
        MyCom.Parameters.Item("@id_name").Value = MyString1
        MyCom.Parameters.Add(New OleDbParameter("@id_order", OleDbType.Integer))
        MyCom.Parameters.Item("@id_order").Value = i0
        MyCom.ExecuteNonQuery()
        Finally
        cn.Close()
        End Try
        Me.Close()
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
