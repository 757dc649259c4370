Public Class order_book
    Inherits System.Windows.Forms.Form
End Class
