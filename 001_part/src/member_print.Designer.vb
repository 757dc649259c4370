<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class member_print
    Inherits System.Windows.Forms.PrintPreviewDialog

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意:  以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        '
        'PrintDocument1
        '
        Me.PrintDocument1.DocumentName = "入会登记表"
        '
        'member_print
        '
        Me.ClientSize = New System.Drawing.Size(640, 720)
        Me.Document = Me.PrintDocument1
        Me.Name = "member_print"
        Me.Text = "打印预览－入会登记表"

    End Sub
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
End Class
