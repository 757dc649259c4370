Imports System.Drawing.Printing

''' <summary>
''' Prints the visible columns and rows of a DataGridView over as many pages as needed, with an
''' optional title above the grid on each page and an optional page number below it. Columns
''' that do not fit the page width go on further pages after all rows of the first columns. The
''' position is kept between PrintPage calls and starts over with each print job.
''' </summary>
Public Class DataGridViewPrinter
    Private dgv As DataGridView
    Private doc As PrintDocument
    Private centerOnPage As Boolean
    Private withTitle As Boolean
    Private titleText As String
    Private titleFont As Font
    Private titleColor As Color
    Private withPaging As Boolean

    Private columnGroups As List(Of List(Of DataGridViewColumn))
    Private rows As List(Of DataGridViewRow)
    Private groupIndex As Integer
    Private rowIndex As Integer
    Private pageNumber As Integer

    Public Sub New(ByVal dgv As DataGridView, ByVal doc As PrintDocument, ByVal centerOnPage As Boolean, ByVal withTitle As Boolean, ByVal titleText As String, ByVal titleFont As Font, ByVal titleColor As Color, ByVal withPaging As Boolean)
        Me.dgv = dgv
        Me.doc = doc
        Me.centerOnPage = centerOnPage
        Me.withTitle = withTitle
        Me.titleText = titleText
        Me.titleFont = titleFont
        Me.titleColor = titleColor
        Me.withPaging = withPaging
        ' The handler stays attached for the life of this printer, so every print job started on
        ' doc clears the layout and the first DrawDataGridView call of that job rebuilds it.
        AddHandler doc.BeginPrint, AddressOf doc_BeginPrint
    End Sub

    Private Sub doc_BeginPrint(ByVal sender As Object, ByVal e As PrintEventArgs)
        ' Clearing the groups makes the next DrawDataGridView call run Prepare, which also resets
        ' groupIndex, rowIndex and pageNumber to the start.
        columnGroups = Nothing
    End Sub

    ''' <summary>
    ''' Draws the next page; True while more pages remain.
    ''' </summary>
    Public Function DrawDataGridView(ByVal g As Graphics) As Boolean
        PrintTextUnits(g, doc)
        ' Every page is laid out from the document's default settings, not from the settings
        ' passed with each page. For example, a bounds width of 827 with left and right margins of
        ' 100 gives a printable width of 627.
        Dim ps As PageSettings = doc.DefaultPageSettings
        Dim left As Integer = ps.Margins.Left
        Dim top As Integer = ps.Margins.Top
        Dim width As Integer = ps.Bounds.Width - ps.Margins.Left - ps.Margins.Right
        Dim bottom As Integer = ps.Bounds.Height - ps.Margins.Bottom
        Dim headerFont As Font = If(dgv.ColumnHeadersDefaultCellStyle.Font, dgv.Font)
        Dim cellFont As Font = If(dgv.DefaultCellStyle.Font, dgv.Font)
        ' The row height is the measured height of sample text in the cell font plus 6 for
        ' padding. Header cells use the same rule with the header font.
        Dim rowHeight As Integer = CInt(g.MeasureString("Ag", cellFont).Height) + 6
        Dim headerHeight As Integer = CInt(g.MeasureString("Ag", headerFont).Height) + 6
        Dim sf As New StringFormat(StringFormatFlags.NoWrap)
        sf.LineAlignment = StringAlignment.Center
        sf.Trimming = StringTrimming.EllipsisCharacter

        If columnGroups Is Nothing Then
            Prepare(width)
        End If
        ' Numbering runs on across column groups, so the first page of the second group gets the
        ' number after the last page of the first group.
        pageNumber += 1

        Dim y As Integer = top
        If withTitle Then
            Dim titleSize As SizeF = g.MeasureString(titleText, titleFont, width)
            Dim centered As New StringFormat()
            centered.Alignment = StringAlignment.Center
            Using b As New SolidBrush(titleColor)
                g.DrawString(titleText, titleFont, b, New RectangleF(left, y, width, titleSize.Height), centered)
            End Using
            y += CInt(titleSize.Height) + 10
        End If
        If withPaging Then
            Dim centered As New StringFormat()
            centered.Alignment = StringAlignment.Center
            g.DrawString("第 " & pageNumber & " 页", cellFont, Brushes.Black, New RectangleF(left, bottom - rowHeight, width, rowHeight), centered)
            ' The footer takes one row height plus a gap of 4 from the bottom, and no row may be
            ' drawn into that space.
            bottom -= rowHeight + 4
        End If

        Dim cols As List(Of DataGridViewColumn) = columnGroups(groupIndex)
        Dim groupWidth As Integer = 0
        For Each c As DataGridViewColumn In cols
            groupWidth += c.Width
        Next
        Dim x0 As Integer = left
        ' For example, a printable width of 627 and a group width of 400 put the first column 113
        ' to the right of the left margin. A group at least as wide as the page starts at the
        ' margin.
        If centerOnPage And groupWidth < width Then
            x0 = left + (width - groupWidth) \ 2
        End If

        Dim x As Integer = x0
        For Each c As DataGridViewColumn In cols
            Dim r As New Rectangle(x, y, c.Width, headerHeight)
            g.FillRectangle(Brushes.LightGray, r)
            g.DrawRectangle(Pens.Black, r)
            g.DrawString(c.HeaderText, headerFont, Brushes.Black, RectangleF.op_Implicit(r), sf)
            x += c.Width
        Next
        y += headerHeight

        ' A row is drawn only if all of its height fits above bottom. Otherwise it waits for the
        ' next page, which starts again with the title and the header.
        While rowIndex < rows.Count And y + rowHeight <= bottom
            x = x0
            For Each c As DataGridViewColumn In cols
                Dim r As New Rectangle(x, y, c.Width, rowHeight)
                g.DrawRectangle(Pens.Black, r)
                ' c.Index is the column's place in the grid's column collection, not its display
                ' position, so the cell always belongs to this column even after columns are
                ' reordered.
                g.DrawString(Convert.ToString(rows(rowIndex).Cells(c.Index).FormattedValue), cellFont, Brushes.Black, RectangleF.op_Implicit(r), sf)
                x += c.Width
            Next
            y += rowHeight
            rowIndex += 1
        End While

        If rowIndex < rows.Count Then
            Return True
        End If
        ' When all rows are done for one group, the next page starts that same row list again with
        ' the next group's columns.
        If groupIndex < columnGroups.Count - 1 Then
            groupIndex += 1
            rowIndex = 0
            Return True
        End If
        ' After the last page the layout is dropped, so a later job starts from the first group
        ' and page 1.
        columnGroups = Nothing
        Return False
    End Function

    ''' <summary>
    ''' Collects the visible rows and splits the visible columns, in display order, into groups
    ''' that fit the printable width.
    ''' </summary>
    Private Sub Prepare(ByVal width As Integer)
        Dim cols As New List(Of DataGridViewColumn)
        For Each c As DataGridViewColumn In dgv.Columns
            If c.Visible Then
                cols.Add(c)
            End If
        Next
        ' Sorting by DisplayIndex prints columns in the order the user sees them on screen.
        cols.Sort(Function(a, b) a.DisplayIndex.CompareTo(b.DisplayIndex))
        columnGroups = New List(Of List(Of DataGridViewColumn))
        Dim group As New List(Of DataGridViewColumn)
        Dim used As Integer = 0
        For Each c As DataGridViewColumn In cols
            ' Because of the group.Count check, a column wider than the page still gets a group of
            ' its own. For example, widths 300, 250 and 200 on a width of 627 give the groups
            ' [300, 250] and [200].
            If group.Count > 0 And used + c.Width > width Then
                columnGroups.Add(group)
                group = New List(Of DataGridViewColumn)
                used = 0
            End If
            group.Add(c)
            used += c.Width
        Next
        ' When no column is visible, one empty group is added, so columnGroups(0) still exists.
        columnGroups.Add(group)
        rows = New List(Of DataGridViewRow)
        For Each r As DataGridViewRow In dgv.Rows
            ' The grid's new-row placeholder is left out of the printout.
            If r.Visible And Not r.IsNewRow Then
                rows.Add(r)
            End If
        Next
        groupIndex = 0
        rowIndex = 0
        pageNumber = 0
    End Sub
End Class
