Imports 婚介管理系统

''' <summary>
''' Runs one add, rename and empty-name theory against six lookup lists, including two that share
''' data_item_add and data_item_edit.
''' </summary>
Public Class LookupListTests
    ' Types go by name: Mono cannot load the program's types from attribute arguments.
    Private Function Program(ByVal name As String) As Type
        ' Resolves a bare class name inside the program's assembly, which it reaches through
        ' class_city.
        Return GetType(class_city).Assembly.GetType("婚介管理系统." & name)
    End Function

    ''' <summary>Harness.OnDialog for a dialog type known only at run time.</summary>
    Private Sub OnDialogOf(ByVal dialog As String, ByVal action As Action(Of Form))
        ' Closes the generic Harness.OnDialog over a type found at run time; Invoke takes Nothing
        ' as its target because the module's methods are shared.
        GetType(Harness).GetMethod("OnDialog").MakeGenericMethod(Program(dialog)).Invoke(Nothing, {action})
    End Sub

    ''' <summary>Types each name into the dialog and clicks Button1, after the harness's handler has returned so that a message box it opens is answered.</summary>
    Private Sub Enter(ByVal dialog As Form, ByVal ParamArray names() As String)
        ' All the names are entered in the same dialog, one per click, so with " " then "新项目" the
        ' first click is refused and the second is accepted while the dialog stays open.
        dialog.BeginInvoke(New MethodInvoker(Sub()
                                                 For Each name As String In names
                                                     dialog.Controls.Find("TextBox1", True)(0).Text = name
                                                     CType(dialog.Controls("Button1"), Button).PerformClick()
                                                 Next
                                             End Sub))
    End Sub

    <Theory>
    <InlineData("data_car", "data_car_add", "data_car_edit", "whz_car", "备车情况")>
    <InlineData("data_money", "data_money_add", "data_money_edit", "whz_money", "月收入")>
    <InlineData("data_xg", "data_xg_add", "data_xg_edit", "whz_xg", "性格类型")>
    <InlineData("data_child", "data_child_add", "data_child_edit", "whz_child", "子女情况")>
    <InlineData("class_city", "data_item_add", "data_item_edit", "whz_city", "居住地")>
    <InlineData("data_ads", "data_item_add", "data_item_edit", "whz_ads", "工作地")>
    Public Sub ListAddsAndRenamesAnItemAndRefusesAnEmptyName(ByVal list As String, ByVal add As String, ByVal edit As String, ByVal table As String, ByVal item As String)
        Harness.FreshDatabase()
        Dim f As Form = Activator.CreateInstance(Program(list))
        f.Show()
        ' A blank-looking name made of one space must count as empty.
        OnDialogOf(add, Sub(d) Enter(d, " ", "新项目"))
        CType(f.Controls("Button1"), Button).PerformClick()
        ' The new row must carry the largest id_order, that is, it must be appended at the end of
        ' the list.
        Dim id As Object = Harness.Scalar("select id from " & table & " where id_name='新项目' and id_order=(select max(id_order) from " & table & ")")
        Assert.NotNull(id)
        Dim grid As DataGridView = f.Controls("DataGridView1")
        ' Selecting the last grid row makes Button3 rename the item just added.
        grid.CurrentCell = grid.Rows(grid.RowCount - 1).Cells("id_name")
        OnDialogOf(edit, Sub(d) Enter(d, "", "改名"))
        CType(f.Controls("Button3"), Button).PerformClick()
        Assert.Equal("改名", Harness.Scalar("select id_name from " & table & " where id=" & id.ToString()))
        ' The add dialog refuses with "<item>名称不能为空！" and the edit dialog with "会员<item>名称不能为空！",
        ' in that order.
        Assert.Equal({item & "名称不能为空！", "会员" & item & "名称不能为空！"}, Harness.Messages)
    End Sub
End Class
