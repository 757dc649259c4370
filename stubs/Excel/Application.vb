' Stands in for Microsoft Excel's COM automation interface (Microsoft.Office.Interop.Excel), used by
' data_out_member: Application, ApplicationClass and Workbooks. The workbook is kept in memory and
' written as a real .xls (BIFF) file by NPOI on Workbook.SaveCopyAs.
Namespace Global.Microsoft.Office.Interop.Excel

    Public Class Application
        Private ReadOnly _workbooks As New Workbooks(Me)

        Public Property Visible As Boolean

        Public Property ActiveWorkbook As Workbook

        Public ReadOnly Property Workbooks As Workbooks
            Get
                Return _workbooks
            End Get
        End Property

        Public ReadOnly Property Application As Application
            Get
                Return Me
            End Get
        End Property

        ' The cells of the active sheet, the first sheet of the active workbook.
        Public ReadOnly Property Cells As Range
            Get
                Return CType(ActiveWorkbook.Sheets(1), Worksheet).Cells
            End Get
        End Property
    End Class

    Public Class ApplicationClass
        Inherits Application
    End Class

    Public Class Workbooks
        Private ReadOnly _application As Application

        Friend Sub New(ByVal application As Application)
            _application = application
        End Sub

        ' A new workbook with one sheet, which becomes the active workbook; the template is ignored.
        Public Function Add(Optional ByVal Template As Object = Nothing) As Workbook
            Dim book As New Workbook()
            _application.ActiveWorkbook = book
            Return book
        End Function
    End Class

End Namespace
