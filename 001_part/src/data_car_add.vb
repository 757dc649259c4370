''' <summary>
''' Adds one 备车情况 to whz_car (data_car 添加).
''' </summary>
Public Class data_car_add
    Inherits data_item_add

    Public Sub New()
        MyBase.New("whz_car", "备车情况", 15)
    End Sub
End Class
