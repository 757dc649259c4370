' Adds a new housing-status entry to whz_house using the name typed into TextBox1. Button1
' validates the trimmed name first. It then reads the largest id_order and the largest id over one
' connection, adds one to each, and inserts the row with both values. Button2 closes the form
' without saving. A successful insert sets DialogResult to OK so the caller can see that a row was
' added.
Imports System.Data.OleDb
Imports System.Configuration
Imports System.Windows.Forms
Public Class data_house_add
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim TempName As String
        Dim MyLen As Integer
        TempName = Trim(TextBox1.Text)
        ' Len counts characters, so the 15-character limit applies to the trimmed text. A name
        ' made only of spaces trims to length 0 and is rejected.
        MyLen = Len(TempName)
        If MyLen = 0 Then
            MessageBox.Show("住房情况名称不能为空！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            TextBox1.Focus()
            Exit Sub
        ElseIf MyLen > 15 Then
            MessageBox.Show("住房情况名称不能超过15个字！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            TextBox1.Focus()
            Exit Sub
        Else
            Dim DNSConnection As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
            Dim SQL As String = ""
            Dim MyOrder As Integer = 0
            Dim MyMaxId As Integer = 0
            Dim MyCommand As OleDbCommand
            Dim MyDataReader As OleDbDataReader = Nothing
            Try
            DNSConnection.Open()
            SQL = "select max(id_order) from whz_house"
            MyCommand = New OleDbCommand(SQL, DNSConnection)
            MyDataReader = MyCommand.ExecuteReader
            ' On an empty table, max still returns one row holding NULL, so the order starts at 0.
            ' Otherwise it is one above the highest: a highest id_order of 4 gives 5.
            If MyDataReader.Read Then
                If MyDataReader.IsDBNull(0) Then
                    MyOrder = 0
                Else
                    MyOrder = MyDataReader.Item(0) + 1
                End If
            End If
            ' Closing the connection also ends the open reader, which must be released before
            ' another command can run on this connection.
            DNSConnection.Close()
            DNSConnection.Open()
            SQL = "select max(id) from whz_house"
            MyCommand = New OleDbCommand(SQL, DNSConnection)
            MyDataReader = MyCommand.ExecuteReader
            If MyDataReader.Read Then
                If MyDataReader.IsDBNull(0) Then
                    MyMaxId = 0
                Else
                    ' The new id is derived the same way as the order, so both start at 0 on an
                    ' empty table and are computed independently of each other.
                    MyMaxId = MyDataReader.Item(0) + 1
                End If
            End If
            DNSConnection.Close()
            DNSConnection.Open()
            SQL = "insert into whz_house(id,id_name,id_order) Values(@id,@id_name,@id_order)"
            MyCommand = New OleDbCommand(SQL, DNSConnection)
            ' OleDb binds parameters by position rather than by name, so they are added in the
            ' same order as the placeholders in the insert statement.
            MyCommand.Parameters.Add(New OleDbParameter("@id", OleDbType.Integer))
            MyCommand.Parameters("@id").Value = MyMaxId
            MyCommand.Parameters.Add(New OleDbParameter("@id_name", OleDbType.VarChar))
            MyCommand.Parameters("@id_name").Value = TempName
            MyCommand.Parameters.Add(New OleDbParameter("@id_order", OleDbType.Integer))
            MyCommand.Parameters("@id_order").Value = MyOrder
            MyCommand.ExecuteNonQuery()
            DNSConnection.Close()
            Finally
                ' This cleanup runs even when a query throws. In that case the exception leaves
                ' the handler afterwards, so the form is not closed.
                If MyDataReader IsNot Nothing Then MyDataReader.Close()
                DNSConnection.Dispose()
            End Try
            Me.Close()
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
