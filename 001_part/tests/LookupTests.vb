Imports 婚介管理系统

''' <summary>系统 › 基本数据 and 系统 › 订单设置: the lookup lists with their add and rename dialogs.</summary>
Public Class LookupTests
    Private Shared Function Find(Of T As Control)(ByVal f As Form, ByVal name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    Private Shared Sub Click(ByVal f As Form, ByVal name As String)
        Find(Of Button)(f, name).PerformClick()
    End Sub

    ''' <summary>Answers the next dialog of the named type: notes the name in TextBox1, types another, clicks the button.</summary>
    Private Shared Sub Answer(ByVal dialog As String, ByVal text As String, Optional ByVal button As String = "Button1", Optional ByVal seen As List(Of String) = Nothing)
        Drive.OnDialog(dialog, Sub(f)
                             If seen IsNot Nothing Then seen.Add(f.Controls.Find("TextBox1", True)(0).Text)
                             f.Controls.Find("TextBox1", True)(0).Text = text
                             Click(f, button)
                         End Sub)
    End Sub

    Private Shared Function Open(ByVal list As String) As Form
        Dim f As Form = CType(Activator.CreateInstance(GetType(data_class).Assembly.GetType("婚介管理系统." & list)), Form)
        f.Show()
        Return f
    End Function

    Private Shared Function Grid(ByVal f As Form) As DataGridView
        Return Find(Of DataGridView)(f, "DataGridView1")
    End Function

    Private Shared Sub SelectRow(ByVal f As Form, ByVal row As Integer)
        Grid(f).CurrentCell = Grid(f).Rows(row).Cells(1)
    End Sub

    Private Shared Function Names(ByVal table As String) As String
        Return CStr(Harness.Scalar("select group_concat(id_name, ',') from (select id_name from " & table & " order by id_order)"))
    End Function

    <Theory>
    <InlineData("data_class", "members_dj", "id")>
    <InlineData("data_work", "whz_work", "id")>
    <InlineData("data_edu", "whz_edu", "id")>
    <InlineData("data_house", "whz_house", "id")>
    <InlineData("data_mingzu", "mingzu", "id_num")>
    <InlineData("data_child", "whz_child", "id")>
    <InlineData("data_family", "whz_family", "id")>
    <InlineData("data_body", "whz_body", "id")>
    <InlineData("data_face", "whz_face", "id")>
    <InlineData("order_pay", "order_pay", "id")>
    <InlineData("order_service", "order_service", "id")>
    Public Sub AddAppendsTheNameAndCancelAddsNothing(ByVal list As String, ByVal table As String, ByVal key As String)
        Harness.FreshDatabase()
        Dim f As Form = Open(list)
        Dim rows As Integer = Grid(f).RowCount
        Answer(list & "_add", "新项")
        Click(f, "Button1")
        Answer(list & "_add", "取消项", "Button2")
        Click(f, "Button1")
        Assert.Equal(rows + 1, Grid(f).RowCount)
        Assert.Equal("新项", Grid(f).Rows(rows).Cells("id_name").Value)
        Assert.Equal(1L, Harness.Scalar("select count(*) from " & table & " where id_name='新项' and " & key & "=(select max(" & key & ") from " & table & ") and id_order=(select max(id_order) from " & table & ")"))
        Assert.Equal(0L, Harness.Scalar("select count(*) from " & table & " where id_name='取消项'"))
        Assert.Empty(Harness.Messages)
    End Sub

    <Theory>
    <InlineData("data_class", "members_dj", "id")>
    <InlineData("data_work", "whz_work", "id")>
    <InlineData("data_edu", "whz_edu", "id")>
    <InlineData("data_house", "whz_house", "id")>
    <InlineData("data_mingzu", "mingzu", "id_num")>
    <InlineData("data_family", "whz_family", "id")>
    <InlineData("data_body", "whz_body", "id")>
    <InlineData("data_face", "whz_face", "id")>
    <InlineData("order_pay", "order_pay", "id")>
    Public Sub RenameChangesTheSelectedName(ByVal list As String, ByVal table As String, ByVal key As String)
        Harness.FreshDatabase()
        Dim f As Form = Open(list)
        SelectRow(f, 1)
        Dim id As Object = Grid(f).Rows(1).Cells(key).Value
        Dim old As Object = Grid(f).Rows(1).Cells("id_name").Value
        Dim seen As New List(Of String)
        Answer(list & "_edit", "改名", seen:=seen)
        Click(f, "Button3")
        Assert.Equal("改名", Harness.Scalar("select id_name from " & table & " where " & key & "=" & id.ToString()))
        Assert.Equal("改名", Grid(f).Rows(1).Cells("id_name").Value)
        Assert.Equal(CStr(old), seen.Single())
    End Sub

    <Theory>
    <InlineData("data_class", "members_dj", "id", "members_user", "id_class")>
    <InlineData("data_work", "whz_work", "id", "members_user", "id_work")>
    <InlineData("data_edu", "whz_edu", "id", "members_user", "id_edu")>
    <InlineData("data_money", "whz_money", "id", "members_user", "id_money")>
    <InlineData("data_house", "whz_house", "id", "members_user", "id_house")>
    <InlineData("data_car", "whz_car", "id", "members_user", "id_car")>
    <InlineData("data_mingzu", "mingzu", "id_num", "members_user", "id_mingzu")>
    <InlineData("data_child", "whz_child", "id", "members_user", "id_child")>
    <InlineData("data_family", "whz_family", "id", "members_user", "id_family")>
    <InlineData("data_body", "whz_body", "id", "members_user", "id_body")>
    <InlineData("data_face", "whz_face", "id", "members_user", "id_face")>
    <InlineData("data_xg", "whz_xg", "id", "members_user", "id_xg")>
    <InlineData("order_pay", "order_pay", "id", "members_order", "id_pay")>
    <InlineData("order_service", "order_service", "id", "members_order", "id_pay_class")>
    Public Sub DeleteRemovesAnUnusedNameOnlyAfterYes(ByVal list As String, ByVal table As String, ByVal key As String, ByVal usedIn As String, ByVal column As String)
        Harness.FreshDatabase()
        Dim f As Form = Open(list)
        Dim count As Long = CLng(Harness.Scalar("select count(*) from " & table))
        Dim used As Object = Grid(f).Rows(0).Cells(key).Value
        Harness.Scalar("insert into " & usedIn & "(" & column & ") values(" & used.ToString() & ")")
        Harness.Answer = DialogResult.No
        SelectRow(f, 1)
        Click(f, "Button2")
        Harness.Answer = DialogResult.Yes
        SelectRow(f, 0)
        Click(f, "Button2")
        Assert.Equal(count, Harness.Scalar("select count(*) from " & table))
        SelectRow(f, 1)
        Dim gone As Object = Grid(f).Rows(1).Cells(key).Value
        Click(f, "Button2")
        Assert.Equal(4, Harness.Messages.Count)
        Assert.Contains("已经在", Harness.Messages(2))
        Assert.Equal(0L, Harness.Scalar("select count(*) from " & table & " where " & key & "=" & gone.ToString()))
        Assert.Equal(CInt(count - 1), Grid(f).RowCount)
    End Sub

    <Theory>
    <InlineData("data_class", "members_dj")>
    <InlineData("data_work", "whz_work")>
    <InlineData("data_edu", "whz_edu")>
    <InlineData("data_money", "whz_money")>
    <InlineData("data_house", "whz_house")>
    <InlineData("data_car", "whz_car")>
    <InlineData("data_mingzu", "mingzu")>
    <InlineData("data_child", "whz_child")>
    <InlineData("data_family", "whz_family")>
    <InlineData("data_body", "whz_body")>
    <InlineData("data_face", "whz_face")>
    <InlineData("data_xg", "whz_xg")>
    <InlineData("order_pay", "order_pay")>
    <InlineData("order_service", "order_service")>
    Public Sub MoveUpAndDownSwapWithTheNeighbourButNotPastTheEnds(ByVal list As String, ByVal table As String)
        Harness.FreshDatabase()
        Dim f As Form = Open(list)
        Dim before As String() = Names(table).Split(","c)
        Dim last As Integer = before.Length - 1
        SelectRow(f, 1)
        Click(f, "Button4")
        SelectRow(f, 0)
        Click(f, "Button4")
        SelectRow(f, last - 1)
        Click(f, "Button6")
        SelectRow(f, last)
        Click(f, "Button6")
        Dim after As New List(Of String)(before)
        after(0) = before(1) : after(1) = before(0)
        after(last - 1) = after(last) : after(last) = before(If(last - 1 = 1, 0, last - 1))
        Assert.Equal(String.Join(",", after), Names(table))
        Assert.Equal(2, Harness.Messages.Count)
        Assert.Contains("最顶端", Harness.Messages(0))
        Assert.Contains("最底端", Harness.Messages(1))
    End Sub

    <Theory>
    <InlineData("data_class_add", 15)>
    <InlineData("data_work_add", 15)>
    <InlineData("data_edu_add", 15)>
    <InlineData("data_house_add", 15)>
    <InlineData("data_mingzu_add", 15)>
    <InlineData("data_child_add", 16)>
    <InlineData("data_family_add", 15)>
    <InlineData("data_body_add", 16)>
    <InlineData("data_face_add", 15)>
    <InlineData("order_pay_add", 15)>
    <InlineData("order_service_add", 15)>
    <InlineData("data_class_edit", 15)>
    <InlineData("data_work_edit", 15)>
    <InlineData("data_edu_edit", 16)>
    <InlineData("data_house_edit", 15)>
    <InlineData("data_mingzu_edit", 15)>
    <InlineData("data_family_edit", 15)>
    <InlineData("data_body_edit", 16)>
    <InlineData("data_face_edit", 16)>
    <InlineData("order_pay_edit", 16)>
    Public Sub EmptyOrTooLongNamesAreRefused(ByVal dialog As String, ByVal limit As Integer)
        Harness.FreshDatabase()
        Dim t As Type = GetType(data_class).Assembly.GetType("婚介管理系统." & dialog)
        Dim f As Form = CType(If(dialog.EndsWith("_edit"), Activator.CreateInstance(t, 1), Activator.CreateInstance(t)), Form)
        f.Show()
        For Each text As String In {"   ", New String("名"c, limit + 1)}
            Find(Of TextBox)(f, "TextBox1").Text = text
            Click(f, "Button1")
        Next
        Assert.Equal(2, Harness.Messages.Count)
        Assert.Contains("不能为空", Harness.Messages(0))
        Assert.Contains("不能超过" & limit & "个字", Harness.Messages(1))
        Assert.True(f.Visible)
    End Sub

    <Theory>
    <InlineData("data_money", "data_money_add", "data_money_edit")>
    <InlineData("data_car", "data_car_add", "data_car_edit")>
    <InlineData("data_xg", "data_xg_add", "data_xg_edit")>
    <InlineData("data_child", Nothing, "data_child_edit")>
    <InlineData("order_service", Nothing, "order_service_edit")>
    Public Sub AddAndRenameOpenTheirDialogs(ByVal list As String, ByVal add As String, ByVal edit As String)
        Harness.FreshDatabase()
        Dim f As Form = Open(list)
        Dim shown As New List(Of String)
        For Each dialog As String In {add, edit}
            If dialog Is Nothing Then Continue For
            Drive.OnDialog(dialog, Sub(d)
                                 shown.Add(d.GetType().Name)
                                 d.Close()
                             End Sub)
            Click(f, If(dialog.EndsWith("_add"), "Button1", "Button3"))
        Next
        Assert.Equal({add, edit}.Where(Function(d) d IsNot Nothing), shown)
    End Sub
End Class
