' Edit dialog for one row of whz_family. The constructor stores the row key in MemberId, and the
' Load handler reads that row's id_name into TextBox1. Button1 checks the edited text, writes it
' back and closes with DialogResult OK. Button2 closes without saving. MemberId is set only
' through the constructor, so the form always has its key before Load runs, and both the read and
' the update match on it.
Imports System.Data.OleDb
Imports System.Configuration

Public Class data_family_edit


    Private basic As New Basic
    Public MemberId As Integer

    Public Sub New(ByVal txtValue As Integer)

        ' 此调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

        ' 在 InitializeComponent() 调用之后添加任何初始化。
        MemberId = txtValue
    End Sub

    Private Sub data_family_edit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim DNS As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim str_sql As String = ""
        Dim dbcomm As OleDbCommand
        Dim dbRead As OleDbDataReader
        '打开数据库
        DNS.Open()
        str_sql = "select id_name from whz_family where id=" & MemberId & ""
        dbcomm = New OleDbCommand(str_sql, DNS)
        dbRead = dbcomm.ExecuteReader()
        ' Only the first row is read. If no row matches MemberId or id_name is NULL, TextBox1
        ' keeps whatever text the designer gave it.
        If dbRead.Read() Then
            If dbRead.IsDBNull(0) Then
            Else
                TextBox1.Text = CType(dbRead.Item(0), String)
            End If
        End If
        '关闭数据库
        DNS.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Dim str_member2_family As String
        Dim lenMember2_family As Integer
        Dim DNS As OleDbConnection
        Dim str_sql As String
        Dim dbcomm As OleDbCommand
        '检查会员家庭名称
        str_member2_family = Trim(TextBox1.Text)
        lenMember2_family = Len(str_member2_family)

        ' Length is measured after trimming, so input made only of spaces counts as empty. Len
        ' counts characters, not bytes, so 15 Chinese characters pass the next check and 16 fail.
        If lenMember2_family = 0 Then
            MessageBox.Show("会员家庭成员名称不能为空！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            TextBox1.Focus()
            Exit Sub
        End If

        If lenMember2_family > 15 Then
            MessageBox.Show("会员家庭成员名称不能超过15个字！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            TextBox1.Focus()
            Exit Sub
        End If


        DNS = New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        str_sql = ""
        '打开数据库
        DNS.Open()
        str_sql = "update whz_family set id_name=@id_name where id=@id"
        dbcomm = New OleDbCommand(str_sql, DNS)
        '增加数据表格操作参数
        dbcomm.Parameters.Add(New OleDbParameter("@id_name", OleDbType.VarChar))
        dbcomm.Parameters("@id_name").Value = str_member2_family
        dbcomm.Parameters.Add(New OleDbParameter("@id", OleDbType.Integer))
        dbcomm.Parameters("@id").Value = MemberId
        dbcomm.ExecuteNonQuery()
        '关闭数据库
        DNS.Close()
        Me.Close()
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
