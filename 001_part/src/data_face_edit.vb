' Shows the id_name of one whz_face row, chosen by the id passed to the constructor, in TextBox1
' when the form loads, and writes the edited text back to that row. MemberId is the only state
' that loading and saving share, so the constructor must set it before Load runs. Input is trimmed
' and must be 1 to 16 characters long. The update is parameterized and closes the form with an OK
' result, while Button2 closes it without saving.
Imports System.Data.OleDb
Imports System.Configuration

Public Class data_face_edit
    ''' <summary>
    ''' This is the row key used by both the load query and the update, and it is set once from the
    ''' constructor argument.
    ''' </summary>
    Public MemberId As Integer
    Dim myBasic As New Basic
    Public Sub New(ByVal txtValue As Integer)

        ' 此调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

        ' 在 InitializeComponent() 调用之后添加任何初始化。
        MemberId = txtValue
    End Sub

    Private Sub data_face_edit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim cn As New OleDbConnection(ConfigurationManager.ConnectionStrings.Item("DNS").ConnectionString)
        Dim com As OleDbCommand
        Dim MyRead As OleDbDataReader

        Dim MySQL As String
        MySQL = ""
        cn.Open()
        Try
        MySQL = "select id_name from whz_face where id=@id"
        com = New OleDbCommand(MySQL, cn)
        com.Parameters.Add(New OleDbParameter("@id", OleDbType.Integer))
        com.Parameters.Item("@id").Value = MemberId
        MyRead = com.ExecuteReader
        ' If no row matches MemberId, or id_name is NULL, the text box keeps its designer default
        ' and the user edits from that.
        If MyRead.Read Then
            If MyRead.IsDBNull(0) Then
            Else
                TextBox1.Text = MyRead.Item(0)
            End If
        End If
        Finally
        cn.Close()
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim MyString1 As String
        MyString1 = Trim(TextBox1.Text)
        Dim i1 As Integer
        i1 = Len(MyString1)

        If i1 = 0 Then
            MessageBox.Show("会员相貌自评不能为空！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            TextBox1.Focus()
            Exit Sub
        End If

        If i1 > 16 Then
            MessageBox.Show("会员相貌自评不能超过16个字！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            TextBox1.Focus()
            Exit Sub
        End If

        Dim cn As New OleDbConnection(ConfigurationManager.ConnectionStrings.Item("DNS").ConnectionString)
        Dim MySQL As String
        Dim MyCom As OleDbCommand
        MySQL = ""
        cn.Open()
        Try
        ' Parameters are added in placeholder order, id_name then id, because OleDb matches them
        ' by position. If no row has MemberId, zero rows change and the form still reports OK.
        MySQL = "update whz_face set id_name=@id_name where id=@id"
        MyCom = New OleDbCommand(MySQL, cn)
        MyCom.Parameters.Add(New OleDbParameter("@id_name", OleDbType.VarChar))
        MyCom.Parameters.Item("@id_name").Value = MyString1
        MyCom.Parameters.Add(New OleDbParameter("@id", OleDbType.Integer))
        MyCom.Parameters.Item("@id").Value = MemberId
        MyCom.ExecuteNonQuery()
        Finally
        cn.Close()
        End Try
        Me.Close()
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
