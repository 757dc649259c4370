' Lets the user rename one whz_body row, chosen by the id given to the constructor. Load shows its
' current id_name in TextBox1. Button1 checks the trimmed text, writes it back with a
' parameterised update and closes the form. Button2 closes without saving.
Imports System.Data.OleDb
Imports System.Configuration

Public Class data_body_edit
    Public MemberId As Integer
    Dim basicObj As New Basic
    Public Sub New(ByVal txtValue As Integer)
        '初始化
        InitializeComponent()
        ' The id is kept in a public field so that both the load query and the update target the
        ' same row.
        MemberId = txtValue
    End Sub
    Private Sub data_body_edit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '连接数据库
        Dim DA As New System.Data.OleDb.OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        '取数据
        Dim myDataReader As OleDbDataReader
        '从数据库中查找
        Dim strSelect As String = ""
        '执行查询
        DA.Open() '连接数据库
        ' The id is an Integer, so concatenating it gives a plain numeric literal in the SQL.
        strSelect = "select id_name from whz_body where id=" & MemberId & ""
        Dim mySelect As New OleDbCommand(strSelect, DA)
        myDataReader = mySelect.ExecuteReader()
        ' If there is no matching row, or id_name is NULL, TextBox1 keeps its designer text.
        If myDataReader.Read() Then
            If myDataReader.IsDBNull(0) Then
            Else
                TextBox1.Text = myDataReader.Item(0)
            End If
        End If
        DA.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim strValue As String
        ' Leading and trailing spaces are removed before the check, so a name of only spaces
        ' counts as empty.
        strValue = Trim(TextBox1.Text)
        Dim strLen As Integer
        strLen = Len(strValue)
        If strLen = 0 Then
            MessageBox.Show("体型名称不能为空！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            TextBox1.Focus()
            Exit Sub
        End If
        ' Len counts characters, not bytes, so a 16-character Chinese name passes and a
        ' 17-character one is rejected.
        If strLen > 16 Then
            MessageBox.Show("体型名称不能超过16个字！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            TextBox1.Focus()
            Exit Sub
        End If
        '连接数据库
        Dim DA As New System.Data.OleDb.OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        '从数据库中查找
        Dim strSelect As String = ""
        '执行查询
        DA.Open() '连接数据库
        strSelect = "update whz_body set id_name=@id_name where id=@id"
        Dim mySelect As New OleDbCommand(strSelect, DA)
        ' OLE DB binds parameters by position, not by name, so they are added in the same order as
        ' the placeholders in the SQL.
        mySelect.Parameters.Add(New OleDbParameter("@id_name", OleDbType.VarChar))
        mySelect.Parameters("@id_name").Value = strValue
        mySelect.Parameters.Add(New OleDbParameter("@id", OleDbType.Integer))
        mySelect.Parameters("@id").Value = MemberId
        mySelect.ExecuteNonQuery()
        DA.Close()
        Me.Close()
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
