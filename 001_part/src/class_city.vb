Public Class class_city
    Inherits System.Windows.Forms.Form
End Class
