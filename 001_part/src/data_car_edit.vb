''' <summary>
''' Renames one 备车情况 of whz_car (data_car 更改).
''' </summary>
Public Class data_car_edit
    Inherits data_item_edit

    Public Sub New(ByVal id As Integer)
        MyBase.New("whz_car", "备车情况", 15, id)
    End Sub
End Class
