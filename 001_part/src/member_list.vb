Imports System.Data.OleDb
Imports System.Configuration

''' <summary>
''' 会员管理: members filtered by the tree (status, type, join date, age, memberships ending within a
''' month) or by number/name, one page at a time. The current row's id_num is kept in
''' member_listdata_cell for 会员›打开会员档案.
''' </summary>
Public Class member_list
    ''' <summary>
    ''' Shared by CellFormatting and TextBox1_Leave.
    ''' </summary>
    Dim myBasic As New Basic
    ''' <summary>
    ''' LoadData counts the rows by fetching the whole result of the current query.
    ''' </summary>
    Dim rowsall As Integer = 0 '总共有行数
    Dim pageSize As Integer = 20  '每页显示行数
    ''' <summary>
    ''' pageCount is the number of pages rounded up; pageCurrent is 1-based, and 0 when there are no
    ''' rows.
    ''' </summary>
    Dim pageCount As Integer = 0 '总页数
    Dim pageCurrent As Integer = 0 '当前第几页
    ''' <summary>
    ''' nCurrent is the zero-based offset of the first row shown and stays (pageCurrent-1)*pageSize.
    ''' RowPostPaint adds it to the row index to number the rows.
    ''' </summary>
    Dim nCurrent As Integer = 0 '当前记录数
    ''' <summary>
    ''' selectsql and selectpars hold the last query, so the paging buttons can fetch another page
    ''' without the caller.
    ''' </summary>
    Dim selectsql As String = "" '分页时用的sql语句
    Dim selectpars As New List(Of Object) '分页时用的参数
    ''' <summary>
    ''' The select list has no where or order clause; each caller appends its own.
    ''' </summary>
    Const fields As String = "select id_num,id_truename,id_sex,id_age,id_class,id_pass,id_mar,id_tel,id_sj,id_date,id_end_date,id_bz from members_user"

    Private Sub member_list_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim mycon As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim myDR As OleDbDataReader
        mycon.Open()
        ' The status and type branches take their children from the lookup tables; the node Name is the id.
        myDR = New OleDbCommand("select id,id_name from whz_pass order by id asc", mycon).ExecuteReader
        While myDR.Read
            ' The reader is read to its end and then closed before the next ExecuteReader on the
            ' same open connection.
            TreeView1.Nodes("root0").Nodes.Add(myDR(0), myDR(1))
        End While
        myDR.Close()
        myDR = New OleDbCommand("select id,id_name from members_dj order by id_order asc", mycon).ExecuteReader
        While myDR.Read
            TreeView1.Nodes("root1").Nodes.Add(myDR(0), myDR(1))
        End While
        mycon.Close()
        TreeView1.ExpandAll()
        ' Label3 gets only a prefix here; LoadData appends the count and "位".
        Label3.Text = "所有会员：共有会员"
        LoadData(fields & " order by id_num desc")
    End Sub

    ''' <summary>
    ''' 为数据表格加载会员数据；pars fill the ? markers of sql in order.
    ''' </summary>
    Public Sub LoadData(ByVal sql As String, ByVal ParamArray pars() As Object)
        DataGridView1.AllowUserToAddRows = False
        DataGridView1.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
        DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        DataGridView1.ColumnHeadersDefaultCellStyle.WrapMode = DataGridViewTriState.False
        DataGridView1.ReadOnly = True
        DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        DataGridView1.MultiSelect = False
        selectsql = sql
        ' Copying pars keeps the values for every later page fetch of this query.
        selectpars = New List(Of Object)(pars)
        ' gettb(0, 0) fills every row only to count them; the page itself is fetched again in
        ' ShowPage.
        rowsall = gettb(0, 0).Rows.Count
        ' &= appends the count, so each caller must reset Label3 to a prefix first, as Load,
        ' AfterSelect and Button1_Click do.
        Label3.Text &= rowsall & "位"
        nCurrent = 0
        pageCurrent = IIf(rowsall = 0, 0, 1)
        ' With 45 rows and 20 per page, (45+19)/20 = 3.2 and Int gives 3 pages; with 40 rows,
        ' 59/20 = 2.95 gives 2; with 0 rows, 19/20 gives 0.
        pageCount = Int((rowsall + pageSize - 1) / pageSize)
        ToolStripLabel1.Text = rowsall.ToString
        ToolStripLabel4.Text = pageCount.ToString
        ' Both buttons need a row to act on.
        Button2.Enabled = rowsall > 0
        Button3.Enabled = rowsall > 0
        ShowPage()

        Dim mycn As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        mycn.Open()
        ' This count covers the whole table and ignores the current filter, unlike Label3.
        Label5.Text = "当前数据库中共有会员" & New OleDbCommand("select count(*) from members_user", mycn).ExecuteScalar() & "位"
        mycn.Close()
    End Sub

    ''' <summary>
    ''' Rows start to start+count-1 of the current query (count 0: all rows).
    ''' </summary>
    Function gettb(ByVal start As Integer, ByVal count As Integer) As DataTable
        Dim conn As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim da As New OleDbDataAdapter(selectsql, conn)
        Dim ds As New DataSet
        For Each p As Object In selectpars
            ' The parameters are added again for each new adapter, named "?" and in stored order,
            ' since binding is positional.
            da.SelectCommand.Parameters.AddWithValue("?", p)
        Next
        ' Fill skips start rows and keeps at most count rows, and a count of 0 keeps them all. For
        ' example, start 40 and count 20 give rows 41–60.
        da.Fill(ds, start, count, "members_user")
        gettb = ds.Tables("members_user")
    End Function

    ''' <summary>
    ''' The caller must set pageCurrent and nCurrent before this runs.
    ''' </summary>
    Private Sub ShowPage()
        ToolStripLabel3.Text = pageCurrent.ToString
        DataGridView1.DataSource = gettb(nCurrent, pageSize)
        ' Every page gets the headings and widths: under Mono a new DataSource rebuilds the columns.
        DataGridView1.Columns("id_num").HeaderText = "会员编号"
        DataGridView1.Columns("id_num").Width = "60"
        DataGridView1.Columns("id_truename").HeaderText = "姓名"
        DataGridView1.Columns("id_truename").Width = "60"
        DataGridView1.Columns("id_sex").HeaderText = "性别"
        DataGridView1.Columns("id_sex").Width = "40"
        DataGridView1.Columns("id_age").HeaderText = "年龄"
        DataGridView1.Columns("id_age").Width = "40"
        DataGridView1.Columns("id_class").HeaderText = "会员类型"
        DataGridView1.Columns("id_class").Width = "70"
        DataGridView1.Columns("id_pass").HeaderText = "状态"
        DataGridView1.Columns("id_pass").Width = "60"
        DataGridView1.Columns("id_mar").HeaderText = "婚姻"
        DataGridView1.Columns("id_mar").Width = "40"
        DataGridView1.Columns("id_tel").HeaderText = "电话"
        DataGridView1.Columns("id_tel").Width = "80"
        DataGridView1.Columns("id_sj").HeaderText = "手机"
        DataGridView1.Columns("id_sj").Width = "90"
        DataGridView1.Columns("id_date").HeaderText = "入会时间"
        DataGridView1.Columns("id_date").Width = "100"
        DataGridView1.Columns("id_end_date").HeaderText = "到期时间"
        DataGridView1.Columns("id_end_date").Width = "100"
        DataGridView1.Columns("id_bz").HeaderText = "备注"
        DataGridView1.Columns("id_bz").Width = "100"
        ' A direct call refreshes member_listdata_cell for the new page, even when the grid raises
        ' no SelectionChanged.
        DataGridView1_SelectionChanged(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' 更换显示内容
    ''' </summary>
    Private Sub TreeView1_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        Dim num As String = e.Node.Name
        TextBox1.Text = ""
        Label3.Text = e.Node.Text & "：共有会员"
        ' Root nodes have no parent: root4 lists memberships that are ending, and any other root
        ' lists every member.
        If e.Node.Parent Is Nothing Then
            If num = "root4" Then
                ' The markers receive one month from today, then today. This selects end dates
                ' after today and up to one month ahead, for id_class above 0, soonest first.
                LoadData(fields & " where id_end_date<=? and id_end_date>? and id_class>0 order by id_end_date asc", Date.Today.AddMonths(1), Date.Today)
            Else
                LoadData(fields & " order by id_num desc")
            End If
        ElseIf e.Node.Parent.Name = "root0" Then
            ' CInt turns the node key, a status id from whz_pass, into the parameter.
            LoadData(fields & " where id_pass=? order by id_num desc", CInt(num))
        ElseIf e.Node.Parent.Name = "root1" Then
            LoadData(fields & " where id_class=? order by id_num desc", CInt(num))
        ElseIf e.Node.Parent.Name = "root2" Then
            ' The child names "2", "3" and "4" start the range seven days ago, on the first of
            ' this month, and on the first of this year; any other name keeps today, which means
            ' joined today.
            Dim s1 As Date = Date.Today
            If num = "2" Then s1 = Date.Today.AddDays(-7)
            If num = "3" Then s1 = DateSerial(Year(Now), Month(Now), 1)
            If num = "4" Then s1 = DateSerial(Year(Now), 1, 1)
            LoadData(fields & " where id_date>=? order by id_date desc", s1)
        ElseIf e.Node.Parent.Name = "root3" Then
            ' The node Name holds the age range, e.g. "26-30".
            Dim ages() As String = num.Split("-"c)
            ' For "26-30", both 26 and 30 are included by >= and <=.
            LoadData(fields & " where id_age>=? and id_age<=? order by id_age asc", CInt(ages(0)), CInt(ages(1)))
        End If
    End Sub

    Private Sub DataGridView1_CellFormatting(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DataGridView1.CellFormatting
        ' The match uses the headings set in ShowPage, so the two must agree.
        Select Case DataGridView1.Columns(e.ColumnIndex).HeaderText
            Case "性别"
                e.Value = myBasic.GetSx_sex(e.Value)
            Case "会员类型"
                e.Value = myBasic.NumtoClassName_CodeXML(e.Value)
            Case "婚姻"
                e.Value = myBasic.GetSx_mar(e.Value)
            Case "状态"
                e.Value = myBasic.NumtoStateName_CodeXML(e.Value)
            Case "入会时间", "到期时间"
                ' DBNull dates are left as they are; other dates are formatted with literal 年/月/日
                ' between the parts.
                If Not IsDBNull(e.Value) Then e.Value = Format(e.Value, "yyyy'年'MM'月'dd'日'")
        End Select
    End Sub

    ''' <summary>
    ''' 为每行标识序号
    ''' </summary>
    Private Sub DataGridView1_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles DataGridView1.RowPostPaint
        Dim b As New SolidBrush(DataGridView1.RowHeadersDefaultCellStyle.ForeColor)
        ' The number counts across pages: on page 2 the first row shows nCurrent 20 + 0 + 1 = 21.
        ' It is drawn 20 pixels right of and 4 pixels below the row's top-left corner.
        e.Graphics.DrawString((nCurrent + e.RowIndex + 1).ToString(System.Globalization.CultureInfo.CurrentUICulture), DataGridView1.DefaultCellStyle.Font, b, e.RowBounds.Location.X + 20, e.RowBounds.Location.Y + 4)
    End Sub

    ''' <summary>
    ''' 打开会员档案 reads member_listdata_cell: it follows the current row, or the first row shown.
    ''' </summary>
    Private Sub DataGridView1_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView1.SelectionChanged
        ' This handler also runs by direct call with Nothing arguments; it reads only the grid.
        If DataGridView1.CurrentRow IsNot Nothing Then
            member_listdata_cell = DataGridView1.CurrentRow.Cells("id_num").Value
        ElseIf DataGridView1.RowCount > 0 Then
            member_listdata_cell = DataGridView1.Rows(0).Cells("id_num").Value
        End If
        ' The string copy is refreshed on every run, so it stays in step with the value.
        member_listdata_cell_str = CStr(member_listdata_cell)
    End Sub

    Private Sub DataGridView1_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        If e.RowIndex > -1 Then
            ' Moving CurrentCell to the clicked row makes it the row that Button2_Click reads.
            DataGridView1.CurrentCell = DataGridView1.Rows(e.RowIndex).Cells(0)
            Button2.PerformClick()
        End If
    End Sub

    '查找
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim str As String = Trim(TextBox1.Text)
        If Len(str) = 0 Then
            MessageBox.Show("请输入会员编号或会员姓名", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' ChrW adds curly quotation marks around the search text in the heading.
        Label3.Text = "查找" & ChrW(&H201C) & str & ChrW(&H201D) & "：共有会员"
        If IsNumeric(str) Then
            ' Numeric text here is an exact id match, unlike the partial match in member_Search.
            LoadData(fields & " where id_num=? order by id_num desc", CInt(str))
        Else
            LoadData(fields & " where id_truename like ? order by id_num desc", "%" & str & "%")
        End If
    End Sub

    '会员档案
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If DataGridView1.RowCount > 0 Then
            ' The handler is called first so that member_listdata_cell reflects the current row,
            ' even when the selection has not changed since the page loaded.
            DataGridView1_SelectionChanged(Nothing, Nothing)
            Dim f1 As New MemberInfo(member_listdata_cell)
            SetMid(f1)
            f1.ShowDialog()
        End If
    End Sub

    '个人相册
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If DataGridView1.RowCount > 0 Then
            ' This is refreshed in the same way as in Button2_Click, before the album opens for
            ' that member.
            DataGridView1_SelectionChanged(Nothing, Nothing)
            Dim f1 As New member_album(member_listdata_cell)
            SetMid(f1)
            f1.ShowDialog()
        End If
    End Sub

    Private Sub TextBox1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.Leave
        ' This runs before Button1_Click reads TextBox1 when focus moves to the button.
        TextBox1.Text = myBasic.ToDBC(TextBox1.Text)
    End Sub

#Region "翻页"
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        ' On page 1, or with no rows, nothing is fetched.
        If pageCurrent > 1 Then
            pageCurrent = 1
            nCurrent = 0
            ShowPage()
        End If
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        If pageCurrent > 1 Then
            pageCurrent = pageCurrent - 1
            ' Stepping the offset back by pageSize keeps nCurrent equal to
            ' (pageCurrent-1)*pageSize.
            nCurrent = nCurrent - pageSize
            ShowPage()
        End If
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        ' pageCount 0 with pageCurrent 0 fails this test, so an empty result never pages.
        If pageCurrent < pageCount Then
            pageCurrent = pageCurrent + 1
            nCurrent = nCurrent + pageSize
            ShowPage()
        End If
    End Sub

    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click
        If pageCurrent < pageCount Then
            pageCurrent = pageCount
            ' With 45 rows: pageCount 3 gives offset 40, and the page shows rows 41–45.
            nCurrent = (pageCount - 1) * pageSize
            ShowPage()
        End If
    End Sub
#End Region
End Class
