' Edits the name of one existing whz_house row, identified by the id passed to the constructor. On
' load, the row's current id_name is read into TextBox1. Button1 checks the trimmed text with the
' same empty and 15-character rules as the add form, writes it back by id, and closes with
' DialogResult OK. Button2 closes without saving.
Imports System.Data.OleDb
Imports System.Configuration
Imports System.Windows.Forms
Public Class data_house_edit
    Dim basicTool As New Basic()
    ''' <summary>
    ''' Id of the whz_house row being edited. It is set once by the constructor and used by both the
    ''' load query and the update.
    ''' </summary>
    Public MemberId As Integer
    Public Sub New(ByVal txtValue As Integer)
        ' 此调用是 Windows 窗体设计器所必需的。
        InitializeComponent()
        ' 在 InitializeComponent() 调用之后添加任何初始化。
        MemberId = txtValue
    End Sub

    Private Sub data_house_edit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        '打开数据库
        Dim DNSConnection As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim Temp As String = ""
        '呼叫命令
        Dim cmd As OleDbCommand
        '呼叫数据拆
        Dim reader As OleDbDataReader
        DNSConnection.Open()
        Temp = "select id_name from whz_house where id=@id"
        '筛选
        cmd = New OleDbCommand(Temp, DNSConnection)
        cmd.Parameters.Add(New OleDbParameter("@id", OleDbType.Integer))
        cmd.Parameters("@id").Value = MemberId
        '读数据
        reader = cmd.ExecuteReader
        ' If no row matches the id, or its name is NULL, TextBox1 keeps whatever text it already
        ' had.
        If reader.Read Then
            If reader.IsDBNull(0) Then
            Else
                TextBox1.Text = reader.Item(0)
            End If
        End If
        DNSConnection.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim MyStr As String
        Dim MyLen As Integer
        MyStr = Trim(TextBox1.Text)
        MyLen = Len(MyStr)
        If MyLen = 0 Then
            MessageBox.Show("会员住房情况名称不能为空！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            TextBox1.Focus()
            Exit Sub
        ElseIf MyLen > 15 Then
            MessageBox.Show("会员住房情况名称不能超过15个字！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            TextBox1.Focus()
            Exit Sub
        Else
            Dim DNSConnection As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
            Dim SQL As String = ""
            Dim cmd As OleDbCommand
            DNSConnection.Open()
            ' Only id_name changes; id and id_order keep their values, so the entry keeps its
            ' place in the order.
            SQL = "update whz_house set id_name=@id_name where id=@id"
            cmd = New OleDbCommand(SQL, DNSConnection)
            ' OleDb matches parameters by position, so @id_name must be added before @id to fit
            ' the placeholder order in the update statement.
            cmd.Parameters.Add(New OleDbParameter("@id_name", OleDbType.VarChar))
            cmd.Parameters("@id_name").Value = MyStr
            cmd.Parameters.Add(New OleDbParameter("@id", OleDbType.Integer))
            cmd.Parameters("@id").Value = MemberId
            ' An id with no matching row updates nothing and raises no error, and the form still
            ' closes with OK.
            cmd.ExecuteNonQuery()
            DNSConnection.Close()
            Me.Close()
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
