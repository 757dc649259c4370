Imports System.Data.OleDb
Imports System.Configuration
''' <summary>
''' Lists members_vouchers (filter all / unused / used / expired); adding inserts a blank voucher and
''' fills it in vouchers_edit, which also edits an existing one.
''' </summary>
Public Class vouchers_manage
    Dim basic As New Basic

    Private Sub vouchers_manage_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ComboBox1.SelectedIndex = 0
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        load_data()
    End Sub

    Public Sub load_data()
        Dim DNS As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim str_sql As String = "select id,id_class,id_num,id_name,id_sex,id_age,id_sj,id_money,id_date1,id_date2,id_user,id_zt from members_vouchers"
        Select Case ComboBox1.SelectedIndex
            Case 1 : str_sql = str_sql & " where id_zt=0"
            Case 2 : str_sql = str_sql & " where id_zt=1"
            Case 3 : str_sql = str_sql & " where id_zt=0 and id_date2<?"
        End Select
        Dim da As New OleDbDataAdapter(str_sql & " order by id desc", DNS)
        If ComboBox1.SelectedIndex = 3 Then da.SelectCommand.Parameters.AddWithValue("@id_date2", Date.Today)
        Dim ds As New DataSet()
        DNS.Open()
        da.Fill(ds)
        DNS.Close()
        DataGridView1.DataSource = ds.Tables(0)

        DataGridView1.AllowUserToAddRows = False
        DataGridView1.ReadOnly = True
        DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        DataGridView1.MultiSelect = False
        Dim heads() As String = {"id", "编号", "id_class", "类型", "id_num", "会员编号", "id_name", "姓名", "id_sex", "性别", "id_age", "年龄", "id_sj", "手机", _
            "id_money", "金额", "id_date1", "发放时间", "id_date2", "到期时间", "id_user", "经办人", "id_zt", "已使用"}
        For i As Integer = 0 To heads.Length - 1 Step 2
            DataGridView1.Columns(heads(i)).HeaderText = heads(i + 1)
            DataGridView1.Columns(heads(i)).Width = 50
        Next
        DataGridView1.Columns("id_sj").Width = 85
        DataGridView1.Columns("id_date1").Width = 75
        DataGridView1.Columns("id_date2").Width = 75
    End Sub

    Private Sub DataGridView1_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DataGridView1.CellFormatting
        If IsDBNull(e.Value) Then Exit Sub
        Select Case DataGridView1.Columns(e.ColumnIndex).Name
            Case "id_class" : e.Value = IIf(e.Value = 0, "会员", "散客")
            Case "id_sex" : e.Value = IIf(e.Value = "m", "男", "女")
            Case "id_date1", "id_date2" : e.Value = Format(e.Value, "yyyy-MM-dd")
            Case "id_user" : e.Value = basic.ManageNumToName_Code(e.Value)
            Case "id_zt" : e.Value = IIf(e.Value = 1, "是", "否")
        End Select
    End Sub

    '添加
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim DNS As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim cmd As OleDbCommand
        Dim rowID As Integer
        ' vouchers_edit edits an existing row, so a blank one (its designer defaults: walk-in, 50) is
        ' inserted first and removed again if the dialog is not saved.
        DNS.Open()
        cmd = New OleDbCommand("insert into members_vouchers(id_class,id_num,id_name,id_sex,id_age,id_sj,id_money,id_date1,id_date2,id_user,id_zt) values (1,0,'','m',0,'',50,?,?,?,0)", DNS)
        cmd.Parameters.Add(New OleDbParameter("@id_date1", OleDbType.Date)).Value = Date.Today
        cmd.Parameters.Add(New OleDbParameter("@id_date2", OleDbType.Date)).Value = Date.Today
        cmd.Parameters.Add(New OleDbParameter("@id_user", OleDbType.Integer)).Value = Login_UserId
        cmd.ExecuteNonQuery()
        cmd = New OleDbCommand("select max(id) from members_vouchers", DNS)
        rowID = cmd.ExecuteScalar()
        DNS.Close()

        Dim frm As New vouchers_edit(rowID)
        frm.Text = "代金券添加"
        SetMid(frm)
        If frm.ShowDialog() <> Windows.Forms.DialogResult.OK Then
            DNS.Open()
            cmd = New OleDbCommand("delete from members_vouchers where id=?", DNS)
            cmd.Parameters.AddWithValue("@id", rowID)
            cmd.ExecuteNonQuery()
            DNS.Close()
        End If
        load_data()
    End Sub

    '修改
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If DataGridView1.RowCount > 0 Then
            Dim frm As New vouchers_edit(DataGridView1.CurrentRow.Cells("id").Value)
            SetMid(frm)
            If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                load_data()
            End If
        End If
    End Sub

    Private Sub DataGridView1_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        If e.RowIndex >= 0 Then Button3.PerformClick()
    End Sub

    '删除
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If DataGridView1.RowCount > 0 Then
            If MessageBox.Show("您确实要删除么？", "红豆婚介管理软件", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                Dim DNS As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
                DNS.Open()
                Dim cmd As New OleDbCommand("delete from members_vouchers where id=?", DNS)
                cmd.Parameters.AddWithValue("@id", DataGridView1.CurrentRow.Cells("id").Value)
                cmd.ExecuteNonQuery()
                DNS.Close()
                load_data()
            End If
        End If
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Me.Close()
    End Sub
End Class
