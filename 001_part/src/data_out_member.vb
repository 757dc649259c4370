' Lets the user choose member fields and exports the member records to a new Access database,
' Excel workbook or text file. On load, the rows of system_members_user fill a checked list, each
' item showing id_cn and carrying a comma-separated id_name string whose first part is the source
' column name and whose third part is a type code. Button4 turns the checked items into a select
' over members_user, shows the result in DataGridView1 with the display names as headers, then
' exports that grid in the format chosen by the radio buttons. The list order of checked items
' ties the select columns, grid columns and Access insert columns together.
Imports System.Data.OleDb
Imports System.Configuration.ConfigurationManager
Imports ADODB
Imports ADOX
Imports ADOX.DataTypeEnum
Imports System.IO

Public Class data_out_member

    ''' <summary>
    ''' Loads the field catalogue ordered by id, so list order, and therefore export column order,
    ''' follows that id order.
    ''' </summary>
    Private Sub data_out_member_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim mycon As New OleDb.OleDbConnection(ConnectionStrings("DNS").ConnectionString) '创建连接对象
        Dim myadp As OleDbDataAdapter '创建适配器对象
        Dim mydataset As DataSet '创建数据集对象
        Dim sqlstate As String = ""
        mycon.Open() '打开数据库连接
        '下面显示本地数据
        sqlstate = "select * from system_members_user order by id asc"
        myadp = New OleDbDataAdapter(sqlstate, mycon)
        mydataset = New DataSet
        myadp.Fill(mydataset)
        ' Each list item is a DataRowView of this table; Button4 reads id_name and id_cn straight
        ' from it rather than through ValueMember.
        CheckedListBox1.DataSource = mydataset.Tables(0)
        CheckedListBox1.DisplayMember = "id_cn"
        CheckedListBox1.ValueMember = "id_name"
        mycon.Close()
        Dim i As Integer
        ' Every field starts checked, so a plain export includes all catalogue fields.
        For i = 0 To CheckedListBox1.Items.Count - 1
            CheckedListBox1.SetItemChecked(i, True)
        Next

    End Sub

    ''' <summary>
    ''' Checks every field.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim i As Integer
        For i = 0 To CheckedListBox1.Items.Count - 1
            CheckedListBox1.SetItemChecked(i, True)
        Next

    End Sub

    ''' <summary>
    ''' Clears every check; exporting in this state only shows the warning after the id-only query.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim i As Integer
        For i = 0 To CheckedListBox1.Items.Count - 1
            CheckedListBox1.SetItemChecked(i, False)
        Next

    End Sub

    ''' <summary>
    ''' Inverts each item's check state one by one.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim i As Integer
        For i = 0 To CheckedListBox1.Items.Count - 1
            If CheckedListBox1.GetItemChecked(i) Then
                CheckedListBox1.SetItemChecked(i, False)
            Else
                CheckedListBox1.SetItemChecked(i, True)
            End If
        Next

    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' Runs the query and the chosen export in one pass; the grid filled here is the only data
    ''' source for all three export formats.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim mycon As New OleDb.OleDbConnection(ConnectionStrings("DNS").ConnectionString) '创建连接对象
        Dim myadp As OleDbDataAdapter '创建适配器对象
        Dim mydataset As DataSet '创建数据集对象
        Dim i As Integer
        Dim k As Integer
        Dim sjk As String
        Dim ziduan() As String
        ' The id column is always selected first, so grid column 0 is id and the chosen fields
        ' follow from column 1.
        Dim sqlstate As String = "select id"
        Dim sava_value As String = ""
        i = 0
        ProgressBar1.Minimum = 0 '设置最小值为0
        ProgressBar1.Visible = True '设置进度条可见
        ProgressBar1.Value = ProgressBar1.Minimum '设置当前值为最小值
        For i = 0 To CheckedListBox1.Items.Count - 1 '遍历的集合项的数量
            Dim drv As DataRowView
            drv = CheckedListBox1.Items(i)
            ' Prefixing a comma and then taking the rightmost k-1 characters strips it again, so
            ' sjk ends up equal to id_name; for "user_age,x,2" ziduan becomes
            ' {"user_age","x","2"}.
            sjk = "," + drv("id_name").ToString
            k = Len(sjk)
            sjk = Microsoft.VisualBasic.Right(sjk, k - 1)
            ziduan = sjk.Split(",")
            If CheckedListBox1.GetItemChecked(i) Then
                ' sava_value collects display names only to test later whether anything was
                ' checked.
                sava_value = sava_value + "," + CheckedListBox1.GetItemText(CheckedListBox1.Items(i))
                sqlstate = sqlstate + "," + ziduan(0)
            End If
        Next
        mycon.Open() '打开数据库连接
        ' With fields a and b checked this gives "select id,a,b from members_user".
        sqlstate = sqlstate & " from members_user"
        myadp = New OleDbDataAdapter(sqlstate, mycon)
        mydataset = New DataSet
        myadp.Fill(mydataset)
        DataGridView1.DataSource = mydataset.Tables(0)
        mycon.Close()
        ' Paired with the insert loop that stops at Rows.Count - 2: with Rows.Count = 10 the loop
        ' sets values 1 to 9, and 9 is the maximum.
        ProgressBar1.Maximum = DataGridView1.Rows.Count - 1
        For i = 0 To CheckedListBox1.Items.Count - 1 '遍历的集合项的数量
            Dim drv1 As DataRowView
            drv1 = CheckedListBox1.Items(i)
            sjk = "," + drv1("id_name").ToString
            k = Len(sjk)
            sjk = Microsoft.VisualBasic.Right(sjk, k - 1)
            ziduan = sjk.Split(",")
            If CheckedListBox1.GetItemChecked(i) Then
                ' Columns are found by source column name, then relabelled with the display name
                ' so grid headers, Excel headers and text output show id_cn.
                DataGridView1.Columns("" & ziduan(0) & "").HeaderText = CheckedListBox1.GetItemText(CheckedListBox1.Items(i))
            End If
        Next
        ' The query and grid binding above have already run even when nothing is checked; only the
        ' export is skipped.
        If (sava_value = "") Then
            MessageBox.Show("请选择要导出的字段", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        Else
            If (RadioButton1.Checked = True) Then
                SaveFileDialog1.Filter = "Access(*.mdb)|*.mdb"
                If (SaveFileDialog1.ShowDialog() = DialogResult.OK) Then
                    ' An existing file is never overwritten; the user has to pick a new name.
                    If (File.Exists(SaveFileDialog1.FileName) = True) Then
                        MessageBox.Show("数据库已经存在", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                    Else
                        Dim destPath As String = SaveFileDialog1.FileName
                        Dim catalog As New Catalog()
                        Dim columnTemp As ADOX.Column
                        ' Catalog.Create makes a new empty Jet 4.0 database at the chosen path;
                        ' the ADODB connection opened next is what the table is appended through.
                        catalog.Create("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + destPath + "")
                        Dim connection As New ADODB.Connection()
                        connection.Open("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + destPath + "")
                        catalog.ActiveConnection = connection
                        Dim table As New ADOX.Table()
                        table.Name = "会员表"
                        columnTemp = New ADOX.Column()
                        columnTemp.ParentCatalog = catalog
                        columnTemp.Name = "I_id"
                        columnTemp.Type = ADOX.DataTypeEnum.adInteger
                        ' I_id is an autoincrement primary key, so the inserts below leave it out
                        ' and Jet numbers the rows.
                        columnTemp.Properties("AutoIncrement").Value = True
                        table.Columns.Append(columnTemp, ADOX.DataTypeEnum.adInteger, 9)
                        table.Keys.Append("FirstTablePrimaryKey", KeyTypeEnum.adKeyPrimary, columnTemp, Nothing, Nothing)
                        For i = 0 To CheckedListBox1.Items.Count - 1 '遍历的集合项的数量
                            Dim drv1 As DataRowView
                            drv1 = CheckedListBox1.Items(i)
                            If (CheckedListBox1.GetItemChecked(i)) Then
                                sjk = "," + drv1("id_name").ToString
                                k = Len(sjk)
                                sjk = Microsoft.VisualBasic.Right(sjk, k - 1)
                                ziduan = sjk.Split(",")
                                ' The third id_name part picks the Access type: 0 memo, 1 date, 2
                                ' integer, 50 text of 100, 300 binary of 100. Any other code adds
                                ' no column, a checked row needs at least three parts, and the
                                ' part must convert to a number for these comparisons.
                                If (ziduan(2) = 0) Then
                                    ' Access columns are named with the display name (id_cn), not
                                    ' the source column name.
                                    table.Columns.Append(CheckedListBox1.GetItemText(CheckedListBox1.Items(i)), ADOX.DataTypeEnum.adLongVarWChar, 0)
                                ElseIf (ziduan(2) = 1) Then
                                    table.Columns.Append(CheckedListBox1.GetItemText(CheckedListBox1.Items(i)), ADOX.DataTypeEnum.adDate, 0)
                                ElseIf (ziduan(2) = 2) Then
                                    table.Columns.Append(CheckedListBox1.GetItemText(CheckedListBox1.Items(i)), ADOX.DataTypeEnum.adInteger, 4)
                                ElseIf (ziduan(2) = 50) Then
                                    table.Columns.Append(CheckedListBox1.GetItemText(CheckedListBox1.Items(i)), ADOX.DataTypeEnum.adVarWChar, 100)
                                ElseIf (ziduan(2) = 300) Then
                                    table.Columns.Append(CheckedListBox1.GetItemText(CheckedListBox1.Items(i)), ADOX.DataTypeEnum.adVarBinary, 100)
                                End If
                            End If
                        Next
                        ' id_end closes every row; the insert below always writes '1' into it.
                        table.Columns.Append("id_end", ADOX.DataTypeEnum.adVarWChar, 50)
                        catalog.Tables.Append(table)
                        Dim sqlinsert As String = ""
                        Dim sqlstate1 As String = ""
                        Dim sqlstate2 As String = ""
                        For i = 0 To CheckedListBox1.Items.Count - 1 '遍历的集合项的数量
                            Dim drv1 As DataRowView
                            drv1 = CheckedListBox1.Items(i)
                            If (CheckedListBox1.GetItemChecked(i)) Then
                                ' Builds the insert column list from display names in list order
                                ' with a trailing comma, e.g. "Name,Age,", so "id_end" can be
                                ' added straight after it.
                                sqlstate1 = sqlstate1 & drv1("id_cn").ToString & ","
                            End If
                        Next
                        ' The ADODB connection is only needed to create the table; rows go in
                        ' through a separate OleDb connection to the same file.
                        connection.Close()
                        Dim i1 As Integer = 0
                        Dim myconaccess As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + destPath + "") '创建连接对象
                        myconaccess.Open()
                        ' Stops one short of Rows.Count, so the grid's last row is not inserted.
                        For i1 = 0 To DataGridView1.Rows.Count - 2
                            sqlinsert = "insert into 会员表(" & sqlstate1 & "id_end) Values("
                            sqlstate2 = ""
                            ' Starts at 1 to skip the id column; the remaining grid columns line
                            ' up one to one with the names in sqlstate1.
                            For i = 1 To DataGridView1.ColumnCount - 1
                                If Not (DataGridView1.Rows(i1).Cells(i).Value Is Nothing) Then
                                    ' Every value is sent as a quoted string, with single quotes
                                    ' doubled so a value containing ' does not end the literal; an
                                    ' empty field goes in as Null, which a date or integer column takes.
                                    sqlstate2 = sqlstate2 & If(IsDBNull(DataGridView1.Rows(i1).Cells(i).Value), "Null,", "'" & DataGridView1.Rows(i1).Cells(i).Value.ToString.Trim.Replace("'", "''") & "',")
                                End If
                            Next
                            ' id_end ends every value list with the constant '1'.
                            sqlinsert = sqlinsert & sqlstate2 & "'1')"
                            Dim cmd5 As New OleDbCommand(sqlinsert, myconaccess)
                            cmd5.ExecuteNonQuery()
                            ' Moves the bar once per inserted row, ending at Rows.Count - 1, the
                            ' maximum set earlier.
                            ProgressBar1.Value = i1 + 1 '进度
                        Next
                        myconaccess.Close()
                        MessageBox.Show("数据导出成功！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                    End If
                End If
            ElseIf (RadioButton2.Checked = True) Then
                SaveFileDialog1.Filter = "Excel(*.xls)|*.xls"
                If (SaveFileDialog1.ShowDialog() = DialogResult.OK) Then
                    If (File.Exists(SaveFileDialog1.FileName) = True) Then
                        MessageBox.Show("Excel文件已经存在", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                    Else
                        ' Writes the grid with bold headers and auto-fitted columns and no forced
                        ' text columns; the target path is read from SaveFileDialog1 inside
                        ' ExportToExcel.
                        ExportToExcel(DataGridView1, Nothing, True, True)
                        MessageBox.Show("Excel文件导出成功！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                    End If
                End If
            ElseIf (RadioButton3.Checked = True) Then
                SaveFileDialog1.Filter = "文本文件(*.txt)|*.txt"
                If (SaveFileDialog1.ShowDialog() = DialogResult.OK) Then
                    If (File.Exists(SaveFileDialog1.FileName) = True) Then
                        MessageBox.Show("文本文件已经存在", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                    Else
                        ' Exports through the clipboard: selecting every cell and copying replaces
                        ' whatever the user had on the clipboard.
                        DataGridView1.SelectAll()
                        Clipboard.SetDataObject(DataGridView1.GetClipboardContent())
                        Dim cpdata As IDataObject = Clipboard.GetDataObject()
                        cpdata.GetDataPresent(DataFormats.Text)
                        ' Unicode text is read back so non-ASCII headers and values reach the file
                        ' intact.
                        System.IO.File.WriteAllText(SaveFileDialog1.FileName, cpdata.GetData(DataFormats.UnicodeText))
                        MessageBox.Show("文本文件导出成功！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Writes headers for all columns and only grid rows 0 to 2, then saves a copy to the path in
    ''' SaveFileDialog1; the Excel instance stays open and is shown only when isShowExcle is True.
    ''' </summary>
    Function ExportDataGridview(ByVal gridView As DataGridView, ByVal isShowExcle As Boolean) As Boolean
        ' An empty grid returns False before Excel is started.
        If gridView.Rows.Count = 0 Then Return False
        '建立Excel对象
        Dim tmpXls As New Excel.Application
        tmpXls.Application.Workbooks.Add(True)
        '是否可见
        tmpXls.Visible = isShowExcle
        '生成字段名称
        Dim i As Integer
        For i = 0 To gridView.ColumnCount - 1
            tmpXls.Cells(1, i + 1) = gridView.Columns(i).HeaderText
        Next
        '填充数据
        Dim cur As Integer
        Dim j As Integer
        For cur = 0 To 2
            For j = 0 To gridView.ColumnCount - 1
                If gridView.Item(j, cur).ValueType Is GetType(String) Then
                    '主要处理当以数字开头字符串丢失开头0(零)
                    tmpXls.Cells(cur + 2, j + 1) = "'" + gridView.Item(j, cur).Value.ToString
                Else
                    tmpXls.Cells(cur + 2, j + 1) = gridView.Item(j, cur).Value.ToString
                End If
            Next
            ' Reaches 3 at most, so ProgressBar1.Maximum must be at least 3 or the assignment
            ' throws.
            ProgressBar1.Value = cur + 1
        Next
        '保存Excel文件，防止文件打不开
        tmpXls.ActiveWorkbook.SaveCopyAs(SaveFileDialog1.FileName)
        ' Marking the workbook saved after SaveCopyAs keeps Excel from asking to save the untitled
        ' workbook.
        tmpXls.ActiveWorkbook.Saved = True
        Return True
    End Function '方法1 不合并单元格

    ''' <summary>
    ''' Writes visible columns of dgv into the first sheet of a new hidden workbook and saves a copy
    ''' to the path in SaveFileDialog1. NumberFormatColumnsIndex lists grid column indexes to format
    ''' as text, and the result is always True.
    ''' </summary>
    Public Function ExportToExcel(ByVal dgv As System.Windows.Forms.DataGridView, Optional ByVal NumberFormatColumnsIndex As Int32() = Nothing, Optional ByVal ColumnsHeaderBold As Boolean = True, Optional ByVal ColumnWidthAutoFit As Boolean = False) As Boolean
        '方法2  方法1有的bug这不存在了
        Dim excelApp As Excel.Application = New Excel.ApplicationClass
        Dim workBook As Excel.Workbook = CType(excelApp.Workbooks.Add(System.Reflection.Missing.Value), Excel.Workbook)
        Dim workSheet As Excel.Worksheet = CType(workBook.Sheets(1), Excel.Worksheet)
        excelApp.Visible = False
        '写入列头
        For i As Integer = 0 To dgv.Columns.Count - 1
            ' Hidden columns are skipped but keep their position, since the sheet column stays
            ' i+1, so they leave an empty column.
            If dgv.Columns(i).Visible Then
                workSheet.Cells(1, i + 1) = dgv.Columns(i).HeaderText
                workSheet.Cells(1, i + 1).Font.Bold = ColumnsHeaderBold
            End If
        Next
        '写入行
        Dim row As Integer = 0
        For j As Integer = 0 To dgv.Rows.Count - 2
            For i As Integer = 0 To dgv.Columns.Count - 1
                If dgv.Columns(i).Visible Then
                    '设置指定列为文本格式
                    If Not NumberFormatColumnsIndex Is Nothing Then
                        For Each item In NumberFormatColumnsIndex
                            If i = item Then
                                ' "@" is Excel's text format; it is set before the value is
                                ' written so digits keep their leading zeros.
                                workSheet.Cells(j + 2, i + 1).NumberFormat = "@"
                                Exit For
                            End If
                        Next
                    End If

                    Try
                        ' The leading apostrophe makes Excel store every value as text, and a
                        ' DBNull becomes an apostrophe alone, an empty-looking cell. Any failure
                        ' writing one cell is swallowed, leaving that cell blank while the export
                        ' carries on.
                        workSheet.Cells(j + 2, i + 1) = "'" & IIf(IsDBNull(dgv.Rows(j).Cells(i).Value), "", dgv.Rows(j).Cells(i).Value.ToString.Trim)
                    Catch ex As Exception
                    End Try

                    If ColumnWidthAutoFit Then
                        ' Auto-fitting runs once per cell written, refitting the whole column each
                        ' time.
                        workSheet.Cells(j + 2, i + 1).EntireColumn.AutoFit()
                    End If
                End If
            Next
            ' Counts grid rows, not sheet rows: row j sits on sheet row j+2, below the header.
            ProgressBar1.Value = j + 1
        Next
        '保存Excel文件，防止文件打不开
        excelApp.ActiveWorkbook.SaveCopyAs(SaveFileDialog1.FileName)
        excelApp.ActiveWorkbook.Saved = True

        ' Releasing the worksheet, workbook and application COM references, in that order, drops
        ' this code's hold on the Excel objects.
        If System.Runtime.InteropServices.Marshal.IsComObject(workSheet) Then System.Runtime.InteropServices.Marshal.ReleaseComObject(workSheet)
        If System.Runtime.InteropServices.Marshal.IsComObject(workBook) Then System.Runtime.InteropServices.Marshal.ReleaseComObject(workBook)
        If System.Runtime.InteropServices.Marshal.IsComObject(excelApp) Then System.Runtime.InteropServices.Marshal.ReleaseComObject(excelApp)


        Return True
    End Function


End Class
