Imports System.Data.OleDb
Imports System.Configuration
''' <summary>
''' 系统信息基本设置: the members_system row with id 1 that the rest of the program reads (reminder
''' popup and its interval in seconds, toolbar and status bar, print titles and statement, the
''' picture of the home screen). Returns OK after saving, so MDIParent1 re-applies it.
''' </summary>
Public Class member_system
    ''' <summary>
    ''' Holds the picture bytes from loading or from 选择. It stays Nothing when there is no picture,
    ''' and that is saved as DBNull.
    ''' </summary>
    Private head_pic() As Byte

    Private Sub member_system_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim conn As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        conn.Open()
        ' The reader below reads by position, so this column order must match indexes 0 to 7.
        Dim cmd As New OleDbCommand("select id_class,id_m_day,id_gjl,id_ztl,id_rhbt,id_rhsm,id_dabt,id_head_pic from members_system where id=1", conn)
        Dim reader As OleDbDataReader = cmd.ExecuteReader()
        If reader.Read() Then
            ' The flags are stored as 1 or 0. A DBNull or any other value leaves the box
            ' unchecked.
            CheckBox1.Checked = Not reader.IsDBNull(0) AndAlso reader(0) = 1
            If Not reader.IsDBNull(1) Then TextBox1.Text = reader(1)
            CheckBox2.Checked = Not reader.IsDBNull(2) AndAlso reader(2) = 1
            CheckBox3.Checked = Not reader.IsDBNull(3) AndAlso reader(3) = 1
            If Not reader.IsDBNull(4) Then TextBox2.Text = reader(4)
            If Not reader.IsDBNull(5) Then RichTextBox1.Text = reader(5)
            If Not reader.IsDBNull(6) Then TextBox3.Text = reader(6)
            If Not reader.IsDBNull(7) Then
                ' The loaded bytes are kept, so saving without picking a new picture writes the
                ' same picture back.
                head_pic = CType(reader(7), Byte())
                ' The MemoryStream is left open because Image.FromStream needs its stream for as
                ' long as the image is used.
                PictureBox1.Image = Drawing.Image.FromStream(New System.IO.MemoryStream(head_pic))
            End If
        End If
        conn.Close()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The chosen file's bytes stay in memory only; nothing is written until 保存.
            head_pic = System.IO.File.ReadAllBytes(OpenFileDialog1.FileName)
            PictureBox1.Image = Drawing.Image.FromStream(New System.IO.MemoryStream(head_pic))
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The popup timer takes id_m_day seconds, so it must be a positive number while the popup is on.
        If Not IsNumeric(TextBox1.Text) OrElse (CheckBox1.Checked AndAlso Val(TextBox1.Text) <= 0) Then
            MessageBox.Show("提醒间隔必须为大于0的数字!", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            TextBox1.Focus()
            Exit Sub
        End If
        Dim conn As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        conn.Open()
        ' Parameters are added in the same order as the SQL markers, because OleDb matches them by
        ' position.
        Dim cmd As New OleDbCommand("update members_system set id_class=@id_class,id_m_day=@id_m_day,id_gjl=@id_gjl,id_ztl=@id_ztl,id_rhbt=@id_rhbt,id_rhsm=@id_rhsm,id_dabt=@id_dabt,id_head_pic=@id_head_pic where id=1", conn)
        cmd.Parameters.Add("@id_class", OleDbType.Integer).Value = IIf(CheckBox1.Checked, 1, 0)
        ' CInt rounds a decimal entry to even, so "2.5" is saved as 2.
        cmd.Parameters.Add("@id_m_day", OleDbType.Integer).Value = CInt(TextBox1.Text)
        cmd.Parameters.Add("@id_gjl", OleDbType.Integer).Value = IIf(CheckBox2.Checked, 1, 0)
        cmd.Parameters.Add("@id_ztl", OleDbType.Integer).Value = IIf(CheckBox3.Checked, 1, 0)
        cmd.Parameters.Add("@id_rhbt", OleDbType.VarChar).Value = TextBox2.Text
        cmd.Parameters.Add("@id_rhsm", OleDbType.VarChar).Value = RichTextBox1.Text
        cmd.Parameters.Add("@id_dabt", OleDbType.VarChar).Value = TextBox3.Text
        ' A DBNull clears the stored picture when none was loaded or picked.
        cmd.Parameters.Add("@id_head_pic", OleDbType.VarBinary).Value = IIf(head_pic Is Nothing, DBNull.Value, head_pic)
        cmd.ExecuteNonQuery()
        conn.Close()
        MessageBox.Show("数据保存成功!", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
        ' Setting DialogResult ends a ShowDialog call, so the form closes with OK without calling
        ' Close.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Closing a modal form this way leaves DialogResult as Cancel, so nothing is re-applied.
        Me.Close()
    End Sub
End Class
