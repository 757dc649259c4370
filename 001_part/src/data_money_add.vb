''' <summary>
''' Adds one 月收入 to whz_money (data_money 添加).
''' </summary>
Public Class data_money_add
    Inherits data_item_add

    Public Sub New()
        MyBase.New("whz_money", "月收入", 15)
    End Sub
End Class
