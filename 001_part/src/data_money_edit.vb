''' <summary>
''' Renames one 月收入 of whz_money (data_money 更改).
''' </summary>
Public Class data_money_edit
    Inherits data_item_edit

    Public Sub New(ByVal id As Integer)
        MyBase.New("whz_money", "月收入", 15, id)
    End Sub
End Class
