' Stands in for Microsoft Excel's COM automation interface (Microsoft.Office.Interop.Excel), used by
' data_out_member: Workbook, Sheets and Worksheet, kept in an NPOI HSSF workbook.
Namespace Global.Microsoft.Office.Interop.Excel

    Public Class Workbook
        Friend ReadOnly Book As New Global.NPOI.HSSF.UserModel.HSSFWorkbook()
        Friend ReadOnly AutoFitColumns As New List(Of Integer)
        Private ReadOnly _styles As New Dictionary(Of String, Global.NPOI.SS.UserModel.ICellStyle)
        Private ReadOnly _sheets As New Sheets()

        Friend Sub New()
            _sheets.List.Add(New Worksheet(Me, Book.CreateSheet("Sheet1")))
        End Sub

        Public Property Saved As Boolean

        Public ReadOnly Property Sheets As Sheets
            Get
                Return _sheets
            End Get
        End Property

        ' Writes the workbook to Filename as an .xls file (an existing file is replaced); the
        ' columns given AutoFit are sized to their contents first.
        Public Sub SaveCopyAs(ByVal Filename As Object)
            For Each sheet As Worksheet In _sheets.List
                For Each column As Integer In AutoFitColumns
                    sheet.Sheet.AutoSizeColumn(column)
                Next
            Next
            Using stream As New System.IO.FileStream(CStr(Filename), System.IO.FileMode.Create, System.IO.FileAccess.Write)
                Book.Write(stream)
            End Using
        End Sub

        ' One shared cell style per combination of bold and number format.
        Friend Function Style(ByVal bold As Boolean, ByVal numberFormat As String) As Global.NPOI.SS.UserModel.ICellStyle
            Dim key As String = bold & "|" & numberFormat
            If Not _styles.ContainsKey(key) Then
                Dim cellStyle = Book.CreateCellStyle()
                If bold Then
                    Dim font = Book.CreateFont()
                    font.IsBold = True
                    cellStyle.SetFont(font)
                End If
                If numberFormat <> "" Then cellStyle.DataFormat = Book.CreateDataFormat().GetFormat(numberFormat)
                _styles(key) = cellStyle
            End If
            Return _styles(key)
        End Function
    End Class

    Public Class Sheets
        Friend ReadOnly List As New List(Of Worksheet)

        ' 1-based, as in Excel.
        Default Public ReadOnly Property Item(ByVal Index As Object) As Object
            Get
                Return List(CInt(Index) - 1)
            End Get
        End Property
    End Class

    Public Class Worksheet
        Friend ReadOnly Workbook As Workbook
        Friend ReadOnly Sheet As Global.NPOI.SS.UserModel.ISheet

        Friend Sub New(ByVal workbook As Workbook, ByVal sheet As Global.NPOI.SS.UserModel.ISheet)
            Me.Workbook = workbook
            Me.Sheet = sheet
        End Sub

        Public ReadOnly Property Cells As Range
            Get
                Return New Range(Me, 1, 1)
            End Get
        End Property
    End Class

End Namespace
