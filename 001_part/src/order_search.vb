' Lets the user search order records by optional filters and view them in a grid. On load, four
' lookup tables fill the payment, service, matchmaker and status combo boxes, each keyed by its
' id. Button1 builds a query from the ticked filters and hands it to LoadData. LoadData binds the
' result, totals the amounts and renames the columns. CellFormatting later uses those column
' headers to turn stored codes into names through the shared Basic helper. The other buttons and a
' double-click open detail forms for the selected row's order or member.
Imports System.Data.OleDb
Public Class order_search
    ''' <summary>
    ''' One Basic instance is shared by every CellFormatting call for code-to-name lookups.
    ''' </summary>
    Dim Basic As New Basic 'basic类

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim dbsql As String = ""
        ' "where 1=1" lets every ticked filter append the same " and ..." form. For example, with
        ' only CheckBox2 ticked and payment id 3 selected, the query ends "where 1=1 and id_pay=3
        ' order by id_date desc".
        dbsql = "select id_no,id_date,id_num,id_pay,id_pay_class,id_money,id_zt,id_user from members_order where 1=1 "
        '检查查询
        If CheckBox1.Checked Then
            ' Only a strictly later first date is rejected, so equal dates pass and a single day
            ' can be searched.
            If DateTimePicker1.Value.Date > DateTimePicker2.Value.Date Then
                MessageBox.Show("‘下单时间’时间二必须大于时间一", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
                DateTimePicker2.Focus()
                Exit Sub
            Else
                ' Dates are written as #-delimited literals in yyyy-MM-dd form, so the query text
                ' does not depend on the user's culture.
                dbsql = dbsql & " and id_date>=#" & Format(DateTimePicker1.Value, "yyyy-MM-dd") & "# and id_date<=#" & Format(DateTimePicker2.Value, "yyyy-MM-dd") & "#"
            End If
        End If

        If CheckBox2.Checked = True Then
            ' SelectedValue holds the "id" column because the form's Load event set ValueMember
            ' before binding.
            dbsql = dbsql & " and id_pay=" & CInt(ComboBox1.SelectedValue) & ""
        End If
        If CheckBox3.Checked = True Then
            dbsql = dbsql & " and id_pay_class=" & CInt(ComboBox2.SelectedValue) & ""
        End If

        If CheckBox4.Checked = True Then
            dbsql = dbsql & " and id_user=" & CInt(ComboBox3.SelectedValue) & ""
        End If

        If CheckBox5.Checked = True Then
            dbsql = dbsql & " and id_zt=" & CInt(ComboBox4.SelectedValue) & ""
        End If

        ' Newest orders come first.
        dbsql = dbsql & " order by id_date desc"
        LoadData(dbsql)
    End Sub
    Sub LoadData(ByVal sql As String)
        ' The connection string is read from the "DNS" entry of the application configuration.
        Dim cn As New OleDbConnection(System.Configuration.ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim da As OleDbDataAdapter
        DataGridView1.Refresh()
        ' With the placeholder new row turned off, every grid row is real data, so the total loop
        ' below never reads an empty cell.
        DataGridView1.AllowUserToAddRows = False
        DataGridView1.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
        DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        DataGridView1.ColumnHeadersDefaultCellStyle.WrapMode = DataGridViewTriState.False
        DataGridView1.ReadOnly = True
        DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        DataGridView1.RowsDefaultCellStyle.WrapMode = DataGridViewTriState.True
        Dim ds As DataSet
        cn.Open()
        da = New OleDbDataAdapter(sql, cn)
        ds = New DataSet
        ' Fill runs the caller's query, so the column names used below must be the ones Button1's
        ' select list returns.
        da.Fill(ds, "members_order")
        DataGridView1.DataSource = ds.Tables(0)

        Label4.Text = "总共查找到订单记录共有：" & ds.Tables(0).Rows.Count & "条"
        ' The view and member buttons are enabled only when there is a current row for them to
        ' use.
        If ds.Tables(0).Rows.Count > 0 Then
            Button2.Enabled = True
            Button4.Enabled = True
            Button5.Enabled = True
        Else
            Button2.Enabled = False
            Button4.Enabled = False
            Button5.Enabled = False
        End If

        cn.Close()

        Dim zonge As Double = 0
        ' Sums the raw cell values, not the formatted text shown on screen.
        For i As Integer = 0 To DataGridView1.Rows.Count - 1
            ' Any "￥" is stripped before conversion, so "￥120.50" adds 120.5 to the total.
            zonge = zonge + Convert.ToDouble(Replace(DataGridView1.Rows(i).Cells("id_money").Value.ToString, "￥", ""))
        Next
        ' Adds the currency total to the record count that was already written into Label4.
        Label4.Text = Label4.Text & "，共计：" & FormatCurrency(zonge, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) & "元。"

        ' These header texts are exactly what CellFormatting matches, so renaming one here
        ' silently turns off its code-to-name conversion.
        DataGridView1.Columns("id_no").HeaderText = "订单编号"
        DataGridView1.Columns("id_no").Width = "80"
        DataGridView1.Columns("id_date").HeaderText = "下单时间"
        DataGridView1.Columns("id_date").Width = "110"
        DataGridView1.Columns("id_num").HeaderText = "会员ID"
        DataGridView1.Columns("id_num").Width = "70"
        DataGridView1.Columns("id_pay").HeaderText = "支付方式"
        DataGridView1.Columns("id_pay").Width = "70"
        DataGridView1.Columns("id_pay_class").HeaderText = "服务项目"
        DataGridView1.Columns("id_pay_class").Width = "70"
        DataGridView1.Columns("id_money").HeaderText = "金额"
        DataGridView1.Columns("id_money").Width = "80"
        DataGridView1.Columns("id_zt").HeaderText = "状态"
        DataGridView1.Columns("id_zt").Width = "60"
        DataGridView1.Columns("id_user").HeaderText = "红娘"
        DataGridView1.Columns("id_user").Width = "60"
    End Sub

    Private Sub order_search_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim cn As New OleDbConnection(System.Configuration.ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim ds As DataSet
        Dim da As OleDbDataAdapter
        Dim dbsql As String = ""
        Label4.Text = ""
        ' The same connection object is closed and reopened for each of the four lookup queries.
        cn.Close()
        cn.Open()
        dbsql = "select  * from order_zt order by id_order asc"
        da = New OleDbDataAdapter(dbsql, cn)
        ds = New DataSet
        da.Fill(ds)
        ' DisplayMember and ValueMember are set before DataSource, so the binding uses them as
        ' soon as it is attached.
        ComboBox4.DisplayMember = "id_name"
        ComboBox4.ValueMember = "id"
        ComboBox4.DataSource = ds.Tables(0)

        cn.Close()
        cn.Open()
        dbsql = "select  * from order_pay order by id_order asc"
        da = New OleDbDataAdapter(dbsql, cn)
        ds = New DataSet
        da.Fill(ds)
        ComboBox1.DisplayMember = "id_name"
        ComboBox1.ValueMember = "id"
        ComboBox1.DataSource = ds.Tables(0)

        cn.Close()
        cn.Open()
        dbsql = "select  * from order_service order by id_order asc"
        da = New OleDbDataAdapter(dbsql, cn)
        ds = New DataSet
        da.Fill(ds)
        ComboBox2.DisplayMember = "id_name"
        ComboBox2.ValueMember = "id"
        ComboBox2.DataSource = ds.Tables(0)

        cn.Close()
        cn.Open()
        dbsql = "select  * from members_admin  order by id asc"
        da = New OleDbDataAdapter(dbsql, cn)
        ds = New DataSet
        da.Fill(ds)
        ComboBox3.DisplayMember = "admin_name"
        ComboBox3.ValueMember = "id"
        ComboBox3.DataSource = ds.Tables(0)
        cn.Close()
        DateTimePicker2.Format = DateTimePickerFormat.Custom
        DateTimePicker1.Format = DateTimePickerFormat.Custom
        ' Windows shows the short date where CustomFormat is unset; Mono shows nothing.
        DateTimePicker2.CustomFormat = Globalization.CultureInfo.CurrentCulture.DateTimeFormat.ShortDatePattern
        ' Copies the pattern so both pickers show dates the same way.
        DateTimePicker1.CustomFormat = DateTimePicker2.CustomFormat
    End Sub

    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        If DataGridView1.RowCount > 0 Then
            ' The order number from id_no identifies the order that the edit dialog opens.
            Dim num As Double = DataGridView1.CurrentRow.Cells("id_no").Value
            Dim fs As New members_order_edit(num)
            SetMid(fs)
            fs.ShowDialog()
        End If
    End Sub

    Private Sub DataGridView1_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DataGridView1.CellFormatting
        ' Columns are chosen by header text, so this only works after LoadData has renamed them.
        If DataGridView1.Columns(e.ColumnIndex).HeaderText = "支付方式" Then
            e.Value = Basic.NumtopayName_CodeXML(e.Value)
        End If
        If DataGridView1.Columns(e.ColumnIndex).HeaderText = "服务项目" Then
            e.Value = Basic.NumtoServiceName_CodeXML(e.Value)
        End If
        If DataGridView1.Columns(e.ColumnIndex).HeaderText = "状态" Then
            e.Value = Basic.OrderState_Code(e.Value)
        End If

        If DataGridView1.Columns(e.ColumnIndex).HeaderText = "开始时间" Then
            e.Value = Format(e.Value, "yyyy'年'MM'月'dd'日'")
        End If

        If DataGridView1.Columns(e.ColumnIndex).HeaderText = "结束时间" Then
            e.Value = Format(e.Value, "yyyy'年'MM'月'dd'日'")
        End If

        If DataGridView1.Columns(e.ColumnIndex).HeaderText = "金额" Then
            ' Amounts are shown as currency with two decimals, while the summing loop still reads
            ' the raw value.
            e.Value = FormatCurrency(e.Value, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
        End If

        If DataGridView1.Columns(e.ColumnIndex).HeaderText = "红娘" Then
            e.Value = Basic.ManageNumToName_Code(e.Value)
        End If
    End Sub

    Private Sub DataGridView1_RowPostPaint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles DataGridView1.RowPostPaint
        ' The brush is disposed after each row; the drawn number is the 1-based row index, placed
        ' 20 pixels right and 4 pixels down from the row's top-left corner.
        Using linebrush As New SolidBrush(DataGridView1.RowHeadersDefaultCellStyle.ForeColor)
            e.Graphics.DrawString((e.RowIndex + 1).ToString(System.Globalization.CultureInfo.CurrentUICulture), _
                DataGridView1.DefaultCellStyle.Font, linebrush, e.RowBounds.Location.X + 20, e.RowBounds.Location.Y + 4)
        End Using
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Does the same thing as a double-click on a cell: opens the selected order's edit dialog.
        If DataGridView1.RowCount > 0 Then
            Dim num As Double = DataGridView1.CurrentRow.Cells("id_no").Value
            Dim fs As New members_order_edit(num)
            SetMid(fs)
            fs.ShowDialog()
        End If
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If DataGridView1.RowCount > 0 Then
            ' id_num is the member ID of the selected row, used to list that member's orders.
            Dim num As Integer = DataGridView1.CurrentRow.Cells("id_num").Value
            Dim mv As New member_order(num)
            SetMid(mv)
            mv.ShowDialog()
        End If
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        If DataGridView1.RowCount > 0 Then
            ' The same member ID opens that member's profile dialog.
            Dim num As Integer = DataGridView1.CurrentRow.Cells("id_num").Value
            Dim fs As New MemberInfo(num)
            SetMid(fs)
            fs.ShowDialog()
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Closes only this search form.
        Me.Close()
    End Sub
End Class
