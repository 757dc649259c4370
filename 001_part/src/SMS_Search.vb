Imports System.Data.OleDb
Imports System.Configuration

''' <summary>
''' The SMS_Send log: every message the senders recorded, searchable by member, number and date.
''' </summary>
Public Class SMS_Search

    ''' <summary>
    ''' The first view lists every SMS_Send row with no filter, newest id first, using an empty
    ''' parameter list.
    ''' </summary>
    Private Sub SMS_Search_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadData("select id,id_num,id_truename,id_DestNumber,id_MsgContent,id_SendTime from SMS_Send order by id desc", New List(Of OleDbParameter))
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' "where 1=1" lets each checked filter append its own " and …" without tracking whether it
        ' is the first condition.
        Dim sql As String = "select id,id_num,id_truename,id_DestNumber,id_MsgContent,id_SendTime from SMS_Send where 1=1"
        Dim pars As New List(Of OleDbParameter)
        ' The filters are independent: each checked box adds one condition, and an unchecked box
        ' is ignored even when its text box holds text.
        If CheckBox1.Checked Then
            If Trim(TextBox1.Text).Length = 0 Then
                MessageBox.Show("请输入会员编号或会员姓名", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            ' Numeric text matches the member number exactly, and CInt rounds it, so "12.7"
            ' searches for 13. Any other text is a substring match on the name, so "张" finds every
            ' name containing it.
            If IsNumeric(TextBox1.Text) Then
                sql = sql & " and id_num=?"
                pars.Add(New OleDbParameter("@id_num", CInt(TextBox1.Text)))
            Else
                sql = sql & " and id_truename like ?"
                pars.Add(New OleDbParameter("@id_truename", "%" & Trim(TextBox1.Text) & "%"))
            End If
        End If
        If CheckBox2.Checked Then
            If Trim(TextBox2.Text).Length = 0 Then
                MessageBox.Show("请输入手机号码", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            ' The phone number is also a substring match, so a partial number finds every number
            ' that contains it.
            sql = sql & " and id_DestNumber like ?"
            pars.Add(New OleDbParameter("@id_DestNumber", "%" & Trim(TextBox2.Text) & "%"))
        End If
        If CheckBox3.Checked Then
            If DateTimePicker1.Value.Date > DateTimePicker2.Value.Date Then
                MessageBox.Show("‘发送时间’时间二必须大于时间一", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
                DateTimePicker2.Focus()
                Exit Sub
            End If
            ' The second day counts whole: everything before the following midnight.
            sql = sql & " and id_SendTime>=? and id_SendTime<?"
            ' Choosing the same day in both pickers selects that day from midnight up to, but not
            ' including, the next midnight.
            pars.Add(New OleDbParameter("@d1", DateTimePicker1.Value.Date))
            pars.Add(New OleDbParameter("@d2", DateTimePicker2.Value.Date.AddDays(1)))
        End If
        LoadData(sql & " order by id desc", pars)
    End Sub

    ''' <summary>
    ''' The grid settings are reapplied on every load. The select list must keep these six column
    ''' names, because the captions and widths below address the columns by those names after
    ''' binding.
    ''' </summary>
    Sub LoadData(ByVal sql As String, ByVal pars As List(Of OleDbParameter))
        Dim cn As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        DataGridView1.AllowUserToAddRows = False
        DataGridView1.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
        DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        DataGridView1.ColumnHeadersDefaultCellStyle.WrapMode = DataGridViewTriState.False
        DataGridView1.ReadOnly = True
        DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        DataGridView1.MultiSelect = False
        cn.Open()
        Dim da As New OleDbDataAdapter(sql, cn)
        ' The parameters are added in list order, which must match the order of the ? placeholders
        ' appended in Button1_Click.
        da.SelectCommand.Parameters.AddRange(pars.ToArray())
        Dim ds As New DataSet()
        da.Fill(ds)
        ' Setting a new DataSource regenerates the columns, so the column formatting below has to
        ' come after this line.
        DataGridView1.DataSource = ds.Tables(0)
        cn.Close()
        DataGridView1.Columns("id").Visible = False
        DataGridView1.Columns("id_num").HeaderText = "会员编号"
        DataGridView1.Columns("id_num").Width = "60"
        DataGridView1.Columns("id_truename").HeaderText = "姓名"
        DataGridView1.Columns("id_truename").Width = "60"
        DataGridView1.Columns("id_DestNumber").HeaderText = "手机"
        DataGridView1.Columns("id_DestNumber").Width = "90"
        DataGridView1.Columns("id_MsgContent").HeaderText = "内容"
        DataGridView1.Columns("id_MsgContent").Width = "270"
        DataGridView1.Columns("id_SendTime").HeaderText = "发送时间"
        DataGridView1.Columns("id_SendTime").Width = "110"
        ' With AllowUserToAddRows turned off above, RowCount holds only result rows and does not
        ' include the new-row placeholder.
        Label1.Text = "共有" & DataGridView1.RowCount & "条短信记录"
    End Sub

    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        If e.RowIndex > -1 Then
            ' Opens the member record for the id_num in the current row. Double-clicks on a header
            ' give RowIndex -1 and are ignored.
            Dim frm As New MemberInfo(CInt(DataGridView1.CurrentRow.Cells("id_num").Value))
            SetMid(frm)
            frm.ShowDialog()
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
