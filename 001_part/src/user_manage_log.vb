' Shows the login log rows (pass, ip, logintime) from members_adminlog for the one user id passed
' to the constructor. On load it lists every row for that user and sets the first date picker to
' seven days back. The search button narrows the list to the range between the two pickers. Both
' paths build a SQL string and hand it to load_data, which fills the grid through a Jet OLE DB
' connection and then sets column captions and widths.
Imports System.Data.OleDb
Imports System.Configuration

Public Class user_manage_log

    ''' <summary>
    ''' Set only by the constructor, and each query compares userid with it as quoted text.
    ''' </summary>
    Public MemberId As Integer

    Sub New(ByVal txtValue As Integer)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.MemberId = txtValue
    End Sub
    Dim basic As New Basic

    Private Sub user_manage_log_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim sql As String = ""
        sql = "select  pass,ip,logintime from members_adminlog where userid='" & MemberId & "'  order by id asc"
        load_data(sql)
        ' The picker is set after the first load, so the opening listing has no date limit.
        DateTimePicker1.Value = Now.AddDays(-7)
        DateTimePicker2.Format = DateTimePickerFormat.Custom
        DateTimePicker1.Format = DateTimePickerFormat.Custom
    End Sub
    Public Sub load_data(ByVal sql As String)
        DataGridView1.Refresh()
        DataGridView1.Width = 830
        DataGridView1.AllowUserToAddRows = False
        DataGridView1.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
        DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        DataGridView1.ColumnHeadersDefaultCellStyle.WrapMode = DataGridViewTriState.[False]
        DataGridView1.ReadOnly = True
        DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        ' The "DNS" config entry supplies only the data source, and the provider is fixed here.
        Dim conn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Persist Security Info=False;data source=" + ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        conn.Open()
        Try

        Dim da As New OleDbDataAdapter(sql, conn)
        Dim ds As New DataSet()
        da.Fill(ds)

        DataGridView1.DataSource = ds.Tables(0)
        Finally
        conn.Close()
        End Try

        ' These lookups rely on both queries selecting exactly pass, ip and logintime.
        DataGridView1.Columns("pass").HeaderText = "登录者"
        DataGridView1.Columns("pass").Width = "75"
        DataGridView1.Columns("ip").HeaderText = "IP"
        DataGridView1.Columns("ip").Width = "150"
        DataGridView1.Columns("logintime").HeaderText = "登录时间"
        DataGridView1.Columns("logintime").Width = "150"
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim sql As String = ""
        sql = "select  pass,ip,logintime from members_adminlog where userid='" & MemberId & "'"
        ' Equal times are rejected as well, so the second picker must be strictly later.
        If DateTimePicker1.Value >= DateTimePicker2.Value Then
            MessageBox.Show("‘登录时间’时间二必须大于时间一", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.DateTimePicker2.Focus()
            Exit Sub
        Else
            ' In Jet SQL the # marks delimit date literals, and both bounds are inclusive.
            sql = sql & " and logintime>=#" & DateTimePicker1.Value & "# and logintime<=#" & DateTimePicker2.Value & "#"
        End If
        sql = sql & " order by id asc"
        load_data(sql)
    End Sub
    Private Sub DataGridView1_RowPostPaint(ByVal sender As Object, _
    ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles DataGridView1.RowPostPaint
        Using b As New SolidBrush(DataGridView1.RowHeadersDefaultCellStyle.ForeColor)
        ' RowIndex is zero-based, so the first row shows 1, drawn 20 px right and 4 px below the
        ' row's top-left corner.
        e.Graphics.DrawString((e.RowIndex + 1).ToString(System.Globalization.CultureInfo.CurrentUICulture), Me.DataGridView1.DefaultCellStyle.Font, b, e.RowBounds.Location.X + 20, e.RowBounds.Location.Y + 4)
        End Using
    End Sub
End Class
