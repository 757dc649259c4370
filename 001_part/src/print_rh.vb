''' <summary>
''' Lets the user choose a member by number (TextBox1) or by real name (TextBox2) from members_user,
''' then opens member_print for that number as a modal dialog. Loading the form fills TextBox10 and
''' RichTextBox1 from the members_system row whose id is 1. Button4 looks up whichever field was
''' typed and fills in the other one. The two TextChanged handlers query again after every edit and
''' set Button1 from whether the number and the name belong to the same row. Setting either box's
''' Text in code raises its TextChanged handler, so each lookup leads into that check.
''' </summary>
Public Class print_rh
    Dim basicHelper As New Basic
    '自动加载
    Private Sub print_rh_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim conn As New OleDb.OleDbConnection(Configuration.ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim rs As OleDb.OleDbDataReader
        Dim cmd As OleDb.OleDbCommand
        Dim str As String = ""

        conn.Open()
        str = "select id_rhbt,id_rhsm  from members_system where id=1"
        cmd = New OleDb.OleDbCommand(str, conn)
        rs = cmd.ExecuteReader
        If rs.Read Then
            ' A null column leaves the control's designer text unchanged.
            If rs.IsDBNull(0) Then
            Else
                TextBox10.Text = rs(0)
            End If
            If rs.IsDBNull(1) Then
            Else
                RichTextBox1.Text = rs(1)
            End If
        End If
        conn.Close()
        ' Focus starts in the number box, which is the field Button4 checks first.
        TextBox1.Focus()
    End Sub
    '会员信息查询
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim conn As New OleDb.OleDbConnection(Configuration.ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim rs As OleDb.OleDbDataReader
        Dim cmd As OleDb.OleDbCommand
        Dim str As String = ""
        Dim trimStr As String = Trim(TextBox1.Text)
        Dim trimStr2 As String = Trim(TextBox2.Text)
        Dim trimLen As Integer = Len(trimStr)
        Dim trimLen2 As Integer = Len(trimStr2)

        ' With both boxes blank after trimming, the user is prompted and no query runs.
        If trimLen = 0 And trimLen2 = 0 Then
            MessageBox.Show("请输入会员的姓名或编号", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' When both boxes hold text, the number wins and the lookup overwrites the name; the name
        ' search runs only when the number box is empty.
        If trimLen > 0 Then
            If IsNumeric(TextBox1.Text) Then
                conn.Open()
                Try
                    ' CInt rounds a fractional entry, so "12.6" looks up member 13.
                    str = "select id_num,id_truename from members_user where id_num=" & CInt(TextBox1.Text) & ""
                    cmd = New OleDb.OleDbCommand(str, conn)
                    rs = cmd.ExecuteReader
                    If rs.Read Then
                        ' Assigning TextBox2 here fires TextBox2_TextChanged, which re-evaluates
                        ' Button1 before the next line enables it.
                        TextBox2.Text = rs("id_truename")
                        Button1.Enabled = True
                    Else
                        TextBox2.Focus()
                        TextBox2.Text = ""
                        Button1.Enabled = False
                        MessageBox.Show("你输入的会员编号" & TextBox1.Text & "不存在", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                Finally
                    ' Finally closes the reader and the connection even when the query or CInt
                    ' throws.
                    If rs IsNot Nothing Then rs.Close()
                    conn.Close()
                End Try
            Else
                MessageBox.Show("会员编号格式不正确", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        ElseIf trimLen2 > 0 And trimLen = 0 Then
            conn.Open()
            ' The name is bound as a positional OleDb parameter; with duplicate names, only the
            ' first row read is used.
            str = "select id_num,id_truename from members_user where id_truename=?"
            cmd = New OleDb.OleDbCommand(str, conn)
            cmd.Parameters.AddWithValue("?", TextBox2.Text)
            rs = cmd.ExecuteReader
            If rs.Read Then
                TextBox1.Text = rs("id_num")
                Button1.Enabled = True
            Else
                TextBox1.Text = ""
                Button1.Enabled = False
                MessageBox.Show("你输入的会员姓名" & TextBox2.Text & "不存在", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            conn.Close()
        End If
    End Sub
    '关闭窗口
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub
    '规范录入数据
    Private Sub TextBox1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.Leave
        ' If the conversion alters the text, TextChanged runs again and re-checks the number
        ' against the name.
        TextBox1.Text = basicHelper.ToDBC(TextBox1.Text)
    End Sub
    '会员编号与姓名关联
    Private Sub TextBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        Dim conn As New OleDb.OleDbConnection(Configuration.ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim rs As OleDb.OleDbDataReader
        Dim cmd As OleDb.OleDbCommand
        Dim str As String = ""
        Dim trimStr As String = Trim(TextBox1.Text)
        Dim trimLen As Integer = Len(trimStr)
        ' This placeholder name stays when the number is blank, out of range or unmatched, so the
        ' comparison below normally fails.
        Dim strName As String = "&&"

        If trimLen > 0 Then
            ' The rounded range test keeps CInt from overflowing, so "3000000000" skips the query
            ' and leaves the placeholder.
            If IsNumeric(TextBox1.Text) AndAlso Math.Round(CDbl(TextBox1.Text)) <= Integer.MaxValue AndAlso Math.Round(CDbl(TextBox1.Text)) >= Integer.MinValue Then
                conn.Open()
                str = "select id_truename from members_user where id_num=" & CInt(TextBox1.Text) & ""
                cmd = New OleDb.OleDbCommand(str, conn)
                rs = cmd.ExecuteReader
                If rs.Read Then
                    strName = rs(0)
                End If
                conn.Close()
            End If
        End If

        If strName = TextBox2.Text Then
            Button1.Enabled = True
        Else
            Button1.Enabled = False
        End If
    End Sub
    '会员姓名与编号关联
    Private Sub TextBox2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged
        Dim conn As New OleDb.OleDbConnection(Configuration.ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim rs As OleDb.OleDbDataReader
        Dim cmd As OleDb.OleDbCommand
        Dim str As String = ""
        Dim trimStr As String = Trim(TextBox2.Text)
        Dim trimLen As Integer = Len(trimStr)
        ' Stays 0 when the name is blank or not found.
        Dim idnum As Integer = 0

        If trimLen > 0 Then
            conn.Open()
            str = "select id_num  from members_user where id_truename=?"
            cmd = New OleDb.OleDbCommand(str, conn)
            cmd.Parameters.AddWithValue("?", TextBox2.Text)
            rs = cmd.ExecuteReader
            If rs.Read Then
                idnum = rs(0)
            End If
            conn.Close()
        End If

        ' AndAlso keeps CDbl from running on non-numeric text; the comparison is numeric, so
        ' "12.0" matches member 12.
        If IsNumeric(TextBox1.Text) AndAlso idnum = CDbl(TextBox1.Text) Then
            Button1.Enabled = True
        Else
            Button1.Enabled = False
        End If
    End Sub
    '确定按钮，显示打印预览
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' TextBox1 is converted with CInt again here, so the dialog receives the same rounded
        ' number that the lookups used.
        Dim frmmember As New member_print(CInt(TextBox1.Text))
        SetMid(frmmember)
        frmmember.ShowDialog()
    End Sub
End Class
