''' <summary>
''' Edit dialog for the name of one whz_work row. The id passed to the constructor is stored in
''' MemberId. The Load handler reads that row's id_name into TextBox1. Button1 checks the trimmed
''' text and writes it back with a parameterized update, then closes the form and sets DialogResult
''' to OK. Button2 closes without saving. Each handler opens its own OLE DB connection from the
''' "DNS" connection string.
''' </summary>
Public Class data_work_edit
    ''' <summary>
    ''' Id of the whz_work row being edited; the constructor sets it before Load runs, and both the
    ''' select and the update filter on it.
    ''' </summary>
    Public MemberId As Integer
    Private basic As New Basic
    Public Sub New(ByVal txtValue As Integer)

        ' 此调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

        ' 在 InitializeComponent() 调用之后添加任何初始化。
        MemberId = txtValue
      
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim trim_id_name_len As Integer


        ' Length is taken after Trim, so a box holding only spaces counts as 0 and is rejected,
        ' while "  abc  " counts as 3.
        trim_id_name_len = Len(Trim(TextBox1.Text))
        '判断合法性
        If trim_id_name_len = 0 Then
            MessageBox.Show("职业名称不能为空！", "喜鹊婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            TextBox1.Focus()
            Exit Sub
        End If

        If trim_id_name_len > 15 Then
            MessageBox.Show("职业名称不能超过15个字！", "喜鹊婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            TextBox1.Focus()
            Exit Sub
        End If


        Dim connection As New System.Data.OleDb.OleDbConnection(System.Configuration.ConfigurationManager.ConnectionStrings("DNS").ConnectionString)

        Dim connection_string_sql As String = ""

        connection.Open()

        '计算用法语句
        connection_string_sql = "update whz_work set id_name=@id_name where id=@id"

        Dim command As New System.Data.OleDb.OleDbCommand(connection_string_sql, connection)

        ' OLE DB binds parameters by position, not by name, so @id_name must be added before @id
        ' to match the order of the placeholders in the update.
        command.Parameters.Add(New System.Data.OleDb.OleDbParameter("@id_name", Data.OleDb.OleDbType.VarChar))
        command.Parameters("@id_name").Value = Trim(TextBox1.Text)

        command.Parameters.Add(New System.Data.OleDb.OleDbParameter("@id", Data.OleDb.OleDbType.Integer))
        command.Parameters("@id").Value = MemberId

        command.ExecuteNonQuery()
       

        connection.Close()

        Me.Close()
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub data_work_edit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load


        Dim connection As New System.Data.OleDb.OleDbConnection(System.Configuration.ConfigurationManager.ConnectionStrings("DNS").ConnectionString)

        Dim connection_string_sql As String = ""

        connection.Open()

        '计算用法语句
        connection_string_sql = "select id_name from whz_work where id=@id"

        Dim command As New System.Data.OleDb.OleDbCommand(connection_string_sql, connection)

        command.Parameters.Add(New System.Data.OleDb.OleDbParameter("@id", Data.OleDb.OleDbType.Integer))
        command.Parameters("@id").Value = MemberId

        Dim datareader As System.Data.OleDb.OleDbDataReader

        datareader = command.ExecuteReader()

        ' When no row has this id, or id_name is NULL, TextBox1 keeps its existing text.
        If datareader.Read Then
            If datareader.IsDBNull(0) Then
            Else
                TextBox1.Text = datareader.Item(0)
            End If
        End If

        connection.Close()

        
    End Sub


    ''' <summary>
    ''' Closes without running the update, so the row stays as it was.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
