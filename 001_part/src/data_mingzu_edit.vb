' Lets the user rename one row of the mingzu table, chosen by the id_num passed to the
' constructor. The constructor stores that key in MemberId before the form loads. The Load handler
' then reads the current id_name into TextBox1. Button1 checks the edited text, writes it back
' with a parameterized update and closes the form with DialogResult.OK. Button2 closes the form
' without saving.
Imports System.Data.OleDb
Imports System.Configuration
Public Class data_mingzu_edit
    ''' <summary>
    ''' Holds the id_num key of the mingzu row being edited. Both the load query and the update
    ''' filter on it, so it must be set before Load runs.
    ''' </summary>
    Public MemberId As Integer
    Dim basic As New Basic
    Sub New(ByVal txtValue As Integer)

        ' 此调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

        ' 在 InitializeComponent() 调用之后添加任何初始化。
        MemberId = txtValue
    End Sub

    Private Sub data_mingzu_edit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim academy_data As OleDbConnection
        Dim academy_read As OleDbDataReader
        Dim academy_cmd As OleDbCommand
        Dim strSQL As String
        academy_data = New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        strSQL = ""

        academy_data.Open()
        strSQL = "select id_name from mingzu where id_num=@id_num"
        academy_cmd = New OleDbCommand(strSQL, academy_data)
        academy_cmd.Parameters.Add(New OleDbParameter("@id_num", OleDbType.Integer))
        academy_cmd.Parameters("@id_num").Value = MemberId
        academy_read = academy_cmd.ExecuteReader()

        ' If no row matches, or id_name is null, TextBox1 keeps whatever text the designer gave
        ' it.
        If academy_read.Read Then
            If academy_read.IsDBNull(0) Then
            Else
                TextBox1.Text = academy_read.Item(0)
            End If
        End If

        academy_data.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim academy_data As OleDbConnection
        Dim academy_cmd As OleDbCommand
        Dim strSQL As String
        Dim strLen As Integer
        Dim txtMingzu As String
        ' Surrounding spaces are trimmed before both the length check and the save. Len counts
        ' characters, not bytes, so a name of exactly 15 Chinese characters passes and 16 is
        ' rejected.
        txtMingzu = Trim(TextBox1.Text)
        strLen = Len(txtMingzu)
        If strLen = 0 Then
            MessageBox.Show("会员民族名称不能为空！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            TextBox1.Focus()
            Exit Sub
        ElseIf strLen > 15 Then
            MessageBox.Show("会员民族名称不能超过15个字！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            TextBox1.Focus()
            Exit Sub
        End If
        academy_data = New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        strSQL = ""
        academy_data.Open()
        ' The update filters on the same MemberId key the Load handler used, so only the row that
        ' was shown is renamed.
        strSQL = "update mingzu set id_name=@id_name where id_num=@id_num"
        academy_cmd = New OleDbCommand(strSQL, academy_data)
        academy_cmd.Parameters.Add(New OleDbParameter("@id_name", OleDbType.VarChar))
        academy_cmd.Parameters("@id_name").Value = txtMingzu
        academy_cmd.Parameters.Add(New OleDbParameter("@id_num", OleDbType.Integer))
        academy_cmd.Parameters("@id_num").Value = MemberId
        academy_cmd.ExecuteNonQuery()
        academy_data.Close()
        Me.Close()
        ' ShowDialog hands this OK result back to the caller. Button2 closes without setting it,
        ' so the caller sees no save.
        Me.DialogResult = DialogResult.OK

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
