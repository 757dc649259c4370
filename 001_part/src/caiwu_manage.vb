Imports System.Data.OleDb
Imports System.Configuration
''' <summary>
''' Lists and searches the order_uu ledger: top-ups (id_class 1, caiwu_add) and SMS charges
''' (id_class 2, the SMS forms).
''' </summary>
Public Class caiwu_manage

    ''' <summary>
    ''' Selecting index 0 first makes the type filter default to id_class 1 (top-ups), and the first
    ''' load shows every ledger row, newest id first.
    ''' </summary>
    Private Sub caiwu_manage_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ComboBox1.SelectedIndex = 0
        LoadData("select id_no,id_date,id_class,id_uu1,id_uu2,id_to,id_fb_num,id_txt from order_uu order by id desc", New List(Of OleDbParameter))
    End Sub

    '查询
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' "where 1=1" lets each ticked filter below append its clause with a leading "and". OleDb
        ' binds "?" by position, so each clause and its parameter are added together to keep them
        ' in the same order.
        Dim sql As String = "select id_no,id_date,id_class,id_uu1,id_uu2,id_to,id_fb_num,id_txt from order_uu where 1=1 "
        Dim pars As New List(Of OleDbParameter)
        If CheckBox1.Checked Then
            ' Equal dates pass this check, so a single day can be searched.
            If DateTimePicker1.Value.Date > DateTimePicker2.Value.Date Then
                MessageBox.Show("‘记录时间’时间二必须大于时间一", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
                DateTimePicker2.Focus()
                Exit Sub
            End If
            sql = sql & " and id_date>=? and id_date<?"
            pars.Add(New OleDbParameter("@d1", DateTimePicker1.Value.Date))
            ' Adding one day to the end date makes the whole end day count. For example, 1 Mar to
            ' 3 Mar becomes id_date >= 1 Mar 00:00 and < 4 Mar 00:00.
            pars.Add(New OleDbParameter("@d2", DateTimePicker2.Value.Date.AddDays(1)))
        End If
        If CheckBox2.Checked Then
            sql = sql & " and id_class=?"
            ' The combo index is zero-based while id_class starts at 1: index 0 gives 1 (top-up)
            ' and index 1 gives 2 (SMS charge).
            pars.Add(New OleDbParameter("@id_class", ComboBox1.SelectedIndex + 1))
        End If
        If CheckBox3.Checked Then
            If Not IsNumeric(TextBox1.Text) Then
                MessageBox.Show("会员编号为数字!", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
                TextBox1.Focus()
                Exit Sub
            End If
            sql = sql & " and id_to=?"
            pars.Add(New OleDbParameter("@id_to", CInt(TextBox1.Text)))
        End If
        If CheckBox4.Checked Then
            sql = sql & " and id_fb_num like ?"
            ' Wrapping the trimmed text in % makes this a substring match on the operator field.
            ' An empty box matches every row that has a value there.
            pars.Add(New OleDbParameter("@id_fb_num", "%" & Trim(TextBox2.Text) & "%"))
        End If
        LoadData(sql & " order by id desc", pars)
    End Sub

    Sub LoadData(ByVal sql As String, ByVal pars As List(Of OleDbParameter))
        ' FillLedger binds the grid and returns the same table, so the totals below count exactly
        ' the rows on screen.
        Dim table As DataTable = FillLedger(DataGridView1, sql, pars)
        Dim uu1, uu2 As Double
        For Each row As DataRow In table.Rows
            ' Both totals add id_uu1, the amount column. Rows with id_class 1 count as top-ups,
            ' and every other class counts as a charge.
            If row("id_class") = 1 Then
                uu1 = uu1 + row("id_uu1")
            Else
                uu2 = uu2 + row("id_uu1")
            End If
        Next
        Label1.Text = "总共查找到记录共有：" & table.Rows.Count & "条，充值：" & Format(uu1, "0.00") & "元，扣费：" & Format(uu2, "0.00") & "元。"
        ' The member buttons read the current row's id_to, so they stay disabled when the search
        ' finds nothing.
        Button2.Enabled = table.Rows.Count > 0
        Button3.Enabled = table.Rows.Count > 0
    End Sub

    ''' <summary>
    ''' Fills a grid with order_uu rows (the columns of the select above) and names their headers;
    ''' caiwu_person shows a member's rows through it too.
    ''' </summary>
    Friend Shared Function FillLedger(ByVal grid As DataGridView, ByVal sql As String, ByVal pars As List(Of OleDbParameter)) As DataTable
        Dim cn As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim da As New OleDbDataAdapter(sql, cn)
        Dim ds As New DataSet
        ' The parameters are added in list order, which must match the order of the "?"
        ' placeholders in sql.
        da.SelectCommand.Parameters.AddRange(pars.ToArray())
        cn.Open()
        da.Fill(ds)
        cn.Close()
        grid.AllowUserToAddRows = False
        grid.ReadOnly = True
        grid.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        grid.MultiSelect = False
        grid.DataSource = ds.Tables(0)
        ' Removing the handler before adding it keeps one subscription when the same grid is
        ' filled again, as each search in LoadData does. Removing a handler that is not attached
        ' does nothing.
        RemoveHandler grid.CellFormatting, AddressOf Ledger_CellFormatting
        AddHandler grid.CellFormatting, AddressOf Ledger_CellFormatting
        ' The array holds pairs of column name and header text, walked in steps of 2. Each name
        ' must be a column of the select, so callers must select all eight columns.
        Dim heads() As String = {"id_no", "流水号", "id_date", "时间", "id_class", "类型", "id_uu1", "金额", "id_uu2", "余额", "id_to", "会员编号", "id_fb_num", "操作员", "id_txt", "说明"}
        For i As Integer = 0 To heads.Length - 1 Step 2
            grid.Columns(heads(i)).HeaderText = heads(i + 1)
            grid.Columns(heads(i)).Width = 60
        Next
        ' These three widths override the 60 set in the loop.
        grid.Columns("id_no").Width = 95
        grid.Columns("id_date").Width = 120
        grid.Columns("id_txt").Width = 150
        Return ds.Tables(0)
    End Function

    Private Shared Sub Ledger_CellFormatting(ByVal sender As Object, ByVal e As DataGridViewCellFormattingEventArgs)
        Dim grid As DataGridView = sender
        ' Only the id_class column is translated. Values other than 1 and 2 are shown as stored.
        If grid.Columns(e.ColumnIndex).Name = "id_class" AndAlso Not IsDBNull(e.Value) Then
            If e.Value = 1 Then
                e.Value = "预付款充值"
            ElseIf e.Value = 2 Then
                e.Value = "短信扣费"
            End If
        End If
    End Sub

    Private Sub DataGridView1_RowPostPaint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles DataGridView1.RowPostPaint
        Dim linebrush As New SolidBrush(DataGridView1.RowHeadersDefaultCellStyle.ForeColor)
        ' Draws the 1-based row number in the row header, offset 20 pixels right and 4 down from
        ' the row's corner.
        e.Graphics.DrawString((e.RowIndex + 1).ToString(System.Globalization.CultureInfo.CurrentUICulture), _
            DataGridView1.DefaultCellStyle.Font, linebrush, e.RowBounds.Location.X + 20, e.RowBounds.Location.Y + 4)
    End Sub

    '会员档案
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Rows whose id_to is not above 0 open nothing.
        If DataGridView1.RowCount > 0 AndAlso DataGridView1.CurrentRow.Cells("id_to").Value > 0 Then
            Dim fs As New MemberInfo(DataGridView1.CurrentRow.Cells("id_to").Value)
            SetMid(fs)
            fs.ShowDialog()
        End If
    End Sub

    '个人财务
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If DataGridView1.RowCount > 0 AndAlso DataGridView1.CurrentRow.Cells("id_to").Value > 0 Then
            Dim fs As New caiwu_person(DataGridView1.CurrentRow.Cells("id_to").Value)
            SetMid(fs)
            fs.ShowDialog()
        End If
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Me.Close()
    End Sub
End Class
