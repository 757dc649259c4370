''' <summary>
''' 统计分析: the member structure by type, age, marriage, education, income and housing for all
''' members, men and women, each count with its share. Fills Module1's member_tongjidata_*: per item
''' the members it counts (every member for the type, else those with the item filled in), all
''' members and all meetings.
''' </summary>
Public Class member_tongji
    ''' <summary>
    ''' Every member's relevant columns are loaded once. All the counts below are DataTable.Select
    ''' filters over this table, not further queries.
    ''' </summary>
    Dim members As DataTable
    ''' <summary>
    ''' ComboBox1's SelectedIndex is used directly as the index into cols and lookups, so the combo
    ''' items must follow this order.
    ''' </summary>
    Dim cols() As String = {"id_class", "id_age", "id_mar", "id_edu", "id_money", "id_house"}
    ' Lookup table of each item; the age goes in groups.
    Dim lookups() As String = {"members_dj", "", "whz_mar", "whz_edu", "whz_money", "whz_house"}

    Private Sub member_tongji_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        members = member_yj.Query("select id_sex,id_class,id_age,id_mar,id_edu,id_money,id_house from members_user")
        member_tongjidata_member_all = members.Rows.Count
        ' The meeting total is the single cell of a count(*) query.
        member_tongjidata_yj = member_yj.Query("select count(*) from members_yj").Rows(0)(0)
        ' For each item, the global variables receive the counts for all members, men only and
        ' women only, each filtered by Base.
        member_tongjidata_class_all = Count(Base(0), "") : member_tongjidata_class_man = Count(Base(0), "m") : member_tongjidata_class_woman = Count(Base(0), "f")
        member_tongjidata_age_all = Count(Base(1), "") : member_tongjidata_age_man = Count(Base(1), "m") : member_tongjidata_age_woman = Count(Base(1), "f")
        member_tongjidata_mar_all = Count(Base(2), "") : member_tongjidata_mar_man = Count(Base(2), "m") : member_tongjidata_mar_woman = Count(Base(2), "f")
        member_tongjidata_edu_all = Count(Base(3), "") : member_tongjidata_edu_man = Count(Base(3), "m") : member_tongjidata_edu_woman = Count(Base(3), "f")
        member_tongjidata_money_all = Count(Base(4), "") : member_tongjidata_money_man = Count(Base(4), "m") : member_tongjidata_money_woman = Count(Base(4), "f")
        member_tongjidata_house_all = Count(Base(5), "") : member_tongjidata_house_man = Count(Base(5), "m") : member_tongjidata_house_woman = Count(Base(5), "f")
        ' Count("", "m") becomes the filter "id_sex='m'", so these totals ignore whether any item
        ' is filled in.
        Label2.Text = "会员总数：" & member_tongjidata_member_all & "（男 " & Count("", "m") & "，女 " & Count("", "f") & "），约见记录：" & member_tongjidata_yj & "条"
        ' Setting this raises SelectedIndexChanged, which builds the first table, whenever the
        ' index was not already 0.
        ComboBox1.SelectedIndex = 0
    End Sub

    Private Function Base(ByVal item As Integer) As String
        ' Item 0 gives "id_class>=0", which counts a type of 0. Other items need a value above 0;
        ' for example, item 3 gives "id_edu>0".
        Return cols(item) & If(item = 0, ">=0", ">0")
    End Function

    Private Function Count(ByVal filter As String, ByVal sex As String) As Integer
        ' A sex is appended with "and", or used alone when there is no filter. For example,
        ' ("id_age>0", "f") gives "id_age>0 and id_age='f'"? No: it gives "id_age>0 and
        ' id_sex='f'". An empty filter with no sex selects every row.
        If sex <> "" Then filter = If(filter = "", "", filter & " and ") & "id_sex='" & sex & "'"
        Return members.Select(filter).Length
    End Function

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Dim item As Integer = ComboBox1.SelectedIndex
        Dim groups As New List(Of String()) '名称, 条件
        If lookups(item) = "" Then
            ' Ages are split into under 20 (above 0), 20-29, 30-39, 40-49 and 50 and over, so
            ' every filled-in age falls into exactly one group.
            groups.Add(New String() {"20岁以下", "id_age>0 and id_age<20"})
            For a As Integer = 20 To 40 Step 10
                ' + binds tighter than &, so a=30 gives "30-39岁" with the filter "id_age>=30 and
                ' id_age<40".
                groups.Add(New String() {a & "-" & a + 9 & "岁", "id_age>=" & a & " and id_age<" & a + 10})
            Next
            groups.Add(New String() {"50岁以上", "id_age>=50"})
        Else
            ' Lookup groups follow id_order. A member whose code matches no lookup row is counted
            ' in the total but in no group, so the shares can add up to less than 100%.
            For Each r As DataRow In member_yj.Query("select id,id_name from " & lookups(item) & " order by id_order asc").Rows
                groups.Add(New String() {r("id_name"), cols(item) & "=" & r("id")})
            Next
        End If
        ' The denominator is the members with this item filled in, not all members.
        Dim all As Integer = Count(Base(item), "")
        Dim t As New DataTable
        For Each c As String In New String() {"分类", "全部", "比例", "男", "女"}
            t.Columns.Add(c)
        Next
        For Each g As String() In groups
            Dim n As Integer = Count(g(1), "")
            ' For example, 12 of 80 shows as 15.00%. The share is left blank when nobody has the
            ' item filled in, so nothing is divided by zero.
            t.Rows.Add(g(0), n, If(all = 0, "", FormatPercent(n / all, 2)), Count(g(1), "m"), Count(g(1), "f"))
        Next
        DataGridView1.DataSource = t
        Label1.Text = "共统计 " & all & " 人（男 " & Count(Base(item), "m") & "，女 " & Count(Base(item), "f") & "）"
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
