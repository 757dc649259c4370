' Edits the id_name of one whz_edu row, chosen by the id given to the constructor. On load, the
' form reads the current value into TextBox1. Button1 trims and checks the text, writes it back
' with a parameterized update, then closes with DialogResult OK. Button2 closes without writing.
Imports System.Data.OleDb
Imports System.Configuration

Public Class data_edu_edit
    ''' <summary>
    ''' Row id in whz_edu, set once in the constructor and used by both the load query and the
    ''' update.
    ''' </summary>
    Public MemberId As Integer
    Dim basic As New Basic
    Public Sub New(ByVal txtValue As Integer)
        InitializeComponent()
        MemberId = txtValue
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim txt_id_name As String
        Dim LenB_name As Integer
        txt_id_name = Trim(TextBox1.Text)
        ' Len counts characters, not bytes, so a 16-character Chinese name passes and a
        ' 17-character one is rejected.
        LenB_name = Len(txt_id_name)
        If LenB_name = 0 Then
            MessageBox.Show("会员学历名称不能为空！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            TextBox1.Focus()
        ElseIf LenB_name > 16 Then
            MessageBox.Show("会员学历名称不能超过16个字！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            TextBox1.Focus()
        Else
            Dim conn As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
            Dim Strsql As String = ""
            conn.Open()
            Try
            Strsql = "update whz_edu set id_name=@id_name where id=@id"
            Dim objcmd As OleDbCommand = New OleDbCommand(Strsql, conn)
            ' OleDb binds parameters by position, not by name, so they must be added in the order
            ' they appear in the SQL: id_name first, then id.
            objcmd.Parameters.Add(New OleDbParameter("@id_name", OleDbType.VarChar))
            objcmd.Parameters("@id_name").Value = txt_id_name
            objcmd.Parameters.Add(New OleDbParameter("@id", OleDbType.Integer))
            objcmd.Parameters("@id").Value = MemberId
            objcmd.ExecuteNonQuery()
            Finally
                conn.Close()
            End Try
            Me.Close()
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub

    Private Sub data_edu_edit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim conn As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim Cmd As OleDbCommand
        Dim Rs As OleDbDataReader
        Dim Strsql As String = ""
        conn.Open()
        Try
        Strsql = "select id_name from whz_edu where id=" & MemberId & ""
        Cmd = New OleDbCommand(Strsql, conn)
        Rs = Cmd.ExecuteReader()
        ' When there is no matching row or id_name is null, TextBox1 keeps its designer text.
        If Rs.Read() Then
            If Rs.IsDBNull(0) Then
            Else
                TextBox1.Text = Rs(0)
            End If
        End If
        Finally
            conn.Close()
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
