Imports System.Data.OleDb

''' <summary>
''' Meeting list (约见管理), an MDI child: members_yj filtered by the tree or a member number and
''' shown 20 rows a page. member_yjdata_cell follows the current row's id_no, so that 约见 › 查看约见记录
''' opens it. The shared members below also serve member_yj_search and member_yj_user.
''' </summary>
Public Class member_yj
    ''' <summary>
    ''' SetColumns and FormatCell find columns by these names, so every grid they serve must be
    ''' filled from this select.
    ''' </summary>
    Friend Const Fields As String = "select id_no,id_num,id_name1,id_to,id_name2,id_all_date,id_all_zt,id_time,id_user from members_yj"
    ''' <summary>
    ''' Holds the whole result. Pages are cut from it in memory rather than queried again.
    ''' </summary>
    Dim all As New DataTable
    Dim pageSize As Integer = 20
    Dim pageCount As Integer = 0
    Dim pageCurrent As Integer = 0
    ''' <summary>
    ''' The last select and its values are kept so that add, edit and delete can reload the same
    ''' view.
    ''' </summary>
    Dim selectsql As String = ""
    Dim selectvalues() As Object = {}

    Private Sub member_yj_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim mycon As New OleDbConnection(System.Configuration.ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim myDR As OleDbDataReader
        Dim linkroot2 As New TreeNode("按红娘分类")
        linkroot2.Name = "root2"
        mycon.Open()
        myDR = New OleDbCommand("select id,admin_name from members_admin order by id asc", mycon).ExecuteReader
        While myDR.Read
            ' Each operator becomes a node whose Name is the admin id. TreeView1_AfterSelect turns
            ' that Name back into an id with CInt.
            linkroot2.Nodes.Add(myDR(0), myDR(1))
        End While
        mycon.Close()
        TreeView1.Nodes.Add(linkroot2)
        TreeView1.ExpandAll()
        ' The first view is every meeting, newest first.
        LoadData(Fields & " order by id_all_date desc")
    End Sub

    ''' <summary>
    ''' Runs a select with its values for the ? markers, in order.
    ''' </summary>
    Friend Shared Function Query(ByVal sql As String, ByVal ParamArray values() As Object) As DataTable
        ' Fill opens and closes the connection by itself, so no Open call is needed.
        Dim myDa As New OleDbDataAdapter(sql, New OleDbConnection(System.Configuration.ConfigurationManager.ConnectionStrings("DNS").ConnectionString))
        Query = New DataTable
        For Each v As Object In values
            ' The values fill the ? markers strictly in the order given. With no values, the
            ' select runs as written.
            myDa.SelectCommand.Parameters.AddWithValue("?", v)
        Next
        myDa.Fill(Query)
    End Function

    ''' <summary>
    ''' Headers of a grid filled from Fields.
    ''' </summary>
    Friend Shared Sub SetColumns(ByVal dgv As DataGridView)
        Dim heads() As String = {"id_no", "约见编号", "id_num", "会员甲编号", "id_name1", "会员甲", "id_to", "会员乙编号", "id_name2", "会员乙", _
            "id_all_date", "约见时间", "id_all_zt", "处理情况", "id_time", "下次访问", "id_user", "红娘"}
        ' heads alternates column name and header text. A missing column makes dgv.Columns return
        ' Nothing.
        For i As Integer = 0 To heads.Length - 1 Step 2
            dgv.Columns(heads(i)).HeaderText = heads(i + 1)
        Next
        dgv.Columns("id_all_date").Width = 140
    End Sub

    ''' <summary>
    ''' Shows the codes of a grid filled from Fields as names.
    ''' </summary>
    Friend Shared Sub FormatCell(ByVal dgv As DataGridView, ByVal e As DataGridViewCellFormattingEventArgs)
        ' A DBNull cell is left empty.
        If IsDBNull(e.Value) Then Exit Sub
        Select Case dgv.Columns(e.ColumnIndex).Name
            ' Only the displayed text changes. The cell value stays the raw code or date, so reads
            ' such as Cells("id_no").Value still get the stored data.
            Case "id_all_zt"
                e.Value = New Basic().NumtoyjztName_Code(e.Value)
            Case "id_user"
                e.Value = New Basic().ManageNumToName_Code(e.Value)
            Case "id_all_date"
                ' The quotes make 年, 月 and 日 literal text in the format string.
                e.Value = Format(e.Value, "yyyy'年'MM'月'dd'日' HH:mm")
            Case "id_time"
                e.Value = Format(e.Value, "yyyy'年'MM'月'dd'日'")
        End Select
    End Sub

    Public Sub LoadData(ByVal sql As String, ByVal ParamArray values() As Object)
        selectsql = sql
        selectvalues = values
        all = Query(sql, values)
        ' 45 rows give 3 pages and 0 rows give 0 pages. A new load always starts on page 1.
        pageCount = Math.Ceiling(all.Rows.Count / pageSize)
        ShowPage(1)
    End Sub

    Sub ShowPage(ByVal page As Integer)
        ' Clone copies only the schema, so t receives just the rows of this page.
        Dim t As DataTable = all.Clone
        ' The page is clamped to the range. For example, page 5 of 3 shows page 3. With 0 pages it
        ' shows page 1 with no rows.
        pageCurrent = Math.Max(1, Math.Min(page, pageCount))
        ' For 45 rows, page 2 copies indexes 20 to 39 and page 3 copies 40 to 44.
        For i As Integer = (pageCurrent - 1) * pageSize To Math.Min(pageCurrent * pageSize, all.Rows.Count) - 1
            t.ImportRow(all.Rows(i))
        Next
        DataGridView1.DataSource = t
        ' Headers are applied after each bind, so the newly bound table's columns get them.
        SetColumns(DataGridView1)
        ToolStripLabel1.Text = "  第" & pageCurrent & "页，总共" & pageCount & "页，总共有" & all.Rows.Count & "条记录"
        ' The handler is called directly so member_yjdata_cell follows the new page's current row.
        ' On an empty page it is left unchanged.
        DataGridView1_SelectionChanged(Nothing, Nothing)
    End Sub

    Private Sub DataGridView1_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView1.SelectionChanged
        If DataGridView1.CurrentRow IsNot Nothing Then
            member_yjdata_cell = DataGridView1.CurrentRow.Cells("id_no").Value
        End If
    End Sub

    Private Sub DataGridView1_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DataGridView1.CellFormatting
        FormatCell(DataGridView1, e)
    End Sub

    Private Sub TreeView1_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        Dim num As String = e.Node.Name
        Dim today As Date = Date.Today
        Label3.Text = e.Node.Text
        ' Root nodes show everything. Children of root0 and root2 must have numeric Names, which
        ' become the status code and the operator id.
        If e.Node.Parent Is Nothing Then
            LoadData(Fields & " order by id_all_date desc")
        ElseIf e.Node.Parent.Name = "root0" Then
            LoadData(Fields & " where id_all_zt=? order by id_all_date desc", CInt(num))
        ElseIf e.Node.Parent.Name = "root2" Then
            LoadData(Fields & " where id_user=? order by id_all_date desc", CInt(num))
        ElseIf num = "1" Then
            '今天要回访、以后仍访问的约见
            LoadData(Fields & " where id_time>=? and id_time<? and id_zt=0 order by id_all_date desc", today, today.AddDays(1))
        Else
            ' Name "2" starts today, "3" starts 7 days back, and any other Name starts on the
            ' first of this month.
            Dim s1 As Date = If(num = "2", today, If(num = "3", today.AddDays(-7), DateSerial(today.Year, today.Month, 1)))
            ' Name "4" ends one month after the month start. Every other case ends at tomorrow's
            ' midnight, so today is included. For example, "3" covers today plus the 7 days before
            ' it.
            LoadData(Fields & " where id_all_date>=? and id_all_date<? order by id_all_date desc", s1, If(num = "4", s1.AddMonths(1), today.AddDays(1)))
        End If
    End Sub

    '查找
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim str As String = Trim(TextBox1.Text)
        If str = "" Then
            MessageBox.Show("请输入会员编号", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
        ElseIf Not IsNumeric(str) Then
            MessageBox.Show("会员编号为数字", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            Label3.Text = "编号为" & str & "的约见"
            ' The same number is passed twice because each ? marker takes its own positional
            ' value, one for member A and one for member B.
            LoadData(Fields & " where id_num=? or id_to=? order by id_all_date desc", CInt(str), CInt(str))
        End If
    End Sub

    Private Sub TextBox1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.Leave
        TextBox1.Text = Basic.ToDBC(TextBox1.Text)
    End Sub

    '打开约见
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click, DataGridView1.CellDoubleClick
        If DataGridView1.CurrentRow IsNot Nothing Then
            ' Button2 and a double-click both open the current row's meeting by its id_no.
            Dim f1 As New member_yj_edit(DataGridView1.CurrentRow.Cells("id_no").Value)
            SetMid(f1)
            f1.ShowDialog()
            ' The saved query is rerun whatever the dialog returned, which also returns the grid
            ' to page 1.
            LoadData(selectsql, selectvalues)
        End If
    End Sub

    '添加约见
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim f1 As New member_yj_add
        SetMid(f1)
        f1.ShowDialog()
        LoadData(selectsql, selectvalues)
    End Sub

    '删除约见
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        If MessageBox.Show("您确定要删除约见信息吗？", "红豆婚介管理软件", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.OK Then
            Dim myconn As New OleDbConnection(System.Configuration.ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
            Dim mycom As New OleDbCommand("delete from members_yj where id_no=?", myconn)
            ' The row is deleted by id_no, the key that member_yj_edit also uses.
            mycom.Parameters.AddWithValue("?", DataGridView1.CurrentRow.Cells("id_no").Value)
            myconn.Open()
            mycom.ExecuteNonQuery()
            myconn.Close()
            LoadData(selectsql, selectvalues)
        End If
    End Sub

    '会员甲、会员乙的档案
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click, Button6.Click
        If DataGridView1.CurrentRow IsNot Nothing Then
            ' Button5 opens member A (id_num) and Button6 opens member B (id_to).
            Dim f1 As New MemberInfo(DataGridView1.CurrentRow.Cells(If(sender Is Button5, "id_num", "id_to")).Value)
            SetMid(f1)
            f1.ShowDialog()
        End If
    End Sub

    '翻页
    Private Sub ToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click, ToolStripButton2.Click, ToolStripButton3.Click, ToolStripButton4.Click
        Dim page As Integer = pageCurrent
        If sender Is ToolStripButton1 Then page = 1
        If sender Is ToolStripButton2 Then page -= 1
        If sender Is ToolStripButton3 Then page += 1
        If sender Is ToolStripButton4 Then page = pageCount
        ' Moves outside the range are ignored. For example, 上一页 on page 1 gives 0 and nothing
        ' happens. With 0 pages every button is ignored.
        If page >= 1 And page <= pageCount Then ShowPage(page)
    End Sub
End Class
