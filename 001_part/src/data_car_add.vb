Public Class data_car_add
    Inherits System.Windows.Forms.Form
End Class
