''' <summary>
''' Renames one 性格类型 of whz_xg (data_xg 更改).
''' </summary>
Public Class data_xg_edit
    Inherits data_item_edit

    Public Sub New(ByVal id As Integer)
        MyBase.New("whz_xg", "性格类型", 15, id)
    End Sub
End Class
