' Renames an existing member type in members_dj, chosen by the id passed to the constructor. On
' load, the current id_name for that id fills TextBox1. The save handler applies the same empty
' and 15-character checks as the add dialog. It then updates only id_name for that id and closes
' with an OK result.
Imports System.Data.OleDb
Public Class data_class_edit
    Public MemberId As Integer
    Private basicHelper As New Basic
    Public Sub New(ByVal txtValue As Integer)
        InitializeComponent()
        ' The id is stored here, before Load runs, because both the first read and the later
        ' update depend on it.
        MemberId = txtValue
    End Sub
    Private Sub data_class_edit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim cnAccess As New OleDb.OleDbConnection(System.Configuration.ConfigurationManager.ConnectionStrings("DNS").ConnectionString)

        Dim strCmd As String = ""
        Dim cmdAddUser As OleDb.OleDbCommand
        Dim MyReader As OleDb.OleDbDataReader

        cnAccess.Open()
        Try
        ' MemberId is an Integer, so joining it into the query adds only digits. With no matching
        ' row, or a null name, the text box keeps its designer text.
        strCmd = "select id_name from members_dj where id=" & MemberId & ""
        cmdAddUser = New OleDb.OleDbCommand(strCmd, cnAccess)
        MyReader = cmdAddUser.ExecuteReader
        If MyReader.Read Then
            If MyReader.IsDBNull(0) Then

            Else
                Me.TextBox1.Text = CStr(MyReader.Item(0))
            End If
        End If
        Finally
            cnAccess.Close()
        End Try
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim ClassName As String = ""
        Dim cmdAddUser As OleDb.OleDbCommand
        Dim strCmd As String = ""

        ClassName = Trim(Me.TextBox1.Text)
        Dim lens As Integer = Len(ClassName)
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

        strCmd = ""
        cnAccess.Open()
        Try
        ' OleDb binds placeholders by position, which is why @id_name is added before @id. An id
        ' with no row changes nothing and raises no error.
        strCmd = "update members_dj set id_name=@id_name where id=@id"
        cmdAddUser = New OleDb.OleDbCommand(strCmd, cnAccess)
        cmdAddUser.Parameters.Add(New OleDb.OleDbParameter("@id_name", OleDb.OleDbType.VarChar))
        cmdAddUser.Parameters("@id_name").Value = ClassName

        cmdAddUser.Parameters.Add(New OleDb.OleDbParameter("@id", OleDb.OleDbType.Integer))
        cmdAddUser.Parameters("@id").Value = MemberId
        cmdAddUser.ExecuteNonQuery()
        Finally
            cnAccess.Close()
        End Try

        Me.Close()
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
