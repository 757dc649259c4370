' Stands in for Microsoft Excel's COM automation interface (Microsoft.Office.Interop.Excel), used by
' data_out_member: Range (Cells, one cell, EntireColumn) and Font, reading and writing the NPOI
' sheet underneath.
Namespace Global.Microsoft.Office.Interop.Excel

    Public Class Range
        Private ReadOnly _sheet As Worksheet
        Private ReadOnly _row As Integer
        Private ReadOnly _column As Integer

        ' row and column are 1-based: the range's top-left cell.
        Friend Sub New(ByVal sheet As Worksheet, ByVal row As Integer, ByVal column As Integer)
            _sheet = sheet
            _row = row
            _column = column
        End Sub

        ' Get returns the cell as a Range; set stores the value. Indexes are 1-based from the
        ' range's top-left cell.
        Default Public Property Item(ByVal RowIndex As Object, ByVal ColumnIndex As Object) As Object
            Get
                Return New Range(_sheet, _row + CInt(RowIndex) - 1, _column + CInt(ColumnIndex) - 1)
            End Get
            Set(ByVal value As Object)
                CType(Item(RowIndex, ColumnIndex), Range).SetValue(value)
            End Set
        End Property

        ' Numbers and Booleans are stored as such; text as text, without the leading apostrophe
        ' that tells Excel to keep a value as text; Nothing and DBNull clear the cell.
        Friend Sub SetValue(ByVal value As Object)
            Dim cell = GetCell(True)
            If value Is Nothing OrElse IsDBNull(value) Then
                cell.SetCellType(Global.NPOI.SS.UserModel.CellType.Blank)
            ElseIf TypeOf value Is Boolean Then
                cell.SetCellValue(CBool(value))
            ElseIf TypeOf value Is String OrElse TypeOf value Is Char OrElse Not IsNumeric(value) Then
                Dim text As String = value.ToString()
                If text.StartsWith("'") Then text = text.Substring(1)
                cell.SetCellValue(text)
            Else
                cell.SetCellValue(CDbl(value))
            End If
        End Sub

        Public ReadOnly Property Font As Font
            Get
                Return New Font(Me)
            End Get
        End Property

        Public Property NumberFormat As Object
            Get
                Dim format As String = CurrentNumberFormat()
                Return IIf(format = "", "General", format)
            End Get
            Set(ByVal value As Object)
                SetStyle(Font.Bold, CStr(value))
            End Set
        End Property

        Public ReadOnly Property EntireColumn As Range
            Get
                Return New Range(_sheet, 1, _column)
            End Get
        End Property

        ' Columns are sized to their contents when the workbook is saved.
        Public Function AutoFit() As Object
            If Not _sheet.Workbook.AutoFitColumns.Contains(_column - 1) Then _sheet.Workbook.AutoFitColumns.Add(_column - 1)
            Return True
        End Function

        Friend Sub SetStyle(ByVal bold As Boolean, ByVal numberFormat As String)
            If numberFormat = "General" Then numberFormat = ""
            GetCell(True).CellStyle = _sheet.Workbook.Style(bold, numberFormat)
        End Sub

        Friend Function CurrentNumberFormat() As String
            Dim cell = GetCell(False)
            If cell Is Nothing OrElse cell.CellStyle.DataFormat = 0 Then Return ""
            Return cell.CellStyle.GetDataFormatString()
        End Function

        Friend Function GetCell(ByVal create As Boolean) As Global.NPOI.SS.UserModel.ICell
            Dim row = _sheet.Sheet.GetRow(_row - 1)
            If row Is Nothing Then
                If Not create Then Return Nothing
                row = _sheet.Sheet.CreateRow(_row - 1)
            End If
            Dim cell = row.GetCell(_column - 1)
            If cell Is Nothing AndAlso create Then cell = row.CreateCell(_column - 1)
            Return cell
        End Function
    End Class

    Public Class Font
        Private ReadOnly _range As Range

        Friend Sub New(ByVal range As Range)
            _range = range
        End Sub

        Public Property Bold As Object
            Get
                Dim cell = _range.GetCell(False)
                If cell Is Nothing Then Return False
                Return cell.CellStyle.GetFont(cell.Sheet.Workbook).IsBold
            End Get
            Set(ByVal value As Object)
                _range.SetStyle(CBool(value), _range.CurrentNumberFormat())
            End Set
        End Property
    End Class

End Namespace
