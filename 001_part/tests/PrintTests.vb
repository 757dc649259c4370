Imports 婚介管理系统

Public Class PrintTests
    ''' <summary>Runs open, which shows the preview form T modally; returns HasMorePages of each page it rendered.</summary>
    Private Function PreviewPages(Of T As PrintPreviewDialog)(ByVal open As Action) As List(Of Boolean)
        Dim pages As New List(Of Boolean)
        ' The handler is registered before open runs, because open blocks until the modal preview
        ' closes.
        Harness.OnDialog(Of T)(Sub(f)
                                   ' Records HasMorePages for every page rendered. A result of
                                   ' {False} therefore means one page was drawn and no more were
                                   ' asked for.
                                   AddHandler f.Document.PrintPage, Sub(s, e) pages.Add(e.HasMorePages)
                                   ' Rendering again ensures PrintPage fires while the handler
                                   ' above is attached.
                                   f.PrintPreviewControl.InvalidatePreview()
                                   Harness.WaitFor(Function() pages.Count > 0)
                                   ' Closing the preview lets the modal open() return.
                                   f.Close()
                               End Sub)
        open()
        Return pages
    End Function

    ''' <summary>Runs open, which shows the preview form T modally, clicks the preview's print button and waits
    ''' for a new PDF from the default printer (~/PDF) whose text holds expected.</summary>
    Private Function PrintedPageHolds(Of T As PrintPreviewDialog)(ByVal open As Action, ByVal expected As String) As Boolean
        ' Creates the PDF folder if it is missing.
        Dim folder As String = IO.Directory.CreateDirectory(IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")).FullName
        ' Takes a snapshot of the existing PDFs so that only files printed by this call are
        ' searched.
        Dim old As String() = IO.Directory.GetFiles(folder, "*.pdf")
        Dim found As Boolean
        Harness.OnDialog(Of T)(Sub(f)
                                   Dim bar As ToolBar = CType(f.Controls(0), ToolBar)
                                   ' The preview's toolbar is its first control. Invoking
                                   ' OnButtonClick with the toolbar's first button triggers
                                   ' printing without real mouse input.
                                   GetType(ToolBar).GetMethod("OnButtonClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(bar, {New ToolBarButtonClickEventArgs(bar.Buttons(0))})
                                   ' Polls for up to 30000 ms. Each poll re-reads the text of
                                   ' every new PDF, since a file may appear before it is fully
                                   ' written.
                                   found = Harness.WaitFor(Function() IO.Directory.GetFiles(folder, "*.pdf").Except(old).Any(Function(pdf) PdfText(pdf).Contains(expected)), 30000)
                                   f.Close()
                               End Sub)
        open()
        Return found
    End Function

    Private Shared Function PdfText(ByVal pdf As String) As String
        ' pdftotext writes to standard output when the output file is "-".
        Dim info As New Diagnostics.ProcessStartInfo("pdftotext", """" & pdf & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}
        Using p As Diagnostics.Process = Diagnostics.Process.Start(info)
            ' Output is read to the end before waiting, so a full output pipe cannot stall the
            ' child process.
            Dim text As String = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return text
        End Using
    End Function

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

    <Fact>
    Public Sub RegistrationFormPrintsFromThePreviewWithTheMembersName()
        Harness.FreshDatabase()
        MaintenanceTests.AddMember(101, "张三", "13800000001")
        Dim p As New print_rh
        p.Show()
        p.TextBox1.Text = "101"
        p.Button4.PerformClick()
        Assert.True(PrintedPageHolds(Of member_print)(AddressOf p.Button1.PerformClick, "张三"))
        Assert.Empty(Harness.Messages)
    End Sub

    <Fact>
    Public Sub BirthdayListPrintsFromThePreviewWithTheGridsValues()
        Drive.FreshDatabase()
        ' The birth date uses today's month and day, which puts this member on today's birthday
        ' list.
        Drive.Member(201, "寿星甲", "1985-" & Date.Today.ToString("MM-dd"))
        Dim f As New member_birth
        f.Show()
        Assert.True(PrintedPageHolds(Of PrintPreviewDialog)(AddressOf f.Button5.PerformClick, "寿星甲"))
    End Sub
End Class
