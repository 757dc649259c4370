''' <summary>
''' Shows orders in a grid one page at a time, filtered by the selected tree node or by a member
''' number typed into TextBox1. The tree handler, the search button and the delete button each build
''' a SELECT with the same ten columns and pass it to LoadData. LoadData sets up the grid, calls
''' upPage to count the rows, set the paging fields and show page one, then calls SetColumns and
''' writes whole-table totals to Label5. The four paging buttons share pageCurrent, nCurrent,
''' pageSize, pageCount and selectsql with upPage, and each one refetches a single page through
''' gettb. CellFormatting matches columns by the headings that SetColumns assigns, so it depends on
''' SetColumns having run after every rebind.
''' </summary>
Public Class order_main
    ''' <summary>
    ''' Supplies the code-to-name lookups used by CellFormatting and the text conversion used by
    ''' TextBox1_Leave.
    ''' </summary>
    Dim myBasic As New Basic
    Dim rowsall As Integer = 0 '总共有行数
    ''' <summary>
    ''' upPage lowers this to 14 when the form is 600 pixels tall or less and nothing sets it back,
    ''' so once lowered it stays 14 for the life of the form.
    ''' </summary>
    Dim pageSize As Integer = 20  '每页显示行数
    Dim pageCount As Integer = 0 '总页数
    Dim pageCurrent As Integer = 0 '当前第几页
    ''' <summary>
    ''' Zero-based offset of the first row on the current page, passed to Fill as the start record;
    ''' the paging buttons keep it equal to (pageCurrent - 1) * pageSize.
    ''' </summary>
    Dim nCurrent As Integer = 0 '当前记录数
    Dim i As Integer = 0 '累加变量
    ''' <summary>
    ''' Query behind the current result, saved by upPage so the paging buttons can run it again for
    ''' other pages.
    ''' </summary>
    Dim selectsql As String = "" '分页时用的sql语句
    ''' <summary>
    ''' Filled by the tree and search handlers before they call LoadData.
    ''' </summary>
    Dim sql As String = ""

    Private Sub order_main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Every method here builds its own connection from the "DNS" connection string and closes
        ' it when done; no connection is kept between calls.
        Dim mycon As New OleDb.OleDbConnection(System.Configuration.ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim mycom As OleDb.OleDbCommand
        Dim myDR As OleDb.OleDbDataReader
        Dim strSQL As String = ""

        Dim linkroot2 As New TreeNode
        ' Only the root2 node is created here; TreeView1_AfterSelect tells the branches apart by
        ' the parent's Name, so this Name must stay "root2".
        linkroot2.Tag = "0"
        linkroot2.Text = "按红娘分类"
        linkroot2.Name = "root2"


        mycon.Open()

        strSQL = "select id,admin_name from members_admin order by id asc"
        mycom = New OleDb.OleDbCommand(strSQL, mycon)
        myDR = mycom.ExecuteReader
        While myDR.Read
            ' Nodes.Add(key, text) makes the admin id the child's Name and admin_name its Text;
            ' TreeView1_AfterSelect later reads that Name as the id_user filter value.
            linkroot2.Nodes.Add(myDR(0), myDR(1))
        End While

        mycon.Close()

        TreeView1.Nodes.Add(linkroot2)
        TreeView1.ExpandAll()

    End Sub
    ''' <param name="sql">sql语句</param>
    ''' <param name="table">表单名</param>
    ''' <param name="dgv">控件名称</param>
    Public Sub upPage(ByVal sql As String, ByVal table As String, ByVal dgv As DataGridView)
        ' Loads the whole result into a DataSet only to count rows and total amounts; the grid
        ' itself is filled from a second, paged query run by gettb.
        Dim mycn As New OleDb.OleDbConnection(System.Configuration.ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim myDa As OleDb.OleDbDataAdapter

        Dim myDs As DataSet

        Dim rowLess As Integer
        Dim i As Integer

        ' Smaller forms show fewer rows per page, so the page count below is worked out with the
        ' reduced size.
        If Me.Height <= 600 Then
            pageSize = 14
        End If
        mycn.Open()
        myDs = New DataSet
        myDa = New OleDb.OleDbDataAdapter(sql, mycn)
        myDa.Fill(myDs, table)
        ' The count comes from the full result, so it covers every page and not only the one
        ' shown.
        rowsall = myDs.Tables(0).Rows.Count
        mycn.Close()

        ' Appends to whatever prefix the caller left in Label3 (for example the node text plus
        ' "：共有订单"), so callers must reset Label3 before each load or the text builds up.
        Label3.Text &= rowsall & "条"
        ' With no rows the navigation buttons and Button2/Button4 are disabled and every counter
        ' reads zero; the grid is still rebound below because the DataSource assignment after this
        ' If runs in both branches.
        If rowsall = 0 Then '显示不了任何东西
            ToolStripButton1.Enabled = False
            ToolStripButton2.Enabled = False
            ToolStripButton3.Enabled = False
            ToolStripButton4.Enabled = False
            pageCurrent = 0
            pageCount = 0
            rowsall = 0
            dgv.DataSource = Nothing
            ToolStripLabel1.Text = rowsall.ToString
            ToolStripLabel3.Text = pageCurrent.ToString
            ToolStripLabel4.Text = pageCount.ToString
            Button2.Enabled = False
            Button4.Enabled = False
        Else
            ToolStripButton1.Enabled = True
            ToolStripButton2.Enabled = True
            ToolStripButton3.Enabled = True
            ToolStripButton4.Enabled = True
            pageCurrent = 1
            nCurrent = 0
            rowLess = rowsall Mod pageSize
            ' With 45 rows and 20 per page this returns 3; the current page is reset to 1 and the
            ' offset to 0 above.
            pageCount = getPageCount(rowsall, pageSize)
            ToolStripLabel1.Text = rowsall.ToString
            ToolStripLabel3.Text = pageCurrent.ToString
            ToolStripLabel4.Text = pageCount.ToString
            Button2.Enabled = True
            Button4.Enabled = True

        End If
        ' Saved before binding so a later paging click reruns exactly this query.
        selectsql = sql
        dgv.DataSource = gettb(selectsql, nCurrent, pageCurrent, pageSize, "members_order")

        Dim jine As Double = 0
        ' The sum covers every row of the result, not only the page now in the grid. Paging does
        ' not recompute it.
        For i = 0 To myDs.Tables(0).Rows.Count - 1
            jine = jine + Convert.ToDouble(Replace(myDs.Tables(0).Rows(i)("id_money").ToString, "￥", ""))
        Next
        ' FormatCurrency applies the current culture's currency format, and the "元" suffix is
        ' added after it.
        Label3.Text &= "，共计：" & FormatCurrency(jine, 2) & "元。"
    End Sub


    ''' <summary>
    ''' Ceiling division. For 40 rows at 20 per page, i = 2 and 2 * 20 = 40, so the result is 2; for
    ''' 41 rows, i = Int(2.05) = 2 and 40 ≠ 41, so the result is 3. Zero rows gives 0.
    ''' </summary>
    Function getPageCount(ByVal RecordCount As Integer, ByVal rcPerPage As Integer) As Integer
        '分页按钮的计算过程
        '当记录条数可以按页数整除时，用总记录数整除页面大小，否则用总记录条数整除页面大小后加1，得到总页数
        Dim rc, i As Integer
        ' "/" divides as floating point and Int drops the fraction, so for non-negative counts i
        ' is the number of full pages.
        i = Int(RecordCount / rcPerPage)
        If i * rcPerPage = RecordCount Then
            rc = i
        Else
            rc = i + 1
        End If
        getPageCount = rc
    End Function

    ''' <summary>
    ''' Fill with a start record and a maximum count runs the whole query, skips nCurrent rows and
    ''' keeps at most pagesize rows. Each page therefore reads from the first row again, and Fill
    ''' opens and closes the connection itself.
    ''' </summary>
    Function gettb(ByVal sql As String, ByVal nCurrent As Integer, ByVal pagecurrent As Integer, ByVal pagesize As Integer, ByVal tablename As String) As DataTable
        Dim conn As New OleDb.OleDbConnection(System.Configuration.ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim ds As New DataSet
        Dim da As OleDb.OleDbDataAdapter

        da = New OleDb.OleDbDataAdapter(sql, conn)

        da.Fill(ds, nCurrent, pagesize, tablename)

        ' tablename only names the DataTable inside the DataSet; the query decides which rows come
        ' back, so the different names passed by upPage and the paging buttons give the same data.
        gettb = ds.Tables(tablename)

    End Function
    ''' <summary>
    ''' 为数据表格加载订单数据
    ''' </summary>
    Public Sub LoadData(ByVal sql As String)
        ' The grid is configured before binding, and SetColumns must run after upPage because the
        ' named columns exist only once a DataSource is bound.
        DataGridView1.Refresh()

        '禁止添加行
        DataGridView1.AllowUserToAddRows = False
        '设置行高和列宽是否随着内容而调整，None表示不调整
        DataGridView1.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
        DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        '禁止折行
        DataGridView1.ColumnHeadersDefaultCellStyle.WrapMode = DataGridViewTriState.False
        'True代表禁止编辑
        DataGridView1.ReadOnly = True
        '点击一个单元格，整行都被选中
        DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        '设置文本内容超过一行时折行
        DataGridView1.RowsDefaultCellStyle.WrapMode = DataGridViewTriState.True

        '为数据表格添加数据内容
        upPage(sql, "members_order", DataGridView1)
        ' Each query in this form selects the same ten columns, which SetColumns looks up by name.
        SetColumns()
        '得到订单记录的数量
        Dim mycn As New OleDb.OleDbConnection(System.Configuration.ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim mycom As OleDb.OleDbCommand
        Dim myDr As OleDb.OleDbDataReader

        mycn.Open()
        ' Reuses the ByVal parameter as scratch space, so the caller's query string is not
        ' affected. The count covers the whole members_order table, whatever filter is showing.
        sql = "select count(id) from members_order"
        mycom = New OleDb.OleDbCommand(sql, mycn)
        myDr = mycom.ExecuteReader
        If myDr.Read Then
            Label5.Text = "当前数据库中共有订单" & myDr(0) & "条"
        End If
        mycn.Close()

        ' The same connection object is opened again after Close for the second query.
        mycn.Open()
        sql = "select sum(id_money) from members_order"
        mycom = New OleDb.OleDbCommand(sql, mycn)
        myDr = mycom.ExecuteReader
        If myDr.Read Then
            ' SUM over a table with no rows returns NULL, which is shown as a zero amount.
            If myDr.IsDBNull(0) Then
                Label5.Text &= "，共计" & FormatCurrency(0, 2) & "元。"
            Else
                Label5.Text &= "，共计" & FormatCurrency(myDr(0), 2) & "元。"
            End If
        End If
        mycn.Close()

    End Sub
    ''' <summary>
    ''' Headings and widths; every page sets them again, since under Mono a new DataSource rebuilds
    ''' the columns.
    ''' </summary>
    Private Sub SetColumns()
        '配置表头信息
        DataGridView1.Columns.Item("id_no").HeaderText = "订单编号"
        ' Width gets a string that VB converts to an Integer. Columns.Item returns Nothing for a
        ' name the bound result lacks, so the property access would then fail. The HeaderText
        ' values set here are the keys CellFormatting matches on.
        DataGridView1.Columns.Item("id_no").Width = "80"
        DataGridView1.Columns.Item("id_date").HeaderText = "下单时间"
        DataGridView1.Columns.Item("id_date").Width = "110"
        DataGridView1.Columns.Item("id_num").HeaderText = "会员ID"
        DataGridView1.Columns.Item("id_num").Width = "70"
        DataGridView1.Columns.Item("id_from_date").HeaderText = "开始时间"
        DataGridView1.Columns.Item("id_from_date").Width = "90"
        DataGridView1.Columns.Item("id_end_date").HeaderText = "结束时间"
        DataGridView1.Columns.Item("id_end_date").Width = "90"
        DataGridView1.Columns.Item("id_pay").HeaderText = "支付方式"
        DataGridView1.Columns.Item("id_pay").Width = "70"
        DataGridView1.Columns.Item("id_pay_class").HeaderText = "服务项目"
        DataGridView1.Columns.Item("id_pay_class").Width = "70"
        DataGridView1.Columns.Item("id_money").HeaderText = "金额"
        DataGridView1.Columns.Item("id_money").Width = "80"
        DataGridView1.Columns.Item("id_zt").HeaderText = "状态"
        DataGridView1.Columns.Item("id_zt").Width = "60"
        DataGridView1.Columns.Item("id_user").HeaderText = "红娘"
        DataGridView1.Columns.Item("id_user").Width = "60"
    End Sub
    ''' <summary>
    ''' 更换显示内容
    ''' </summary>
    Private Sub TreeView1_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        ' The node Name serves both as the branch key and as the filter value; it is joined into
        ' the WHERE text as is.
        Dim str As String = e.Node.Text
        Dim num As String = e.Node.Name
        Dim s As String
        Dim dt3 As Date = Now
        Dim s1 As Date = Now
        Dim s2 As Date = Now
        '单击节点时改变标题

        s = e.Node.Name
        ' upPage appends the row count and the amount total to this prefix.
        Label3.Text = str & "：共有订单"

        ' Top-level nodes have no parent and fall to the Else branch, which lists every order.
        If TreeView1.SelectedNode.Parent IsNot Nothing Then '按父节点分配工作

            If TreeView1.SelectedNode.Parent.Name = "root0" Then 'root0的子节点
                '所有订单
                sql = "select id_no,id_date,id_num,id_from_date,id_end_date,id_pay,id_pay_class,id_money,id_zt,id_user from members_order where id_zt=" & num & "  order by id_date desc"
                LoadData(sql)

            ElseIf TreeView1.SelectedNode.Parent.Name = "root1" Then 'root1的子节点
                '按成功状态分支的子结点
                If num = 1 Then
                    '今天订单信息
                    s1 = FormatDateTime(DateTime.Now, DateFormat.LongDate)
                    ' Converting the LongDate string back to a Date drops the time, so s1 is today
                    ' at midnight; the window runs from then up to and including the present
                    ' moment, for orders with id_zt = 3.
                    s2 = Now
                    ' Dates are turned into text by VB's implicit Date-to-String conversion in the
                    ' current culture and placed between # marks, which the database reads as date
                    ' literals.
                    sql = "select id_no,id_date,id_num,id_from_date,id_end_date,id_pay,id_pay_class,id_money,id_zt,id_user from members_order where id_zt=3 and id_date>=#" & s1 & "#  and id_date<=#" & s2 & "# order by id_date desc"
                    LoadData(sql)

                ElseIf num = 2 Then
                    '昨天信息信息
                    s1 = FormatDateTime(Date.Now.AddDays(-1), DateFormat.LongDate)
                    ' Yesterday at midnight up to, but not including, today at midnight.
                    s2 = FormatDateTime(DateTime.Now, DateFormat.LongDate)
                    sql = "select id_no,id_date,id_num,id_from_date,id_end_date,id_pay,id_pay_class,id_money,id_zt,id_user from members_order where id_zt=3 and id_date>=#" & s1 & "#  and id_date<#" & s2 & "# order by id_date desc"
                    LoadData(sql)

                ElseIf num = 3 Then
                    '本周信息信息
                    s1 = FormatDateTime(Date.Now.AddDays(-7), DateFormat.LongDate)
                    ' Runs from midnight seven days ago until now, a rolling seven days rather
                    ' than a calendar week.
                    s2 = Now
                    sql = "select id_no,id_date,id_num,id_from_date,id_end_date,id_pay,id_pay_class,id_money,id_zt,id_user from members_order where id_zt=3 and id_date>=#" & s1 & "#  and id_date<#" & s2 & "# order by id_date desc"
                    LoadData(sql)

                ElseIf num = 4 Then
                    '本月信息信息
                    s1 = DateSerial(Year(Now), Month(Now), "1")
                    ' From midnight on the first day of the current month until now.
                    s2 = Now
                    sql = "select id_no,id_date,id_num,id_from_date,id_end_date,id_pay,id_pay_class,id_money,id_zt,id_user from members_order where id_zt=3 and id_date>=#" & s1 & "#  and id_date<#" & s2 & "# order by id_date desc"
                    LoadData(sql)


                ElseIf num = 5 Then
                    '上月信息信息
                    s1 = DateSerial(Year(Date.Now.AddMonths(-1)), Month(DateTime.Now.AddMonths(-1)), "1")
                    ' From the first of last month up to, but not including, the first of this
                    ' month. In January, AddMonths(-1) moves both Year and Month back, so the
                    ' window covers December of the year before.
                    s2 = DateSerial(Year(Now), Month(Now), "1")
                    sql = "select id_no,id_date,id_num,id_from_date,id_end_date,id_pay,id_pay_class,id_money,id_zt,id_user from members_order where id_zt=3 and id_date>=#" & s1 & "#  and id_date<#" & s2 & "# order by id_date desc"
                    LoadData(sql)

                End If


            ElseIf TreeView1.SelectedNode.Parent.Name = "root2" Then 'root2的子节点
                '按红娘分支的子结点
                sql = "select id_no,id_date,id_num,id_from_date,id_end_date,id_pay,id_pay_class,id_money,id_zt,id_user from members_order where id_user=" & num & "   order by id_date desc"
                LoadData(sql)
            End If
        Else
            '显示所有订单
            sql = "select id_no,id_date,id_num,id_from_date,id_end_date,id_pay,id_pay_class,id_money,id_zt,id_user from members_order  order by id_date desc"
            ' Same column list as every other branch, so SetColumns finds all of its columns.
            LoadData(sql)
        End If

    End Sub
    ''' <summary>
    ''' 打开订单信息
    ''' </summary>
    Private Sub DataGridView1_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        ' AllowUserToAddRows is False, so RowCount counts only data rows. The grid is not reloaded
        ' after the modal dialog closes.
        If DataGridView1.RowCount > 0 Then
            Dim myid_no As Double
            myid_no = DataGridView1.CurrentRow.Cells("id_no").Value
            Dim f1 As New members_order_edit(myid_no)
            SetMid(f1)
            f1.ShowDialog()
        End If

    End Sub
    ''' <summary>
    ''' 刷新表格内容
    ''' </summary>
    Private Sub DataGridView1_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DataGridView1.CellFormatting
        ' Matching is by header text, so it only works after SetColumns has named the columns.
        ' This handler runs for every cell as it is painted, and replaces stored codes with
        ' display text.
        If DataGridView1.Columns(e.ColumnIndex).HeaderText = "支付方式" Then
            e.Value = myBasic.NumtopayName_CodeXML(e.Value)
        End If
        If DataGridView1.Columns(e.ColumnIndex).HeaderText = "服务项目" Then
            e.Value = myBasic.NumtoServiceName_CodeXML(e.Value)
        End If
        If DataGridView1.Columns(e.ColumnIndex).HeaderText = "状态" Then
            e.Value = myBasic.OrderState_Code(e.Value)
        End If
        If DataGridView1.Columns(e.ColumnIndex).HeaderText = "开始时间" Then
            ' Quoted characters in the pattern are written literally, so the date is shown as
            ' four-digit year, two-digit month and two-digit day, with 年, 月 and 日 after each part.
            e.Value = Format(e.Value, "yyyy'年'MM'月'dd'日'")
        End If
        If DataGridView1.Columns(e.ColumnIndex).HeaderText = "结束时间" Then
            e.Value = Format(e.Value, "yyyy'年'MM'月'dd'日'")
        End If

        If DataGridView1.Columns(e.ColumnIndex).HeaderText = "金额" Then
            e.Value = FormatCurrency(e.Value, 2)
        End If
        If DataGridView1.Columns(e.ColumnIndex).HeaderText = "红娘" Then
            e.Value = myBasic.ManageNumToName_Code(e.Value)
        End If


    End Sub
    ''' <summary>
    ''' 为每行标识序号
    ''' </summary>
    Private Sub DataGridView1_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles DataGridView1.RowPostPaint
        ' RowIndex counts within the bound page, so the numbers restart at 1 on every page. The
        ' text is drawn 20 pixels right of and 4 pixels below the row's top-left corner, and a new
        ' brush is made and disposed for each row.
        Dim b As New SolidBrush(DataGridView1.RowHeadersDefaultCellStyle.ForeColor)
        e.Graphics.DrawString((e.RowIndex + 1).ToString(System.Globalization.CultureInfo.CurrentUICulture), DataGridView1.DefaultCellStyle.Font, b, e.RowBounds.Location.X + 20, e.RowBounds.Location.Y + 4)
        b.Dispose()
    End Sub


    '查找
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim str As String
        Dim strLen As Integer
        ' The same check is repeated in Button4_Click, where a non-empty box takes priority over
        ' the tree node when the grid is reloaded after a delete.
        str = Trim(TextBox1.Text)
        strLen = Len(str)
        If strLen = 0 Then
            MessageBox.Show("请输入会员编号", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' The text passes IsNumeric and goes into the WHERE clause unchanged.
        If IsNumeric(str) Then
            sql = "select id_no,id_date,id_num,id_from_date,id_end_date,id_pay,id_pay_class,id_money,id_zt,id_user from members_order where id_num=" & str & " order by id_date desc"
            Label3.Text = "编号为" & str & "：共有订单："
            LoadData(sql)
        Else
            MessageBox.Show("会员编号为数字", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

    End Sub
    ''' <summary>
    ''' 打开订单信息
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Same behaviour as the double-click handler: it opens the edit dialog for the current
        ' row's id_no.
        If DataGridView1.RowCount > 0 Then
            Dim myid_no As Double
            myid_no = DataGridView1.CurrentRow.Cells("id_no").Value
            Dim f1 As New members_order_edit(myid_no)
            SetMid(f1)
            f1.ShowDialog()
        End If

    End Sub
    ''' <summary>
    ''' 删除订单信息
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' The confirm/reject test uses only the current row's id_zt; the loop then checks each
        ' selected row again and skips any whose state is not 1.
        If DataGridView1.RowCount > 0 Then
            Dim myid_no As Double
            Dim myid_state As Integer
            myid_no = DataGridView1.CurrentRow.Cells("id_no").Value
            myid_state = DataGridView1.CurrentRow.Cells("id_zt").Value

            '删除的SQL语句
            Dim strDelete As String = ""
            Dim s, num As String
            Dim dt3 As Date = Now
            Dim s1 As Date = Now
            Dim s2 As Date = Now
            Dim str As String
            Dim i As Integer

            If myid_state = 1 Then '只能删除进行中的订单
                If MessageBox.Show("您确定要删除约见信息吗？", "红豆婚介管理软件", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.OK Then
                    'SQL DELETE instruction
                    Dim myconn As New OleDb.OleDbConnection(System.Configuration.ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
                    Dim mycom As OleDb.OleDbCommand
                    For i = 0 To DataGridView1.SelectedRows.Count - 1 Step +1
                        If CInt(DataGridView1.SelectedRows(i).Cells("id_zt").Value) <> 1 Then Continue For
                        ' Cells(0) is id_no because every query in this form lists id_no first.
                        ' The connection is opened and closed once per deleted row.
                        myid_no = DataGridView1.SelectedRows(i).Cells(0).Value
                        myconn.Open()
                        strDelete = "delete from members_order where id_no=" & myid_no & ""
                        mycom = New OleDb.OleDbCommand(strDelete, myconn)
                        mycom.ExecuteNonQuery()
                        myconn.Close()

                    Next

                    ' After deleting, the grid is rebuilt with the same rules
                    ' TreeView1_AfterSelect uses, so the list matches the current filter again.
                    s = TreeView1.SelectedNode.Name
                    str = TreeView1.SelectedNode.Text
                    num = TreeView1.SelectedNode.Name
                    dt3 = Now
                    s1 = Now
                    s2 = Now
                    Dim findStr As String = Trim(TextBox1.Text)
                    Dim strLen As Integer = Len(findStr)
                    Label3.Text = str & "：共有订单"
                    ' A non-empty search box wins over the tree node. Exit Sub also runs when the
                    ' text is not numeric, and in that case the grid keeps showing the rows from
                    ' before the delete.
                    If strLen > 0 Then
                        If IsNumeric(findStr) Then
                            strDelete = "select id_no,id_date,id_num,id_from_date,id_end_date,id_pay,id_pay_class,id_money,id_zt,id_user from members_order where id_num=" & findStr & " order by id_date desc"
                            Label3.Text = "编号为" & findStr & "：共有订单："
                            LoadData(strDelete)
                        End If
                        Exit Sub

                    End If


                    If TreeView1.SelectedNode.Parent IsNot Nothing Then '按父节点分配工作

                        If TreeView1.SelectedNode.Parent.Name = "root0" Then 'root0的子节点
                            strDelete = "select id_no,id_date,id_num,id_from_date,id_end_date,id_pay,id_pay_class,id_money,id_zt,id_user from members_order where id_zt=" & num & "  order by id_date desc"
                            LoadData(strDelete)
                        ElseIf TreeView1.SelectedNode.Parent.Name = "root1" Then 'root1的子节点
                            If num = 1 Then
                                s1 = FormatDateTime(DateTime.Now, DateFormat.LongDate)
                                s2 = Now
                                strDelete = "select id_no,id_date,id_num,id_from_date,id_end_date,id_pay,id_pay_class,id_money,id_zt,id_user from members_order where id_zt=3 and id_date>=#" & s1 & "#  and id_date<=#" & s2 & "# order by id_date desc"
                                LoadData(strDelete)

                            ElseIf num = 2 Then
                                s1 = FormatDateTime(Date.Now.AddDays(-1), DateFormat.LongDate)
                                s2 = FormatDateTime(DateTime.Now, DateFormat.LongDate)
                                strDelete = "select id_no,id_date,id_num,id_from_date,id_end_date,id_pay,id_pay_class,id_money,id_zt,id_user from members_order where id_zt=3 and id_date>=#" & s1 & "#  and id_date<#" & s2 & "# order by id_date desc"
                                LoadData(strDelete)

                            ElseIf num = 3 Then
                                s1 = FormatDateTime(Date.Now.AddDays(-7), DateFormat.LongDate)
                                s2 = Now
                                strDelete = "select id_no,id_date,id_num,id_from_date,id_end_date,id_pay,id_pay_class,id_money,id_zt,id_user from members_order where id_zt=3 and id_date>=#" & s1 & "#  and id_date<#" & s2 & "# order by id_date desc"
                                LoadData(strDelete)

                            ElseIf num = 4 Then
                                s1 = DateSerial(Year(Now), Month(Now), "1")
                                s2 = Now
                                strDelete = "select id_no,id_date,id_num,id_from_date,id_end_date,id_pay,id_pay_class,id_money,id_zt,id_user from members_order where id_zt=3 and id_date>=#" & s1 & "#  and id_date<#" & s2 & "# order by id_date desc"
                                LoadData(strDelete)


                            ElseIf num = 5 Then
                                s1 = DateSerial(Year(Date.Now.AddMonths(-1)), Month(DateTime.Now.AddMonths(-1)), "1")
                                s2 = DateSerial(Year(Now), Month(Now), "1")
                                strDelete = "select id_no,id_date,id_num,id_from_date,id_end_date,id_pay,id_pay_class,id_money,id_zt,id_user from members_order where id_zt=3 and id_date>=#" & s1 & "#  and id_date<#" & s2 & "# order by id_date desc"
                                LoadData(strDelete)

                            End If

                        ElseIf TreeView1.SelectedNode.Parent.Name = "root2" Then 'root2的子节点
                            strDelete = "select id_no,id_date,id_num,id_from_date,id_end_date,id_pay,id_pay_class,id_money,id_zt,id_user from members_order where id_user=" & num & "   order by id_date desc"
                            LoadData(strDelete)
                        End If
                    Else
                        '显示所有订单
                        strDelete = "select id_no,id_date,id_num,id_from_date,id_end_date,id_pay,id_pay_class,id_money,id_zt,id_user from members_order  order by id_date desc"
                        LoadData(strDelete)
                    End If


                End If
            Else '其它状态的订单不能删除
                MessageBox.Show("订单记录只能删除‘进行中’的！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Reached when the current row's state is not 1, so nothing is deleted even if
                ' other selected rows are in progress.
                Exit Sub
            End If




        End If

    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' 会员档案
        If DataGridView1.RowCount > 0 Then
            Dim myid_num As Integer
            ' id_num is the member number, the same field Button1 searches on.
            myid_num = DataGridView1.CurrentRow.Cells("id_num").Value
            Dim f1 As New MemberInfo(myid_num)
            SetMid(f1)
            f1.ShowDialog()
        End If

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' 个人订单信息
        If DataGridView1.RowCount > 0 Then
            Dim myid_num As Integer
            myid_num = DataGridView1.CurrentRow.Cells("id_num").Value
            ' Opens the order list for the current row's member in a modal dialog.
            Dim f1 As New member_order(myid_num)
            SetMid(f1)
            f1.ShowDialog()

        End If

    End Sub
    ''' <summary>
    ''' 输入的会员编号ID转化为半角
    ''' </summary>
    Private Sub TextBox1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.Leave
        ' Runs when focus leaves the box, so clicking Button1 after typing normally searches with
        ' the converted text.
        TextBox1.Text = myBasic.ToDBC(TextBox1.Text)
    End Sub

#Region "翻页及工具按钮"
    ''' <summary>
    ''' Steps back one page, moving the offset back by one page: from page 3 at offset 40 with 20
    ''' rows per page to page 2 at offset 20. SetColumns follows each rebind.
    ''' </summary>
    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        If pageCurrent > 1 Then '起始页面为1
            pageCurrent = pageCurrent - 1
            nCurrent = nCurrent - pageSize
            ToolStripLabel3.Text = pageCurrent.ToString
            DataGridView1.DataSource = gettb(selectsql, nCurrent, pageCurrent, pageSize, "members_yj")
            SetColumns()
        End If

    End Sub

    ''' <summary>
    ''' Only acts when there is more than one page. The Label3 total is left as upPage wrote it.
    ''' </summary>
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        If pageCount > 1 Then '如果当前页数大于1 则可点按首页
            nCurrent = 0
            pageCurrent = 1
            ToolStripLabel3.Text = pageCurrent.ToString
            DataGridView1.DataSource = gettb(selectsql, nCurrent, pageCurrent, pageSize, "members_yj")
            SetColumns()
        End If
    End Sub

    ''' <summary>
    ''' Advances one page. For example, page 1 at offset 0 becomes page 2 at offset 20 when pageSize
    ''' is 20.
    ''' </summary>
    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        If pageCurrent < pageCount Then '判断是否可以下页
            pageCurrent = pageCurrent + 1
            nCurrent = nCurrent + pageSize
            ToolStripLabel3.Text = pageCurrent.ToString
            DataGridView1.DataSource = gettb(selectsql, nCurrent, pageCurrent, pageSize, "members_yj")
            SetColumns()
        End If
    End Sub

    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click
        If pageCurrent < pageCount Then '当前页不等于总页数时，可点击
            pageCurrent = pageCount
            ' With 45 rows at 20 per page, pageCount is 3, so the offset is 40 and the last page
            ' shows 5 rows.
            nCurrent = (pageCount - 1) * pageSize
            ToolStripLabel3.Text = pageCurrent.ToString
            DataGridView1.DataSource = gettb(selectsql, nCurrent, pageCurrent, pageSize, "members_yj")
            SetColumns()
        End If
    End Sub

#End Region

End Class
