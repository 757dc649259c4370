Imports System.Data.OleDb
Imports System.Configuration
''' <summary>
''' Adds one name to a whz_* lookup table at the end of its order and returns OK. The add dialogs of
''' 备车情况, 月收入, 性格类型, 居住地 and 工作地 are this dialog with their table, name and limit.
''' </summary>
Public Class data_item_add
    ''' <summary>
    ''' Fixed by the constructor; table_name is concatenated into the SQL, so it must be a known
    ''' table.
    ''' </summary>
    Private table_name, item_name As String
    Private max_len As Integer

    Public Sub New(ByVal tableName As String, ByVal itemName As String, ByVal maxLen As Integer)
        InitializeComponent()
        table_name = tableName
        item_name = itemName
        max_len = maxLen
        Me.Text = itemName & "添加"
        GroupBox1.Text = itemName & "名称"
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim TempName As String = Trim(TextBox1.Text)
        ' Trimming first makes a name of only spaces count as empty.
        If Len(TempName) = 0 Then
            MessageBox.Show(item_name & "名称不能为空！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            TextBox1.Focus()
            Exit Sub
        ElseIf Len(TempName) > max_len Then
            MessageBox.Show(item_name & "名称不能超过" & max_len & "个字！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            TextBox1.Focus()
            Exit Sub
        End If
        Dim DNSConnection As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        ' The defaults of 1 hold for an empty table.
        Dim MyMaxId As Integer = 1
        Dim MyOrder As Integer = 1
        DNSConnection.Open()
        Dim MyCommand As New OleDbCommand("select max(id),max(id_order) from " & table_name, DNSConnection)
        Dim MyDataReader As OleDbDataReader = MyCommand.ExecuteReader
        ' On an empty table max returns one row of nulls, hence the IsDBNull check. For example,
        ' max id 7 and max id_order 12 give the new row id 8 and id_order 13, the end of the list.
        If MyDataReader.Read AndAlso Not MyDataReader.IsDBNull(0) Then
            MyMaxId = MyDataReader.Item(0) + 1
            MyOrder = MyDataReader.Item(1) + 1
        End If
        ' The reader is closed before the insert runs on the same connection.
        MyDataReader.Close()
        MyCommand = New OleDbCommand("insert into " & table_name & "(id,id_name,id_order) Values(@id,@id_name,@id_order)", DNSConnection)
        MyCommand.Parameters.Add("@id", OleDbType.Integer).Value = MyMaxId
        MyCommand.Parameters.Add("@id_name", OleDbType.VarChar).Value = TempName
        MyCommand.Parameters.Add("@id_order", OleDbType.Integer).Value = MyOrder
        MyCommand.ExecuteNonQuery()
        DNSConnection.Close()
        ' Setting DialogResult closes the modal dialog, and the caller reloads its list on OK.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
