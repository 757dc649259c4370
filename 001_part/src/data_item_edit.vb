Imports System.Data.OleDb
Imports System.Configuration
''' <summary>
''' Renames one row of a whz_* lookup table and returns OK. The edit dialogs of 备车情况, 月收入,
''' 子女情况, 性格类型, 居住地 and 工作地 are this dialog with their table, name and limit.
''' </summary>
Public Class data_item_edit
    ''' <summary>
    ''' Holds the id of the lookup row being renamed, not a member number.
    ''' </summary>
    Public MemberId As Integer
    Private table_name, item_name As String
    Private max_len As Integer

    Public Sub New(ByVal tableName As String, ByVal itemName As String, ByVal maxLen As Integer, ByVal txtValue As Integer)
        InitializeComponent()
        table_name = tableName
        item_name = itemName
        max_len = maxLen
        MemberId = txtValue
        Me.Text = itemName & "编辑"
        GroupBox1.Text = itemName & "名称"
    End Sub

    ''' <summary>
    ''' Prefills the box with the current name. If no row has this id, the box stays empty and
    ''' saving updates nothing.
    ''' </summary>
    Private Sub data_item_edit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim DNSConnection As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        DNSConnection.Open()
        Dim cmd As New OleDbCommand("select id_name from " & table_name & " where id=@id", DNSConnection)
        cmd.Parameters.Add("@id", OleDbType.Integer).Value = MemberId
        Dim reader As OleDbDataReader = cmd.ExecuteReader
        If reader.Read AndAlso Not reader.IsDBNull(0) Then
            TextBox1.Text = reader.Item(0)
        End If
        DNSConnection.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim MyStr As String = Trim(TextBox1.Text)
        ' The same empty-name and length checks as data_item_add, with limits passed per list,
        ' such as 16 for 子女情况.
        If Len(MyStr) = 0 Then
            MessageBox.Show("会员" & item_name & "名称不能为空！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            TextBox1.Focus()
            Exit Sub
        ElseIf Len(MyStr) > max_len Then
            MessageBox.Show("会员" & item_name & "名称不能超过" & max_len & "个字！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            TextBox1.Focus()
            Exit Sub
        End If
        Dim DNSConnection As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        DNSConnection.Open()
        ' Only id_name changes; id and id_order keep their values, so the list order is unchanged.
        Dim cmd As New OleDbCommand("update " & table_name & " set id_name=@id_name where id=@id", DNSConnection)
        cmd.Parameters.Add("@id_name", OleDbType.VarChar).Value = MyStr
        cmd.Parameters.Add("@id", OleDbType.Integer).Value = MemberId
        cmd.ExecuteNonQuery()
        DNSConnection.Close()
        ' Returning OK tells the list form to reload and show the new name.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
