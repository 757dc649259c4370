Imports System.Data.OleDb
''' <summary>
''' Renames one order_service row; order_service reloads on OK and rewrites xml\orderservice.xml on
''' close.
''' </summary>
Public Class order_service_edit
    ''' <summary>
    ''' Holds the order_service row id passed to the constructor. Load and Button1_Click both use
    ''' it.
    ''' </summary>
    Public MemberId As Integer

    Public Sub New(ByVal id As Integer)
        InitializeComponent()
        MemberId = id
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim myConnection As OleDbConnection
        Dim Command As OleDbCommand
        ' Len counts characters after trimming, so a 16-character Chinese name passes and 17
        ' characters are refused.
        Dim lenName As Integer = Len(Trim(TextBox1.Text))
        If lenName = 0 Then
            MessageBox.Show("服务项目名称不能为空！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            TextBox1.Focus()
            Exit Sub
        ElseIf lenName > 16 Then
            MessageBox.Show("服务项目名称不能超过16个字！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            TextBox1.Focus()
            Exit Sub
        End If
        myConnection = New OleDbConnection(System.Configuration.ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        myConnection.Open()
        ' The placeholders are bound by position, so @id_name must be added before @id.
        Command = New OleDbCommand("update order_service set id_name=@id_name where id=@id", myConnection)
        Command.Parameters.Add(New OleDbParameter("@id_name", OleDbType.VarChar))
        Command.Parameters("@id_name").Value = Trim(TextBox1.Text)
        Command.Parameters.Add(New OleDbParameter("@id", OleDbType.Integer))
        Command.Parameters("@id").Value = MemberId
        Command.ExecuteNonQuery()
        myConnection.Close()
        ' Setting DialogResult closes the modal form and returns OK to the caller. This happens
        ' only after the update ran without an exception.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    Private Sub order_service_edit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim myConnection As OleDbConnection
        Dim Command As OleDbCommand
        Dim Reader As OleDbDataReader
        myConnection = New OleDbConnection(System.Configuration.ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        myConnection.Open()
        Command = New OleDbCommand("select id_name from order_service where id=?", myConnection)
        Command.Parameters.AddWithValue("@id", MemberId)
        Reader = Command.ExecuteReader
        If Reader.Read Then
            ' A null name leaves the text box empty, and saving that is refused by the length
            ' check.
            If Not Reader.IsDBNull(0) Then TextBox1.Text = Reader(0)
        End If
        myConnection.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Closing without setting DialogResult returns Cancel to the caller.
        Me.Close()
    End Sub
End Class
