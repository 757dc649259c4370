Imports System.Data.OleDb
Imports System.Configuration

''' <summary>
''' 活动情况: the activities the member was put on (members_partyxx) with each one's title and date
''' (members_party) and how the contact went. Read only.
''' </summary>
Public Class member_party
    ''' <summary>
    ''' The constructor sets this before Load uses it as the only query parameter.
    ''' </summary>
    Public MemberId As Integer

    Public Sub New(ByVal id_num As Integer)
        MyBase.New()
        InitializeComponent()
        MemberId = id_num
    End Sub

    Private Sub member_party_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim conn As New OleDbConnection(ConfigurationManager.ConnectionStrings("DNS").ConnectionString)
        ' The inner join keeps only rows of members_partyxx whose id_id matches an activity id,
        ' most recent activity first.
        Dim da As New OleDbDataAdapter("select p.id_title,p.id_open_date,x.id_zt,x.id_contact_zt,x.id_reason,x.id_need,x.id_come from members_partyxx x inner join members_party p on x.id_id=p.id where x.id_num=? order by p.id_open_date desc", conn)
        da.SelectCommand.Parameters.AddWithValue("?", MemberId)
        Dim ds As New DataSet
        da.Fill(ds)
        DataGridView1.AllowUserToAddRows = False
        DataGridView1.ReadOnly = True
        DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        DataGridView1.DataSource = ds.Tables(0)
        ' The count is the number of joined rows, one for each activity the member was put on.
        Label1.Text = "会员编号：" & MemberId & "，共参加活动" & ds.Tables(0).Rows.Count & "次"
        DataGridView1.Columns("id_title").HeaderText = "活动名称"
        DataGridView1.Columns("id_title").Width = "150"
        DataGridView1.Columns("id_open_date").HeaderText = "活动时间"
        DataGridView1.Columns("id_open_date").Width = "110"
        DataGridView1.Columns("id_zt").HeaderText = "已通知"
        DataGridView1.Columns("id_contact_zt").HeaderText = "再联"
        DataGridView1.Columns("id_reason").HeaderText = "没联系上原因"
        DataGridView1.Columns("id_reason").Width = "90"
        DataGridView1.Columns("id_need").HeaderText = "愿意到"
        DataGridView1.Columns("id_come").HeaderText = "实际到"
        ' The four yes/no columns share a width of 50.
        For Each c As String In New String() {"id_zt", "id_contact_zt", "id_need", "id_come"}
            DataGridView1.Columns(c).Width = "50"
        Next
    End Sub

    ' The 0/1 flags are shown as 否/是.
    Private Sub DataGridView1_CellFormatting(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DataGridView1.CellFormatting
        ' The match uses the data column Name, not the heading text.
        Select Case DataGridView1.Columns(e.ColumnIndex).Name
            Case "id_zt", "id_contact_zt", "id_need", "id_come"
                ' A value of "1" shows 是, and anything else shows 否; DBNull turns into an empty
                ' string here and so shows 否.
                e.Value = IIf(e.Value.ToString = "1", "是", "否")
        End Select
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
