''' <summary>
''' 约见情况 of MemberInfo: the meetings in which the member is either side.
''' </summary>
Public Class member_yj_user
    ''' <summary>
    ''' Set by the constructor before Load runs. Load uses it for both sides of the meeting query.
    ''' </summary>
    Dim MemberId As Integer

    Public Sub New(ByVal id_num As Integer)
        InitializeComponent()
        MemberId = id_num
    End Sub

    Private Sub member_yj_user_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Both placeholders take MemberId, so a meeting is listed whether the member is in id_num
        ' or in id_to.
        DataGridView1.DataSource = member_yj.Query(member_yj.Fields & " where id_num=? or id_to=? order by id_all_date desc", MemberId, MemberId)
        member_yj.SetColumns(DataGridView1)
        Label1.Text = "会员" & MemberId & "共有约见记录" & DataGridView1.Rows.Count & "条"
    End Sub

    Private Sub DataGridView1_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DataGridView1.CellFormatting
        member_yj.FormatCell(DataGridView1, e)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click, DataGridView1.CellDoubleClick
        If DataGridView1.CurrentRow IsNot Nothing Then
            Dim fs As New member_yj_edit(DataGridView1.CurrentRow.Cells("id_no").Value)
            SetMid(fs)
            fs.ShowDialog()
            ' Load runs again after the editor closes, so the edited rows and the count in Label1
            ' are refreshed.
            member_yj_user_Load(Nothing, Nothing)
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
