' Lets the user rename one order_pay row, whose id comes in through the constructor as MemberId.
' On load the form reads that row's id_name into TextBox1. Button1 checks the trimmed text, writes
' it back with a parameterized update and closes with an OK result, while Button2 closes without
' saving.
Imports System.Data.OleDb
Public Class order_pay_edit
    Public MemberId As Integer
    Private basic As New Basic
    Public Sub New(ByVal txtValue As Integer)
        InitializeComponent()
        MemberId = txtValue
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim myConnection As OleDbConnection
        Dim Command As OleDbCommand
        ' Spaces at either end are removed before the length check, so "  Cash  " is stored as
        ' "Cash" (4 characters), and input of only spaces counts as empty.
        Dim strName As String = Trim(TextBox1.Text)
        Dim lenName As Integer = Len(strName)
        If lenName = 0 Then
            MessageBox.Show("支付方式名称不能为空！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            TextBox1.Focus()
            Exit Sub
        ElseIf lenName > 16 Then
            MessageBox.Show("支付方式名称不能超过16个字！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            TextBox1.Focus()
            Exit Sub
        End If
        myConnection = New OleDbConnection(System.Configuration.ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim mySQL As String = ""
        myConnection.Open()
        Try
        mySQL = "update order_pay set id_name=@id_name where id=@id"
        Command = New OleDbCommand(mySQL, myConnection)
        ' OleDb binds parameters by position, not by name, so they must be added in the same order
        ' as the placeholders in the update text.
        Command.Parameters.Add(New OleDbParameter("@id_name", OleDbType.VarChar))
        Command.Parameters("@id_name").Value = strName
        Command.Parameters.Add(New OleDbParameter("@id", OleDbType.Integer))
        Command.Parameters("@id").Value = MemberId
        Command.ExecuteNonQuery()
        Finally
        myConnection.Close()
        End Try
        Me.Close()
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    Private Sub order_pay_edit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim myConnection As OleDbConnection
        Dim Command As OleDbCommand
        Dim Reader As OleDbDataReader
        myConnection = New OleDbConnection(System.Configuration.ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim mySQL As String = ""
        myConnection.Open()
        mySQL = "select id_name from order_pay where id=" & MemberId & ""
        Command = New OleDbCommand(mySQL, myConnection)
        Reader = Command.ExecuteReader
        If Reader.Read Then
            ' A missing row or a null name leaves the text box unchanged.
            If Reader.IsDBNull(0) Then
            Else
                TextBox1.Text = Reader(0)
            End If
        End If
        myConnection.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
