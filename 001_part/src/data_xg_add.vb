''' <summary>
''' Adds one 性格类型 to whz_xg (data_xg 添加).
''' </summary>
Public Class data_xg_add
    Inherits data_item_add

    Public Sub New()
        MyBase.New("whz_xg", "性格类型", 15)
    End Sub
End Class
