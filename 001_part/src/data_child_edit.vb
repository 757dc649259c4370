''' <summary>
''' Renames one 子女情况 of whz_child (data_child 更改).
''' </summary>
Public Class data_child_edit
    Inherits data_item_edit

    Public Sub New(ByVal id As Integer)
        MyBase.New("whz_child", "子女情况", 16, id)
    End Sub
End Class
