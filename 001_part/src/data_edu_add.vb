' Dialog that validates a new education name and inserts it into whz_edu with the next id and an
' id_order one past the current largest, so the new level appears last in data_edu's grid. On
' success it closes with DialogResult OK, which data_edu uses to decide whether to reload.
Imports System.Data.OleDb
Imports System.Configuration '引用 System.Configuration 必须增加此命名空间
Public Class data_edu_add


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        '----提交数据
        Dim _id As Integer
        Dim _check As String = Trim(TextBox1.Text)
        Dim _chenge As Integer

        ' Length is taken after trimming, so a name of only spaces counts as empty; 1 to 15
        ' characters pass.
        _chenge = Len(_check)

        If _chenge = 0 Then

            MessageBox.Show("学历名称不能为空！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            TextBox1.Focus()

            Exit Sub


        End If

        If _chenge > 15 Then
            MessageBox.Show("学历名称不能超过15个字！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            TextBox1.Focus()

            Exit Sub


        End If
        Dim sqlconn As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim sqlcom As OleDbCommand
        Dim sqlread As OleDbDataReader
        Dim sqlDim2 As String = ""
        Dim chenge_order As Integer = 0
        Dim chenge_id As Integer = 0

        Try
        sqlconn.Open()
        sqlDim2 = "select max(id_order) from whz_edu"
        ' 定义命令
        sqlcom = New OleDbCommand(sqlDim2, sqlconn)
        ' 定义查询数据集
        sqlread = sqlcom.ExecuteReader
        ' An empty table gives DBNull and the first row gets order 0; otherwise a max of 4 gives
        ' order 5.
        If sqlread.Read Then
            If sqlread.IsDBNull(0) Then
                chenge_order = 0
            Else
                chenge_order = sqlread(0) + 1
            End If
        End If
        sqlconn.Close()

        sqlconn.Open()
        sqlDim2 = "select max(id) from whz_edu"
        ' 定义命令
        sqlcom = New OleDbCommand(sqlDim2, sqlconn)
        ' 定义查询数据集
        sqlread = sqlcom.ExecuteReader
        ' The id is computed the same way, max plus one, or 0 for an empty table.
        If sqlread.Read Then
            If sqlread.IsDBNull(0) Then
                chenge_id = 0
            Else
                chenge_id = sqlread(0) + 1
            End If

        End If
        sqlconn.Close()


        sqlconn.Open()
        ' OleDb binds parameters by position, so they are added below in the same order as the
        ' placeholders.
        sqlDim2 = "insert into whz_edu(id,id_name,id_order) Values(@id,@id_name,@id_order)"
        ' 定义命令
        sqlcom = New OleDbCommand(sqlDim2, sqlconn)

        ' 设置参数

        sqlcom.Parameters.Add(New OleDbParameter("@id", OleDbType.Integer))
        sqlcom.Parameters("@id").Value = chenge_id

        sqlcom.Parameters.Add(New OleDbParameter("@id_name", OleDbType.VarChar))
        sqlcom.Parameters("@id_name").Value = _check

        sqlcom.Parameters.Add(New OleDbParameter("@id_order", OleDbType.Integer))
        sqlcom.Parameters("@id_order").Value = chenge_order

        ' 执行SQL 命令
        sqlcom.ExecuteNonQuery()
        sqlconn.Close()
        Finally
            ' Runs even if a query throws, so the connection is not left open; the exception still
            ' propagates and the form stays open.
            sqlconn.Close()
        End Try
        Me.Close()
        ' data_edu reloads its grid only when ShowDialog returns OK.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
