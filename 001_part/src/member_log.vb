Imports System.Data.OleDb
Imports System.Configuration

''' <summary>
''' 回访记录: the member's meeting records (members_yj, on either side) with when each was handled,
''' by whom, its state, the next visit time and whether visits stop. Read only.
''' </summary>
Public Class member_log
    ''' <summary>
    ''' The constructor sets this before Load reads it.
    ''' </summary>
    Public MemberId As Integer
    Dim myBasic As New Basic

    Public Sub New(ByVal id_num As Integer)
        MyBase.New()
        InitializeComponent()
        ' The id is stored before the form is shown, and Load, which runs on showing, uses it in
        ' the query.
        MemberId = id_num
    End Sub

    Private Sub member_log_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim conn As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        ' A member can appear in id_num or in id_to, so both markers get the same value; the
        ' newest handling time comes first.
        Dim da As New OleDbDataAdapter("select id_no,id_all_date,id_all_zt,id_user,id_rep_date,id_time,id_zt,id_bz_txt from members_yj where id_num=? or id_to=? order by id_rep_date desc", conn)
        da.SelectCommand.Parameters.AddWithValue("?", MemberId)
        ' The second marker needs its own parameter, because binding is by position.
        da.SelectCommand.Parameters.AddWithValue("?", MemberId)
        Dim ds As New DataSet
        da.Fill(ds)
        DataGridView1.AllowUserToAddRows = False
        DataGridView1.ReadOnly = True
        DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        DataGridView1.DataSource = ds.Tables(0)
        ' The count is the number of rows the query returned for this member on either side.
        Label1.Text = "会员编号：" & MemberId & "，共有回访记录" & ds.Tables(0).Rows.Count & "条"
        DataGridView1.Columns("id_no").HeaderText = "约见编号"
        DataGridView1.Columns("id_no").Width = "60"
        DataGridView1.Columns("id_all_date").HeaderText = "约见时间"
        DataGridView1.Columns("id_all_date").Width = "110"
        DataGridView1.Columns("id_all_zt").HeaderText = "处理情况"
        DataGridView1.Columns("id_all_zt").Width = "70"
        DataGridView1.Columns("id_user").HeaderText = "处理工作人员"
        DataGridView1.Columns("id_user").Width = "80"
        DataGridView1.Columns("id_rep_date").HeaderText = "处理时间"
        DataGridView1.Columns("id_rep_date").Width = "110"
        DataGridView1.Columns("id_time").HeaderText = "下次访问时间"
        DataGridView1.Columns("id_time").Width = "90"
        DataGridView1.Columns("id_zt").HeaderText = "不再访问"
        DataGridView1.Columns("id_zt").Width = "60"
        DataGridView1.Columns("id_bz_txt").HeaderText = "备注"
        DataGridView1.Columns("id_bz_txt").Width = "150"
    End Sub

    Private Sub DataGridView1_CellFormatting(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DataGridView1.CellFormatting
        ' Empty cells stay blank, and the converters and Format never receive DBNull.
        If IsDBNull(e.Value) Then Exit Sub
        ' The match uses the data column Name, not the heading text.
        Select Case DataGridView1.Columns(e.ColumnIndex).Name
            Case "id_all_zt"
                e.Value = myBasic.NumtoyjztName_Code(e.Value)
            Case "id_user"
                e.Value = myBasic.ManageNumToName_Code(e.Value)
            Case "id_time"
                e.Value = Format(e.Value, "yyyy'年'MM'月'dd'日'")
            Case "id_zt"
                ' Only the text "1" shows 是; any other value shows 否.
                e.Value = IIf(e.Value.ToString = "1", "是", "否")
        End Select
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
