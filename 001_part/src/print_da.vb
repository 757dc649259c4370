' Lets the user pick a member by number or by real name, then opens a print dialog for that
' member. On load, TextBox10 gets id_dabt from the members_system row with id 1. Button4 finds the
' missing half of the number/name pair in members_user. The two TextChanged handlers recheck
' whether TextBox1's number and TextBox2's name belong to the same member and set Button1's state
' to match. Button1 opens member_print_da with that number, and each handler opens and closes its
' own connection from the "DNS" connection string.
Imports System.Data.OleDb
Imports System.Configuration
Public Class print_da
    ''' <summary>
    ''' Shared helper whose ToDBC rewrites TextBox1 when focus leaves it.
    ''' </summary>
    Dim basic As New Basic
    Private Sub print_rh_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim connection As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim command As OleDbCommand
        Dim reader As OleDbDataReader
        Dim sqlstr As String = ""
        connection.Open()
        sqlstr = "select id_dabt from members_system where id=1"
        command = New OleDbCommand(sqlstr, connection)
        reader = command.ExecuteReader
        ' With no row or a null value, TextBox10 keeps whatever text it already had.
        If reader.Read Then
            If reader.IsDBNull(0) Then
            Else
                Me.TextBox10.Text = reader(0)
            End If
        End If
        connection.Close()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim connection As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim command As OleDbCommand
        Dim reader As OleDbDataReader
        Dim sqlstr As String = ""
        Dim name As String = Trim(Me.TextBox1.Text)
        Dim lenname As Integer = Len(name)
        Dim id As String = Trim(Me.TextBox2.Text)
        Dim lenid As Integer = Len(id)
        ' At least one box must hold non-blank text, and when both do, the number in TextBox1 wins
        ' and the name is not used.
        If lenname = 0 And lenid = 0 Then
            MessageBox.Show("请输入会员的姓名或编号", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            If lenname > 0 Then
                ' IsNumeric checks the untrimmed text, and CInt turns it into an integer that is
                ' joined into the SQL, so "12" gives the query id_num=12.
                If IsNumeric(Me.TextBox1.Text) Then
                    Try
                    connection.Open()
                    sqlstr = "select id_num,id_truename from members_user where id_num=" & CInt(Me.TextBox1.Text) & ""
                    command = New OleDbCommand(sqlstr, connection)
                    reader = command.ExecuteReader
                    If reader.Read Then
                        ' Writing TextBox2 raises TextBox2_TextChanged, which runs its own check
                        ' before the next line enables Button1.
                        Me.TextBox2.Text = reader("id_truename")
                        Me.Button1.Enabled = True
                    Else
                        ' Clearing TextBox2 also raises its TextChanged handler, which disables
                        ' Button1 because the name is now empty.
                        Me.TextBox2.Focus()
                        Me.TextBox2.Text = ""
                        Me.Button1.Enabled = False
                        MessageBox.Show("你输入的会员编号" & Me.TextBox1.Text & "不存在", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                    Finally
                        If reader IsNot Nothing Then reader.Close()
                        connection.Close()
                    End Try
                Else
                    MessageBox.Show("会员编号格式不正确", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            ElseIf lenid > 0 And lenname = 0 Then
                connection.Open()
                sqlstr = "select id_num,id_truename from members_user where id_truename=?"
                command = New OleDbCommand(sqlstr, connection)
                command.Parameters.AddWithValue("?", Me.TextBox2.Text)
                reader = command.ExecuteReader
                If reader.Read Then
                    ' Writing TextBox1 raises TextBox1_TextChanged, which checks the new number
                    ' against the name.
                    Me.TextBox1.Text = reader("id_num")
                    Me.Button1.Enabled = True
                Else
                    Me.TextBox1.Text = ""
                    Me.Button1.Enabled = False
                    MessageBox.Show("你输入的会员姓名" & Me.TextBox2.Text & "不存在", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
                connection.Close()
            End If
        End If

    End Sub

    Private Sub TextBox1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.Leave
        ' If the text changes, this assignment raises TextBox1_TextChanged again.
        Me.TextBox1.Text = basic.ToDBC(Me.TextBox1.Text)

    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        Dim connection As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim command As OleDbCommand
        Dim reader As OleDbDataReader
        Dim sqlstr As String = ""
        Dim name As String = Trim(Me.TextBox1.Text)
        Dim lenname As Integer = Len(name)
        ' Keeps this start value when the number is blank, not numeric, too large for Integer or
        ' not found, so the comparison below then leaves Button1 disabled unless TextBox2 holds
        ' this exact text.
        Dim truename As String = "&&"
        If lenname > 0 Then
            If IsNumeric(Me.TextBox1.Text) Then
                Try
                connection.Open()
                sqlstr = "select id_truename from members_user where id_num=" & CInt(Me.TextBox1.Text) & ""
                command = New OleDbCommand(sqlstr, connection)
                reader = command.ExecuteReader
                If reader.Read Then
                    truename = reader(0)
                End If
                Catch ex As OverflowException
                Finally
                    connection.Close()
                End Try
            End If
        End If
        ' Compares against TextBox2's untrimmed text, so a name with extra spaces does not match.
        If truename = Me.TextBox2.Text Then
            Me.Button1.Enabled = True
        Else
            Me.Button1.Enabled = False
        End If
    End Sub

    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged
        Dim connection As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim command As OleDbCommand
        Dim reader As OleDbDataReader
        Dim sqlstr As String = ""
        Dim truename As String = Trim(Me.TextBox2.Text)
        Dim lenname As Integer = Len(truename)
        Dim num As Integer = 0
        Dim found As Boolean = False
        If lenname > 0 Then
            connection.Open()
            sqlstr = "select id_num  from members_user where id_truename=?"
            command = New OleDbCommand(sqlstr, connection)
            command.Parameters.AddWithValue("?", Me.TextBox2.Text)
            reader = command.ExecuteReader
            ' Only the first matching row's id_num is used.
            If reader.Read Then
                num = CInt(reader(0))
                found = True
            End If
            connection.Close()
        End If
        ' IsNumeric is checked before the Integer-to-String comparison, so non-numeric text never
        ' reaches it; num 12 against the text "12" counts as a match.
        If found AndAlso IsNumeric(Me.TextBox1.Text) AndAlso num = Me.TextBox1.Text Then
            Me.Button1.Enabled = True
        Else
            Me.Button1.Enabled = False
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' CInt expects TextBox1 to hold the number that the lookup handlers checked before they
        ' enabled Button1.
        Dim hmem As New member_print_da(CInt(Me.TextBox1.Text))
        SetMid(hmem)
        hmem.ShowDialog()
    End Sub
End Class
