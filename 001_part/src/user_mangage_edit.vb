Imports System.Configuration
''' <summary>
''' Edits one members_admin row, chosen by MemberId: it loads the name and permission flags into the
''' form and writes them back on save.
''' </summary>
Public Class user_mangage_edit
    ''' <summary>
    ''' This is the id of the members_admin row being edited. It is set only by the constructor and
    ''' is used in every query in this class.
    ''' </summary>
    Public MemberId As Integer
    Private basic As New Basic
    Public Sub New(ByVal txtValue As Integer)
        ' 此调用是 Windows 窗体设计器所必需的。
        InitializeComponent()
        ' 在 InitializeComponent() 调用之后添加任何初始化。
        MemberId = txtValue
    End Sub
    ''' <summary>
    ''' This fills TextBox1 and the sixteen checkboxes from the row whose id is MemberId. If no row
    ''' matches, the controls keep their designer state. The column-to-checkbox mapping here must
    ''' stay the mirror of the one in Button1_Click.
    ''' </summary>
    Private Sub user_mangage_edit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim sqlConn As New OleDb.OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim sql As String = ""
        ' For the record with id 1, the CheckBox1 (id_a0) and CheckBox11 (id_zt) flags cannot be
        ' changed from this form. Their loaded values are still written back unchanged on save.
        If MemberId = 1 Then
            CheckBox1.Enabled = False
            CheckBox11.Enabled = False
        End If
        Try
        sqlConn.Open()
        sql = "select * from members_admin where id=" & MemberId & ""
        Dim sqlCmd As New OleDb.OleDbCommand(sql, sqlConn)
        Dim rs As OleDb.OleDbDataReader
        rs = sqlCmd.ExecuteReader()
        ' Each flag column is tested against 1, so any other stored value leaves its checkbox
        ' unchecked. The mapping is not sequential: id_a0 to id_a9 go to CheckBox1 to CheckBox10,
        ' id_a10 goes to CheckBox12, id_zt to CheckBox11, admin_class to CheckBox13, and id_a11 to
        ' id_a13 go to CheckBox14 to CheckBox16.
        If rs.Read Then
            TextBox1.Text = rs("admin_name")
            If rs("id_a0") = 1 Then
                CheckBox1.Checked = True
            Else
                CheckBox1.Checked = False
            End If
            If rs("id_a1") = 1 Then
                CheckBox2.Checked = True
            Else
                CheckBox2.Checked = False
            End If
            If rs("id_a2") = 1 Then
                CheckBox3.Checked = True
            Else
                CheckBox3.Checked = False
            End If
            If rs("id_a3") = 1 Then
                CheckBox4.Checked = True
            Else
                CheckBox4.Checked = False
            End If
            If rs("id_a4") = 1 Then
                CheckBox5.Checked = True
            Else
                CheckBox5.Checked = False
            End If
            If rs("id_a5") = 1 Then
                CheckBox6.Checked = True
            Else
                CheckBox6.Checked = False
            End If
            If rs("id_a6") = 1 Then
                CheckBox7.Checked = True
            Else
                CheckBox7.Checked = False
            End If
            If rs("id_a7") = 1 Then
                CheckBox8.Checked = True
            Else
                CheckBox8.Checked = False
            End If
            If rs("id_a8") = 1 Then
                CheckBox9.Checked = True
            Else
                CheckBox9.Checked = False
            End If
            If rs("id_a9") = 1 Then
                CheckBox10.Checked = True
            Else
                CheckBox10.Checked = False
            End If
            If rs("id_a10") = 1 Then
                CheckBox12.Checked = True
            Else
                CheckBox12.Checked = False
            End If
            If rs("id_zt") = 1 Then
                CheckBox11.Checked = True
            Else
                CheckBox11.Checked = False
            End If
            If rs("admin_class") = 1 Then
                CheckBox13.Checked = True
            Else
                CheckBox13.Checked = False
            End If
            If rs("id_a11") = 1 Then
                CheckBox14.Checked = True
            Else
                CheckBox14.Checked = False
            End If
            If rs("id_a12") = 1 Then
                CheckBox15.Checked = True
            Else
                CheckBox15.Checked = False
            End If
            If rs("id_a13") = 1 Then
                CheckBox16.Checked = True
            Else
                CheckBox16.Checked = False
            End If
        End If
        Finally
            ' The connection closes here even if opening, the query or a column read throws.
            sqlConn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' This validates the input, works out the password value to store, and turns the checkboxes
    ''' into 0/1 values. After confirmation and a duplicate-name check, it updates the row and
    ''' closes the form.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim sqlConn As New OleDb.OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim sql As String = ""
        ' The value is worked out before validation. It is replaced below when both password boxes
        ' are left blank.
        Dim str3 As String = MD5(TextBox2.Text, 32)
        If TextBox1.Text = "" Then
            MessageBox.Show("用户名不能为空", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            TextBox1.Focus()
            Exit Sub
        Else
            ' If both boxes are blank, they count as matching, so that case passes on to the
            ' keep-existing-password branch below.
            If TextBox2.Text = TextBox3.Text Then
            Else
                MessageBox.Show("两次输入的密码不相同", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
                TextBox3.Focus()
                Exit Sub
            End If
        End If

        Dim is_admin As Integer
        Dim is_edit As Integer
        Dim is_new As Integer
        Dim is_delete As Integer
        Dim is_zaixian As Integer
        Dim is_look As Integer
        Dim is_hongniang As Integer
        Dim is_photo As Integer
        Dim is_del As Integer
        Dim is_dxgn As Integer
        Dim is_active As Integer

        Dim is_order As Integer
        Dim is_caiwu As Integer
        Dim is_xinxi As Integer
        Dim is_huodong As Integer

        ' Only is_user is initialised here. Every other flag is assigned on both branches of its
        ' If below.
        Dim is_user As Integer = 0

        ' Leaving both password boxes blank means "keep the current password". The stored
        ' admin_psd is read back and written again unchanged. For example, "" and "" keeps the old
        ' value, while "abc" and "abc" stores MD5("abc", 32). If no row is found, str3 keeps its
        ' value from the start of the method.
        If TextBox2.Text = "" And TextBox3.Text = "" Then
            sqlConn.Open()
            sql = "select admin_psd from members_admin where id=" & MemberId & ""
            Dim sqlCmd1 As New OleDb.OleDbCommand(sql, sqlConn)
            Dim rs1 As OleDb.OleDbDataReader
            rs1 = sqlCmd1.ExecuteReader()
            If rs1.Read Then
                str3 = rs1(0)
            End If
            sqlConn.Close()
        End If
        ' Each checkbox becomes 1 when checked and 0 otherwise. These values feed the UPDATE
        ' parameters, using the same mapping the Load handler reads.
        If CheckBox1.Checked = True Then
            is_admin = 1
        Else
            is_admin = 0
        End If
        If CheckBox2.Checked = True Then
            is_edit = 1
        Else
            is_edit = 0
        End If
        If CheckBox3.Checked = True Then
            is_new = 1
        Else
            is_new = 0
        End If
        If CheckBox4.Checked = True Then
            is_delete = 1
        Else
            is_delete = 0
        End If
        If CheckBox5.Checked = True Then
            is_zaixian = 1
        Else
            is_zaixian = 0
        End If
        If CheckBox6.Checked = True Then
            is_look = 1
        Else
            is_look = 0
        End If
        If CheckBox7.Checked = True Then
            is_hongniang = 1
        Else
            is_hongniang = 0
        End If
        If CheckBox8.Checked = True Then
            is_photo = 1
        Else
            is_photo = 0
        End If
        If CheckBox9.Checked = True Then
            is_del = 1
        Else
            is_del = 0
        End If
        If CheckBox10.Checked = True Then
            is_dxgn = 1
        Else
            is_dxgn = 0
        End If
        If CheckBox12.Checked = True Then
            is_active = 1
        Else
            is_active = 0
        End If
        If CheckBox13.Checked = True Then
            is_order = 1
        Else
            is_order = 0
        End If
        If CheckBox11.Checked = True Then
            is_user = 1
        Else
            is_user = 0
        End If
        If CheckBox14.Checked = True Then
            is_caiwu = 1
        Else
            is_caiwu = 0
        End If
        If CheckBox15.Checked = True Then
            is_xinxi = 1
        Else
            is_xinxi = 0
        End If
        If CheckBox16.Checked = True Then
            is_huodong = 1
        Else
            is_huodong = 0
        End If

        Dim sure As DialogResult
        ' Answering No leaves the form open with nothing written.
        sure = MessageBox.Show("您确定要修改用户" + TextBox1.Text + "吗？", "红豆婚介管理软件", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If sure = DialogResult.Yes Then
            sqlConn.Open()
            ' The name must be unique among other rows. Excluding the row's own id lets an
            ' unchanged name pass.
            sql = "select * from members_admin where admin_name=@admin_name and id<>" & MemberId & ""
            Dim sqlCmd As New OleDb.OleDbCommand(sql, sqlConn)
            sqlCmd.Parameters.Add(New OleDb.OleDbParameter("@admin_name", OleDb.OleDbType.VarChar))
            sqlCmd.Parameters("@admin_name").Value = TextBox1.Text
            Dim rs As OleDb.OleDbDataReader
            rs = sqlCmd.ExecuteReader()
            ' Any matching row means another account already has this name. The connection is
            ' closed before the message, and nothing is saved.
            If rs.Read Then
                sqlConn.Close()
                MessageBox.Show("用户名重复", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            ' The reader from the duplicate check is never closed explicitly. Closing and
            ' reopening the connection gives the UPDATE a connection with no open reader.
            sqlConn.Close()
            sqlConn.Open()
            ' OleDb binds parameters by position, not by name. The Parameters.Add calls below must
            ' therefore follow the exact order of the placeholders in this statement. Reordering
            ' either one would write values into the wrong columns.
            sql = "update members_admin set admin_name=@admin_name,admin_psd=@admin_psd,id_a0=@id_a0,id_a1=@id_a1," + _
                "id_a2=@id_a2,id_a3=@id_a3,id_a4=@id_a4,id_a5=@id_a5,id_a6=@id_a6,id_a7=@id_a7,id_a8=@id_a8," + _
                "id_a9=@id_a9,id_a10=@id_a10,id_zt=@id_zt,admin_class=@admin_class,id_a11=@id_a11,id_a12=@id_a12,id_a13=@id_a13" + _
                 " where id=" & MemberId & ""
            Dim sqlCmd1 As New OleDb.OleDbCommand(sql, sqlConn)
            sqlCmd1.Parameters.Add(New OleDb.OleDbParameter("@admin_name", OleDb.OleDbType.VarChar))
            sqlCmd1.Parameters("@admin_name").Value = TextBox1.Text
            sqlCmd1.Parameters.Add(New OleDb.OleDbParameter("@admin_psd", OleDb.OleDbType.VarChar))
            ' This is either the MD5 result of the new password or the stored admin_psd when both
            ' boxes were left blank.
            sqlCmd1.Parameters("@admin_psd").Value = str3
            sqlCmd1.Parameters.Add(New OleDb.OleDbParameter("@id_a0", OleDb.OleDbType.Integer))
            sqlCmd1.Parameters("@id_a0").Value = is_admin
            sqlCmd1.Parameters.Add(New OleDb.OleDbParameter("@id_a1", OleDb.OleDbType.Integer))
            sqlCmd1.Parameters("@id_a1").Value = is_edit
            sqlCmd1.Parameters.Add(New OleDb.OleDbParameter("@id_a2", OleDb.OleDbType.Integer))
            sqlCmd1.Parameters("@id_a2").Value = is_new
            sqlCmd1.Parameters.Add(New OleDb.OleDbParameter("@id_a3", OleDb.OleDbType.Integer))
            sqlCmd1.Parameters("@id_a3").Value = is_delete
            sqlCmd1.Parameters.Add(New OleDb.OleDbParameter("@id_a4", OleDb.OleDbType.Integer))
            sqlCmd1.Parameters("@id_a4").Value = is_zaixian
            sqlCmd1.Parameters.Add(New OleDb.OleDbParameter("@id_a5", OleDb.OleDbType.Integer))
            sqlCmd1.Parameters("@id_a5").Value = is_look
            sqlCmd1.Parameters.Add(New OleDb.OleDbParameter("@id_a6", OleDb.OleDbType.Integer))
            sqlCmd1.Parameters("@id_a6").Value = is_hongniang
            sqlCmd1.Parameters.Add(New OleDb.OleDbParameter("@id_a7", OleDb.OleDbType.Integer))
            sqlCmd1.Parameters("@id_a7").Value = is_photo
            sqlCmd1.Parameters.Add(New OleDb.OleDbParameter("@id_a8", OleDb.OleDbType.Integer))
            sqlCmd1.Parameters("@id_a8").Value = is_del
            sqlCmd1.Parameters.Add(New OleDb.OleDbParameter("@id_a9", OleDb.OleDbType.Integer))
            sqlCmd1.Parameters("@id_a9").Value = is_dxgn
            sqlCmd1.Parameters.Add(New OleDb.OleDbParameter("@id_a10", OleDb.OleDbType.Integer))
            sqlCmd1.Parameters("@id_a10").Value = is_active
            sqlCmd1.Parameters.Add(New OleDb.OleDbParameter("@id_zt", OleDb.OleDbType.Integer))
            ' CheckBox11 feeds id_zt and CheckBox13 feeds admin_class, matching the non-sequential
            ' mapping used on load.
            sqlCmd1.Parameters("@id_zt").Value = is_user
            sqlCmd1.Parameters.Add(New OleDb.OleDbParameter("@admin_class", OleDb.OleDbType.Integer))
            sqlCmd1.Parameters("@admin_class").Value = is_order
            sqlCmd1.Parameters.Add(New OleDb.OleDbParameter("@id_a11", OleDb.OleDbType.Integer))
            sqlCmd1.Parameters("@id_a11").Value = is_caiwu
            sqlCmd1.Parameters.Add(New OleDb.OleDbParameter("@id_a12", OleDb.OleDbType.Integer))
            sqlCmd1.Parameters("@id_a12").Value = is_xinxi
            sqlCmd1.Parameters.Add(New OleDb.OleDbParameter("@id_a13", OleDb.OleDbType.Integer))
            sqlCmd1.Parameters("@id_a13").Value = is_huodong
            ' Only this path sets DialogResult to OK. A refusal, a duplicate name or Button2 never
            ' sets it.
            sqlCmd1.ExecuteNonQuery()
            sqlConn.Close()
            MessageBox.Show("用户信息修改成功！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
            Me.DialogResult = DialogResult.OK
        End If
    End Sub

    ''' <summary>
    ''' This closes the form without saving anything.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
