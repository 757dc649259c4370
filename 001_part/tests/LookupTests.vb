Imports 婚介管理系统

''' <summary>系统 › 基本数据 and 系统 › 订单设置: the lookup lists with their add and rename dialogs.</summary>
Public Class LookupTests
    ''' <summary>List form: its table, key, and the column whose use blocks a delete.</summary>
    Private Shared ReadOnly Tables As New Dictionary(Of String, String()) From {
        {"data_class", {"members_dj", "id", "members_user", "id_class"}}, {"data_work", {"whz_work", "id", "members_user", "id_work"}},
        {"data_edu", {"whz_edu", "id", "members_user", "id_edu"}}, {"data_money", {"whz_money", "id", "members_user", "id_money"}},
        {"data_house", {"whz_house", "id", "members_user", "id_house"}}, {"data_car", {"whz_car", "id", "members_user", "id_car"}},
        {"data_mingzu", {"mingzu", "id_num", "members_user", "id_mingzu"}}, {"data_child", {"whz_child", "id", "members_user", "id_child"}},
        {"data_family", {"whz_family", "id", "members_user", "id_family"}}, {"data_body", {"whz_body", "id", "members_user", "id_body"}},
        {"data_face", {"whz_face", "id", "members_user", "id_face"}}, {"data_xg", {"whz_xg", "id", "members_user", "id_xg"}},
        {"order_pay", {"order_pay", "id", "members_order", "id_pay"}}, {"order_service", {"order_service", "id", "members_order", "id_pay_class"}}}
    ''' <summary>
    ''' Lists holds all 14 keys, WithAdd leaves out the 3 lists whose add dialogs are only checked
    ''' for opening, and WithEdit also leaves out data_child and order_service, giving 11 and 9
    ''' cases.
    ''' </summary>
    Public Shared ReadOnly Property Lists As New TheoryData(Of String)(Tables.Keys)
    Public Shared ReadOnly Property WithAdd As New TheoryData(Of String)(Tables.Keys.Except({"data_money", "data_car", "data_xg"}))
    Public Shared ReadOnly Property WithEdit As New TheoryData(Of String)(Tables.Keys.Except({"data_money", "data_car", "data_xg", "data_child", "order_service"}))

    ''' <summary>
    ''' Searches child controls recursively and takes the first match; with no match the (0) index
    ''' throws.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(ByVal f As Form, ByVal name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    Private Shared Sub Click(ByVal f As Form, ByVal name As String)
        Find(Of Button)(f, name).PerformClick()
    End Sub

    ''' <summary>Answers the next dialog of the named type: notes the name in TextBox1, types another, clicks the button.</summary>
    Private Shared Sub Answer(ByVal dialog As String, ByVal text As String, Optional ByVal button As String = "Button1", Optional ByVal seen As List(Of String) = Nothing)
        ' The handler reads TextBox1 only when seen is given, and does so before overwriting it,
        ' so seen holds the name the dialog was opened with.
        Drive.OnDialog(dialog, Sub(f)
                                   If seen IsNot Nothing Then seen.Add(Find(Of TextBox)(f, "TextBox1").Text)
                                   Find(Of TextBox)(f, "TextBox1").Text = text
                                   Click(f, button)
                               End Sub)
    End Sub

    ''' <summary>
    ''' Every Open recreates the database first, so each case starts from the seeded rows; args go
    ''' to the form's constructor, as in Open(dialog, 1) for edit dialogs.
    ''' </summary>
    Private Shared Function Open(ByVal list As String, ByVal ParamArray args As Object()) As Form
        Harness.FreshDatabase()
        Dim f As Form = CType(Activator.CreateInstance(GetType(data_class).Assembly.GetType("婚介管理系统." & list), args), Form)
        f.Show()
        Return f
    End Function

    ''' <summary>
    ''' Setting CurrentCell to column 1 of the row selects that row, so the form's buttons act on
    ''' it; the named column is read afterwards.
    ''' </summary>
    Private Shared Function Cell(ByVal f As Form, ByVal row As Integer, ByVal column As String) As Object
        Dim grid As DataGridView = Find(Of DataGridView)(f, "DataGridView1")
        grid.CurrentCell = grid.Rows(row).Cells(1)
        Return grid.Rows(row).Cells(column).Value
    End Function

    Private Shared Function Names(ByVal table As String) As String
        ' Returns the names in id_order order joined by commas, such as "a,b,c", so the order
        ' itself is what gets compared.
        Return CStr(Harness.Scalar("select group_concat(id_name, ',') from (select id_name from " & table & " order by id_order)"))
    End Function

    <Theory>
    <MemberData(NameOf(WithAdd))>
    Public Sub AddAppendsTheNameAndCancelAddsNothing(ByVal list As String)
        Dim f As Form = Open(list)
        Dim t As String() = Tables(list)
        ' The second add is answered with Button2 after typing "取消项", so the list must still end
        ' with ",新项".
        Answer(list & "_add", "新项")
        Click(f, "Button1")
        Answer(list & "_add", "取消项", "Button2")
        Click(f, "Button1")
        Assert.EndsWith(",新项", Names(t(0)))
        ' The new name must be shown in the last grid row and stored in the row with the largest
        ' key.
        Assert.Equal("新项", Cell(f, Find(Of DataGridView)(f, "DataGridView1").RowCount - 1, "id_name"))
        Assert.Equal("新项", Harness.Scalar("select id_name from " & t(0) & " where " & t(1) & "=(select max(" & t(1) & ") from " & t(0) & ")"))
        ' Neither the add nor the cancel may raise a message box.
        Assert.Empty(Harness.Messages)
    End Sub

    <Theory>
    <MemberData(NameOf(WithEdit))>
    Public Sub RenameChangesTheSelectedName(ByVal list As String)
        Dim f As Form = Open(list)
        Dim t As String() = Tables(list)
        ' Row 1's name is read before the rename; seen must later hold exactly that name, proving
        ' that the edit dialog opened pre-filled.
        Dim old As Object = Cell(f, 1, "id_name")
        Dim seen As New List(Of String)
        Answer(list & "_edit", "改名", seen:=seen)
        Click(f, "Button3")
        ' The stored row is looked up by row 1's key, using the table's own key column (id or
        ' id_num).
        Assert.Equal("改名", Harness.Scalar("select id_name from " & t(0) & " where " & t(1) & "=" & Cell(f, 1, t(1)).ToString()))
        Assert.Equal("改名", Cell(f, 1, "id_name"))
        Assert.Equal(CStr(old), seen.Single())
    End Sub

    <Theory>
    <MemberData(NameOf(Lists))>
    Public Sub DeleteRemovesAnUnusedNameOnlyAfterYes(ByVal list As String)
        Dim f As Form = Open(list)
        Dim t As String() = Tables(list)
        Dim count As Long = CLng(Harness.Scalar("select count(*) from " & t(0)))
        ' A row in the referencing table pointing at row 0's key puts row 0 in use, so deleting it
        ' must be blocked.
        Harness.Scalar("insert into " & t(2) & "(" & t(3) & ") values(" & Cell(f, 0, t(1)).ToString() & ")")
        ' Deleting row 1 answered No must leave it in place.
        Harness.Answer = DialogResult.No
        Cell(f, 1, t(1))
        Click(f, "Button2")
        ' With Yes, the delete of the in-use row 0 is still refused, so the row count must be
        ' unchanged.
        Harness.Answer = DialogResult.Yes
        Cell(f, 0, t(1))
        Click(f, "Button2")
        Assert.Equal(count, Harness.Scalar("select count(*) from " & t(0)))
        ' Row 1's key is kept so its removal can be checked after the Yes-answered delete.
        Dim gone As Object = Cell(f, 1, t(1))
        Click(f, "Button2")
        ' Four messages are expected: three confirmations and the in-use refusal, which sits at
        ' index 2, after row 0's confirmation.
        Assert.Equal(4, Harness.Messages.Count)
        Assert.Contains("已经在", Harness.Messages(2))
        Assert.Equal(0L, Harness.Scalar("select count(*) from " & t(0) & " where " & t(1) & "=" & gone.ToString()))
        ' The grid must reload with one row fewer; CInt matches RowCount's Integer type.
        Assert.Equal(CInt(count - 1), Find(Of DataGridView)(f, "DataGridView1").RowCount)
    End Sub

    <Theory>
    <MemberData(NameOf(Lists))>
    Public Sub MoveUpAndDownSwapWithTheNeighbourButNotPastTheEnds(ByVal list As String)
        Dim f As Form = Open(list)
        Dim table As String = Tables(list)(0)
        Dim names As New List(Of String)(LookupTests.Names(table).Split(","c))
        Dim last As Integer = names.Count - 1
        ' Each pair is {row, button}: Button4 moves up and Button6 moves down. Row 1 up swaps with
        ' row 0, row 0 up is refused, row last-1 down swaps with the last, and the last row down
        ' is refused.
        For Each move As Integer() In {({1, 4}), ({0, 4}), ({last - 1, 6}), ({last, 6})}
            Cell(f, move(0), "id_name")
            Click(f, "Button" & move(1))
        Next
        ' The expected order swaps the first two and the last two names, which needs at least four
        ' names so that the two swaps don't overlap.
        names.Reverse(0, 2)
        names.Reverse(last - 1, 2)
        Assert.Equal(String.Join(",", names), LookupTests.Names(table))
        Assert.Equal({"已经到最顶端了，不能移动了！", "已经到最底端了，不能移动了！"}, Harness.Messages)
    End Sub

    <Theory>
    <MemberData(NameOf(Lists))>
    Public Sub MovesSkipTheGapThatADeleteLeaves(ByVal list As String)
        Dim t As String() = Tables(list)
        ' Each move gets a fresh database, deletes row 1, and then either moves the new row 1 up
        ' or row 0 down; both must swap the first two names even though their id_order values are
        ' no longer consecutive.
        For Each move As Integer() In {({1, 4}), ({0, 6})}
            Dim f As Form = Open(list)
            Harness.Answer = DialogResult.Yes
            Cell(f, 1, t(1))
            Click(f, "Button2")
            ' Names are read after the delete so that the expected list already lacks the deleted
            ' name.
            Dim names As New List(Of String)(LookupTests.Names(t(0)).Split(","c))
            Cell(f, move(0), "id_name")
            Click(f, "Button" & move(1))
            names.Reverse(0, 2)
            Assert.Equal(String.Join(",", names), LookupTests.Names(t(0)))
        Next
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
        ' Edit dialogs are opened on id 1 through their constructor, add dialogs with no argument.
        Dim f As Form = If(dialog.EndsWith("_edit"), Open(dialog, 1), Open(dialog))
        ' Three spaces must count as empty; limit+1 copies of 名, such as 16 for a limit of 15,
        ' must exceed the limit.
        For Each text As String In {"   ", New String("名"c, limit + 1)}
            Find(Of TextBox)(f, "TextBox1").Text = text
            Click(f, "Button1")
        Next
        Assert.Equal(2, Harness.Messages.Count)
        Assert.Contains("不能为空", Harness.Messages(0))
        ' The second message must quote the exact limit, such as "不能超过15个字", and the dialog must
        ' stay open after both refusals.
        Assert.Contains("不能超过" & limit & "个字", Harness.Messages(1))
        Assert.True(f.Visible)
    End Sub

    <Theory>
    <InlineData("data_class", "ClassList.xml")>
    <InlineData("order_pay", "orderpay.xml")>
    <InlineData("order_service", "orderservice.xml")>
    Public Sub ClosingRewritesTheListFile(ByVal list As String, ByVal file As String)
        Dim f As Form = Open(list)
        Answer(list & "_add", "新项")
        Click(f, "Button1")
        ' Closing the list with Button5 must rewrite its xml file so that it includes the item
        ' just added.
        Click(f, "Button5")
        Assert.Contains("info='新项'", IO.File.ReadAllText(IO.Path.Combine(Application.StartupPath, "xml", file), Text.Encoding.GetEncoding("GB2312")))
    End Sub

    <Fact>
    Public Sub ListFileStaysReadableWithAnApostropheInAName()
        Dim f As Form = Open("order_pay")
        Answer("order_pay_add", "A'B")
        Click(f, "Button1")
        Click(f, "Button5")
        Dim doc As New Xml.XmlDocument
        doc.Load(IO.Path.Combine(Application.StartupPath, "xml", "orderpay.xml"))
        ' Loading the file as XML proves it is still well formed; the XPath quotes the value in
        ' double quotes so the apostrophe can be matched.
        Assert.NotNull(doc.SelectSingleNode("//list[@info=""A'B""]"))
    End Sub

    <Theory>
    <InlineData("data_money", "data_money_add", "data_money_edit")>
    <InlineData("data_car", "data_car_add", "data_car_edit")>
    <InlineData("data_xg", "data_xg_add", "data_xg_edit")>
    <InlineData("data_child", Nothing, "data_child_edit")>
    <InlineData("order_service", Nothing, "order_service_edit")>
    Public Sub AddAndRenameOpenTheirDialogs(ByVal list As String, ByVal add As String, ByVal edit As String)
        Dim f As Form = Open(list)
        Dim shown As New List(Of String)
        ' Lists without an add dialog pass Nothing, which is skipped; each handler records the
        ' dialog's type name and closes it.
        For Each dialog As String In {add, edit}.Where(Function(d) d IsNot Nothing)
            Drive.OnDialog(dialog, Sub(d)
                                       shown.Add(d.GetType().Name)
                                       d.Close()
                                   End Sub)
            ' Row 1 is selected so that the rename button has a row to act on.
            Cell(f, 1, "id_name")
            Click(f, If(dialog.EndsWith("_add"), "Button1", "Button3"))
        Next
        ' The recorded names must equal the non-null dialog names, in the order the buttons were
        ' clicked.
        Assert.Equal({add, edit}.Where(Function(d) d IsNot Nothing), shown)
    End Sub
End Class
