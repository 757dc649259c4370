' Adds a new member-type row to members_dj, using the name typed in TextBox1. The save handler
' first checks the trimmed name. It then reopens one connection three times in turn: to read the
' largest id_order, to read the largest id, and to insert the row with the next value of each.
' Once the insert succeeds, it closes the dialog and reports OK.
Imports System.Data.OleDb
Public Class data_class_add

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim UserName As String = ""
        Dim cmdAddUser As OleDbCommand
        Dim strCmd As String = ""
        Dim MaxId As Integer
        Dim Maxorder As Integer

        ' Trimming comes first, so a name of only spaces counts as empty. The 15 limit counts
        ' characters after trimming, so 15 Chinese characters pass and a 16th is refused.
        UserName = Trim(TextBox1.Text)
        Dim lens As Integer = Len(UserName)
        If lens = 0 Then
            MessageBox.Show("会员类型名称不能为空！", "青禾婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            TextBox1.Focus()
            Exit Sub
        End If

        If lens > 15 Then
            MessageBox.Show("会员类型名称不能超过15个字！", "青禾婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            TextBox1.Focus()
            Exit Sub
        End If

        Dim cnAccess As New OleDb.OleDbConnection(System.Configuration.ConfigurationManager.ConnectionStrings("DNS").ConnectionString)

        Dim myUserReader As OleDb.OleDbDataReader
        strCmd = ""
        Maxorder = 0
        MaxId = 0
        Try
        cnAccess.Open()
        strCmd = "select max(id_order) from members_dj"
        cmdAddUser = New OleDb.OleDbCommand(strCmd, cnAccess)
        myUserReader = cmdAddUser.ExecuteReader
        ' On an empty table MAX returns one row holding DBNull, so the first type gets id_order 0.
        ' Otherwise the value is max plus one: a largest id_order of 4 gives 5, which places the
        ' new type last.
        If myUserReader.Read Then
            If myUserReader.IsDBNull(0) Then
                Maxorder = 0
            Else
                Maxorder = myUserReader.Item(0) + 1
            End If
        End If
        cnAccess.Close()
        cnAccess.Open()
        ' The id is worked out the same way as id_order but separately, so the two values need not
        ' match once rows have been deleted.
        strCmd = "select max(id) from members_dj"
        cmdAddUser = New OleDb.OleDbCommand(strCmd, cnAccess)
        myUserReader = cmdAddUser.ExecuteReader
        If myUserReader.Read Then
            If myUserReader.IsDBNull(0) Then
                MaxId = 0
            Else
                MaxId = myUserReader.Item(0) + 1
            End If
        End If
        cnAccess.Close()

        cnAccess.Open()
        strCmd = "insert into members_dj(id,id_name,id_order) Values(@id,@id_name,@id_order)"
        cmdAddUser = New OleDb.OleDbCommand(strCmd, cnAccess)
        ' OleDb binds parameters by position, not by name, so these Add calls must stay in the
        ' placeholder order of the insert: id, id_name, id_order.
        cmdAddUser.Parameters.Add(New OleDb.OleDbParameter("@id", OleDb.OleDbType.Integer))
        cmdAddUser.Parameters("@id").Value = MaxId
        cmdAddUser.Parameters.Add(New OleDb.OleDbParameter("@id_name", OleDb.OleDbType.VarChar))
        cmdAddUser.Parameters("@id_name").Value = UserName
        cmdAddUser.Parameters.Add(New OleDb.OleDbParameter("@id_order", OleDb.OleDbType.Integer))
        cmdAddUser.Parameters("@id_order").Value = Maxorder
        cmdAddUser.ExecuteNonQuery()
        cnAccess.Close()
        Finally
            cnAccess.Dispose()
        End Try

        Me.Close()
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
