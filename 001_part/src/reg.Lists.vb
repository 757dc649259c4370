' Fills the member registration form's lookup lists from the OLE DB database named by the "DNS"
' connection string, and checks several fields as they lose focus. MemberInfo first runs a trial
' limit check. It compares a key from app settings with one stored in the current user's registry,
' and closes the form when the keys differ and members_user already holds more than 100 rows. Only
' after that does it bind every combo box and checked list box, opening and closing one shared
' connection around each query. Most single-choice lists get a leading placeholder row with value
' 0, which the Validating handlers read as "nothing chosen". The province box fills the
' second-level box, which fills the third-level box, through their SelectedIndexChanged handlers.
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Data.Odbc
Imports System.Data.OleDb
Imports System.Text.RegularExpressions
Imports Microsoft.Win32
Imports System.Configuration


Partial Public Class reg
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the trial check, then loads every lookup list on the form. If the check closes the
    ''' form, it returns before any list is loaded.
    ''' </summary>
    Sub MemberInfo(ByVal worker As System.ComponentModel.BackgroundWorker)
        ' Resets this date picker to a fixed date before anything else, so it holds that value
        ' even if the trial check closes the form.
        DateTimePicker2.Value = CDate("1980-01-01")
        ' One connection is reused by every query below, and each query opens it and closes it
        ' again. A query that fails mid-way leaves it open, and the next Open call then throws.
        Dim conn As New OleDbConnection(System.Configuration.ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim strSql As String
        strSql = ""
        Dim RegDate, RegKey, RegMachineKey As String
        Dim RegCopy As Integer
        RegDate = ConfigurationManager.AppSettings("RegDate")
        RegCopy = ConfigurationManager.AppSettings("RegCopy")
        RegMachineKey = ConfigurationManager.AppSettings("RegMachineKey")
        RegKey = ConfigurationManager.AppSettings("RegKey")

        ' A setting of exactly "*" is compared as it stands. Any other value goes through Decrypt
        ' before the registry comparison.
        If RegKey = "*" Then
        Else
            RegKey = Decrypt(RegKey, "CHANGEME")
        End If

        Dim myReg As String


        ' With no registry entry, the limit check below always runs. With an entry, it runs only
        ' when the stored key differs from the configured one.
        If IsRegeditItemExist() Then
            ' Reads the RegKey value under the program's subkey of HKEY_CURRENT_USER\software. If
            ' an intermediate subkey is missing, OpenSubKey returns Nothing and the chained call
            ' throws.
            myReg = Registry.CurrentUser.OpenSubKey("software", True).OpenSubKey("Torsator").OpenSubKey("Torsator.INI").GetValue("RegKey")
            ' A matching key skips the member count entirely, so a matched install has no 100-row
            ' limit.
            If RegKey = myReg Then
            Else
                conn.Open()
                strSql = "select count(*) from members_user"
                Dim mycmd As New OleDbCommand(strSql, conn)
                Dim myread As OleDbDataReader = mycmd.ExecuteReader()
                If myread.Read() Then
                    ' The test is strictly greater than 100. With 100 rows the form still opens;
                    ' with 101 it shows the limit message and closes.
                    If myread(0) > 100 Then
                        conn.Close()
                        MessageBox.Show("试用版软件只能添加100个用户，请删除会员后再添加！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                        Me.Close()
                        Exit Sub
                    End If
                End If
                conn.Close()
            End If
        Else
            ' Same count check as the branch above, used when the registry entry is absent.
            conn.Open()
            strSql = "select count(*) from members_user"
            Dim mycmd As New OleDbCommand(strSql, conn)
            Dim myread As OleDbDataReader = mycmd.ExecuteReader()
            If myread.Read() Then
                If myread(0) > 100 Then
                    conn.Close()
                    MessageBox.Show("试用版软件只能添加100个用户，请删除会员后再添加！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                    Me.Close()
                    Exit Sub
                End If
            End If
            conn.Close()
        End If


        '初始化数据
        Dim da As OleDbDataAdapter
        Dim ds As DataSet


        ' Each lookup below follows the same pattern: open, fill a fresh DataSet with one query
        ' ordered by id_order, bind table 0 to a control, close. Every query reads the whole
        ' table.
        conn.Open()
        strSql = "select  * from whz_pass order by id_order asc"
        da = New OleDbDataAdapter(strSql, conn)
        ds = New DataSet()
        da.Fill(ds)
        Me.ComboBox28.DisplayMember = "id_name"
        Me.ComboBox28.ValueMember = "id"
        ' DisplayMember and ValueMember are set before DataSource here and in most blocks, so the
        ' selection raised during binding already carries the id column as SelectedValue.
        Me.ComboBox28.DataSource = ds.Tables(0)
        conn.Close()
        conn.Open()
        strSql = "select  * from whz_mystar order by id_order asc"
        da = New OleDbDataAdapter(strSql, conn)
        ds = New DataSet()
        da.Fill(ds)
        Me.ComboBox29.DisplayMember = "id_name"
        Me.ComboBox29.ValueMember = "id"
        Me.ComboBox29.DataSource = ds.Tables(0)
        conn.Close()
        conn.Open()
        strSql = "select admin_name,id from members_admin  order by id asc"
        da = New OleDbDataAdapter(strSql, conn)
        ds = New DataSet()
        da.Fill(ds)
        Me.ComboBox30.DisplayMember = "admin_name"
        Me.ComboBox30.ValueMember = "id"
        Me.ComboBox30.DataSource = ds.Tables(0)

        conn.Close()

        Me.RadioButton1.Checked = True


        conn.Open()
        strSql = "select * from members_dj order by id_order asc"
        da = New OleDbDataAdapter(strSql, conn)
        ds = New DataSet()
        da.Fill(ds)
        Me.ComboBox21.DisplayMember = "id_name"
        Me.ComboBox21.ValueMember = "id"
        Me.ComboBox21.DataSource = ds.Tables(0)
        conn.Close()

        '基本资料设置
        '取民族
        conn.Open()
        strSql = "select * from mingzu order by id_order asc"
        da = New OleDbDataAdapter(strSql, conn)
        ds = New DataSet()
        da.Fill(ds)

        ' Adds a "please choose" row with value 0 at index 0. ComboBox1_Validating relies on this
        ' row: value 0 means no ethnicity was picked.
        Dim rowm As DataRow = ds.Tables(0).NewRow()
        rowm("id_num") = 0
        rowm("id_name") = "请选择"
        ' The position argument is the string "0", which VB converts to the integer 0, so the
        ' placeholder becomes the first item and the default selection.
        ds.Tables(0).Rows.InsertAt(rowm, CStr("0"))

        ' For this list the value column is id_num rather than id. The CheckedListBox6 binding
        ' further down uses the same column.
        Me.ComboBox1.DataSource = ds.Tables(0)
        Me.ComboBox1.DisplayMember = "id_name"
        Me.ComboBox1.ValueMember = "id_num"
        conn.Close()

        '取婚姻状况
        conn.Open()
        strSql = "select * from whz_mar order by id_order asc"
        da = New OleDbDataAdapter(strSql, conn)
        ds = New DataSet()
        da.Fill(ds)
        Dim row3 As DataRow = ds.Tables(0).NewRow()
        row3("id") = 0
        row3("id_name") = "请选择"
        ds.Tables(0).Rows.InsertAt(row3, CStr("0"))
        Me.ComboBox2.DisplayMember = "id_name"
        Me.ComboBox2.ValueMember = "id"
        Me.ComboBox2.DataSource = ds.Tables(0)
        conn.Close()

        '取学历
        conn.Open()
        strSql = "select * from whz_edu order by id_order asc"
        da = New OleDbDataAdapter(strSql, conn)
        ds = New DataSet()
        da.Fill(ds)
        Dim row As DataRow = ds.Tables(0).NewRow()
        row("id") = 0
        row("id_name") = "请选择"
        ds.Tables(0).Rows.InsertAt(row, CStr("0"))
        Me.ComboBox3.DisplayMember = "id_name"
        Me.ComboBox3.ValueMember = "id"
        Me.ComboBox3.DataSource = ds.Tables(0)
        conn.Close()

        '取职业
        conn.Open()
        strSql = "select * from whz_work order by id_order asc"
        da = New OleDbDataAdapter(strSql, conn)
        ds = New DataSet()
        da.Fill(ds)
        Dim row2 As DataRow = ds.Tables(0).NewRow()
        row2("id") = 0
        row2("id_name") = "请选择"
        ds.Tables(0).Rows.InsertAt(row2, CStr("0"))
        Me.ComboBox4.DisplayMember = "id_name"
        Me.ComboBox4.ValueMember = "id"
        Me.ComboBox4.DataSource = ds.Tables(0)
        conn.Close()


        '取月收入
        conn.Open()
        strSql = "select * from whz_money order by id_order asc"
        da = New OleDbDataAdapter(strSql, conn)
        ds = New DataSet()
        da.Fill(ds)
        Dim row4 As DataRow = ds.Tables(0).NewRow()
        row4("id") = 0
        row4("id_name") = "请选择"
        ds.Tables(0).Rows.InsertAt(row4, CStr("0"))
        Me.ComboBox5.DisplayMember = "id_name"
        Me.ComboBox5.ValueMember = "id"
        Me.ComboBox5.DataSource = ds.Tables(0)
        conn.Close()

        '取工作地
        conn.Open()
        strSql = "select * from whz_ads order by id_order asc"
        da = New OleDbDataAdapter(strSql, conn)
        ds = New DataSet()
        da.Fill(ds)
        Dim row5 As DataRow = ds.Tables(0).NewRow()
        row5("id") = 0
        row5("id_name") = "请选择"
        ds.Tables(0).Rows.InsertAt(row5, CStr("0"))
        Me.ComboBox6.DisplayMember = "id_name"
        Me.ComboBox6.ValueMember = "id"
        Me.ComboBox6.DataSource = ds.Tables(0)
        conn.Close()

        '取居住地
        conn.Open()
        strSql = "select * from whz_city order by id_order asc"
        da = New OleDbDataAdapter(strSql, conn)
        ds = New DataSet()
        da.Fill(ds)
        Dim row6 As DataRow = ds.Tables(0).NewRow()
        row6("id") = 0
        row6("id_name") = "请选择"
        ds.Tables(0).Rows.InsertAt(row6, CStr("0"))

        Me.ComboBox7.DisplayMember = "id_name"
        Me.ComboBox7.ValueMember = "id"
        Me.ComboBox7.DataSource = ds.Tables(0)
        conn.Close()

        '取籍贯--省
        conn.Open()
        ' Only top-level rows (ParentId=0) are loaded here. Lower levels are fetched on demand by
        ' ComboBox8_SelectedIndexChanged.
        strSql = "select  * from members_ads  where ParentId=0 order by Node_class asc"
        da = New OleDbDataAdapter(strSql, conn)
        ds = New DataSet()
        da.Fill(ds, "members_ads")
        Dim row1 As DataRow = ds.Tables(0).NewRow()
        row1("NodeID") = 0
        row1("NodeName") = "请选择"
        ds.Tables(0).Rows.InsertAt(row1, CStr("0"))
        ' Binding this box raises ComboBox8_SelectedIndexChanged with the placeholder selected
        ' (NodeID 0). That handler then gives ComboBox9 only a placeholder item, and no child
        ' query runs.
        Me.ComboBox8.DisplayMember = "NodeName"
        Me.ComboBox8.ValueMember = "NodeID"
        Me.ComboBox8.DataSource = ds.Tables(0)
        conn.Close()

        '取体型
        conn.Open()
        ' The lists from here through ComboBox23 get no placeholder row. Their first database row
        ' becomes the default selection, and no Validating handler checks them.
        strSql = "select  * from whz_body order by id_order asc"
        da = New OleDbDataAdapter(strSql, conn)
        ds = New DataSet()
        da.Fill(ds)
        ComboBox11.DisplayMember = "id_name"
        ComboBox11.ValueMember = "id"
        ComboBox11.DataSource = ds.Tables(0)
        conn.Close()

        '取长相
        conn.Open()
        strSql = "select  * from whz_face order by id_order asc"
        da = New OleDbDataAdapter(strSql, conn)
        ds = New DataSet()
        da.Fill(ds)

        ComboBox12.DisplayMember = "id_name"
        ComboBox12.ValueMember = "id"
        ComboBox12.DataSource = ds.Tables(0)
        conn.Close()

        conn.Open()
        strSql = "select  * from whz_xg order by id_order asc"
        da = New OleDbDataAdapter(strSql, conn)
        ds = New DataSet()
        da.Fill(ds)

        ComboBox13.DisplayMember = "id_name"
        ComboBox13.ValueMember = "id"
        ComboBox13.DataSource = ds.Tables(0)
        conn.Close()

        '取住房
        conn.Open()
        strSql = "select  * from whz_house order by id_order asc"
        da = New OleDbDataAdapter(strSql, conn)
        ds = New DataSet()
        da.Fill(ds)

        ComboBox14.DisplayMember = "id_name"
        ComboBox14.ValueMember = "id"
        ComboBox14.DataSource = ds.Tables(0)
        conn.Close()

        '抚养子女状况
        '取子女关系
        conn.Open()
        strSql = "select  * from whz_child order by id_order asc"
        da = New OleDbDataAdapter(strSql, conn)
        ds = New DataSet()
        da.Fill(ds)

        ComboBox15.DisplayMember = "id_name"
        ComboBox15.ValueMember = "id"
        ComboBox15.DataSource = ds.Tables(0)
        conn.Close()

        '取家庭成员
        conn.Open()
        strSql = "select  * from whz_Family order by id_order asc"
        da = New OleDbDataAdapter(strSql, conn)
        ds = New DataSet()
        da.Fill(ds)

        ComboBox16.DisplayMember = "id_name"
        ComboBox16.ValueMember = "id"
        ComboBox16.DataSource = ds.Tables(0)
        conn.Close()

        '取车
        conn.Open()
        strSql = "select  * from whz_car order by id_order asc"
        da = New OleDbDataAdapter(strSql, conn)
        ds = New DataSet()
        da.Fill(ds)

        ComboBox17.DisplayMember = "id_name"
        ComboBox17.ValueMember = "id"
        ComboBox17.DataSource = ds.Tables(0)
        conn.Close()

        '取证件
        conn.Open()
        strSql = "select  * from whz_card order by id_order asc"
        da = New OleDbDataAdapter(strSql, conn)
        ds = New DataSet()
        da.Fill(ds)

        ComboBox18.DisplayMember = "id_name"
        ComboBox18.ValueMember = "id"
        ComboBox18.DataSource = ds.Tables(0)
        conn.Close()

        '取离/丧偶日期
        conn.Open()
        strSql = "select  * from whz_party_day order by id_order asc"
        da = New OleDbDataAdapter(strSql, conn)
        ds = New DataSet()
        da.Fill(ds)

        ComboBox19.DisplayMember = "id_name"
        ComboBox19.ValueMember = "id"
        ComboBox19.DataSource = ds.Tables(0)
        conn.Close()

        '取离/丧偶时间
        conn.Open()
        strSql = "select  * from whz_party_time order by id_order asc"
        da = New OleDbDataAdapter(strSql, conn)
        ds = New DataSet()
        da.Fill(ds)

        ComboBox20.DisplayMember = "id_name"
        ComboBox20.ValueMember = "id"
        ComboBox20.DataSource = ds.Tables(0)
        conn.Close()

        '择偶条件
        '取学历
        conn.Open()
        ' The lists from here onward feed the partner-criteria section and reuse several tables
        ' already bound above. Each control gets its own DataSet, so the two lists never share a
        ' selection.
        strSql = "select * from whz_edu order by id_order asc"
        da = New OleDbDataAdapter(strSql, conn)
        ds = New DataSet()
        da.Fill(ds)

        ComboBox22.DisplayMember = "id_name"
        ComboBox22.ValueMember = "id"
        ComboBox22.DataSource = ds.Tables(0)
        conn.Close()

        '择偶条件
        '取月收入
        conn.Open()
        strSql = "select * from whz_money order by id_order asc"
        da = New OleDbDataAdapter(strSql, conn)
        ds = New DataSet()
        da.Fill(ds)

        ComboBox23.DisplayMember = "id_name"
        ComboBox23.ValueMember = "id"
        ComboBox23.DataSource = ds.Tables(0)
        conn.Close()

        '取婚姻状况
        conn.Open()
        strSql = "select * from whz_mar order by id_order asc"
        da = New OleDbDataAdapter(strSql, conn)
        ds = New DataSet()
        da.Fill(ds)
        ' Checked list boxes allow several choices and get no placeholder, so selecting nothing is
        ' a valid state.
        Me.CheckedListBox1.DataSource = ds.Tables(0)
        Me.CheckedListBox1.DisplayMember = "id_name"
        Me.CheckedListBox1.ValueMember = "id"
        conn.Close()

        '取登记地
        conn.Open()
        strSql = "select * from whz_dj order by id_order asc"
        da = New OleDbDataAdapter(strSql, conn)
        ds = New DataSet()
        da.Fill(ds)
        ' Here the placeholder reads "no restriction" instead of "please choose". Its value is
        ' still 0, so callers can read 0 as "any".
        Dim row7 As DataRow = ds.Tables(0).NewRow()
        row7("id") = 0
        row7("id_name") = "--不限--"
        ds.Tables(0).Rows.InsertAt(row7, CStr("0"))
        Me.ComboBox24.DisplayMember = "id_name"
        Me.ComboBox24.ValueMember = "id"
        Me.ComboBox24.DataSource = ds.Tables(0)
        conn.Close()

        '子女情况
        conn.Open()
        ' The id>0 filter leaves rows with id 0 or below out of this check list, while ComboBox15
        ' shows the whole whz_child table. The whz_house list below is filtered the same way.
        strSql = "select * from whz_child  where id>0  order by id_order asc"
        da = New OleDbDataAdapter(strSql, conn)
        ds = New DataSet()
        da.Fill(ds)

        Me.CheckedListBox2.DataSource = ds.Tables(0)
        Me.CheckedListBox2.DisplayMember = "id_name"
        Me.CheckedListBox2.ValueMember = "id"
        conn.Close()

        '住房情况
        conn.Open()
        strSql = "select * from whz_house where id>0 order by id_order asc"
        da = New OleDbDataAdapter(strSql, conn)
        ds = New DataSet()
        da.Fill(ds)

        Me.CheckedListBox3.DataSource = ds.Tables(0)
        Me.CheckedListBox3.DisplayMember = "id_name"
        Me.CheckedListBox3.ValueMember = "id"
        conn.Close()

        '交通工具
        conn.Open()
        strSql = "select * from whz_car  order by id_order asc"
        da = New OleDbDataAdapter(strSql, conn)
        ds = New DataSet()
        da.Fill(ds)

        Me.CheckedListBox4.DataSource = ds.Tables(0)
        Me.CheckedListBox4.DisplayMember = "id_name"
        Me.CheckedListBox4.ValueMember = "id"
        conn.Close()

        '取职业
        conn.Open()
        strSql = "select * from whz_work  order by id_order asc"
        da = New OleDbDataAdapter(strSql, conn)
        ds = New DataSet()
        da.Fill(ds)

        Me.CheckedListBox5.DataSource = ds.Tables(0)
        Me.CheckedListBox5.DisplayMember = "id_name"
        Me.CheckedListBox5.ValueMember = "id"
        conn.Close()

        '取民族
        conn.Open()
        strSql = "select * from mingzu  order by id_order asc"
        da = New OleDbDataAdapter(strSql, conn)
        ds = New DataSet()
        da.Fill(ds)

        CheckedListBox6.DataSource = ds.Tables(0)
        CheckedListBox6.DisplayMember = "id_name"
        ' Uses id_num as the value column, matching ComboBox1's ethnicity list.
        CheckedListBox6.ValueMember = "id_num"
        conn.Close()

        '取工作地
        conn.Open()
        strSql = "select * from whz_ads order by id_order asc"
        da = New OleDbDataAdapter(strSql, conn)
        ds = New DataSet()
        da.Fill(ds)

        Me.CheckedListBox7.DataSource = ds.Tables(0)
        Me.CheckedListBox7.DisplayMember = "id_name"
        Me.CheckedListBox7.ValueMember = "id"
        conn.Close()

        '取居住地
        conn.Open()
        strSql = "select * from whz_city order by id_order asc"
        da = New OleDbDataAdapter(strSql, conn)
        ds = New DataSet()
        da.Fill(ds)

        Me.CheckedListBox8.DataSource = ds.Tables(0)
        Me.CheckedListBox8.DisplayMember = "id_name"
        Me.CheckedListBox8.ValueMember = "id"
        conn.Close()

        '取籍贯--省
        conn.Open()
        strSql = "select  * from members_ads  where ParentId=0 order by Node_class asc"
        da = New OleDbDataAdapter(strSql, conn)
        ds = New DataSet()
        da.Fill(ds, "members_ads")
        ' This is the same province query as ComboBox8, with a "no restriction" row of NodeID 0.
        ' ComboBox25 has no child handler in this code, so only the province level is offered
        ' here.
        Dim row8 As DataRow = ds.Tables(0).NewRow()
        row8("NodeID") = 0
        row8("NodeName") = "--不限--"
        ds.Tables(0).Rows.InsertAt(row8, CStr("0"))
        Me.ComboBox25.DisplayMember = "NodeName"
        Me.ComboBox25.ValueMember = "NodeID"
        Me.ComboBox25.DataSource = ds.Tables(0)
        conn.Close()

        '取性格爱好
        conn.Open()
        strSql = "select * from whz_anas order by id_order asc"
        da = New OleDbDataAdapter(strSql, conn)
        ds = New DataSet()
        da.Fill(ds)

        Me.CheckedListBox9.DataSource = ds.Tables(0)
        Me.CheckedListBox9.DisplayMember = "id_name"
        Me.CheckedListBox9.ValueMember = "id"
        conn.Close()
        ' The progress bar is hidden once every list is bound.
        Me.ToolStripProgressBar1.Value = 520
        Me.ToolStripProgressBar1.Visible = False
    End Sub
    ''' <summary>
    ''' Loads the second-level list for the chosen province. Binding ComboBox9 here raises
    ''' ComboBox9_SelectedIndexChanged in turn, so one change can run two queries.
    ''' </summary>
    Private Sub ComboBox8_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox8.SelectedIndexChanged
        Dim conn As New OleDbConnection(System.Configuration.ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim strSql As String
        Dim da As OleDbDataAdapter
        Dim ds As DataSet
        strSql = ""
        ' The connection is opened before the 0 test, so the 0 branch must close it itself.
        conn.Open()


        ' SelectedValue is compared loosely with 0. Both the placeholder row and a Nothing value
        ' count as "no province".
        If ComboBox8.SelectedValue = 0 Then
            conn.Close()
            ComboBox9.DataSource = Nothing
            ' After DataSource is cleared, a literal item is added and selected. With no
            ' ValueMember, ComboBox9's SelectedValue is then Nothing, which compares equal to 0,
            ' so ComboBox9's handler takes its early-close branch.
            ComboBox9.Items.Insert(0, "请选择")
            ComboBox9.SelectedIndex = 0

        Else
            ' OLE DB matches "?" markers by position, so the parameter name passed to AddWithValue
            ' is irrelevant. Only the order counts.
            strSql = "select * from members_ads where parentid=? order by Node_class asc"
            da = New OleDbDataAdapter(strSql, conn)
            ' Example: choosing a province with NodeID 5 runs the query with parentid=5 and lists
            ' its children ordered by Node_class.
            da.SelectCommand.Parameters.AddWithValue("?", ComboBox8.SelectedValue)
            ds = New DataSet()
            da.Fill(ds, "f_diqu")
            Dim myTable As New DataTable
            myTable = ds.Tables("f_diqu")
            Dim row As DataRow = ds.Tables(0).NewRow()
            row("NodeID") = 0
            row("NodeName") = "请选择"
            ' myTable and Tables(0) are the same single table, so inserting the placeholder here
            ' also changes the table bound on the next lines.
            ds.Tables(0).Rows.InsertAt(row, CStr("0"))
            Me.ComboBox9.DisplayMember = "NodeName"
            Me.ComboBox9.ValueMember = "NodeID"
            ' The placeholder is row 0, so binding selects NodeID 0 and ComboBox9's handler leaves
            ' ComboBox10 untouched until the user picks a real entry.
            Me.ComboBox9.DataSource = myTable
            conn.Close()

        End If
    End Sub

    ''' <summary>
    ''' Same pattern one level down: a non-zero ComboBox9 value loads its children into ComboBox10
    ''' with a leading placeholder row.
    ''' </summary>
    Private Sub ComboBox9_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox9.SelectedIndexChanged
        Dim conn As New OleDbConnection(System.Configuration.ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        Dim strSql As String
        Dim da As OleDbDataAdapter
        Dim ds As DataSet
        strSql = ""
        conn.Open()
        ' The 0 branch only closes the connection, so ComboBox10 is not reloaded.
        If ComboBox9.SelectedValue = 0 Then
            conn.Close()
        Else
            strSql = "select * from members_ads where parentid=? order by Node_class asc"
            da = New OleDbDataAdapter(strSql, conn)
            da.SelectCommand.Parameters.AddWithValue("?", ComboBox9.SelectedValue)
            ds = New DataSet()
            da.Fill(ds, "f_diqu")
            Dim myTable As New DataTable
            myTable = ds.Tables("f_diqu")
            Dim row As DataRow = ds.Tables(0).NewRow()
            row("NodeID") = 0
            row("NodeName") = "请选择"
            ds.Tables(0).Rows.InsertAt(row, CStr("0"))
            Me.ComboBox10.DisplayMember = "NodeName"
            Me.ComboBox10.ValueMember = "NodeID"
            Me.ComboBox10.DataSource = myTable
            conn.Close()

        End If
    End Sub

    ''' <summary>
    ''' Checks height on focus loss. None of these Validating handlers sets e.Cancel, so each
    ''' message only warns and focus still moves on.
    ''' </summary>
    Private Sub TextBox2_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TextBox2.Validating
        Dim s As String
        Dim i As Integer
        s = Trim(TextBox2.Text)
        i = Len(s)
        ' Exactly three digits, so heights of 100 to 999 pass the pattern before the range test
        ' narrows them.
        Dim heightRegex As Regex = New Regex("^\d{3}$")
        ' An empty entry gets its own message and stops further checks.
        If i = 0 Then
            MessageBox.Show("系统未检测到您的输入身高！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Exit Sub
        End If

        ' The numeric check comes first, so the string-to-number comparisons below never see
        ' non-numeric text. VB's Or evaluates all three operands.
        If Not IsNumeric(s) Then
            MessageBox.Show("身高请输入数字！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Exit Sub
        End If
        ' s is compared as a number. Example: "175" passes. "99" fails the pattern, "300" passes
        ' the pattern but exceeds 260, and "1.7e2" is numeric but fails the pattern.
        If heightRegex.Match(s).Value.Trim.Length = 0 Or (s < 130) Or s > 260 Then
            MessageBox.Show("身高输入不符合规范！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Exit Sub
        Else

        End If

    End Sub

    ''' <summary>
    ''' Weight is optional, unlike height. An empty box is accepted and becomes 0.
    ''' </summary>
    Private Sub TextBox3_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TextBox3.Validating
        Dim s As String
        Dim i As Integer
        s = Trim(TextBox3.Text)
        i = Len(s)
        Dim weightRegex As Regex = New Regex("^[0-9]{2,3}$")
        If i = 0 Then
            ' Writes "0" back without a message. The handler exits at once, so that 0 is never
            ' held to the 35 minimum.
            TextBox3.Text = 0
            Exit Sub
        End If

        If Not IsNumeric(s) Then
            MessageBox.Show("体重请输入数字！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Exit Sub
        End If
        ' The pattern allows two or three digits, then a range of 35 to 250. Example: "8" fails
        ' the pattern, "70" passes, "251" fails the range.
        If weightRegex.Match(s).Value.Trim.Length = 0 Or (s < 35) Or s > 250 Then
            MessageBox.Show("体重输入不符合规范！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Exit Sub
        Else

        End If
    End Sub

    ''' <summary>
    ''' Warns when the placeholder (value 0) is still selected.
    ''' </summary>
    Private Sub ComboBox1_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ComboBox1.Validating
        Dim s1 As String
        ' SelectedValue is turned into trimmed text and then compared with 0 as a number, so the
        ' id_num value 0 from the placeholder row triggers the warning. The same test is used for
        ' ComboBox2 to ComboBox8.
        s1 = Trim(ComboBox1.SelectedValue)
        If s1 = 0 Then
            MessageBox.Show("请选择【民族】！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Exit Sub
        Else
        End If
    End Sub

    Private Sub ComboBox2_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ComboBox2.Validating
        Dim s As String
        s = Trim(ComboBox2.SelectedValue)
        If s = 0 Then
            MessageBox.Show("请选择【婚姻状况】！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Exit Sub
        Else
        End If
    End Sub

    Private Sub ComboBox3_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ComboBox3.Validating
        Dim s As String
        s = Trim(ComboBox3.SelectedValue)
        If s = 0 Then
            MessageBox.Show("请选择【学历】！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Exit Sub
        Else
        End If
    End Sub

    Private Sub ComboBox4_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ComboBox4.Validating
        Dim s As String
        s = Trim(ComboBox4.SelectedValue)
        If s = 0 Then
            MessageBox.Show("请选择【职业】！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Exit Sub
        Else
        End If
    End Sub


    Private Sub ComboBox5_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ComboBox5.Validating
        Dim s As String
        s = Trim(ComboBox5.SelectedValue)
        If s = 0 Then
            MessageBox.Show("请选择【月收入】！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Exit Sub
        Else
        End If
    End Sub

    Private Sub ComboBox6_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ComboBox6.Validating
        Dim s As String
        s = Trim(ComboBox6.SelectedValue)
        If s = 0 Then
            MessageBox.Show("请选择【工作地】！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Exit Sub
        Else
        End If
    End Sub

    Private Sub ComboBox7_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ComboBox7.Validating
        ' An empty list skips the check, so an unloaded residence list raises no warning.
        If ComboBox7.Items.Count = 0 Then
            Exit Sub
        Else
            Dim s As String
            s = Trim(ComboBox7.SelectedValue)
            If s = 0 Then
                MessageBox.Show("请选择【居住地】！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                Exit Sub
            Else
            End If
        End If
    End Sub


    ''' <summary>
    ''' Only the province level is checked. ComboBox9 and ComboBox10 may stay at their placeholders
    ''' without a warning.
    ''' </summary>
    Private Sub ComboBox8_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ComboBox8.Validating
        Dim s As String
        s = Trim(ComboBox8.SelectedValue)
        If s = 0 Then
            MessageBox.Show("请选择【籍贯--省】！", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Exit Sub
        Else
        End If
    End Sub

End Class
