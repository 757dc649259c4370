Imports System.Drawing.Printing

''' <summary>
''' Print preview of a member's 公开档案: title members_system.id_dabt, basic data and 征友要求,
''' without the name or contacts.
''' </summary>
Public Class member_print_da
    Private id_num As Integer
    Private title As String = ""
    Private rows As New List(Of String())

    Public Sub New(ByVal id_num As Integer)
        InitializeComponent()
        PreviewPrintButton(Me)
        Me.id_num = id_num
    End Sub

    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As PrintEventArgs) Handles PrintDocument1.BeginPrint
        rows = member_print.ReadSheet(id_num, "id_dabt", False, title, "")
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles PrintDocument1.PrintPage
        PrintTextUnits(e.Graphics, PrintDocument1)
        member_print.DrawSheet(e.Graphics, e.MarginBounds, title, rows, "")
    End Sub
End Class
