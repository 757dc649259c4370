Imports System.Data.OleDb
Imports System.Configuration

''' <summary>
''' 短信情况 of one member: the messages SMS_Send recorded for the member's id_num.
''' </summary>
Public Class memberinfo_SMS
    ''' <summary>
    ''' Filled by the constructor before Load, which uses it as the id_num filter.
    ''' </summary>
    Public MemberId As Integer

    Public Sub New(ByVal id_num As Integer)
        InitializeComponent()
        MemberId = id_num
    End Sub

    Private Sub memberinfo_SMS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim conn As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        ' With no new-row line, RowCount in the label counts only the fetched messages.
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.MultiSelect = False
        conn.Open()
        ' Shows three columns, with the newest message first by descending id.
        Dim da As New OleDbDataAdapter("select id_DestNumber,id_MsgContent,id_SendTime from SMS_Send where id_num=? order by id desc", conn)
        ' OleDb binds by position, so the name given here does not matter to the single ? mark.
        da.SelectCommand.Parameters.AddWithValue("@id_num", MemberId)
        Dim ds As New DataSet()
        da.Fill(ds)
        Me.DataGridView1.DataSource = ds.Tables(0)
        ' The DataSet holds its own copy of the rows, so the connection can close while the grid
        ' stays bound.
        conn.Close()
        Me.DataGridView1.Columns("id_DestNumber").HeaderText = "手机"
        ' Width takes an Integer, and VB converts these strings implicitly.
        Me.DataGridView1.Columns("id_DestNumber").Width = "90"
        Me.DataGridView1.Columns("id_MsgContent").HeaderText = "内容"
        Me.DataGridView1.Columns("id_MsgContent").Width = "280"
        Me.DataGridView1.Columns("id_SendTime").HeaderText = "发送时间"
        Me.DataGridView1.Columns("id_SendTime").Width = "110"
        Me.Label1.Text = "发送的短信共" & Me.DataGridView1.RowCount & "条"
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
