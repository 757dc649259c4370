Imports System.Data.OleDb
Imports System.Configuration

''' <summary>
''' 会员档案查询: each checked criterion adds " and ..." with a ? parameter to "where 1=1"; a found
''' member opens in MemberInfo.
''' </summary>
Public Class member_Search
    ''' <summary>
    ''' One Basic instance serves the display conversions in CellFormatting and the text conversion
    ''' in TextBox_Leave for as long as the form lives.
    ''' </summary>
    Dim myBasic As New Basic

    ''' <summary>
    ''' Load fills every criterion combo box before any search can run, so each SelectedValue
    ''' already holds an id from its lookup table when a checkbox is later checked.
    ''' </summary>
    Private Sub member_Search_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label4.Text = ""
        ' Index 0 selects the first sex entry; Button1_Click sends "m" for the text "男" and "f"
        ' for any other text.
        ComboBox1.SelectedIndex = 0
        ' Each lookup shows id_name and yields id as its value; the work type and member class
        ' lists follow id_order, the others follow id.
        Bind(ComboBox2, "select id,id_name from whz_mar order by id asc")
        Bind(ComboBox3, "select id,id_name from whz_edu order by id asc")
        Bind(ComboBox4, "select id,id_name from whz_money order by id asc")
        Bind(ComboBox5, "select id,id_name from whz_work order by id_order asc")
        Bind(ComboBox6, "select id,id_name from members_dj order by id_order asc")
        Bind(ComboBox7, "select id,id_name from whz_pass order by id asc")
    End Sub

    ''' <summary>
    ''' Fill opens and closes the connection itself, so no Open call is needed here. Table 0 is the
    ''' single result of the query. DisplayMember and ValueMember are set before DataSource, so the
    ''' binding uses them from the start.
    ''' </summary>
    Private Sub Bind(ByVal cb As ComboBox, ByVal sql As String)
        Dim cn As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim ds As New DataSet()
        Dim da As New OleDbDataAdapter(sql, cn)
        da.Fill(ds)
        cb.DisplayMember = "id_name"
        cb.ValueMember = "id"
        cb.DataSource = ds.Tables(0)
    End Sub

    '查询
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The SQL text and the parameter list grow together. OLE DB binds ? markers by position,
        ' not by name, so each criterion appends its fragment and its parameters in the same
        ' order.
        Dim cn As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim pars As New List(Of OleDbParameter)
        ' "where 1=1" lets every criterion begin with " and", whether or not an earlier one was
        ' added; with no box checked the query returns all members.
        Dim ss As String = "select id_num,id_truename,id_sex,id_age,id_class,id_pass,id_mar,id_tel,id_sj from members_user where 1=1 "
        Dim str As String = Trim(TextBox1.Text)

        If CheckBox1.Checked Then
            ' Empty text with the box checked stops the search before any query runs.
            If str.Length = 0 Then
                MessageBox.Show("请输入会员编号或会员姓名", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            ' IsNumeric picks the column: "123" matches id_num like "%123%", while a name matches
            ' id_truename; both share the one parameter below, whose name does not matter to
            ' positional binding.
            If IsNumeric(str) Then
                ss = ss & " and id_num like ?"
            Else
                ss = ss & " and id_truename like ?"
            End If
            pars.Add(New OleDbParameter("@id_num", "%" & str & "%"))
        End If
        If CheckBox2.Checked Then
            ss = ss & " and id_sex=?"
            pars.Add(New OleDbParameter("@id_sex", IIf(ComboBox1.Text = "男", "m", "f")))
        End If
        If CheckBox3.Checked Then
            Dim start_age As String = Trim(TextBox2.Text)
            Dim end_age As String = Trim(TextBox3.Text)
            ' Both ages must pass IsNumeric before CInt runs on them; otherwise the form reports a
            ' bad format and returns without searching.
            If Not IsNumeric(start_age) OrElse Not IsNumeric(end_age) Then
                MsgBox("年龄填写的格式不正确", MsgBoxStyle.OkOnly, "红豆婚介管理软件")
                TextBox2.Focus()
                Exit Sub
            End If
            ' Equal bounds pass this check: 30 and 30 give id_age>=30 and id_age<=30, which
            ' matches a single age.
            If CInt(start_age) > CInt(end_age) Then
                MsgBox("年龄二要大于年龄一", MsgBoxStyle.OkOnly, "红豆婚介管理软件")
                TextBox3.Focus()
                Exit Sub
            End If
            ' Two markers need two parameters, added start first and end second, to match their
            ' order in the text.
            ss = ss & " and id_age>=? and id_age<=?"
            pars.Add(New OleDbParameter("@id_age1", CInt(start_age)))
            pars.Add(New OleDbParameter("@id_age2", CInt(end_age)))
        End If
        If CheckBox4.Checked Then
            ss = ss & " and id_mar=?"
            ' SelectedValue is the id of the bound lookup row, so the filter compares stored ids
            ' rather than display names.
            pars.Add(New OleDbParameter("@id_mar", ComboBox2.SelectedValue))
        End If
        If CheckBox5.Checked Then
            ss = ss & " and id_edu=?"
            pars.Add(New OleDbParameter("@id_edu", ComboBox3.SelectedValue))
        End If
        If CheckBox6.Checked Then
            ss = ss & " and id_money=?"
            pars.Add(New OleDbParameter("@id_money", ComboBox4.SelectedValue))
        End If
        If CheckBox7.Checked Then
            ss = ss & " and id_work=?"
            pars.Add(New OleDbParameter("@id_work", ComboBox5.SelectedValue))
        End If
        If CheckBox8.Checked Then
            ss = ss & " and id_class=?"
            pars.Add(New OleDbParameter("@id_class", ComboBox6.SelectedValue))
        End If
        If CheckBox9.Checked Then
            ss = ss & " and id_pass=?"
            pars.Add(New OleDbParameter("@id_pass", ComboBox7.SelectedValue))
        End If
        If CheckBox10.Checked Then
            ' The photo filter has no marker and adds no parameter, so it leaves the positions of
            ' the earlier parameters unchanged.
            ss = ss & " and id_num in (select id_num from members_photo)"
        End If

        ' The ordering clause is appended after all criteria; AddRange attaches the parameters in
        ' list order, matching the markers from left to right.
        Dim da As New OleDbDataAdapter(ss & " order by id_num desc", cn)
        da.SelectCommand.Parameters.AddRange(pars.ToArray())
        Dim ds As New DataSet()
        da.Fill(ds)
        ' These settings give one read-only selected row, so CurrentRow identifies exactly one
        ' member for Button2.
        DataGridView1.AllowUserToAddRows = False
        DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        DataGridView1.ReadOnly = True
        DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        DataGridView1.MultiSelect = False
        DataGridView1.DataSource = ds.Tables(0)
        Label4.Text = "总共查找到会员：" & ds.Tables(0).Rows.Count & "位"
        ' Opening a profile is possible only when the search returned at least one row.
        Button2.Enabled = ds.Tables(0).Rows.Count > 0

        ' The columns are generated when DataSource is set, so headings and widths can be set only
        ' after binding. CellFormatting keys on these heading texts, so a heading changed here
        ' must also be changed there.
        DataGridView1.Columns("id_num").HeaderText = "会员编号"
        DataGridView1.Columns("id_num").Width = "60"
        DataGridView1.Columns("id_truename").HeaderText = "姓名"
        DataGridView1.Columns("id_truename").Width = "70"
        DataGridView1.Columns("id_sex").HeaderText = "性别"
        DataGridView1.Columns("id_sex").Width = "40"
        DataGridView1.Columns("id_age").HeaderText = "年龄"
        DataGridView1.Columns("id_age").Width = "40"
        DataGridView1.Columns("id_class").HeaderText = "会员类型"
        DataGridView1.Columns("id_class").Width = "70"
        DataGridView1.Columns("id_pass").HeaderText = "状态"
        DataGridView1.Columns("id_pass").Width = "60"
        DataGridView1.Columns("id_mar").HeaderText = "婚姻"
        DataGridView1.Columns("id_mar").Width = "50"
        DataGridView1.Columns("id_tel").HeaderText = "电话"
        DataGridView1.Columns("id_tel").Width = "90"
        DataGridView1.Columns("id_sj").HeaderText = "手机"
        DataGridView1.Columns("id_sj").Width = "100"
    End Sub

    Private Sub DataGridView1_CellFormatting(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DataGridView1.CellFormatting
        ' Only the displayed value is replaced; the bound table keeps the stored codes.
        Select Case DataGridView1.Columns(e.ColumnIndex).HeaderText
            Case "性别"
                e.Value = myBasic.GetSx_sex(e.Value)
            Case "会员类型"
                e.Value = myBasic.NumtoClassName_CodeXML(e.Value)
            Case "婚姻"
                e.Value = myBasic.GetSx_mar(e.Value)
            Case "状态"
                e.Value = myBasic.NumtoStateName_CodeXML(e.Value)
        End Select
    End Sub

    '会员档案
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Both conditions must hold, so an empty grid or a grid without a current row opens
        ' nothing.
        If DataGridView1.RowCount > 0 AndAlso DataGridView1.CurrentRow IsNot Nothing Then
            Dim f1 As New MemberInfo(DataGridView1.CurrentRow.Cells("id_num").Value)
            SetMid(f1)
            ' ShowDialog blocks until the profile closes. The grid is not requery'd afterwards, so
            ' changes appear only after another search.
            f1.ShowDialog()
        End If
    End Sub

    Private Sub DataGridView1_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        ' RowIndex -1 is the column header row, so a double-click on a heading does nothing.
        If e.RowIndex > -1 Then
            ' Moving CurrentCell to the clicked row changes CurrentRow, which Button2_Click reads.
            DataGridView1.CurrentCell = DataGridView1.Rows(e.RowIndex).Cells(0)
            ' PerformClick reuses Button2's handler. Any row being present means the last search
            ' enabled Button2.
            Button2.PerformClick()
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' One handler serves all three text boxes. Because Leave fires when focus moves to Button1,
    ''' the converted text is in place before Button1_Click reads it.
    ''' </summary>
    Private Sub TextBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.Leave, TextBox2.Leave, TextBox3.Leave
        CType(sender, TextBox).Text = myBasic.ToDBC(CType(sender, TextBox).Text)
    End Sub
End Class
