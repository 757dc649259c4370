Public Class data_money_add
    Inherits System.Windows.Forms.Form
End Class
