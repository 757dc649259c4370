Imports 婚介管理系统

Public Class PrintTests
    ''' <summary>Runs open, which shows the preview form T modally; returns HasMorePages of each page it rendered.</summary>
    Private Function PreviewPages(Of T As PrintPreviewDialog)(ByVal open As Action) As List(Of Boolean)
        Dim pages As New List(Of Boolean)
        Harness.OnDialog(Of T)(Sub(f)
                                   AddHandler f.Document.PrintPage, Sub(s, e) pages.Add(e.HasMorePages)
                                   f.PrintPreviewControl.InvalidatePreview()
                                   Harness.WaitFor(Function() pages.Count > 0)
                                   f.Close()
                               End Sub)
        open()
        Return pages
    End Function

    <Fact>
    Public Sub RegistrationFormPreviewRendersAPageForTheMember()
        Harness.FreshDatabase()
        MaintenanceTests.AddMember(101, "张三", "13800000001")
        Dim p As New print_rh
        p.Show()
        p.TextBox1.Text = "101"
        p.Button4.PerformClick()
        Assert.Equal({False}, PreviewPages(Of member_print)(AddressOf p.Button1.PerformClick))
        Assert.Empty(Harness.Messages)
    End Sub

    <Fact>
    Public Sub PublicProfilePreviewRendersAPageForTheMember()
        Harness.FreshDatabase()
        MaintenanceTests.AddMember(101, "张三", "13800000001")
        Dim p As New print_da
        p.Show()
        p.TextBox2.Text = "张三"
        p.Button4.PerformClick()
        Assert.Equal({False}, PreviewPages(Of member_print_da)(AddressOf p.Button1.PerformClick))
        Assert.Empty(Harness.Messages)
    End Sub
End Class
