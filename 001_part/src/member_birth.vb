' Lists members whose birthday falls today, tomorrow, the day after, or on a month and day the
' user picks, each in its own tab and grid, and lets the user open a member's details, open the
' birthday SMS form, or print the list. Every lookup runs the same OleDb query, which compares
' five characters of the stored birth text with an "MM-dd" key, binds the result to a grid, and
' then renames and sizes its columns. The four CellFormatting handlers key on those renamed header
' texts to turn stored codes into display words, so any change to the headers must be matched in
' the formatting. Tab 0 is filled on load, tabs 1 and 2 each time they are selected, and tab 3 by
' the search button. Printing builds a printer object in SetupThePrinting and keeps it in a field,
' and the PrintPage handler then draws from that object page by page.
Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Configuration
Imports System.Drawing.Printing
Imports System.Drawing.Printing.PrintDocument
''' <summary>
''' Form holding four birthday grids on TabControl1; the selected tab index decides which grid,
''' label and date key the shared buttons use.
''' </summary>
Public Class member_birth
    ''' <summary>
    ''' Helper shared by every handler here, used to turn sex, member type, marital and state codes
    ''' into display text and to check the print right.
    ''' </summary>
    Dim basic As New Basic
    ''' <summary>
    ''' Fills tab 0 with today's birthdays when the form opens, starts the clock, and labels the
    ''' grid columns; tabs 1 to 3 stay empty until they are selected or searched.
    ''' </summary>
    Private Sub member_birth_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The connection string comes from the config entry named "DNS"; each lookup in this form
        ' builds its own connection from it rather than sharing one.
        Dim conn As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString) '对数据连接串进行转换
        Dim dateTemp As String = ""
        Dim nowDate As Date = Nothing
        nowDate = Now()
        ' Characters inside single quotes pass through Format as literal text, so the label reads
        ' year, month, day, hour, minute and second, each followed by its Chinese unit.
        Label1.Text = "现在是：" & Format(DateTime.Now, "yyyy'年'MM'月'dd'日'  HH'时'mm'分'ss'秒'") '显示时间
        ' The weekday name is taken from the zh-cn culture, whatever culture the machine itself
        ' uses.
        Label1.Text &= "   " & DateTime.Now.ToString("dddd", New System.Globalization.CultureInfo("zh-cn")) '显示周几
        ' Interval is set after Start and still takes effect, so the label refreshes once per
        ' second; setting Enabled repeats what Start already did.
        Timer1.Start() '开启计时器
        Timer1.Interval = 1000 '定时器时间间隔设置为1000ms
        Timer1.Enabled = True '使用定时器
        ' With no new-row placeholder, RowCount equals the number of fetched members, which the
        ' RowCount > 0 checks in Button1 and Button4 rely on.
        DataGridView1.AllowUserToAddRows = False
        DataGridView1.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
        DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        DataGridView1.ColumnHeadersDefaultCellStyle.WrapMode = DataGridViewTriState.False
        DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect '整行选中
        DataGridView1.ReadOnly = True '控件只读
        ' Key in two-digit "MM-dd" form, built from the same moment as the clock text, to compare
        ' with Mid(id_birth,6,5) in the query.
        Dim birthday As String = Format(nowDate, "MM-dd")
        conn.Open() '打开数据
        ' Mid(id_birth,6,5) takes five characters starting at position 6; for stored text laid out
        ' as yyyy-MM-dd that is exactly the MM-dd part, so members match on month and day whatever
        ' their birth year. The comparison is plain text equality, so a row whose birth text uses
        ' another layout does not match.
        dateTemp = "select id_uu,id_num,id_class,id_truename,id_sex,id_birth,id_age,id_pass,id_mar,id_tel,id_sj,id_bz from members_user where Mid(id_birth,6,5)=? order by id_num desc" '从数据库中查找数据
        Dim comm As New OleDbDataAdapter(dateTemp, conn) '创建OleDbDataAdapter对象
        ' OleDb binds parameters to the ? markers by position, so the name @birthday is not used
        ' for matching; only the order in which parameters are added counts.
        comm.SelectCommand.Parameters.AddWithValue("@birthday", birthday) '添加查询参数
        Dim ds As New DataSet '创建DataSet对象
        ' Fill creates the table and its columns from the query even when no row matches, so
        ' Tables(0) and the column lookups below exist on an empty result.
        comm.Fill(ds) '使用OleDbDataAdapter的Fill方法填充DataSet
        ' Binding auto-generates one grid column per selected field, named after that field, which
        ' is why the Columns("id_...") lookups below find them.
        DataGridView1.DataSource = ds.Tables(0) '指定DataSource属性
        ' The count label text is also used later as the print title for this tab.
        If ds.Tables(0).Rows.Count = 0 Then
            Label6.Text = "今日没有过生日的会员"
        Else
            Label6.Text = "今日过生日的会员，总共有 " & ds.Tables(0).Rows.Count & " 位"
        End If
        ' Fill leaves a connection it did not open itself in the state it found it, so the
        ' connection opened above is closed here by hand.
        conn.Close() '关闭数据库
        ' These header texts are the exact strings the CellFormatting handlers compare against;
        ' widths are given as strings and converted to Integer by Visual Basic.
        DataGridView1.Columns("id_uu").HeaderText = "短信"
        DataGridView1.Columns("id_uu").Width = "40"
        DataGridView1.Columns("id_num").HeaderText = "会员编号"
        DataGridView1.Columns("id_num").Width = "60"
        DataGridView1.Columns("id_class").HeaderText = "会员类型"
        DataGridView1.Columns("id_class").Width = "60"
        DataGridView1.Columns("id_truename").HeaderText = "姓名"
        DataGridView1.Columns("id_truename").Width = "60"
        DataGridView1.Columns("id_sex").HeaderText = "性别"
        DataGridView1.Columns("id_sex").Width = "40"
        DataGridView1.Columns("id_birth").HeaderText = "出生年月"
        DataGridView1.Columns("id_birth").Width = "90"
        DataGridView1.Columns("id_age").HeaderText = "年龄"
        DataGridView1.Columns("id_age").Width = "40"
        DataGridView1.Columns("id_pass").HeaderText = "状态"
        DataGridView1.Columns("id_pass").Width = "60"
        DataGridView1.Columns("id_mar").HeaderText = "婚姻"
        DataGridView1.Columns("id_mar").Width = "40"
        DataGridView1.Columns("id_tel").HeaderText = "电话"
        DataGridView1.Columns("id_tel").Width = "60"
        DataGridView1.Columns("id_sj").HeaderText = "手机"
        DataGridView1.Columns("id_sj").Width = "60"
        DataGridView1.Columns("id_bz").HeaderText = "备注"
        DataGridView1.Columns("id_bz").Width = "100"
    End Sub

    ''' <summary>
    ''' Opens the detail form for the double-clicked member of today's list, passing its member
    ''' number.
    ''' </summary>
    Private Sub DataGridView1_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick

        '---------实例化窗体，并将主键的值传进去-----------
        Dim memberNum As Integer

        ' Column header cells report RowIndex -1, so double-clicking a header opens nothing.
        If e.RowIndex > -1 Then '用户点击键索引大于-1时，进行如下操作

            '-------------双击行时，获取会员编号--------------------
            '使用CurrentRow.Cells.Item来获取会员编号
            memberNum = DataGridView1.CurrentRow.Cells("id_num").Value
            ' The double-click has already moved CurrentRow to the clicked row, so the id_num read
            ' above is that row's member number, converted to Integer on assignment.
            Dim info As New MemberInfo(memberNum) '实例化窗体
            SetMid(info)
            ' ShowDialog blocks until the detail form closes; only then is the form disposed.
            info.ShowDialog()  '模式对话框
            info.Dispose()

        End If

    End Sub

    ''' <summary>
    ''' Rewrites only the displayed value of each cell according to its column's header text; the
    ''' bound DataTable keeps the raw codes. A column whose header is not listed here shows its
    ''' value unchanged.
    ''' </summary>
    Private Sub DataGridView1_CellFormatting(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DataGridView1.CellFormatting
        If DataGridView1.Columns(e.ColumnIndex).HeaderText = "短信" Then
            ' A 0 in the id_uu column shows as not sent; any other value shows as sent.
            If e.Value = 0 Then
                e.Value = "未发"
            Else
                e.Value = "已发"
            End If
        End If

        If DataGridView1.Columns(e.ColumnIndex).HeaderText = "性别" Then
            ' Sex, member type, marital and state codes are turned into words by the Basic helper,
            ' which decides what each code maps to.
            e.Value = basic.GetSx_sex(e.Value)
        End If

        If DataGridView1.Columns(e.ColumnIndex).HeaderText = "会员类型" Then
            e.Value = basic.NumtoClassName_CodeXML(e.Value) '调用公共方法NumtoClassName_CodeXML
        End If
        ''添加与会员类型对应的名称

        If DataGridView1.Columns(e.ColumnIndex).HeaderText = "婚姻" Then
            e.Value = basic.GetSx_mar(e.Value)
        End If
        ''添加婚姻对应的状态

        If DataGridView1.Columns(e.ColumnIndex).HeaderText = "状态" Then
            e.Value = basic.NumtoStateName_CodeXML(e.Value) '调用公共方法NumtoStateName_CodeXML
        End If
        ''将状态变为中文
        ''调整出生年月的格式

        If DataGridView1.Columns(e.ColumnIndex).HeaderText = "出生年月" Then
            Dim getYear As String = ""
            Dim getDateYMD As String = ""
            ' Keeps the first 10 characters, the yyyy-MM-dd part of the stored text, so anything
            ' after it, such as a time, is dropped.
            getYear = Mid(e.Value, 1, 10)
            ' Prepending a dash and then keeping the rightmost length-1 characters gives back the
            ' same text: 10 characters become 11 with the dash, and Right keeps the last 10.
            getDateYMD = "-" & getYear
            Dim strLength As Integer
            strLength = Len(getDateYMD) '获取字符串长度
            getDateYMD = Microsoft.VisualBasic.Right(getDateYMD, strLength - 1)
            ' Splitting on the dash yields year, month and day, so yyyy-MM-dd shows as
            ' yyyy年MM月dd日. Text with fewer than two dashes leaves the array shorter than three and
            ' the indexing below throws.
            Dim csArray As String() = getDateYMD.Split(New Char() {"-"}) '数据分割
            e.Value = csArray(0) & "年" & csArray(1) & "月" & csArray(2) & "日"
        End If
        ''调整出生年月的格式

    End Sub

    ''' <summary>
    ''' After each row is drawn, paints its 1-based number into the row header, 20 px right of and 4
    ''' px below the row's top-left corner; row index 0 shows as 1.
    ''' </summary>
    Private Sub DataGridView1_RowPostPaint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles DataGridView1.RowPostPaint
        Dim brush As New System.Drawing.SolidBrush(DataGridView1.RowHeadersDefaultCellStyle.ForeColor) ' 行号的画笔颜色为行头的前景色
        e.Graphics.DrawString((e.RowIndex + 1).ToString(System.Globalization.CultureInfo.CurrentUICulture), DataGridView1.DefaultCellStyle.Font, brush, e.RowBounds.Location.X + 20, e.RowBounds.Location.Y + 4) '为行头添加数字，实现数字自动增加
        ' A new brush is made on every paint call, so it is disposed here each time.
        brush.Dispose()
    End Sub

    ''时钟
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Runs every 1000 ms and rebuilds the clock text exactly as the Load handler does.
        Label1.Text = "现在是：" & Format(DateTime.Now, "yyyy'年'MM'月'dd'日'  HH'时'mm'分'ss'秒'") '显示时间
        Label1.Text &= "   " & DateTime.Now.ToString("dddd", New System.Globalization.CultureInfo("zh-cn")) '显示周几
    End Sub


    ''' <summary>
    ''' Same as the tab 0 double-click, for tomorrow's list in DataGridView2.
    ''' </summary>
    Private Sub DataGridView2_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView2.CellDoubleClick


        '---------实例化窗体，并将主键的值传进去-----------
        Dim memberNum As Integer
        If e.RowIndex > -1 Then '用户点击键索引大于-1时，进行如下操作

            '-------------双击行时，获取会员编号--------------------
            '使用CurrentRow.Cells.Item来获取会员编号
            memberNum = DataGridView2.CurrentRow.Cells("id_num").Value
            Dim info As New MemberInfo(memberNum) '实例化窗体
            SetMid(info)
            ' Unlike the tab 0 handler, this form is not disposed after the dialog closes.
            info.ShowDialog()  '模式对话框
        End If
    End Sub

    ''' <summary>
    ''' Same conversions as DataGridView1_CellFormatting; the headers it compares against are set in
    ''' the tab 1 branch of TabControl1_SelectedIndexChanged.
    ''' </summary>
    Private Sub DataGridView2_CellFormatting(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DataGridView2.CellFormatting
        If DataGridView2.Columns(e.ColumnIndex).HeaderText = "短信" Then
            If e.Value = 0 Then
                e.Value = "未发"
            Else
                e.Value = "已发"
            End If
        End If


        If DataGridView2.Columns(e.ColumnIndex).HeaderText = "性别" Then
            e.Value = basic.GetSx_sex(e.Value)
        End If

        If DataGridView2.Columns(e.ColumnIndex).HeaderText = "会员类型" Then
            e.Value = basic.NumtoClassName_CodeXML(e.Value) '调用公共方法NumtoClassName_CodeXML
        End If
        ''添加与会员类型对应的名称

        If DataGridView2.Columns(e.ColumnIndex).HeaderText = "婚姻" Then
            e.Value = basic.GetSx_mar(e.Value)
        End If
        ''添加婚姻对应的状态

        If DataGridView2.Columns(e.ColumnIndex).HeaderText = "状态" Then
            e.Value = basic.NumtoStateName_CodeXML(e.Value) '调用公共方法NumtoStateName_CodeXML
        End If
        ''将状态变为中文
        ''调整出生年月的格式

        If DataGridView2.Columns(e.ColumnIndex).HeaderText = "出生年月" Then
            Dim getYear As String = ""
            Dim getDateYMD As String = ""
            getYear = Mid(e.Value, 1, 10)
            getDateYMD = "-" & getYear
            Dim strLength As Integer
            strLength = Len(getDateYMD) '获取字符串长度
            getDateYMD = Microsoft.VisualBasic.Right(getDateYMD, strLength - 1)
            Dim csArray As String() = getDateYMD.Split(New Char() {"-"}) '数据分割
            e.Value = csArray(0) & "年" & csArray(1) & "月" & csArray(2) & "日"
        End If
        ''调整出生年月的格式
    End Sub

    ''' <summary>
    ''' Row numbering for tomorrow's grid, drawn the same way as for DataGridView1.
    ''' </summary>
    Private Sub DataGridView2_RowPostPaint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles DataGridView2.RowPostPaint
        Dim brush As New System.Drawing.SolidBrush(DataGridView2.RowHeadersDefaultCellStyle.ForeColor) ' 行号的画笔颜色为行头的前景色
        e.Graphics.DrawString((e.RowIndex + 1).ToString(System.Globalization.CultureInfo.CurrentUICulture), DataGridView2.DefaultCellStyle.Font, brush, e.RowBounds.Location.X + 20, e.RowBounds.Location.Y + 4) '为行头添加数字，实现数字自动增加
        brush.Dispose()

    End Sub

    ''' <summary>
    ''' Same as the tab 0 double-click, for the day-after-tomorrow list in DataGridView3.
    ''' </summary>
    Private Sub DataGridView3_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView3.CellDoubleClick
        '---------实例化窗体，并将主键的值传进去-----------
        Dim memberNum As Integer
        If e.RowIndex > -1 Then '用户点击键索引大于-1时，进行如下操作

            '-------------双击行时，获取会员编号--------------------
            '使用CurrentRow.Cells.Item来获取会员编号
            memberNum = DataGridView3.CurrentRow.Cells("id_num").Value
            Dim info As New MemberInfo(memberNum) '实例化窗体
            SetMid(info)
            info.ShowDialog()  '模式对话框
        End If
    End Sub

    ''' <summary>
    ''' Same conversions as DataGridView1_CellFormatting; the headers come from the tab 2 branch of
    ''' TabControl1_SelectedIndexChanged.
    ''' </summary>
    Private Sub DataGridView3_CellFormatting(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DataGridView3.CellFormatting
        If DataGridView3.Columns(e.ColumnIndex).HeaderText = "短信" Then
            If e.Value = 0 Then
                e.Value = "未发"
            Else
                e.Value = "已发"
            End If
        End If

        If DataGridView3.Columns(e.ColumnIndex).HeaderText = "性别" Then
            e.Value = basic.GetSx_sex(e.Value)
        End If

        If DataGridView3.Columns(e.ColumnIndex).HeaderText = "会员类型" Then
            e.Value = basic.NumtoClassName_CodeXML(e.Value) '调用公共方法NumtoClassName_CodeXML
        End If
        ''添加与会员类型对应的名称

        If DataGridView3.Columns(e.ColumnIndex).HeaderText = "婚姻" Then
            e.Value = basic.GetSx_mar(e.Value)
        End If
        ''添加婚姻对应的状态

        If DataGridView3.Columns(e.ColumnIndex).HeaderText = "状态" Then
            e.Value = basic.NumtoStateName_CodeXML(e.Value) '调用公共方法NumtoStateName_CodeXML
        End If
        ''将状态变为中文
        ''调整出生年月的格式

        If DataGridView3.Columns(e.ColumnIndex).HeaderText = "出生年月" Then
            Dim getYear As String = ""
            Dim getDateYMD As String = ""
            getYear = Mid(e.Value, 1, 10)
            getDateYMD = "-" & getYear
            Dim strLength As Integer
            strLength = Len(getDateYMD) '获取字符串长度
            getDateYMD = Microsoft.VisualBasic.Right(getDateYMD, strLength - 1)
            Dim csArray As String() = getDateYMD.Split(New Char() {"-"}) '数据分割
            e.Value = csArray(0) & "年" & csArray(1) & "月" & csArray(2) & "日"
        End If
        ''调整出生年月的格式
    End Sub

    ''' <summary>
    ''' Row numbering for the day-after-tomorrow grid.
    ''' </summary>
    Private Sub DataGridView3_RowPostPaint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles DataGridView3.RowPostPaint
        Dim brush As New System.Drawing.SolidBrush(DataGridView3.RowHeadersDefaultCellStyle.ForeColor) ' 行号的画笔颜色为行头的前景色
        e.Graphics.DrawString((e.RowIndex + 1).ToString(System.Globalization.CultureInfo.CurrentUICulture), DataGridView3.DefaultCellStyle.Font, brush, e.RowBounds.Location.X + 20, e.RowBounds.Location.Y + 4) '为行头添加数字，实现数字自动增加
        brush.Dispose()

    End Sub

    ''' <summary>
    ''' Searches for members born on the month and day chosen in the two combo boxes and shows them
    ''' in tab 3's grid.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Both boxes must hold a value; an empty one gets a message and the focus, and no query
        ' runs.
        If ComboBox1.Text = "" Then
            MessageBox.Show("请选择日期-月", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ComboBox1.Focus()
            Return
        End If
        If ComboBox2.Text = "" Then
            MessageBox.Show("请选择日期-日", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ComboBox2.Focus()
            Return
        End If
        Dim birthday As String = ""
        ' The key is month, dash, day and is compared as text with Mid(id_birth,6,5), so the combo
        ' box entries must use the stored two-digit form: 03 and 07 give 03-07, while 3 and 7 give
        ' 3-7 and match nothing.
        birthday = ComboBox1.Text & "-" & ComboBox2.Text
        Dim conn As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString) '对数据连接串进行转换
        Dim dateTemp As String = ""
        ' The grid settings are applied again on every search.
        DataGridView4.AllowUserToAddRows = False
        DataGridView4.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
        DataGridView4.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        DataGridView4.ColumnHeadersDefaultCellStyle.WrapMode = DataGridViewTriState.False
        DataGridView4.SelectionMode = DataGridViewSelectionMode.FullRowSelect '整行选中
        DataGridView4.ReadOnly = True '控件只读
        conn.Open() '打开数据
        dateTemp = "select id_uu,id_num,id_class,id_truename,id_sex,id_birth,id_age,id_pass,id_mar,id_tel,id_sj,id_bz from members_user where Mid(id_birth,6,5)=? order by id_num desc" '从数据库中查找数据
        Dim comm As New OleDbDataAdapter(dateTemp, conn) '创建OleDbDataAdapter对象
        comm.SelectCommand.Parameters.AddWithValue("@birthday", birthday) '添加查询参数
        Dim ds As New DataSet '创建DataSet对象
        comm.Fill(ds) '使用OleDbDataAdapter的Fill方法填充DataSet
        DataGridView4.DataSource = ds.Tables(0) '指定DataSource属性
        If ds.Tables(0).Rows.Count = 0 Then
            ' The label names the chosen month and day and becomes the print title for tab 3.
            Label9.Text = "没有为生日为" & ComboBox1.Text & "月" & ComboBox2.Text & "日的会员"
        Else
            Label9.Text = "生日为" & ComboBox1.Text & "月" & ComboBox2.Text & "日 的会员有 " & ds.Tables(0).Rows.Count & " 位"
        End If
        conn.Close() '关闭数据库
        ' These headers feed DataGridView4_CellFormatting the same way as on the other tabs.
        DataGridView4.Columns("id_uu").HeaderText = "短信"
        DataGridView4.Columns("id_uu").Width = "40"
        DataGridView4.Columns("id_num").HeaderText = "会员编号"
        DataGridView4.Columns("id_num").Width = "60"
        DataGridView4.Columns("id_class").HeaderText = "会员类型"
        DataGridView4.Columns("id_class").Width = "60"
        DataGridView4.Columns("id_truename").HeaderText = "姓名"
        DataGridView4.Columns("id_truename").Width = "60"
        DataGridView4.Columns("id_sex").HeaderText = "性别"
        DataGridView4.Columns("id_sex").Width = "40"
        DataGridView4.Columns("id_birth").HeaderText = "出生年月"
        DataGridView4.Columns("id_birth").Width = "90"
        DataGridView4.Columns("id_age").HeaderText = "年龄"
        DataGridView4.Columns("id_age").Width = "40"
        DataGridView4.Columns("id_pass").HeaderText = "状态"
        DataGridView4.Columns("id_pass").Width = "60"
        DataGridView4.Columns("id_mar").HeaderText = "婚姻"
        DataGridView4.Columns("id_mar").Width = "40"
        DataGridView4.Columns("id_tel").HeaderText = "电话"
        DataGridView4.Columns("id_tel").Width = "60"
        DataGridView4.Columns("id_sj").HeaderText = "手机"
        DataGridView4.Columns("id_sj").Width = "60"
        DataGridView4.Columns("id_bz").HeaderText = "备注"
        DataGridView4.Columns("id_bz").Width = "100"
    End Sub

    ''' <summary>
    ''' Same as the tab 0 double-click, for the search results in DataGridView4.
    ''' </summary>
    Private Sub DataGridView4_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView4.CellDoubleClick
        '---------实例化窗体，并将主键的值传进去-----------
        Dim memberNum As Integer
        If e.RowIndex > -1 Then '用户点击键索引大于-1时，进行如下操作

            '-------------双击行时，获取会员编号--------------------
            '使用CurrentRow.Cells.Item来获取会员编号
            memberNum = DataGridView4.CurrentRow.Cells("id_num").Value
            Dim info As New MemberInfo(memberNum) '实例化窗体
            SetMid(info)
            info.ShowDialog()  '模式对话框
        End If
    End Sub

    ''' <summary>
    ''' Same conversions as DataGridView1_CellFormatting, for the search results grid.
    ''' </summary>
    Private Sub DataGridView4_CellFormatting(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DataGridView4.CellFormatting
        If DataGridView4.Columns(e.ColumnIndex).HeaderText = "短信" Then
            If e.Value = 0 Then
                e.Value = "未发"
            Else
                e.Value = "已发"
            End If
        End If

        If DataGridView4.Columns(e.ColumnIndex).HeaderText = "性别" Then
            e.Value = basic.GetSx_sex(e.Value)
        End If

        If DataGridView4.Columns(e.ColumnIndex).HeaderText = "会员类型" Then
            e.Value = basic.NumtoClassName_CodeXML(e.Value) '调用公共方法NumtoClassName_CodeXML
        End If
        ''添加与会员类型对应的名称

        If DataGridView4.Columns(e.ColumnIndex).HeaderText = "婚姻" Then
            e.Value = basic.GetSx_mar(e.Value)
        End If
        ''添加婚姻对应的状态

        If DataGridView4.Columns(e.ColumnIndex).HeaderText = "状态" Then
            e.Value = basic.NumtoStateName_CodeXML(e.Value) '调用公共方法NumtoStateName_CodeXML
        End If
        ''将状态变为中文
        ''调整出生年月的格式

        If DataGridView4.Columns(e.ColumnIndex).HeaderText = "出生年月" Then
            Dim getYear As String = ""
            Dim getDateYMD As String = ""
            getYear = Mid(e.Value, 1, 10)
            getDateYMD = "-" & getYear
            Dim strLength As Integer
            strLength = Len(getDateYMD) '获取字符串长度
            getDateYMD = Microsoft.VisualBasic.Right(getDateYMD, strLength - 1)
            Dim csArray As String() = getDateYMD.Split(New Char() {"-"}) '数据分割
            e.Value = csArray(0) & "年" & csArray(1) & "月" & csArray(2) & "日"
        End If
        ''调整出生年月的格式
    End Sub

    ''' <summary>
    ''' Row numbering for the search results grid.
    ''' </summary>
    Private Sub DataGridView4_RowPostPaint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles DataGridView4.RowPostPaint

        Dim brush As New System.Drawing.SolidBrush(DataGridView4.RowHeadersDefaultCellStyle.ForeColor) '行号的画笔颜色为行头的前景色
        e.Graphics.DrawString((e.RowIndex + 1).ToString(System.Globalization.CultureInfo.CurrentUICulture), DataGridView4.DefaultCellStyle.Font, brush, e.RowBounds.Location.X + 20, e.RowBounds.Location.Y + 4) '并为行头添加数字，实现数字自动增加
        brush.Dispose()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Closes this form.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Queries a tab's grid each time that tab is selected, so the tomorrow and day-after lists are
    ''' rebuilt on every visit; tab 3 is filled only by Button3.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        Dim conn As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString) '对数据连接串进行转换
        Dim dateTemp As String = ""
        Dim nowDate As Date = Nothing
        nowDate = Now()
        ' Tab 0 was filled on load and is not queried again here.
        If TabControl1.SelectedIndex = 0 Then '如果是第一个选项卡
            Return
        ElseIf TabControl1.SelectedIndex = 1 Then '如果是第二个选项卡
            DataGridView2.AllowUserToAddRows = False
            DataGridView2.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
            DataGridView2.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
            DataGridView2.ColumnHeadersDefaultCellStyle.WrapMode = DataGridViewTriState.False
            DataGridView2.SelectionMode = DataGridViewSelectionMode.FullRowSelect '整行选中
            DataGridView2.ReadOnly = True '控件只读
            ' AddDays rolls over month and year ends, so the key is the real next calendar day in
            ' MM-dd form.
            Dim birthday As String = Format(nowDate.AddDays(1), "MM-dd")
            conn.Open() '打开数据
            dateTemp = "select id_uu,id_num,id_class,id_truename,id_sex,id_birth,id_age,id_pass,id_mar,id_tel,id_sj,id_bz from members_user where Mid(id_birth,6,5)=? order by id_num desc" '从数据库中查找数据
            Dim comm As New OleDbDataAdapter(dateTemp, conn) '创建OleDbDataAdapter对象
            comm.SelectCommand.Parameters.AddWithValue("@birthday", birthday) '添加查询参数
            Dim ds As New DataSet '创建DataSet对象
            comm.Fill(ds) '使用OleDbDataAdapter的Fill方法填充DataSet
            DataGridView2.DataSource = ds.Tables(0) '指定DataSource属性
            ' The label text set here is the print title for tab 1.
            If ds.Tables(0).Rows.Count = 0 Then
                Label7.Text = "明天没有过生日的会员"
            Else
                Label7.Text = "明天过生日的会员，总共有 " & ds.Tables(0).Rows.Count & " 位"
            End If
            conn.Close() '关闭数据库
            ' Headers must be set after binding, because the columns exist only once DataSource
            ' has generated them.
            DataGridView2.Columns("id_uu").HeaderText = "短信"
            DataGridView2.Columns("id_uu").Width = "40"
            DataGridView2.Columns("id_num").HeaderText = "会员编号"
            DataGridView2.Columns("id_num").Width = "60"
            DataGridView2.Columns("id_class").HeaderText = "会员类型"
            DataGridView2.Columns("id_class").Width = "60"
            DataGridView2.Columns("id_truename").HeaderText = "姓名"
            DataGridView2.Columns("id_truename").Width = "60"
            DataGridView2.Columns("id_sex").HeaderText = "性别"
            DataGridView2.Columns("id_sex").Width = "40"
            DataGridView2.Columns("id_birth").HeaderText = "出生年月"
            DataGridView2.Columns("id_birth").Width = "90"
            DataGridView2.Columns("id_age").HeaderText = "年龄"
            DataGridView2.Columns("id_age").Width = "40"
            DataGridView2.Columns("id_pass").HeaderText = "状态"
            DataGridView2.Columns("id_pass").Width = "60"
            DataGridView2.Columns("id_mar").HeaderText = "婚姻"
            DataGridView2.Columns("id_mar").Width = "40"
            DataGridView2.Columns("id_tel").HeaderText = "电话"
            DataGridView2.Columns("id_tel").Width = "60"
            DataGridView2.Columns("id_sj").HeaderText = "手机"
            DataGridView2.Columns("id_sj").Width = "60"
            DataGridView2.Columns("id_bz").HeaderText = "备注"
            DataGridView2.Columns("id_bz").Width = "100"
        ElseIf TabControl1.SelectedIndex = 2 Then '如果是第三个选项卡
            DataGridView3.AllowUserToAddRows = False
            DataGridView3.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
            DataGridView3.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
            DataGridView3.ColumnHeadersDefaultCellStyle.WrapMode = DataGridViewTriState.False
            DataGridView3.SelectionMode = DataGridViewSelectionMode.FullRowSelect '整行选中
            DataGridView3.ReadOnly = True '控件只读
            ' Same as tab 1 but two days ahead; AddDays(2) also crosses month and year ends
            ' correctly.
            Dim birthday As String = Format(nowDate.AddDays(2), "MM-dd")
            conn.Open() '打开数据
            dateTemp = "select id_uu,id_num,id_class,id_truename,id_sex,id_birth,id_age,id_pass,id_mar,id_tel,id_sj,id_bz from members_user where Mid(id_birth,6,5)=? order by id_num desc" '从数据库中查找数据
            Dim comm As New OleDbDataAdapter(dateTemp, conn) '创建OleDbDataAdapter对象
            comm.SelectCommand.Parameters.AddWithValue("@birthday", birthday) '添加查询参数
            Dim ds As New DataSet '创建DataSet对象
            comm.Fill(ds) '使用OleDbDataAdapter的Fill方法填充DataSet
            DataGridView3.DataSource = ds.Tables(0) '指定DataSource属性
            ' The label text set here is the print title for tab 2.
            If ds.Tables(0).Rows.Count = 0 Then
                Label8.Text = "后天没有过生日的会员"
            Else
                Label8.Text = "后天过生日的会员，总共有 " & ds.Tables(0).Rows.Count & " 位"
            End If
            conn.Close() '关闭数据库
            DataGridView3.Columns("id_uu").HeaderText = "短信"
            DataGridView3.Columns("id_uu").Width = "40"
            DataGridView3.Columns("id_num").HeaderText = "会员编号"
            DataGridView3.Columns("id_num").Width = "60"
            DataGridView3.Columns("id_class").HeaderText = "会员类型"
            DataGridView3.Columns("id_class").Width = "60"
            DataGridView3.Columns("id_truename").HeaderText = "姓名"
            DataGridView3.Columns("id_truename").Width = "60"
            DataGridView3.Columns("id_sex").HeaderText = "性别"
            DataGridView3.Columns("id_sex").Width = "40"
            DataGridView3.Columns("id_birth").HeaderText = "出生年月"
            DataGridView3.Columns("id_birth").Width = "90"
            DataGridView3.Columns("id_age").HeaderText = "年龄"
            DataGridView3.Columns("id_age").Width = "40"
            DataGridView3.Columns("id_pass").HeaderText = "状态"
            DataGridView3.Columns("id_pass").Width = "60"
            DataGridView3.Columns("id_mar").HeaderText = "婚姻"
            DataGridView3.Columns("id_mar").Width = "40"
            DataGridView3.Columns("id_tel").HeaderText = "电话"
            DataGridView3.Columns("id_tel").Width = "60"
            DataGridView3.Columns("id_sj").HeaderText = "手机"
            DataGridView3.Columns("id_sj").Width = "60"
            DataGridView3.Columns("id_bz").HeaderText = "备注"
            DataGridView3.Columns("id_bz").Width = "100"
        End If
    End Sub

    ''' <summary>
    ''' Opens the detail form for the current row of whichever tab is showing; an empty grid opens
    ''' nothing.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim memberNum As Integer = Nothing
        If TabControl1.SelectedIndex = 0 Then '如果是第一个选项卡
            If DataGridView1.RowCount > 0 Then
                ' The RowCount > 0 guard counts only real members, since AllowUserToAddRows is
                ' False on every grid.
                memberNum = DataGridView1.CurrentRow.Cells("id_num").Value
                Dim info As New MemberInfo(memberNum) '实例化窗体
                SetMid(info)
                info.ShowDialog()  '模式对话框
            End If
        ElseIf TabControl1.SelectedIndex = 1 Then '如果是第二个选项卡
            If DataGridView2.RowCount > 0 Then
                memberNum = DataGridView2.CurrentRow.Cells("id_num").Value
                Dim info As New MemberInfo(memberNum) '实例化窗体
                SetMid(info)
                info.ShowDialog()  '模式对话框
            End If
        ElseIf TabControl1.SelectedIndex = 2 Then '如果是第三个选项卡
            If DataGridView3.RowCount > 0 Then
                memberNum = DataGridView3.CurrentRow.Cells("id_num").Value
                Dim info As New MemberInfo(memberNum) '实例化窗体
                SetMid(info)
                info.ShowDialog()  '模式对话框
            End If
        ElseIf TabControl1.SelectedIndex = 3 Then '如果是第四个选项卡
            If DataGridView4.RowCount > 0 Then
                memberNum = DataGridView4.CurrentRow.Cells("id_num").Value
                Dim info As New MemberInfo(memberNum) '实例化窗体
                SetMid(info)
                info.ShowDialog()  '模式对话框
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the birthday SMS form for the active tab, passing an MM-dd key built the same way as
    ''' that tab's query; an empty grid opens nothing.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim nowDate As Date = Nothing
        nowDate = Now()
        If TabControl1.SelectedIndex = 0 Then '如果是第一个选项卡
            If DataGridView1.RowCount > 0 Then
                ' The key is taken from the current time, so it stays in step with the tab's list
                ' unless the day has changed since the list was loaded.
                Dim birthday As String = Format(nowDate, "MM-dd")
                Dim SMS As New member_birth_SMS(birthday) '实例化窗体
                SetMid(SMS)
                SMS.ShowDialog()  '模式对话框
            End If
        ElseIf TabControl1.SelectedIndex = 1 Then '如果是第二个选项卡
            If DataGridView2.RowCount > 0 Then
                Dim birthday As String = Format(nowDate.AddDays(1), "MM-dd")
                Dim SMS As New member_birth_SMS(birthday) '实例化窗体
                SetMid(SMS)
                SMS.ShowDialog()  '模式对话框
            End If
        ElseIf TabControl1.SelectedIndex = 2 Then '如果是第三个选项卡
            If DataGridView3.RowCount > 0 Then
                Dim birthday As String = Format(nowDate.AddDays(2), "MM-dd")
                Dim SMS As New member_birth_SMS(birthday) '实例化窗体
                SetMid(SMS)
                SMS.ShowDialog()  '模式对话框
            End If
        ElseIf TabControl1.SelectedIndex = 3 Then '如果是第四个选项卡
            If DataGridView4.RowCount > 0 Then
                ' Built from the combo boxes as they are now, which differ from the last search
                ' key if the user changed them after searching.
                Dim birthday As String = ComboBox1.Text & "-" & ComboBox2.Text
                Dim SMS As New member_birth_SMS(birthday) '实例化窗体
                SetMid(SMS)
                SMS.ShowDialog()  '模式对话框
            End If
        End If
    End Sub

    ''' <summary>
    ''' Prepares PrintDocument1 and builds the printer object for the active tab's grid, with that
    ''' tab's count label as its title.
    ''' </summary>
    Private Function SetupThePrinting() As Boolean
        ' The dialog is set up but never shown; only its default PrinterSettings and page settings
        ' are copied into the document.
        Dim MyPrintDialog As PrintDialog = New PrintDialog
        MyPrintDialog.AllowCurrentPage = False
        MyPrintDialog.AllowPrintToFile = False
        MyPrintDialog.AllowSelection = False
        MyPrintDialog.AllowSomePages = False
        MyPrintDialog.PrintToFile = False
        MyPrintDialog.ShowHelp = False
        MyPrintDialog.ShowNetwork = False
        ' The document name is what the print system shows for this job.
        PrintDocument1.DocumentName = "生日列表"
        PrintDocument1.PrinterSettings = MyPrintDialog.PrinterSettings
        PrintDocument1.DefaultPageSettings = MyPrintDialog.PrinterSettings.DefaultPageSettings
        ' Margins are in hundredths of an inch, so 40 on each side is 0.4 inch.
        PrintDocument1.DefaultPageSettings.Margins = New Margins(40, 40, 40, 40)
        '在这里选择要打印的DataGridView控件  
        If TabControl1.SelectedIndex = 0 Then '如果是第一个选项卡
            ' Passes the grid, the document, the label text as title, and a bold 18 pt Tahoma font
            ' and black colour for that title.
            DataGridView1Printer = New DataGridViewPrinter(DataGridView1, PrintDocument1, True, True, Label6.Text, New Font("Tahoma", 18, FontStyle.Bold, GraphicsUnit.Point), Color.Black, True)
        ElseIf TabControl1.SelectedIndex = 1 Then '如果是第二个选项卡
            DataGridView1Printer = New DataGridViewPrinter(DataGridView2, PrintDocument1, True, True, Label7.Text, New Font("Tahoma", 18, FontStyle.Bold, GraphicsUnit.Point), Color.Black, True)
        ElseIf TabControl1.SelectedIndex = 2 Then '如果是第三个选项卡
            DataGridView1Printer = New DataGridViewPrinter(DataGridView3, PrintDocument1, True, True, Label8.Text, New Font("Tahoma", 18, FontStyle.Bold, GraphicsUnit.Point), Color.Black, True)
        ElseIf TabControl1.SelectedIndex = 3 Then '如果是第四个选项卡
            DataGridView1Printer = New DataGridViewPrinter(DataGridView4, PrintDocument1, True, True, Label9.Text, New Font("Tahoma", 18, FontStyle.Bold, GraphicsUnit.Point), Color.Black, True)
        End If
        ' Always returns True; if no tab index from 0 to 3 is selected, the printer object from
        ' the previous call stays in place.
        Return True
    End Function

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' Printing is allowed only when the print right for the logged-in user equals 1; any other
        ' value shows the refusal message.
        If basic.right_print(Login_UserId) = 1 Then '如果有打印权限
            If SetupThePrinting() Then '如果已对页面设置
                Dim MyPrintPreviewDialog As PrintPreviewDialog = New PrintPreviewDialog
                ' The preview renders PrintDocument1, which raises PrintPage and draws through the
                ' printer object SetupThePrinting just stored.
                MyPrintPreviewDialog.Document = PrintDocument1
                PreviewPrintButton(MyPrintPreviewDialog)
                MyPrintPreviewDialog.ShowDialog()
                ' The preview dialog is created on every click and disposed once it closes.
                MyPrintPreviewDialog.Dispose()
            End If
        Else '如果没有打印权限
            MessageBox.Show("您没有打印功能权限!", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If
    End Sub

    '用于打印的DataGridViewPrinter对象
    Private DataGridView1Printer As DataGridViewPrinter

    ''' <summary>
    ''' Draws one page per call; DrawDataGridView reports whether rows remain, and setting
    ''' HasMorePages makes the print system call this handler again for the next page. The field
    ''' must be set by SetupThePrinting before this runs, otherwise it is Nothing here.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim more As Boolean = DataGridView1Printer.DrawDataGridView(e.Graphics)
        ' When no rows remain, HasMorePages keeps its default False and the job ends.
        If more = True Then
            e.HasMorePages = True
        End If
    End Sub
End Class
