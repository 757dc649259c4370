Imports System.Data.OleDb

''' <summary>
''' 约见查询: meetings by member (number or name, on either side), meeting date range, kind, state
''' and matchmaker; each ticked box adds its condition.
''' </summary>
Public Class member_yj_search
    Private Sub member_yj_search_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Used only to turn state codes 0 to 3 into the names listed in ComboBox2.
        Dim myBasic As New Basic
        Label4.Text = ""
        ComboBox1.DisplayMember = "id_name"
        ComboBox1.ValueMember = "id"
        ' Each row of yj_class shows its id_name, and its id is what the kind condition in
        ' Button1_Click sends.
        ComboBox1.DataSource = member_yj.Query("select * from yj_class order by id asc")
        ' The index is the state code.
        For st As Integer = 0 To 3
            ComboBox2.Items.Add(myBasic.NumtoyjztName_Code(st))
        Next
        ' Starting on index 0 means a state is always selected, so ticking CheckBox4 never sends
        ' -1.
        ComboBox2.SelectedIndex = 0
        ComboBox3.DisplayMember = "admin_name"
        ComboBox3.ValueMember = "id"
        ComboBox3.DataSource = member_yj.Query("select id,admin_name from members_admin order by id asc")
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' "where 1=1" lets every ticked condition begin with " and", whichever boxes are ticked.
        Dim sql As String = member_yj.Fields & " where 1=1"
        Dim values As New List(Of Object)
        ' The text is passed through Basic.ToDBC and trimmed before the empty and numeric checks,
        ' so spaces alone count as empty.
        Dim str As String = Trim(Basic.ToDBC(TextBox1.Text))
        If CheckBox1.Checked Then
            If str = "" Then
                MessageBox.Show("请输入会员编号或姓名", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            ElseIf IsNumeric(str) Then
                ' The placeholders are positional, so the same number is added twice, once for
                ' id_num and once for id_to. This finds the member on either side of a meeting.
                sql &= " and (id_num=? or id_to=?)"
                values.AddRange(New Object() {CInt(str), CInt(str)})
            Else
                sql &= " and (id_name1=? or id_name2=?)"
                values.AddRange(New Object() {str, str})
            End If
        End If
        If CheckBox2.Checked Then
            ' Equal dates are allowed and search a single day.
            If DateTimePicker1.Value.Date > DateTimePicker2.Value.Date Then
                MessageBox.Show("‘约见时间’时间二必须大于时间一", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            ' The upper bound is the day after the second date and is exclusive, so the whole last
            ' day is included. For example, 1 March to 3 March gives >= 1 March 00:00 and < 4
            ' March 00:00.
            sql &= " and id_all_date>=? and id_all_date<?"
            values.AddRange(New Object() {DateTimePicker1.Value.Date, DateTimePicker2.Value.Date.AddDays(1)})
        End If
        If CheckBox3.Checked Then
            sql &= " and id_class=?"
            values.Add(CInt(ComboBox1.SelectedValue))
        End If
        If CheckBox4.Checked Then
            sql &= " and id_all_zt=?"
            ' The combo index is the state code, because Load adds the names in code order 0 to 3.
            values.Add(ComboBox2.SelectedIndex)
        End If
        If CheckBox5.Checked Then
            sql &= " and id_user=?"
            values.Add(CInt(ComboBox3.SelectedValue))
        End If
        ' The values are sent in the order their conditions were appended, which matches the order
        ' of the ? marks in sql.
        DataGridView1.DataSource = member_yj.Query(sql & " order by id_all_date desc", values.ToArray)
        member_yj.SetColumns(DataGridView1)
        Label4.Text = "总共查找到约见记录共有：" & DataGridView1.Rows.Count & "条"
    End Sub

    Private Sub DataGridView1_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DataGridView1.CellFormatting
        member_yj.FormatCell(DataGridView1, e)
    End Sub

    '打开约见
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click, DataGridView1.CellDoubleClick
        If DataGridView1.CurrentRow IsNot Nothing Then
            ' Opens the meeting editor with the row's id_no. The grid is not reloaded after the
            ' dialog closes, so changes show only after 查询 is pressed again.
            Dim fs As New member_yj_edit(DataGridView1.CurrentRow.Cells("id_no").Value)
            SetMid(fs)
            fs.ShowDialog()
        End If
    End Sub

    '会员甲档案
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        If DataGridView1.CurrentRow IsNot Nothing Then
            ' Opens the member on the id_num side of the selected meeting.
            Dim fs As New MemberInfo(DataGridView1.CurrentRow.Cells("id_num").Value)
            SetMid(fs)
            fs.ShowDialog()
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub
End Class
