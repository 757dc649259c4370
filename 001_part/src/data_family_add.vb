' Validates a trimmed family-member name and inserts it into whz_family, setting both id and
' id_order one above their current maximums. The new entry therefore appears last in data_family's
' ordered grid. The handler then closes the form and sets DialogResult to OK, the value
' data_family checks before it reloads.
Imports System.Data.OleDb
Imports System.Configuration

Public Class data_family_add

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim CN As OleDbConnection
        Dim CMD As OleDbCommand
        Dim SQL As String
        Dim str_name As String
        Dim dr As OleDbDataReader
        Dim id_order As Integer
        Dim id As Integer
        Dim TMP_Length As Integer
        ' Trimming first means an all-space name counts as empty, and the length check measures
        ' the name without padding.
        str_name = Trim(TextBox1.Text)
        TMP_Length = Len(str_name)

        If TMP_Length = 0 Then
            MessageBox.Show("家庭成员名称不能为空！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            TextBox1.Focus()
            Exit Sub
        End If
        ' Len counts characters, so a 16-character name is rejected whether it is written in Latin
        ' or Chinese script.
        If TMP_Length > 15 Then
            MessageBox.Show("家庭成员名称不能超过15个字！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            TextBox1.Focus()
            Exit Sub
        End If
        CN = New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        SQL = ""
        id_order = 0
        id = 0
        CN.Open()
        SQL = "select max(id_order) from whz_family"
        CMD = New OleDbCommand(SQL, CN)
        dr = CMD.ExecuteReader()
        If dr.Read = True Then
            ' On an empty table max() is DBNull, so the first entry gets id_order 0. Otherwise,
            ' for example, a maximum of 4 gives 5.
            If dr.IsDBNull(0) Then
                id_order = 0
            Else
                id_order = dr.Item(0) + 1
            End If
        End If
        CN.Close()
        CN.Open()
        SQL = "select max(id) from whz_family"
        CMD = New OleDbCommand(SQL, CN)
        dr = CMD.ExecuteReader()
        If dr.Read = True Then
            ' The id follows the same rule: 0 for the first row and max+1 after that, computed
            ' here rather than by the database.
            If dr.IsDBNull(0) Then
                id = 0
            Else
                id = dr.Item(0) + 1
            End If
        End If
        CN.Close()

        CN.Open()
        SQL = "insert into whz_family(id,id_name,id_order) Values(@id,@id_name,@id_order)"
        CMD = New OleDbCommand(SQL, CN)
        CMD.Parameters.Add(New OleDbParameter("@id", OleDbType.Integer))
        CMD.Parameters("@id").Value = id
        CMD.Parameters.Add(New OleDbParameter("@id_name", OleDbType.VarChar))
        CMD.Parameters("@id_name").Value = str_name
        CMD.Parameters.Add(New OleDbParameter("@id_order", OleDbType.Integer))
        CMD.Parameters("@id_order").Value = id_order
        CMD.ExecuteNonQuery()
        CN.Close()
        Me.Close()
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
