''' <summary>
''' 电脑红娘配对: the members of the other sex who meet the chosen member's 征友要求 (单向配对) and,
''' for 双向配对, whose own 征友要求 the chosen member meets as well.
''' </summary>
Public Class member_Match
    Dim myBasic As New Basic
    Dim anas As DataTable

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim str As String = Trim(Basic.ToDBC(TextBox1.Text))
        Dim found As DataTable
        If str = "" Then
            MessageBox.Show("请输入会员编号或姓名", "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        ElseIf IsNumeric(str) Then
            found = member_yj.Query("select * from members_user where id_num=?", CInt(str))
        Else
            found = member_yj.Query("select * from members_user where id_truename=?", str)
        End If
        If found.Rows.Count = 0 Then
            MessageBox.Show("没有找到会员" & str, "红豆婚介管理软件", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Dim member As DataRow = found.Rows(0)
        anas = member_yj.Query("select id,id_name from whz_anas")
        Dim partners As DataTable = member_yj.Query("select * from members_user where id_sex=? order by id_num asc", If(member("id_sex") = "m", "f", "m"))
        For Each partner As DataRow In partners.Select()
            If Not Fits(member, partner) OrElse (RadioButton2.Checked AndAlso Not Fits(partner, member)) Then partner.Delete()
        Next
        partners.AcceptChanges()
        DataGridView1.DataSource = partners.DefaultView.ToTable(False, "id_num", "id_truename", "id_sex", "id_age", "id_high", "id_mar", "id_tel", "id_sj")
        Dim heads() As String = {"会员编号", "姓名", "性别", "年龄", "身高", "婚姻", "电话", "手机"}
        For i As Integer = 0 To heads.Length - 1
            DataGridView1.Columns(i).HeaderText = heads(i)
        Next
        Label2.Text = member("id_truename") & "（" & member("id_num") & "）的" & If(RadioButton2.Checked, "双向", "单向") & "配对结果：共" & partners.Rows.Count & "人"
    End Sub

    ''' <summary>
    ''' True when member m meets the 征友要求 of row req, which MemberInfo and reg keep in id_DNA: the
    ''' values of the group's 35 controls joined by "|", a checked list as its ids joined by ",". A
    ''' ticked box (1) puts the values after it in force; education, income and credit are 及以上.
    ''' </summary>
    Private Function Fits(ByVal req As DataRow, ByVal m As DataRow) As Boolean
        Dim w() As String = Split(req("id_DNA") & "", "|")
        Dim n As Func(Of String, Double) = Function(c) Val(m(c) & "")
        If w.Length < 35 Then Return True
        If w(0) = "1" AndAlso (n("id_age") < Val(w(1)) OrElse n("id_age") > Val(w(2))) Then Return False
        If w(3) = "1" AndAlso (n("id_high") < Val(w(4)) OrElse n("id_high") > Val(w(5))) Then Return False
        If (w(6) = "1" AndAlso n("id_edu") < Val(w(7))) OrElse (w(8) = "1" AndAlso n("id_money") < Val(w(9))) Then Return False
        If (w(10) = "1" AndAlso n("id_photo_zt") = 0) OrElse (w(11) = "1" AndAlso n("id_my_star") < Val(w(12))) Then Return False
        ' 婚姻状况, 子女, 住房, 备车, 职业, 民族, 工作地, 居住地
        Dim lists() As String = {"id_mar", "id_child", "id_house", "id_car", "id_work", "id_mingzu", "id_ads", "id_city"}
        For i As Integer = 0 To lists.Length - 1
            If w(13 + 2 * i) = "1" AndAlso w(14 + 2 * i) <> "" AndAlso Array.IndexOf(Split(w(14 + 2 * i), ","), CStr(n(lists(i)))) < 0 Then Return False
        Next
        ' 忌讳生肖: the member's 属相 (id_anas) is none of the whz_anas rows ticked.
        If w(29) = "1" AndAlso w(30) <> "" AndAlso anas.Select("id in (" & w(30) & ") and id_name='" & m("id_anas") & "'").Length > 0 Then Return False
        ' 籍贯 province, city, county; 0 is --不限--.
        Dim places() As String = {"id_city1", "id_city2", "id_ads2"}
        For i As Integer = 0 To 2
            If w(31) = "1" AndAlso Val(w(32 + i)) > 0 AndAlso n(places(i)) <> Val(w(32 + i)) Then Return False
        Next
        Return True
    End Function

    Private Sub DataGridView1_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DataGridView1.CellFormatting
        If DataGridView1.Columns(e.ColumnIndex).Name = "id_sex" Then e.Value = myBasic.GetSx_sex(e.Value)
        If DataGridView1.Columns(e.ColumnIndex).Name = "id_mar" Then e.Value = myBasic.GetSx_mar(e.Value)
    End Sub

    '会员档案
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click, DataGridView1.CellDoubleClick
        If DataGridView1.CurrentRow IsNot Nothing Then
            Dim fs As New MemberInfo(DataGridView1.CurrentRow.Cells("id_num").Value)
            SetMid(fs)
            fs.ShowDialog()
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub
End Class
